<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FichaPesada
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.licon = New System.Windows.Forms.Label()
        Me.lrelations = New System.Windows.Forms.Label()
        Me.ltitulo = New System.Windows.Forms.Label()
        Me.GarreniaPanel1 = New FenneRel.garreniaPanel()
        Me.GarreniaTextBox2 = New FenneRel.garreniaTextBox()
        Me.GarreniaTextBox1 = New FenneRel.garreniaTextBox()
        Me.bsalir = New FenneRel.garreniaBoton()
        Me.bguardar = New FenneRel.garreniaBoton()
        Me.bfiltro = New FenneRel.garreniaBoton()
        Me.GarreniaPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'licon
        '
        Me.licon.AutoSize = True
        Me.licon.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.licon.Location = New System.Drawing.Point(21, 15)
        Me.licon.Name = "licon"
        Me.licon.Size = New System.Drawing.Size(46, 32)
        Me.licon.TabIndex = 200
        Me.licon.Text = ""
        Me.licon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lrelations
        '
        Me.lrelations.AutoSize = True
        Me.lrelations.Location = New System.Drawing.Point(115, 172)
        Me.lrelations.Name = "lrelations"
        Me.lrelations.Size = New System.Drawing.Size(21, 20)
        Me.lrelations.TabIndex = 24
        Me.lrelations.Text = ""
        Me.lrelations.Visible = False
        '
        'ltitulo
        '
        Me.ltitulo.AutoSize = True
        Me.ltitulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.ltitulo.Font = New System.Drawing.Font("GARRENIA WESTERN 01.", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ltitulo.ForeColor = System.Drawing.Color.White
        Me.ltitulo.Location = New System.Drawing.Point(112, 15)
        Me.ltitulo.Margin = New System.Windows.Forms.Padding(22, 23, 22, 23)
        Me.ltitulo.Name = "ltitulo"
        Me.ltitulo.Size = New System.Drawing.Size(254, 37)
        Me.ltitulo.TabIndex = 17
        Me.ltitulo.Text = ""
        Me.ltitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GarreniaPanel1
        '
        Me.GarreniaPanel1.Borde = 2
        Me.GarreniaPanel1.ColorBorde = System.Drawing.SystemColors.InactiveBorder
        Me.GarreniaPanel1.Controls.Add(Me.GarreniaTextBox2)
        Me.GarreniaPanel1.Controls.Add(Me.GarreniaTextBox1)
        Me.GarreniaPanel1.Controls.Add(Me.bsalir)
        Me.GarreniaPanel1.Controls.Add(Me.bguardar)
        Me.GarreniaPanel1.Controls.Add(Me.bfiltro)
        Me.GarreniaPanel1.Controls.Add(Me.lrelations)
        Me.GarreniaPanel1.Controls.Add(Me.licon)
        Me.GarreniaPanel1.Controls.Add(Me.ltitulo)
        Me.GarreniaPanel1.Location = New System.Drawing.Point(6, 5)
        Me.GarreniaPanel1.Name = "GarreniaPanel1"
        Me.GarreniaPanel1.Size = New System.Drawing.Size(995, 710)
        Me.GarreniaPanel1.TabIndex = 22
        Me.GarreniaPanel1.Titulo = ""
        '
        'GarreniaTextBox2
        '
        Me.GarreniaTextBox2.Description = "Label"
        Me.GarreniaTextBox2.DescSpace = 150
        Me.GarreniaTextBox2.IconAction = ""
        Me.GarreniaTextBox2.IconFont = New System.Drawing.Font("GARRENIA WESTERN 01.", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GarreniaTextBox2.IconkeyBoard = ""
        Me.GarreniaTextBox2.IconKeyClose = ""
        Me.GarreniaTextBox2.IconKeyDelete = ""
        Me.GarreniaTextBox2.IconKeyDeleteAll = ""
        Me.GarreniaTextBox2.IconKeyMayus = ""
        Me.GarreniaTextBox2.Icono = ""
        Me.GarreniaTextBox2.KeyBoardShowOnClick = False
        Me.GarreniaTextBox2.KeyBoardSize = 50
        Me.GarreniaTextBox2.Location = New System.Drawing.Point(27, 119)
        Me.GarreniaTextBox2.MaxLength = 15
        Me.GarreniaTextBox2.Name = "GarreniaTextBox2"
        Me.GarreniaTextBox2.Size = New System.Drawing.Size(945, 25)
        Me.GarreniaTextBox2.TabIndex = 205
        '
        'GarreniaTextBox1
        '
        Me.GarreniaTextBox1.Description = "Label"
        Me.GarreniaTextBox1.DescSpace = 150
        Me.GarreniaTextBox1.IconAction = ""
        Me.GarreniaTextBox1.IconFont = New System.Drawing.Font("GARRENIA WESTERN 01.", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GarreniaTextBox1.IconkeyBoard = ""
        Me.GarreniaTextBox1.IconKeyClose = ""
        Me.GarreniaTextBox1.IconKeyDelete = ""
        Me.GarreniaTextBox1.IconKeyDeleteAll = ""
        Me.GarreniaTextBox1.IconKeyMayus = ""
        Me.GarreniaTextBox1.Icono = ""
        Me.GarreniaTextBox1.KeyBoardShowOnClick = False
        Me.GarreniaTextBox1.KeyBoardSize = 50
        Me.GarreniaTextBox1.Location = New System.Drawing.Point(27, 78)
        Me.GarreniaTextBox1.MaxLength = 0
        Me.GarreniaTextBox1.Name = "GarreniaTextBox1"
        Me.GarreniaTextBox1.Size = New System.Drawing.Size(945, 25)
        Me.GarreniaTextBox1.TabIndex = 204
        '
        'bsalir
        '
        Me.bsalir.BackColor = System.Drawing.Color.Gray
        Me.bsalir.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.bsalir.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.bsalir.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.bsalir.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.bsalir.FlatAppearance.BorderSize = 0
        Me.bsalir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bsalir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bsalir.IconFont = New System.Drawing.Font("GARRENIA WESTERN 01.", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bsalir.IconForeFont = New System.Drawing.Font("GARRENIA WESTERN 01.", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bsalir.IconForePosition = New System.Drawing.Point(0, 0)
        Me.bsalir.IconForeText = ""
        Me.bsalir.IconText = ""
        Me.bsalir.Location = New System.Drawing.Point(892, 172)
        Me.bsalir.Name = "bsalir"
        Me.bsalir.PositionOfShadowX = 2
        Me.bsalir.PositionOfShadowY = 2
        Me.bsalir.Size = New System.Drawing.Size(80, 80)
        Me.bsalir.TabIndex = 203
        Me.bsalir.Text = "Cancelar"
        Me.bsalir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bsalir.UseVisualStyleBackColor = False
        '
        'bguardar
        '
        Me.bguardar.BackColor = System.Drawing.Color.Gray
        Me.bguardar.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.bguardar.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.bguardar.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.bguardar.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.bguardar.FlatAppearance.BorderSize = 0
        Me.bguardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bguardar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bguardar.IconFont = New System.Drawing.Font("GARRENIA WESTERN 01.", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bguardar.IconForeFont = New System.Drawing.Font("GARRENIA WESTERN 01.", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bguardar.IconForePosition = New System.Drawing.Point(0, 0)
        Me.bguardar.IconForeText = ""
        Me.bguardar.IconText = ""
        Me.bguardar.Location = New System.Drawing.Point(806, 172)
        Me.bguardar.Name = "bguardar"
        Me.bguardar.PositionOfShadowX = 2
        Me.bguardar.PositionOfShadowY = 2
        Me.bguardar.Size = New System.Drawing.Size(80, 80)
        Me.bguardar.TabIndex = 202
        Me.bguardar.Text = "Guardar"
        Me.bguardar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bguardar.UseVisualStyleBackColor = False
        '
        'bfiltro
        '
        Me.bfiltro.BackColor = System.Drawing.Color.Gray
        Me.bfiltro.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.bfiltro.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.bfiltro.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.bfiltro.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.bfiltro.FlatAppearance.BorderSize = 0
        Me.bfiltro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bfiltro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bfiltro.IconFont = New System.Drawing.Font("GARRENIA WESTERN 01.", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bfiltro.IconForeFont = New System.Drawing.Font("GARRENIA WESTERN 01.", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bfiltro.IconForePosition = New System.Drawing.Point(0, 0)
        Me.bfiltro.IconForeText = ""
        Me.bfiltro.IconText = ""
        Me.bfiltro.Location = New System.Drawing.Point(17, 172)
        Me.bfiltro.Name = "bfiltro"
        Me.bfiltro.PositionOfShadowX = 2
        Me.bfiltro.PositionOfShadowY = 2
        Me.bfiltro.Size = New System.Drawing.Size(80, 80)
        Me.bfiltro.TabIndex = 201
        Me.bfiltro.Text = "Filtrar"
        Me.bfiltro.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bfiltro.UseVisualStyleBackColor = False
        Me.bfiltro.Visible = False
        '
        'FichaPesada
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(1011, 727)
        Me.Controls.Add(Me.GarreniaPanel1)
        Me.Font = New System.Drawing.Font("GARRENIA WESTERN 01.", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "FichaPesada"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FichaPesada"
        Me.GarreniaPanel1.ResumeLayout(False)
        Me.GarreniaPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ltitulo As System.Windows.Forms.Label
    Friend WithEvents lrelations As System.Windows.Forms.Label
    Friend WithEvents licon As System.Windows.Forms.Label
    Friend WithEvents GarreniaPanel1 As FenneRel.garreniaPanel
    Friend WithEvents GarreniaTextBox2 As FenneRel.garreniaTextBox
    Friend WithEvents GarreniaTextBox1 As FenneRel.garreniaTextBox
    Friend WithEvents bsalir As FenneRel.garreniaBoton
    Friend WithEvents bguardar As FenneRel.garreniaBoton
    Friend WithEvents bfiltro As FenneRel.garreniaBoton
End Class
