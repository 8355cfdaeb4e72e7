<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FichaContenedor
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
        Me.etiInfo = New System.Windows.Forms.Label()
        Me.etiCodigo = New System.Windows.Forms.Label()
        Me.etiMatri = New System.Windows.Forms.Label()
        Me.GarreniaPanel1 = New FenneRel.garreniaPanel()
        Me.ebcancel = New FenneRel.garreniaBoton()
        Me.ebok = New FenneRel.garreniaBoton()
        Me.etinfo = New FenneRel.garreniaTextBox()
        Me.etm3 = New FenneRel.garreniaTextBox()
        Me.etname = New FenneRel.garreniaTextBox()
        Me.ettara = New FenneRel.garreniaTextBox()
        Me.etcode = New FenneRel.garreniaTextBox()
        Me.licon = New System.Windows.Forms.Label()
        Me.ltitulo = New System.Windows.Forms.Label()
        Me.GarreniaPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'etiInfo
        '
        Me.etiInfo.AutoSize = True
        Me.etiInfo.Location = New System.Drawing.Point(-71, 165)
        Me.etiInfo.Name = "etiInfo"
        Me.etiInfo.Size = New System.Drawing.Size(37, 20)
        Me.etiInfo.TabIndex = 170
        Me.etiInfo.Text = "Info"
        '
        'etiCodigo
        '
        Me.etiCodigo.AutoSize = True
        Me.etiCodigo.Location = New System.Drawing.Point(-71, 101)
        Me.etiCodigo.Name = "etiCodigo"
        Me.etiCodigo.Size = New System.Drawing.Size(59, 20)
        Me.etiCodigo.TabIndex = 166
        Me.etiCodigo.Text = "Código"
        '
        'etiMatri
        '
        Me.etiMatri.AutoSize = True
        Me.etiMatri.Location = New System.Drawing.Point(-71, 133)
        Me.etiMatri.Name = "etiMatri"
        Me.etiMatri.Size = New System.Drawing.Size(73, 20)
        Me.etiMatri.TabIndex = 167
        Me.etiMatri.Text = "Matrícula"
        '
        'GarreniaPanel1
        '
        Me.GarreniaPanel1.Borde = 2
        Me.GarreniaPanel1.ColorBorde = System.Drawing.SystemColors.InactiveBorder
        Me.GarreniaPanel1.Controls.Add(Me.ebcancel)
        Me.GarreniaPanel1.Controls.Add(Me.ebok)
        Me.GarreniaPanel1.Controls.Add(Me.etinfo)
        Me.GarreniaPanel1.Controls.Add(Me.etm3)
        Me.GarreniaPanel1.Controls.Add(Me.etname)
        Me.GarreniaPanel1.Controls.Add(Me.ettara)
        Me.GarreniaPanel1.Controls.Add(Me.etcode)
        Me.GarreniaPanel1.Controls.Add(Me.licon)
        Me.GarreniaPanel1.Controls.Add(Me.ltitulo)
        Me.GarreniaPanel1.Location = New System.Drawing.Point(6, 8)
        Me.GarreniaPanel1.Name = "GarreniaPanel1"
        Me.GarreniaPanel1.Size = New System.Drawing.Size(1006, 748)
        Me.GarreniaPanel1.TabIndex = 175
        Me.GarreniaPanel1.Titulo = ""
        '
        'ebcancel
        '
        Me.ebcancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ebcancel.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.ebcancel.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.ebcancel.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.ebcancel.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.ebcancel.FlatAppearance.BorderSize = 0
        Me.ebcancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ebcancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ebcancel.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ebcancel.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ebcancel.IconForePosition = New System.Drawing.Point(0, 0)
        Me.ebcancel.IconForeText = ""
        Me.ebcancel.IconText = ""
        Me.ebcancel.Location = New System.Drawing.Point(898, 233)
        Me.ebcancel.Name = "ebcancel"
        Me.ebcancel.PositionOfShadowX = 2
        Me.ebcancel.PositionOfShadowY = 2
        Me.ebcancel.Size = New System.Drawing.Size(80, 80)
        Me.ebcancel.TabIndex = 198
        Me.ebcancel.Text = "Cancelar"
        Me.ebcancel.UseVisualStyleBackColor = False
        '
        'ebok
        '
        Me.ebok.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ebok.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.ebok.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.ebok.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.ebok.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.ebok.FlatAppearance.BorderSize = 0
        Me.ebok.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ebok.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ebok.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ebok.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ebok.IconForePosition = New System.Drawing.Point(0, 0)
        Me.ebok.IconForeText = ""
        Me.ebok.IconText = ""
        Me.ebok.Location = New System.Drawing.Point(812, 233)
        Me.ebok.Name = "ebok"
        Me.ebok.PositionOfShadowX = 2
        Me.ebok.PositionOfShadowY = 2
        Me.ebok.Size = New System.Drawing.Size(80, 80)
        Me.ebok.TabIndex = 197
        Me.ebok.Text = "Aceptar"
        Me.ebok.UseVisualStyleBackColor = False
        '
        'etinfo
        '
        Me.etinfo.Description = "Info"
        Me.etinfo.DescSpace = 150
        Me.etinfo.IconAction = 0
        Me.etinfo.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etinfo.IconkeyBoard = 0
        Me.etinfo.IconKeyClose = 91
        Me.etinfo.IconKeyDelete = 0
        Me.etinfo.IconKeyDeleteAll = 0
        Me.etinfo.IconKeyMayus = 118
        Me.etinfo.Icono = ""
        Me.etinfo.KeyBoardShowOnClick = False
        Me.etinfo.KeyBoardSize = 50
        Me.etinfo.Location = New System.Drawing.Point(22, 154)
        Me.etinfo.MaxLength = 45
        Me.etinfo.Name = "etinfo"
        Me.etinfo.Size = New System.Drawing.Size(962, 25)
        Me.etinfo.TabIndex = 196
        '
        'etm3
        '
        Me.etm3.Description = "m3"
        Me.etm3.DescSpace = 150
        Me.etm3.IconAction = 0
        Me.etm3.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etm3.IconkeyBoard = 0
        Me.etm3.IconKeyClose = 91
        Me.etm3.IconKeyDelete = 0
        Me.etm3.IconKeyDeleteAll = 0
        Me.etm3.IconKeyMayus = 118
        Me.etm3.Icono = ""
        Me.etm3.KeyBoardShowOnClick = False
        Me.etm3.KeyBoardSize = 50
        Me.etm3.Location = New System.Drawing.Point(22, 194)
        Me.etm3.MaxLength = 0
        Me.etm3.Name = "etm3"
        Me.etm3.Size = New System.Drawing.Size(478, 25)
        Me.etm3.TabIndex = 195
        '
        'etname
        '
        Me.etname.Description = "Matrícula"
        Me.etname.DescSpace = 150
        Me.etname.IconAction = 0
        Me.etname.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etname.IconkeyBoard = 0
        Me.etname.IconKeyClose = 91
        Me.etname.IconKeyDelete = 0
        Me.etname.IconKeyDeleteAll = 0
        Me.etname.IconKeyMayus = 118
        Me.etname.Icono = ""
        Me.etname.KeyBoardShowOnClick = False
        Me.etname.KeyBoardSize = 50
        Me.etname.Location = New System.Drawing.Point(22, 118)
        Me.etname.MaxLength = 45
        Me.etname.Name = "etname"
        Me.etname.Size = New System.Drawing.Size(959, 25)
        Me.etname.TabIndex = 194
        '
        'ettara
        '
        Me.ettara.Description = "Tara"
        Me.ettara.DescSpace = 150
        Me.ettara.IconAction = 0
        Me.ettara.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ettara.IconkeyBoard = 0
        Me.ettara.IconKeyClose = 91
        Me.ettara.IconKeyDelete = 0
        Me.ettara.IconKeyDeleteAll = 0
        Me.ettara.IconKeyMayus = 118
        Me.ettara.Icono = ""
        Me.ettara.KeyBoardShowOnClick = False
        Me.ettara.KeyBoardSize = 50
        Me.ettara.Location = New System.Drawing.Point(506, 82)
        Me.ettara.MaxLength = 0
        Me.ettara.Name = "ettara"
        Me.ettara.Size = New System.Drawing.Size(478, 25)
        Me.ettara.TabIndex = 193
        '
        'etcode
        '
        Me.etcode.Description = "Codigo"
        Me.etcode.DescSpace = 150
        Me.etcode.IconAction = 0
        Me.etcode.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etcode.IconkeyBoard = 0
        Me.etcode.IconKeyClose = 91
        Me.etcode.IconKeyDelete = 0
        Me.etcode.IconKeyDeleteAll = 0
        Me.etcode.IconKeyMayus = 118
        Me.etcode.Icono = ""
        Me.etcode.KeyBoardShowOnClick = False
        Me.etcode.KeyBoardSize = 50
        Me.etcode.Location = New System.Drawing.Point(22, 82)
        Me.etcode.MaxLength = 0
        Me.etcode.Name = "etcode"
        Me.etcode.Size = New System.Drawing.Size(478, 25)
        Me.etcode.TabIndex = 192
        '
        'licon
        '
        Me.licon.AutoSize = True
        Me.licon.Font = New System.Drawing.Font("Awesome", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.licon.Location = New System.Drawing.Point(16, 21)
        Me.licon.Name = "licon"
        Me.licon.Size = New System.Drawing.Size(47, 32)
        Me.licon.TabIndex = 191
        Me.licon.Text = ""
        Me.licon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ltitulo
        '
        Me.ltitulo.AutoSize = True
        Me.ltitulo.BackColor = System.Drawing.Color.Transparent
        Me.ltitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ltitulo.ForeColor = System.Drawing.Color.White
        Me.ltitulo.Location = New System.Drawing.Point(106, 19)
        Me.ltitulo.Margin = New System.Windows.Forms.Padding(22, 23, 22, 23)
        Me.ltitulo.Name = "ltitulo"
        Me.ltitulo.Size = New System.Drawing.Size(44, 37)
        Me.ltitulo.TabIndex = 190
        Me.ltitulo.Text = "EE"
        Me.ltitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FichaContenedor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.Controls.Add(Me.GarreniaPanel1)
        Me.Controls.Add(Me.etiInfo)
        Me.Controls.Add(Me.etiCodigo)
        Me.Controls.Add(Me.etiMatri)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "FichaContenedor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FichaContenedor"
        Me.GarreniaPanel1.ResumeLayout(False)
        Me.GarreniaPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents etiInfo As Label
    Friend WithEvents etiCodigo As Label
    Friend WithEvents etiMatri As Label
    Friend WithEvents GarreniaPanel1 As garreniaPanel
    Friend WithEvents ebcancel As garreniaBoton
    Friend WithEvents ebok As garreniaBoton
    Friend WithEvents etinfo As garreniaTextBox
    Friend WithEvents etm3 As garreniaTextBox
    Friend WithEvents etname As garreniaTextBox
    Friend WithEvents ettara As garreniaTextBox
    Friend WithEvents etcode As garreniaTextBox
    Friend WithEvents licon As Label
    Friend WithEvents ltitulo As Label
End Class
