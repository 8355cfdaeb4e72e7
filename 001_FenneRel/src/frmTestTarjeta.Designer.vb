<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTestTarjeta
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GarreniaPanel1 = New FenneRel.garreniaPanel()
        Me.etlectura = New FenneRel.garreniaTextBox()
        Me.lIcon = New System.Windows.Forms.Label()
        Me.ltitulo = New System.Windows.Forms.Label()
        Me.linfo = New System.Windows.Forms.Label()
        Me.bexit = New FenneRel.garreniaBoton()
        Me.GarreniaPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 2000
        '
        'GarreniaPanel1
        '
        Me.GarreniaPanel1.Borde = 2
        Me.GarreniaPanel1.ColorBorde = System.Drawing.SystemColors.InactiveBorder
        Me.GarreniaPanel1.Controls.Add(Me.bexit)
        Me.GarreniaPanel1.Controls.Add(Me.etlectura)
        Me.GarreniaPanel1.Controls.Add(Me.lIcon)
        Me.GarreniaPanel1.Controls.Add(Me.ltitulo)
        Me.GarreniaPanel1.Controls.Add(Me.linfo)
        Me.GarreniaPanel1.Location = New System.Drawing.Point(4, 6)
        Me.GarreniaPanel1.Name = "GarreniaPanel1"
        Me.GarreniaPanel1.Size = New System.Drawing.Size(1016, 759)
        Me.GarreniaPanel1.TabIndex = 167
        Me.GarreniaPanel1.Titulo = ""
        '
        'etlectura
        '
        Me.etlectura.Description = "..."
        Me.etlectura.DescSpace = 150
        Me.etlectura.IconAction = ""
        Me.etlectura.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etlectura.IconkeyBoard = ""
        Me.etlectura.IconKeyClose = ""
        Me.etlectura.IconKeyDelete = ""
        Me.etlectura.IconKeyDeleteAll = ""
        Me.etlectura.IconKeyMayus = ""
        Me.etlectura.Icono = ""
        Me.etlectura.KeyBoardShowOnClick = False
        Me.etlectura.KeyBoardSize = 50
        Me.etlectura.Location = New System.Drawing.Point(22, 81)
        Me.etlectura.MaxLength = 0
        Me.etlectura.Name = "etlectura"
        Me.etlectura.Size = New System.Drawing.Size(977, 28)
        Me.etlectura.TabIndex = 167
        '
        'lIcon
        '
        Me.lIcon.AutoSize = True
        Me.lIcon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lIcon.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lIcon.Location = New System.Drawing.Point(22, 13)
        Me.lIcon.Name = "lIcon"
        Me.lIcon.Size = New System.Drawing.Size(34, 33)
        Me.lIcon.TabIndex = 166
        Me.lIcon.Text = ""
        Me.lIcon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ltitulo
        '
        Me.ltitulo.AutoSize = True
        Me.ltitulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ltitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ltitulo.Location = New System.Drawing.Point(100, 13)
        Me.ltitulo.Name = "ltitulo"
        Me.ltitulo.Size = New System.Drawing.Size(204, 33)
        Me.ltitulo.TabIndex = 165
        Me.ltitulo.Text = "Lectura de tarjeta"
        Me.ltitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'linfo
        '
        Me.linfo.BackColor = System.Drawing.Color.LightSalmon
        Me.linfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linfo.Location = New System.Drawing.Point(16, 126)
        Me.linfo.Name = "linfo"
        Me.linfo.Size = New System.Drawing.Size(983, 91)
        Me.linfo.TabIndex = 163
        Me.linfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bexit
        '
        Me.bexit.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.bexit.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.bexit.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.bexit.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.bexit.FlatAppearance.BorderSize = 0
        Me.bexit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bexit.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bexit.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bexit.IconForePosition = New System.Drawing.Point(0, 0)
        Me.bexit.IconForeText = ""
        Me.bexit.IconText = ""
        Me.bexit.Location = New System.Drawing.Point(919, 235)
        Me.bexit.Name = "bexit"
        Me.bexit.PositionOfShadowX = 2
        Me.bexit.PositionOfShadowY = 2
        Me.bexit.Size = New System.Drawing.Size(80, 80)
        Me.bexit.TabIndex = 168
        Me.bexit.Text = "Salir"
        Me.bexit.UseVisualStyleBackColor = True
        '
        'frmTestTarjeta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 24.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkOrange
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.Controls.Add(Me.GarreniaPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "frmTestTarjeta"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmTestTarjeta"
        Me.GarreniaPanel1.ResumeLayout(False)
        Me.GarreniaPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer1 As Timer
    Friend WithEvents ltitulo As Label
    Friend WithEvents linfo As Label
    Friend WithEvents lIcon As Label
    Friend WithEvents GarreniaPanel1 As garreniaPanel
    Friend WithEvents etlectura As garreniaTextBox
    Friend WithEvents bexit As garreniaBoton
End Class
