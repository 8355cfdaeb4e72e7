''' <summary>
''' File names and formats of the log that mySuperLog writes.
''' </summary>
Public Module myConsts
    Public Const ConstFormatoMySQL As String = "yyyy-MM-dd"
    Public Const ConstLogExtension As String = ".log"
    Public Const ConstFormatoFechaLog As String = "yyyy-MM-dd HH:mm:ss"
    Public Const ConstSederaTotLog As String = " | "
    Public Const ConstSederaTotLogMensaje As String = " | "
    Public Const ConstSederaTotLogError As String = " | ERROR | "
End Module

Public Module myFileDirProperties
    Public Const NombreCarpetaLogSuperLog As String = "\Logs"
    Public Const RutaLogSuperLog As String = "\Logs\"
End Module

Public Module myAppConfig
    ''' <summary>
    ''' 1 writes the log; any other value drops its lines.
    ''' </summary>
    Public bLogEnable As Integer = 1
End Module

''' <summary>
''' mylog's levels: aaq 1 writes its lines, aar 1 its lines with a parameter (0 scarce, 1 normal,
''' 2 advanced debugging).
''' </summary>
Public Module myModVar
    Public xmIpc As New cIpc()

    Public Class cIpc
        Public aaq As Integer = 1
        Public aar As Integer = 1
    End Class
End Module
