<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FichaLugar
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
        Me.licon = New System.Windows.Forms.Label()
        Me.lrelations = New System.Windows.Forms.Label()
        Me.GarreniaPanel1 = New FenneRel.garreniaPanel()
        Me.etinfo = New FenneRel.garreniaTextBox()
        Me.etname = New FenneRel.garreniaTextBox()
        Me.etcode = New FenneRel.garreniaTextBox()
        Me.bsave = New FenneRel.garreniaBoton()
        Me.bexit = New FenneRel.garreniaBoton()
        Me.bfiltro = New FenneRel.garreniaBoton()
        Me.ltitulo = New System.Windows.Forms.Label()
        Me.GarreniaPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'licon
        '
        Me.licon.AutoSize = True
        Me.licon.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.licon.Location = New System.Drawing.Point(26, 19)
        Me.licon.Name = "licon"
        Me.licon.Size = New System.Drawing.Size(47, 32)
        Me.licon.TabIndex = 196
        Me.licon.Text = "ㄱ"
        Me.licon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lrelations
        '
        Me.lrelations.AutoSize = True
        Me.lrelations.Location = New System.Drawing.Point(131, 218)
        Me.lrelations.Name = "lrelations"
        Me.lrelations.Size = New System.Drawing.Size(21, 20)
        Me.lrelations.TabIndex = 135
        Me.lrelations.Text = ".."
        Me.lrelations.Visible = False
        '
        'GarreniaPanel1
        '
        Me.GarreniaPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GarreniaPanel1.Borde = 2
        Me.GarreniaPanel1.ColorBorde = System.Drawing.SystemColors.InactiveBorder
        Me.GarreniaPanel1.Controls.Add(Me.etinfo)
        Me.GarreniaPanel1.Controls.Add(Me.etname)
        Me.GarreniaPanel1.Controls.Add(Me.etcode)
        Me.GarreniaPanel1.Controls.Add(Me.bsave)
        Me.GarreniaPanel1.Controls.Add(Me.bexit)
        Me.GarreniaPanel1.Controls.Add(Me.bfiltro)
        Me.GarreniaPanel1.Controls.Add(Me.licon)
        Me.GarreniaPanel1.Controls.Add(Me.ltitulo)
        Me.GarreniaPanel1.Controls.Add(Me.lrelations)
        Me.GarreniaPanel1.Location = New System.Drawing.Point(4, 3)
        Me.GarreniaPanel1.Name = "GarreniaPanel1"
        Me.GarreniaPanel1.Size = New System.Drawing.Size(1016, 761)
        Me.GarreniaPanel1.TabIndex = 138
        Me.GarreniaPanel1.Titulo = "&&"
        '
        'etinfo
        '
        Me.etinfo.Description = "Info"
        Me.etinfo.DescSpace = 150
        Me.etinfo.IconAction = "&&"
        Me.etinfo.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etinfo.IconkeyBoard = ""
        Me.etinfo.IconKeyClose = ""
        Me.etinfo.IconKeyDelete = "&&"
        Me.etinfo.IconKeyDeleteAll = "&&"
        Me.etinfo.IconKeyMayus = "u"
        Me.etinfo.Icono = "C"
        Me.etinfo.KeyBoardShowOnClick = False
        Me.etinfo.KeyBoardSize = 50
        Me.etinfo.Location = New System.Drawing.Point(22, 171)
        Me.etinfo.MaxLength = 50
        Me.etinfo.Name = "etinfo"
        Me.etinfo.Size = New System.Drawing.Size(967, 25)
        Me.etinfo.TabIndex = 202
        '
        'etname
        '
        Me.etname.Description = "Name"
        Me.etname.DescSpace = 150
        Me.etname.IconAction = "&&"
        Me.etname.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etname.IconkeyBoard = ""
        Me.etname.IconKeyClose = ""
        Me.etname.IconKeyDelete = "&&"
        Me.etname.IconKeyDeleteAll = "&&"
        Me.etname.IconKeyMayus = "u"
        Me.etname.Icono = "C"
        Me.etname.KeyBoardShowOnClick = False
        Me.etname.KeyBoardSize = 50
        Me.etname.Location = New System.Drawing.Point(22, 127)
        Me.etname.MaxLength = 50
        Me.etname.Name = "etname"
        Me.etname.Size = New System.Drawing.Size(967, 25)
        Me.etname.TabIndex = 201
        '
        'etcode
        '
        Me.etcode.Description = "Code"
        Me.etcode.DescSpace = 150
        Me.etcode.IconAction = "&&"
        Me.etcode.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etcode.IconkeyBoard = ""
        Me.etcode.IconKeyClose = ""
        Me.etcode.IconKeyDelete = "&&"
        Me.etcode.IconKeyDeleteAll = "&&"
        Me.etcode.IconKeyMayus = "u"
        Me.etcode.Icono = "C"
        Me.etcode.KeyBoardShowOnClick = False
        Me.etcode.KeyBoardSize = 50
        Me.etcode.Location = New System.Drawing.Point(22, 82)
        Me.etcode.MaxLength = 10
        Me.etcode.Name = "etcode"
        Me.etcode.Size = New System.Drawing.Size(967, 25)
        Me.etcode.TabIndex = 200
        '
        'bsave
        '
        Me.bsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bsave.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.bsave.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.bsave.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.bsave.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.bsave.FlatAppearance.BorderSize = 0
        Me.bsave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bsave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bsave.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bsave.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bsave.IconForePosition = New System.Drawing.Point(0, 0)
        Me.bsave.IconForeText = "&&"
        Me.bsave.IconText = "&&"
        Me.bsave.Location = New System.Drawing.Point(812, 218)
        Me.bsave.Name = "bsave"
        Me.bsave.PositionOfShadowX = 2
        Me.bsave.PositionOfShadowY = 2
        Me.bsave.Size = New System.Drawing.Size(80, 80)
        Me.bsave.TabIndex = 199
        Me.bsave.Text = "3"
        Me.bsave.UseVisualStyleBackColor = False
        '
        'bexit
        '
        Me.bexit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bexit.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.bexit.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.bexit.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.bexit.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.bexit.FlatAppearance.BorderSize = 0
        Me.bexit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bexit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bexit.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bexit.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bexit.IconForePosition = New System.Drawing.Point(0, 0)
        Me.bexit.IconForeText = "&&"
        Me.bexit.IconText = "&&"
        Me.bexit.Location = New System.Drawing.Point(909, 218)
        Me.bexit.Name = "bexit"
        Me.bexit.PositionOfShadowX = 2
        Me.bexit.PositionOfShadowY = 2
        Me.bexit.Size = New System.Drawing.Size(80, 80)
        Me.bexit.TabIndex = 198
        Me.bexit.Text = "2"
        Me.bexit.UseVisualStyleBackColor = False
        '
        'bfiltro
        '
        Me.bfiltro.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bfiltro.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.bfiltro.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.bfiltro.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.bfiltro.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.bfiltro.FlatAppearance.BorderSize = 0
        Me.bfiltro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bfiltro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bfiltro.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bfiltro.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bfiltro.IconForePosition = New System.Drawing.Point(0, 0)
        Me.bfiltro.IconForeText = "&&"
        Me.bfiltro.IconText = "&&"
        Me.bfiltro.Location = New System.Drawing.Point(22, 218)
        Me.bfiltro.Name = "bfiltro"
        Me.bfiltro.PositionOfShadowX = 2
        Me.bfiltro.PositionOfShadowY = 2
        Me.bfiltro.Size = New System.Drawing.Size(80, 80)
        Me.bfiltro.TabIndex = 197
        Me.bfiltro.Text = "bfiltro"
        Me.bfiltro.UseVisualStyleBackColor = False
        Me.bfiltro.Visible = False
        '
        'ltitulo
        '
        Me.ltitulo.AutoSize = True
        Me.ltitulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.ltitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ltitulo.ForeColor = System.Drawing.Color.White
        Me.ltitulo.Location = New System.Drawing.Point(99, 19)
        Me.ltitulo.Margin = New System.Windows.Forms.Padding(22, 23, 22, 23)
        Me.ltitulo.Name = "ltitulo"
        Me.ltitulo.Size = New System.Drawing.Size(133, 37)
        Me.ltitulo.TabIndex = 104
        Me.ltitulo.Text = "&&&&&"
        Me.ltitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FichaLugar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.Controls.Add(Me.GarreniaPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "FichaLugar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GarreniaPanel1.ResumeLayout(False)
        Me.GarreniaPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lrelations As Label
    Friend WithEvents licon As Label
    Friend WithEvents GarreniaPanel1 As garreniaPanel
    Friend WithEvents etinfo As garreniaTextBox
    Friend WithEvents etname As garreniaTextBox
    Friend WithEvents etcode As garreniaTextBox
    Friend WithEvents bsave As garreniaBoton
    Friend WithEvents bexit As garreniaBoton
    Friend WithEvents bfiltro As garreniaBoton
    Friend WithEvents ltitulo As Label
End Class
