''' <summary>
''' Clicking Button1 passes this control's Tag, converted to an integer, to
''' frmMain.setAccesControlManualRele.
''' </summary>
Public Class itemControlAcceso
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        frmMain.setAccesControlManualRele(CInt(Me.Tag))
    End Sub
End Class
