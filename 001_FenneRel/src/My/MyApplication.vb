Namespace My
    Partial Friend Class MyApplication
        ''' <summary>
        ''' The access screen with the licence check comes before the main window; leaving it
        ''' without a valid licence ends the program.
        ''' </summary>
        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            If Not b.modToast.estilo.loadFromFile() Then b.modToast.estilo.setMaterial(False)
            If Forms.frm_Acceso.ShowDialog() <> DialogResult.OK Then e.Cancel = True
        End Sub
    End Class
End Namespace
