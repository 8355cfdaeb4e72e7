''' <summary>
''' Shows the application version, applies the shared form style, then sets the text, icon and
''' colour of the button that closes the window.
''' </summary>
Public Class frmAcercaDe
    ''' <summary>
    ''' Icon text for the close button, fetched once per form instance.
    ''' </summary>
    Private ReadOnly chrCancel As String = a.ay.ipc()

    Private Sub ebSalir_Click(sender As Object, e As EventArgs) Handles ebSalir.Click
        Me.Close()
    End Sub

    Private Sub frmAcercaDe_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The version string fills the placeholder in the resource message.
        etiVersion.Text = String.Format(My.Resources.msg_version, My.Application.Info.Version.ToString)
        modToast.estilo.pintaYColorea(Me)
        With ebSalir
            ebSalir.Text = My.Resources.btn_CerrarFrm
            ebSalir.IconText = chrCancel
            .ColorGeneral = modToast.estilo.ColorRojo
        End With
    End Sub

End Class
