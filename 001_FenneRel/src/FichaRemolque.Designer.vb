<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FichaRemolque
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
        ltitulo = New Label()
        licon = New Label()
        GarreniaPanel1 = New garreniaPanel()
        etinfo = New garreniaTextBox()
        etname = New garreniaTextBox()
        ettara = New garreniaTextBox()
        etcode = New garreniaTextBox()
        bsalir = New garreniaBoton()
        bguardar = New garreniaBoton()
        GarreniaPanel1.SuspendLayout()
        SuspendLayout()
        ' 
        ' ltitulo
        ' 
        ltitulo.AutoSize = True
        ltitulo.BackColor = Color.FromArgb(CByte(66), CByte(66), CByte(66))
        ltitulo.Font = New Font(My.Resources.Resources.FuenteTitulos, 24F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ltitulo.ForeColor = Color.White
        ltitulo.Location = New Point(114, 13)
        ltitulo.Margin = New Padding(22, 23, 22, 23)
        ltitulo.Name = My.Resources.Resources.L_ltitulo
        ltitulo.Size = New Size(44, 37)
        ltitulo.TabIndex = 150
        ltitulo.Text = My.Resources.Resources.TX_ltitulo
        ltitulo.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' licon
        ' 
        licon.AutoSize = True
        licon.Font = New Font(My.Resources.Resources.Fuenteiconos, 24F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        licon.Location = New Point(22, 13)
        licon.Name = My.Resources.Resources.L_licon
        licon.Size = New Size(47, 32)
        licon.TabIndex = 200
        licon.Text = My.Resources.Resources.CI_database
        licon.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' GarreniaPanel1
        ' 
        GarreniaPanel1.Borde = 2
        GarreniaPanel1.ColorBorde = SystemColors.InactiveBorder
        GarreniaPanel1.Controls.Add(etinfo)
        GarreniaPanel1.Controls.Add(etname)
        GarreniaPanel1.Controls.Add(ettara)
        GarreniaPanel1.Controls.Add(etcode)
        GarreniaPanel1.Controls.Add(licon)
        GarreniaPanel1.Controls.Add(bsalir)
        GarreniaPanel1.Controls.Add(ltitulo)
        GarreniaPanel1.Controls.Add(bguardar)
        GarreniaPanel1.Location = New Point(6, 8)
        GarreniaPanel1.Name = My.Resources.Resources.PEL_panel
        GarreniaPanel1.Size = New Size(1011, 754)
        GarreniaPanel1.TabIndex = 202
        GarreniaPanel1.Titulo = My.Resources.Resources.CI_cerrar
        ' 
        ' etinfo
        ' 
        etinfo.Description = My.Resources.Resources.TX_GarreniaTextBox
        etinfo.DescSpace = 150
        etinfo.IconAction = My.Resources.Resources.CI_Close
        etinfo.IconFont = New Font(My.Resources.Resources.FuenteTitulos, 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        etinfo.IconkeyBoard = My.Resources.Resources.CI_tecladomed
        etinfo.IconKeyClose = My.Resources.Resources.CI_KeyClose
        etinfo.IconKeyDelete = My.Resources.Resources.CI_Close
        etinfo.IconKeyDeleteAll = My.Resources.Resources.CI_Close
        etinfo.IconKeyMayus = My.Resources.Resources.CI_up
        etinfo.Icono = My.Resources.Resources.CI_keyboard
        etinfo.KeyBoardShowOnClick = False
        etinfo.KeyBoardSize = 50
        etinfo.Location = New Point(15, 138)
        etinfo.MaxLength = 50
        etinfo.Name = My.Resources.Resources.txtreg5
        etinfo.Size = New Size(984, 25)
        etinfo.TabIndex = 225
        ' 
        ' etname
        ' 
        etname.Description = My.Resources.Resources.TX_GarreniaTextBox
        etname.DescSpace = 150
        etname.IconAction = My.Resources.Resources.CI_Close
        etname.IconFont = New Font(My.Resources.Resources.FuenteTitulos, 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        etname.IconkeyBoard = My.Resources.Resources.CI_tecladomed
        etname.IconKeyClose = My.Resources.Resources.CI_KeyClose
        etname.IconKeyDelete = My.Resources.Resources.CI_Close
        etname.IconKeyDeleteAll = My.Resources.Resources.CI_Close
        etname.IconKeyMayus = My.Resources.Resources.CI_up
        etname.Icono = My.Resources.Resources.CI_keyboard
        etname.KeyBoardShowOnClick = False
        etname.KeyBoardSize = 50
        etname.Location = New Point(15, 107)
        etname.MaxLength = 50
        etname.Name = My.Resources.Resources.etidioma
        etname.Size = New Size(984, 25)
        etname.TabIndex = 224
        ' 
        ' ettara
        ' 
        ettara.Description = My.Resources.Resources.TX_GarreniaTextBox
        ettara.DescSpace = 150
        ettara.IconAction = My.Resources.Resources.CI_Close
        ettara.IconFont = New Font(My.Resources.Resources.FuenteTitulos, 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ettara.IconkeyBoard = My.Resources.Resources.CI_tecladomed
        ettara.IconKeyClose = My.Resources.Resources.CI_KeyClose
        ettara.IconKeyDelete = My.Resources.Resources.CI_Close
        ettara.IconKeyDeleteAll = My.Resources.Resources.CI_Close
        ettara.IconKeyMayus = My.Resources.Resources.CI_up
        ettara.Icono = My.Resources.Resources.CI_keyboard
        ettara.KeyBoardShowOnClick = False
        ettara.KeyBoardSize = 50
        ettara.Location = New Point(520, 76)
        ettara.MaxLength = 50
        ettara.Name = My.Resources.Resources.txtIdioma_Name
        ettara.Size = New Size(479, 25)
        ettara.TabIndex = 223
        ' 
        ' etcode
        ' 
        etcode.Description = My.Resources.Resources.TX_GarreniaTextBox
        etcode.DescSpace = 150
        etcode.IconAction = My.Resources.Resources.CI_Close
        etcode.IconFont = New Font(My.Resources.Resources.FuenteTitulos, 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        etcode.IconkeyBoard = My.Resources.Resources.CI_tecladomed
        etcode.IconKeyClose = My.Resources.Resources.CI_KeyClose
        etcode.IconKeyDelete = My.Resources.Resources.CI_Close
        etcode.IconKeyDeleteAll = My.Resources.Resources.CI_Close
        etcode.IconKeyMayus = My.Resources.Resources.CI_up
        etcode.Icono = My.Resources.Resources.CI_keyboard
        etcode.KeyBoardShowOnClick = False
        etcode.KeyBoardSize = 50
        etcode.Location = New Point(15, 76)
        etcode.MaxLength = 10
        etcode.Name = My.Resources.Resources.txtcodigoCliente
        etcode.Size = New Size(479, 25)
        etcode.TabIndex = 222
        ' 
        ' bsalir
        ' 
        bsalir.BackColor = Color.FromArgb(CByte(192), CByte(192), CByte(255))
        bsalir.ColorForeIcon = SystemColors.ControlDark
        bsalir.ColorGeneral = SystemColors.ControlText
        bsalir.ColorResalte = SystemColors.ActiveBorder
        bsalir.ColorShadow = SystemColors.ButtonShadow
        bsalir.FlatAppearance.BorderSize = 0
        bsalir.FlatStyle = FlatStyle.Flat
        bsalir.ForeColor = SystemColors.ControlText
        bsalir.IconFont = New Font(My.Resources.Resources.FuenteTitulos, 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        bsalir.IconForeFont = New Font(My.Resources.Resources.FuenteTitulos, 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        bsalir.IconForePosition = New Point(0, 0)
        bsalir.IconForeText = My.Resources.Resources.CI_cerrar
        bsalir.IconText = My.Resources.Resources.CI_cerrar
        bsalir.Location = New Point(917, 183)
        bsalir.Name = My.Resources.Resources.BT_cerrar
        bsalir.PositionOfShadowX = 2
        bsalir.PositionOfShadowY = 2
        bsalir.Size = New Size(80, 80)
        bsalir.TabIndex = 221
        bsalir.Text = My.Resources.Resources.TX_bsalir
        bsalir.TextAlign = ContentAlignment.BottomCenter
        bsalir.UseVisualStyleBackColor = False
        ' 
        ' bguardar
        ' 
        bguardar.BackColor = Color.FromArgb(CByte(192), CByte(192), CByte(255))
        bguardar.ColorForeIcon = SystemColors.ControlDark
        bguardar.ColorGeneral = SystemColors.ControlText
        bguardar.ColorResalte = SystemColors.ActiveBorder
        bguardar.ColorShadow = SystemColors.ButtonShadow
        bguardar.FlatAppearance.BorderSize = 0
        bguardar.FlatStyle = FlatStyle.Flat
        bguardar.ForeColor = SystemColors.ControlText
        bguardar.IconFont = New Font(My.Resources.Resources.FuenteTitulos, 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        bguardar.IconForeFont = New Font(My.Resources.Resources.FuenteTitulos, 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        bguardar.IconForePosition = New Point(0, 0)
        bguardar.IconForeText = My.Resources.Resources.CI_cerrar
        bguardar.IconText = My.Resources.Resources.CI_cerrar
        bguardar.Location = New Point(831, 183)
        bguardar.Name = My.Resources.Resources.bt_aceptar
        bguardar.PositionOfShadowX = 2
        bguardar.PositionOfShadowY = 2
        bguardar.Size = New Size(80, 80)
        bguardar.TabIndex = 220
        bguardar.Text = My.Resources.Resources.CI_floppy
        bguardar.TextAlign = ContentAlignment.BottomCenter
        bguardar.UseVisualStyleBackColor = False
        ' 
        ' FichaRemolque
        ' 
        AutoScaleDimensions = New SizeF(9F, 20F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.FromArgb(CByte(192), CByte(192), CByte(255))
        ClientSize = New Size(1024, 768)
        Controls.Add(GarreniaPanel1)
        Font = New Font(My.Resources.Resources.FuenteTitulos, 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ForeColor = Color.White
        FormBorderStyle = FormBorderStyle.None
        Margin = New Padding(4, 5, 4, 5)
        Name = My.Resources.Resources.cfg_lenguaje
        StartPosition = FormStartPosition.CenterScreen
        GarreniaPanel1.ResumeLayout(False)
        GarreniaPanel1.PerformLayout()
        ResumeLayout(False)
    End Sub

    Friend WithEvents ltitulo As Label
    Friend WithEvents licon As Label
    Friend WithEvents GarreniaPanel1 As garreniaPanel
    Friend WithEvents etinfo As garreniaTextBox
    Friend WithEvents etname As garreniaTextBox
    Friend WithEvents ettara As garreniaTextBox
    Friend WithEvents etcode As garreniaTextBox
    Friend WithEvents bsalir As garreniaBoton
    Friend WithEvents bguardar As garreniaBoton
End Class
