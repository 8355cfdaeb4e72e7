Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ListadosFenneRel.frmListados
        End Sub
    End Class
End Namespace
