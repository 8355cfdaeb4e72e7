Partial Class frm_Acceso
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.bLicencia = New garreniaBoton() With {.Name = "bLicencia", .Text = "Licencia", .Dock = DockStyle.Top, .Height = 60}
        Me.bActivacion = New garreniaBoton() With {.Name = "bActivacion", .Text = "Activación", .Dock = DockStyle.Top, .Height = 60}
        Me.bSalir = New garreniaBoton() With {.Name = "bSalir", .Text = "Salir", .Dock = DockStyle.Bottom, .Height = 60}
        Me.ClientSize = New Size(360, 220)
        Me.Controls.Add(Me.bSalir)
        Me.Controls.Add(Me.bActivacion)
        Me.Controls.Add(Me.bLicencia)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Name = "frm_Acceso"
        Me.Text = "frm_Acceso"
    End Sub

    Friend WithEvents bLicencia As garreniaBoton
    Friend WithEvents bActivacion As garreniaBoton
    Friend WithEvents bSalir As garreniaBoton
End Class
