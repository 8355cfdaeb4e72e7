Public Class frmMain
    Public basculas As Object

End Class
