''' <summary>
''' Prefix of the configuration files that myDB reads beside the program.
''' </summary>
Public Module myLogic
    Public prefijoConfig As String = ""
End Module

''' <summary>
''' Whether invoice lines are uploaded to a server; this terminal works offline.
''' </summary>
Public Module uploadcfg
    Public online As Boolean = False
End Module
