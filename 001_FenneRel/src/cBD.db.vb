''' <summary>
''' The name of the database config file that myDB reads beside the program (issue 6's cBD.vb
''' declares the same constant: the two are one).
''' </summary>
Partial Public Class cBD
    Public Const cMySqlClientAssemblyName As String = "dbSystem.dll"
End Class
