<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FichaUsuarios
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FichaUsuarios))
        ltitulo = New Label()
        licon = New Label()
        GarreniaPanel1 = New garreniaPanel()
        GarreniaBotonCancel = New garreniaBoton()
        GarreniaBotonOk = New garreniaBoton()
        cbNivel = New garreniaCombo()
        switchOculto = New garreniaSwitch()
        tpassword = New garreniaTextBox()
        tname = New garreniaTextBox()
        tcode = New garreniaTextBox()
        GarreniaPanel1.SuspendLayout()
        SuspendLayout()
        ' 
        ' ltitulo
        ' 
        ltitulo.AutoSize = True
        ltitulo.BackColor = Color.FromArgb(CByte(66), CByte(66), CByte(66))
        ltitulo.Font = New Font("Segoe UI", 24F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ltitulo.ForeColor = Color.White
        ltitulo.Location = New Point(116, 16)
        ltitulo.Margin = New Padding(22, 23, 22, 23)
        ltitulo.Name = "ltitulo"
        ltitulo.Size = New Size(260, 37)
        ltitulo.TabIndex = 17
        ltitulo.Text = "RECORD.EMPLOYEE"
        ltitulo.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' licon
        ' 
        licon.AutoSize = True
        licon.Font = New Font("IcoMoon-Free", 24F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        licon.Location = New Point(31, 16)
        licon.Name = "licon"
        licon.Size = New Size(47, 32)
        licon.TabIndex = 201
        licon.Text = "ç"
        licon.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' GarreniaPanel1
        ' 
        GarreniaPanel1.Borde = 2
        GarreniaPanel1.ColorBorde = SystemColors.InactiveBorder
        GarreniaPanel1.Controls.Add(GarreniaBotonCancel)
        GarreniaPanel1.Controls.Add(GarreniaBotonOk)
        GarreniaPanel1.Controls.Add(cbNivel)
        GarreniaPanel1.Controls.Add(switchOculto)
        GarreniaPanel1.Controls.Add(tpassword)
        GarreniaPanel1.Controls.Add(tname)
        GarreniaPanel1.Controls.Add(tcode)
        GarreniaPanel1.Controls.Add(licon)
        GarreniaPanel1.Controls.Add(ltitulo)
        GarreniaPanel1.Location = New Point(3, 7)
        GarreniaPanel1.Name = "GarreniaPanel1"
        GarreniaPanel1.Size = New Size(1015, 749)
        GarreniaPanel1.TabIndex = 203
        GarreniaPanel1.Titulo = "  "
        ' 
        ' GarreniaBotonCancel
        ' 
        GarreniaBotonCancel.BackColor = Color.FromArgb(CByte(33), CByte(33), CByte(33))
        GarreniaBotonCancel.ColorForeIcon = SystemColors.ControlDark
        GarreniaBotonCancel.ColorGeneral = SystemColors.ControlText
        GarreniaBotonCancel.ColorResalte = SystemColors.ActiveBorder
        GarreniaBotonCancel.ColorShadow = SystemColors.ButtonShadow
        GarreniaBotonCancel.FlatAppearance.BorderSize = 0
        GarreniaBotonCancel.FlatStyle = FlatStyle.Flat
        GarreniaBotonCancel.ForeColor = SystemColors.ControlText
        GarreniaBotonCancel.IconFont = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        GarreniaBotonCancel.IconForeFont = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        GarreniaBotonCancel.IconForePosition = New Point(0, 0)
        GarreniaBotonCancel.IconForeText = "  "
        GarreniaBotonCancel.IconText = "  "
        GarreniaBotonCancel.Location = New Point(912, 205)
        GarreniaBotonCancel.Name = "GarreniaBotonCancel"
        GarreniaBotonCancel.PositionOfShadowX = 2
        GarreniaBotonCancel.PositionOfShadowY = 2
        GarreniaBotonCancel.Size = New Size(80, 80)
        GarreniaBotonCancel.TabIndex = 208
        GarreniaBotonCancel.Text = "Cancel"
        GarreniaBotonCancel.UseVisualStyleBackColor = False
        ' 
        ' GarreniaBotonOk
        ' 
        GarreniaBotonOk.BackColor = Color.FromArgb(CByte(33), CByte(33), CByte(33))
        GarreniaBotonOk.ColorForeIcon = SystemColors.ControlDark
        GarreniaBotonOk.ColorGeneral = SystemColors.ControlText
        GarreniaBotonOk.ColorResalte = SystemColors.ActiveBorder
        GarreniaBotonOk.ColorShadow = SystemColors.ButtonShadow
        GarreniaBotonOk.FlatAppearance.BorderSize = 0
        GarreniaBotonOk.FlatStyle = FlatStyle.Flat
        GarreniaBotonOk.ForeColor = SystemColors.ControlText
        GarreniaBotonOk.IconFont = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        GarreniaBotonOk.IconForeFont = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        GarreniaBotonOk.IconForePosition = New Point(0, 0)
        GarreniaBotonOk.IconForeText = "  "
        GarreniaBotonOk.IconText = "  "
        GarreniaBotonOk.Location = New Point(826, 205)
        GarreniaBotonOk.Name = "GarreniaBotonOk"
        GarreniaBotonOk.PositionOfShadowX = 2
        GarreniaBotonOk.PositionOfShadowY = 2
        GarreniaBotonOk.Size = New Size(80, 80)
        GarreniaBotonOk.TabIndex = 207
        GarreniaBotonOk.Text = "Ok"
        GarreniaBotonOk.UseVisualStyleBackColor = False
        ' 
        ' cbNivel
        ' 
        cbNivel.Description = "Level of Use"
        cbNivel.DescSpace = 150
        cbNivel.IconChar = "  "
        cbNivel.IconExpant = "ó"
        cbNivel.IconFont = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cbNivel.Item = New List(Of String)
        cbNivel.ItemHeigth = 30
        cbNivel.Location = New Point(495, 156)
        cbNivel.Name = "cbNivel"
        cbNivel.SelectedIndex = 0
        cbNivel.SelectedName = Nothing
        cbNivel.Size = New Size(497, 27)
        cbNivel.TabIndex = 206
        ' 
        ' switchOculto
        ' 
        switchOculto.ColorNegative = Color.Red
        switchOculto.ColorPositive = Color.GreenYellow
        switchOculto.FontIcon = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        switchOculto.IconNegative = "o"
        switchOculto.IconPositive = "p"
        switchOculto.Location = New Point(534, 70)
        switchOculto.Name = "switchOculto"
        switchOculto.Size = New Size(294, 27)
        switchOculto.TabIndex = 205
        switchOculto.TextAlign = ContentAlignment.MiddleRight
        switchOculto.TextNegative = "HIDDEN"
        switchOculto.TextPositive = "HIDDEN"
        switchOculto.ValueBoolean = False
        switchOculto.ValueInteger = 0
        ' 
        ' tpassword
        ' 
        tpassword.Description = "Level of Use"
        tpassword.DescSpace = 150
        tpassword.IconAction = "b"
        tpassword.IconFont = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        tpassword.IconkeyBoard = "v"
        tpassword.IconKeyClose = "n"
        tpassword.IconKeyDelete = "b"
        tpassword.IconKeyDeleteAll = "b"
        tpassword.IconKeyMayus = "r"
        tpassword.Icono = "ó"
        tpassword.KeyBoardShowOnClick = False
        tpassword.KeyBoardSize = 50
        tpassword.Location = New Point(41, 156)
        tpassword.MaxLength = 0
        tpassword.Name = "tpassword"
        tpassword.Size = New Size(448, 25)
        tpassword.TabIndex = 204
        ' 
        ' tname
        ' 
        tname.Description = "Level of Use"
        tname.DescSpace = 150
        tname.IconAction = "b"
        tname.IconFont = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        tname.IconkeyBoard = "v"
        tname.IconKeyClose = "n"
        tname.IconKeyDelete = "b"
        tname.IconKeyDeleteAll = "b"
        tname.IconKeyMayus = "r"
        tname.Icono = "ó"
        tname.KeyBoardShowOnClick = False
        tname.KeyBoardSize = 50
        tname.Location = New Point(41, 113)
        tname.MaxLength = 0
        tname.Name = "tname"
        tname.Size = New Size(952, 25)
        tname.TabIndex = 203
        ' 
        ' tcode
        ' 
        tcode.Description = "Level of Use"
        tcode.DescSpace = 150
        tcode.IconAction = "b"
        tcode.IconFont = New Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        tcode.IconkeyBoard = "v"
        tcode.IconKeyClose = "n"
        tcode.IconKeyDelete = "b"
        tcode.IconKeyDeleteAll = "b"
        tcode.IconKeyMayus = "r"
        tcode.Icono = "ó"
        tcode.KeyBoardShowOnClick = False
        tcode.KeyBoardSize = 50
        tcode.Location = New Point(41, 70)
        tcode.MaxLength = 0
        tcode.Name = "tcode"
        tcode.Size = New Size(448, 25)
        tcode.TabIndex = 202
        ' 
        ' FichaUsuarios
        ' 
        AutoScaleDimensions = New SizeF(9F, 20F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.FromArgb(CByte(33), CByte(33), CByte(33))
        ClientSize = New Size(1024, 768)
        Controls.Add(GarreniaPanel1)
        Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ForeColor = Color.White
        FormBorderStyle = FormBorderStyle.None
        Margin = New Padding(4, 5, 4, 5)
        Name = "FichaUsuarios"
        StartPosition = FormStartPosition.CenterScreen
        Text = "RECORD.EMPLOYEE"
        GarreniaPanel1.ResumeLayout(False)
        GarreniaPanel1.PerformLayout()
        ResumeLayout(False)
    End Sub
    Friend WithEvents ltitulo As Label
    Friend WithEvents licon As Label
    Friend WithEvents GarreniaPanel1 As garreniaPanel
    Friend WithEvents cbNivel As garreniaCombo
    Friend WithEvents switchOculto As garreniaSwitch
    Friend WithEvents tpassword As garreniaTextBox
    Friend WithEvents tname As garreniaTextBox
    Friend WithEvents tcode As garreniaTextBox
    Friend WithEvents GarreniaBotonCancel As garreniaBoton
    Friend WithEvents GarreniaBotonOk As garreniaBoton
End Class
