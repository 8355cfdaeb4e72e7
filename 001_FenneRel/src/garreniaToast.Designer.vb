Imports FenneRel.a

Partial Class garreniaToast
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'garreniaToast
        '
        Me.ClientSize = New System.Drawing.Size(284, 261)
        Me.Name = ay.eaz
        Me.ResumeLayout(False)

    End Sub
End Class
