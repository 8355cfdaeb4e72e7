''' <summary>
''' The program configuration that frmSettings keeps a field of (configPrograma). Nothing reads or
''' writes a member of it: the settings themselves live in Globales.
''' </summary>
Public Class ClsFSConfigPRG
End Class
