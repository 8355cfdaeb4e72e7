Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.FlowLayoutPanel_MainLeft = New System.Windows.Forms.FlowLayoutPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel_Tools = New System.Windows.Forms.FlowLayoutPanel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.list_Principal = New System.Windows.Forms.RichTextBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel5 = New garreniaPanel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.FlowLayoutPanel2 = New garreniaPanel()
        Me.BeButton6 = New garreniaBoton()
        Me.Button6 = New garreniaBoton()
        Me.BeButton7 = New garreniaBoton()
        Me.BeTextBox1 = New garreniaTextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.garreniaPanel_Saldo_Tarjeta = New garreniaPanel()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.BeTextBox2 = New garreniaTextBox()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.CuentaPanel = New garreniaPanel()
        Me.BotonTarjManual = New garreniaBoton()
        Me.BotonTarjAuto = New garreniaBoton()
        Me.BotonTarjPredet = New garreniaBoton()
        Me.BotonTarjSave = New garreniaBoton()
        Me.lblDatosAplicador = New System.Windows.Forms.Label()
        Me.lblAplicador = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblCuentaAplica = New System.Windows.Forms.Label()
        Me.lblDatosAlicador = New System.Windows.Forms.Label()
        Me.TableLayoutPanelBoton = New garreniaPanel()
        Me.FlowLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.BeButton4 = New garreniaBoton()
        Me.BeButton36 = New garreniaBoton()
        Me.BeButton34 = New garreniaBoton()
        Me.BeButton33 = New garreniaBoton()
        Me.BeButton32 = New garreniaBoton()
        Me.BeButton31 = New garreniaBoton()
        Me.BeButton30 = New garreniaBoton()
        Me.BeButton29 = New garreniaBoton()
        Me.BeButton28 = New garreniaBoton()
        Me.BeButton27 = New garreniaBoton()
        Me.BeButton26 = New garreniaBoton()
        Me.BeButton25 = New garreniaBoton()
        Me.BeButton24 = New garreniaBoton()
        Me.BeButton23 = New garreniaBoton()
        Me.BeButton22 = New garreniaBoton()
        Me.BeButton21 = New garreniaBoton()
        Me.BeButton20 = New garreniaBoton()
        Me.BeButton19 = New garreniaBoton()
        Me.BeButton18 = New garreniaBoton()
        Me.BeButton17 = New garreniaBoton()
        Me.BeButton16 = New garreniaBoton()
        Me.BeButton15 = New garreniaBoton()
        Me.BeButton14 = New garreniaBoton()
        Me.BeButton13 = New garreniaBoton()
        Me.BeButton12 = New garreniaBoton()
        Me.BeButton11 = New garreniaBoton()
        Me.BeButton10 = New garreniaBoton()
        Me.BeButton9 = New garreniaBoton()
        Me.BeButton5 = New garreniaBoton()
        Me.BeButton3 = New garreniaBoton()
        Me.BeButton1x = New garreniaBoton()
        Me.BeButton10x = New garreniaBoton()
        Me.BeButton2x = New garreniaBoton()
        Me.BeButton3x = New garreniaBoton()
        Me.BeButton4x = New garreniaBoton()
        Me.BeButton5x = New garreniaBoton()
        Me.BeButton6x = New garreniaBoton()
        Me.BeButton7x = New garreniaBoton()
        Me.BeButton8 = New garreniaBoton()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel_Tools.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.garreniaPanel_Saldo_Tarjeta.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.CuentaPanel.SuspendLayout()
        Me.TableLayoutPanelBoton.SuspendLayout()
        Me.FlowLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'FlowLayoutPanel_MainLeft
        '
        Me.FlowLayoutPanel_MainLeft.AutoScroll = True
        Me.FlowLayoutPanel_MainLeft.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel_MainLeft.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel_MainLeft.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel_MainLeft.Name = "FlowLayoutPanel_MainLeft"
        Me.FlowLayoutPanel_MainLeft.Size = New System.Drawing.Size(221, 378)
        Me.FlowLayoutPanel_MainLeft.TabIndex = 1
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox1, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(445, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(215, 372)
        Me.TableLayoutPanel1.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Location = New System.Drawing.Point(3, 222)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(209, 150)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = " "
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Location = New System.Drawing.Point(3, 103)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(209, 116)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Location = New System.Drawing.Point(3, 50)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(209, 50)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = " "
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Margin = New System.Windows.Forms.Padding(0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(215, 50)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "BP Win Plus"
        '
        'FlowLayoutPanel_Tools
        '
        Me.FlowLayoutPanel_Tools.AutoScroll = True
        Me.FlowLayoutPanel_Tools.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel_Tools.Controls.Add(Me.MenuStrip1)
        Me.FlowLayoutPanel_Tools.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel_Tools.Location = New System.Drawing.Point(666, 3)
        Me.FlowLayoutPanel_Tools.Name = "FlowLayoutPanel_Tools"
        Me.FlowLayoutPanel_Tools.Size = New System.Drawing.Size(217, 372)
        Me.FlowLayoutPanel_Tools.TabIndex = 0
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(202, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'list_Principal
        '
        Me.list_Principal.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.list_Principal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.list_Principal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.list_Principal.ForeColor = System.Drawing.Color.White
        Me.list_Principal.Location = New System.Drawing.Point(3, 33)
        Me.list_Principal.Name = "list_Principal"
        Me.list_Principal.Size = New System.Drawing.Size(209, 336)
        Me.list_Principal.TabIndex = 0
        Me.list_Principal.Text = ""
        '
        'Timer2
        '
        Me.Timer2.Interval = 10
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 500.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Panel5, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.FlowLayoutPanel2, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.garreniaPanel_Saldo_Tarjeta, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel3, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(113, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 280.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(892, 664)
        Me.TableLayoutPanel2.TabIndex = 25
        '
        'Panel5
        '
        Me.Panel5.Borde = 2
        Me.Panel5.ColorBorde = System.Drawing.SystemColors.InactiveBorder
        Me.Panel5.Controls.Add(Me.PictureBox3)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(703, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel5.Size = New System.Drawing.Size(186, 274)
        Me.Panel5.TabIndex = 12
        Me.Panel5.Titulo = ""
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox3.Location = New System.Drawing.Point(4, 4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Padding = New System.Windows.Forms.Padding(20)
        Me.PictureBox3.Size = New System.Drawing.Size(178, 266)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 0
        Me.PictureBox3.TabStop = False
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Borde = 2
        Me.FlowLayoutPanel2.ColorBorde = System.Drawing.SystemColors.InactiveBorder
        Me.FlowLayoutPanel2.Controls.Add(Me.BeButton6)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button6)
        Me.FlowLayoutPanel2.Controls.Add(Me.BeButton7)
        Me.FlowLayoutPanel2.Controls.Add(Me.BeTextBox1)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label10)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label11)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label12)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label13)
        Me.FlowLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(203, 3)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(494, 274)
        Me.FlowLayoutPanel2.TabIndex = 6
        Me.FlowLayoutPanel2.Titulo = ""
        '
        'BeButton6
        '
        Me.BeButton6.BackColor = System.Drawing.SystemColors.Control
        Me.BeButton6.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton6.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton6.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton6.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton6.FlatAppearance.BorderSize = 0
        Me.BeButton6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton6.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton6.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton6.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton6.IconForeText = ""
        Me.BeButton6.IconText = ""
        Me.BeButton6.Location = New System.Drawing.Point(119, 165)
        Me.BeButton6.Name = "BeButton6"
        Me.BeButton6.PositionOfShadowX = 2
        Me.BeButton6.PositionOfShadowY = 2
        Me.BeButton6.Size = New System.Drawing.Size(80, 80)
        Me.BeButton6.TabIndex = 7
        Me.BeButton6.Text = "Limpar Todo"
        Me.BeButton6.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.SystemColors.Control
        Me.Button6.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.Button6.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.Button6.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.Button6.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.Button6.FlatAppearance.BorderSize = 0
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button6.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.IconForePosition = New System.Drawing.Point(0, 0)
        Me.Button6.IconForeText = ""
        Me.Button6.IconText = ""
        Me.Button6.Location = New System.Drawing.Point(389, 165)
        Me.Button6.Name = "Button6"
        Me.Button6.PositionOfShadowX = 2
        Me.Button6.PositionOfShadowY = 2
        Me.Button6.Size = New System.Drawing.Size(80, 80)
        Me.Button6.TabIndex = 6
        Me.Button6.Text = "Buscar"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'BeButton7
        '
        Me.BeButton7.BackColor = System.Drawing.SystemColors.Control
        Me.BeButton7.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton7.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton7.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton7.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton7.FlatAppearance.BorderSize = 0
        Me.BeButton7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton7.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton7.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton7.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton7.IconForeText = ""
        Me.BeButton7.IconText = ""
        Me.BeButton7.Location = New System.Drawing.Point(21, 165)
        Me.BeButton7.Name = "BeButton7"
        Me.BeButton7.PositionOfShadowX = 2
        Me.BeButton7.PositionOfShadowY = 2
        Me.BeButton7.Size = New System.Drawing.Size(80, 80)
        Me.BeButton7.TabIndex = 5
        Me.BeButton7.Text = "Int. Fiscal"
        Me.BeButton7.UseVisualStyleBackColor = False
        '
        'BeTextBox1
        '
        Me.BeTextBox1.Description = "Contraseña"
        Me.BeTextBox1.DescSpace = 150
        Me.BeTextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeTextBox1.IconAction = ""
        Me.BeTextBox1.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeTextBox1.IconkeyBoard = "..."
        Me.BeTextBox1.IconKeyClose = ""
        Me.BeTextBox1.IconKeyDelete = ""
        Me.BeTextBox1.IconKeyDeleteAll = ""
        Me.BeTextBox1.IconKeyMayus = ""
        Me.BeTextBox1.Icono = ""
        Me.BeTextBox1.KeyBoardShowOnClick = False
        Me.BeTextBox1.KeyBoardSize = 50
        Me.BeTextBox1.Location = New System.Drawing.Point(12, 126)
        Me.BeTextBox1.MaxLength = 0
        Me.BeTextBox1.Name = "BeTextBox1"
        Me.BeTextBox1.SecretText = False
        Me.BeTextBox1.Size = New System.Drawing.Size(457, 30)
        Me.BeTextBox1.Sololectura = False
        Me.BeTextBox1.SoloNumeros = False
        Me.BeTextBox1.TabIndex = 4
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(436, 34)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 89)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Dias"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(12, 33)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(418, 90)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = " "
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(75, 10)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(400, 22)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = " "
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 10)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(57, 20)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = " "
        '
        'garreniaPanel_Saldo_Tarjeta
        '
        Me.garreniaPanel_Saldo_Tarjeta.Borde = 2
        Me.garreniaPanel_Saldo_Tarjeta.ColorBorde = System.Drawing.SystemColors.InactiveBorder
        Me.garreniaPanel_Saldo_Tarjeta.Controls.Add(Me.FlowLayoutPanel1)
        Me.garreniaPanel_Saldo_Tarjeta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.garreniaPanel_Saldo_Tarjeta.Location = New System.Drawing.Point(3, 3)
        Me.garreniaPanel_Saldo_Tarjeta.Name = "garreniaPanel_Saldo_Tarjeta"
        Me.garreniaPanel_Saldo_Tarjeta.Size = New System.Drawing.Size(194, 274)
        Me.garreniaPanel_Saldo_Tarjeta.TabIndex = 11
        Me.garreniaPanel_Saldo_Tarjeta.Titulo = ""
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel1.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.FlowLayoutPanel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(6, 10)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(180, 243)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 4
        Me.TableLayoutPanel2.SetColumnSpan(Me.TableLayoutPanel3, 3)
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.FlowLayoutPanel_Tools, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel1, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.FlowLayoutPanel_MainLeft, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel4, 1, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 283)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 378.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 378.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 378.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(886, 378)
        Me.TableLayoutPanel3.TabIndex = 27
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.list_Principal, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel3, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(224, 3)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(215, 372)
        Me.TableLayoutPanel4.TabIndex = 3
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.BeTextBox2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(209, 24)
        Me.Panel3.TabIndex = 1
        '
        'BeTextBox2
        '
        Me.BeTextBox2.Description = "Contraseña"
        Me.BeTextBox2.DescSpace = 150
        Me.BeTextBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.BeTextBox2.IconAction = ""
        Me.BeTextBox2.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeTextBox2.IconkeyBoard = "..."
        Me.BeTextBox2.IconKeyClose = ""
        Me.BeTextBox2.IconKeyDelete = ""
        Me.BeTextBox2.IconKeyDeleteAll = ""
        Me.BeTextBox2.IconKeyMayus = ""
        Me.BeTextBox2.Icono = ""
        Me.BeTextBox2.KeyBoardShowOnClick = False
        Me.BeTextBox2.KeyBoardSize = 50
        Me.BeTextBox2.Location = New System.Drawing.Point(0, 0)
        Me.BeTextBox2.MaxLength = 0
        Me.BeTextBox2.Name = "BeTextBox2"
        Me.BeTextBox2.SecretText = False
        Me.BeTextBox2.Size = New System.Drawing.Size(209, 25)
        Me.BeTextBox2.Sololectura = False
        Me.BeTextBox2.SoloNumeros = False
        Me.BeTextBox2.TabIndex = 0
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.CuentaPanel, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanelBoton, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel2, 1, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(1008, 730)
        Me.TableLayoutPanel6.TabIndex = 27
        '
        'CuentaPanel
        '
        Me.CuentaPanel.Borde = 2
        Me.CuentaPanel.ColorBorde = System.Drawing.SystemColors.InactiveBorder
        Me.TableLayoutPanel6.SetColumnSpan(Me.CuentaPanel, 2)
        Me.CuentaPanel.Controls.Add(Me.BotonTarjManual)
        Me.CuentaPanel.Controls.Add(Me.BotonTarjAuto)
        Me.CuentaPanel.Controls.Add(Me.BotonTarjPredet)
        Me.CuentaPanel.Controls.Add(Me.BotonTarjSave)
        Me.CuentaPanel.Controls.Add(Me.lblDatosAplicador)
        Me.CuentaPanel.Controls.Add(Me.lblAplicador)
        Me.CuentaPanel.Controls.Add(Me.Panel2)
        Me.CuentaPanel.Controls.Add(Me.lblCuentaAplica)
        Me.CuentaPanel.Controls.Add(Me.lblDatosAlicador)
        Me.CuentaPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CuentaPanel.Location = New System.Drawing.Point(3, 673)
        Me.CuentaPanel.Name = "CuentaPanel"
        Me.CuentaPanel.Size = New System.Drawing.Size(1002, 54)
        Me.CuentaPanel.TabIndex = 26
        Me.CuentaPanel.Titulo = ""
        '
        'BotonTarjManual
        '
        Me.BotonTarjManual.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonTarjManual.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BotonTarjManual.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BotonTarjManual.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BotonTarjManual.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BotonTarjManual.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BotonTarjManual.FlatAppearance.BorderSize = 0
        Me.BotonTarjManual.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BotonTarjManual.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonTarjManual.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonTarjManual.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonTarjManual.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BotonTarjManual.IconForeText = ""
        Me.BotonTarjManual.IconText = ""
        Me.BotonTarjManual.Location = New System.Drawing.Point(809, 7)
        Me.BotonTarjManual.Name = "BotonTarjManual"
        Me.BotonTarjManual.PositionOfShadowX = 2
        Me.BotonTarjManual.PositionOfShadowY = 2
        Me.BotonTarjManual.Size = New System.Drawing.Size(43, 44)
        Me.BotonTarjManual.TabIndex = 27
        Me.BotonTarjManual.Text = "ess"
        Me.BotonTarjManual.UseVisualStyleBackColor = False
        '
        'BotonTarjAuto
        '
        Me.BotonTarjAuto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonTarjAuto.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BotonTarjAuto.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BotonTarjAuto.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BotonTarjAuto.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BotonTarjAuto.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BotonTarjAuto.FlatAppearance.BorderSize = 0
        Me.BotonTarjAuto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BotonTarjAuto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonTarjAuto.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonTarjAuto.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonTarjAuto.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BotonTarjAuto.IconForeText = ""
        Me.BotonTarjAuto.IconText = ""
        Me.BotonTarjAuto.Location = New System.Drawing.Point(858, 7)
        Me.BotonTarjAuto.Name = "BotonTarjAuto"
        Me.BotonTarjAuto.PositionOfShadowX = 2
        Me.BotonTarjAuto.PositionOfShadowY = 2
        Me.BotonTarjAuto.Size = New System.Drawing.Size(43, 44)
        Me.BotonTarjAuto.TabIndex = 26
        Me.BotonTarjAuto.Text = "ess"
        Me.BotonTarjAuto.UseVisualStyleBackColor = False
        '
        'BotonTarjPredet
        '
        Me.BotonTarjPredet.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonTarjPredet.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BotonTarjPredet.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BotonTarjPredet.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BotonTarjPredet.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BotonTarjPredet.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BotonTarjPredet.FlatAppearance.BorderSize = 0
        Me.BotonTarjPredet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BotonTarjPredet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonTarjPredet.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonTarjPredet.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonTarjPredet.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BotonTarjPredet.IconForeText = ""
        Me.BotonTarjPredet.IconText = ""
        Me.BotonTarjPredet.Location = New System.Drawing.Point(907, 7)
        Me.BotonTarjPredet.Name = "BotonTarjPredet"
        Me.BotonTarjPredet.PositionOfShadowX = 2
        Me.BotonTarjPredet.PositionOfShadowY = 2
        Me.BotonTarjPredet.Size = New System.Drawing.Size(43, 44)
        Me.BotonTarjPredet.TabIndex = 25
        Me.BotonTarjPredet.Text = "ess"
        Me.BotonTarjPredet.UseVisualStyleBackColor = False
        '
        'BotonTarjSave
        '
        Me.BotonTarjSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonTarjSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BotonTarjSave.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BotonTarjSave.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BotonTarjSave.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BotonTarjSave.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BotonTarjSave.FlatAppearance.BorderSize = 0
        Me.BotonTarjSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BotonTarjSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonTarjSave.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonTarjSave.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonTarjSave.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BotonTarjSave.IconForeText = ""
        Me.BotonTarjSave.IconText = ""
        Me.BotonTarjSave.Location = New System.Drawing.Point(956, 7)
        Me.BotonTarjSave.Name = "BotonTarjSave"
        Me.BotonTarjSave.PositionOfShadowX = 2
        Me.BotonTarjSave.PositionOfShadowY = 2
        Me.BotonTarjSave.Size = New System.Drawing.Size(43, 44)
        Me.BotonTarjSave.TabIndex = 24
        Me.BotonTarjSave.Text = "ess"
        Me.BotonTarjSave.UseVisualStyleBackColor = False
        '
        'lblDatosAplicador
        '
        Me.lblDatosAplicador.AutoSize = True
        Me.lblDatosAplicador.Location = New System.Drawing.Point(468, 31)
        Me.lblDatosAplicador.Name = "lblDatosAplicador"
        Me.lblDatosAplicador.Size = New System.Drawing.Size(57, 20)
        Me.lblDatosAplicador.TabIndex = 4
        Me.lblDatosAplicador.Text = "nombre"
        '
        'lblAplicador
        '
        Me.lblAplicador.AutoSize = True
        Me.lblAplicador.Location = New System.Drawing.Point(468, 11)
        Me.lblAplicador.Name = "lblAplicador"
        Me.lblAplicador.Size = New System.Drawing.Size(57, 20)
        Me.lblAplicador.TabIndex = 3
        Me.lblAplicador.Text = " "
        '
        'Panel2
        '
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel2.Location = New System.Drawing.Point(3, 7)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(195, 37)
        Me.Panel2.TabIndex = 9
        '
        'lblCuentaAplica
        '
        Me.lblCuentaAplica.AutoSize = True
        Me.lblCuentaAplica.Location = New System.Drawing.Point(204, 7)
        Me.lblCuentaAplica.Name = "lblCuentaAplica"
        Me.lblCuentaAplica.Size = New System.Drawing.Size(43, 20)
        Me.lblCuentaAplica.TabIndex = 2
        Me.lblCuentaAplica.Text = "Aplica"
        '
        'lblDatosAlicador
        '
        Me.lblDatosAlicador.AutoSize = True
        Me.lblDatosAlicador.Location = New System.Drawing.Point(204, 27)
        Me.lblDatosAlicador.Name = "lblDatosAlicador"
        Me.lblDatosAlicador.Size = New System.Drawing.Size(57, 20)
        Me.lblDatosAlicador.TabIndex = 1
        Me.lblDatosAlicador.Text = " "
        '
        'TableLayoutPanelBoton
        '
        Me.TableLayoutPanelBoton.Borde = 2
        Me.TableLayoutPanelBoton.ColorBorde = System.Drawing.SystemColors.InactiveBorder
        Me.TableLayoutPanelBoton.Controls.Add(Me.FlowLayoutPanel3)
        Me.TableLayoutPanelBoton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanelBoton.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanelBoton.Name = "TableLayoutPanelBoton"
        Me.TableLayoutPanelBoton.Size = New System.Drawing.Size(104, 664)
        Me.TableLayoutPanelBoton.TabIndex = 24
        Me.TableLayoutPanelBoton.Titulo = ""
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel3.ColumnCount = 5
        Me.FlowLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.FlowLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.FlowLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.FlowLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.FlowLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton4, 4, 6)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton36, 4, 8)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton34, 4, 0)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton33, 3, 5)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton32, 3, 8)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton31, 2, 8)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton30, 3, 4)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton29, 1, 8)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton28, 2, 7)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton27, 3, 0)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton26, 3, 1)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton25, 3, 3)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton24, 3, 2)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton23, 2, 4)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton22, 2, 6)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton21, 0, 8)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton20, 2, 5)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton19, 1, 6)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton18, 2, 0)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton17, 2, 1)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton16, 2, 3)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton15, 2, 2)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton14, 1, 2)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton13, 1, 4)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton12, 1, 3)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton11, 1, 0)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton10, 0, 0)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton9, 0, 7)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton8, 0, 4)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton7x, 0, 6)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton5, 0, 1)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton6x, 0, 5)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton4x, 0, 2)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton5x, 0, 3)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton3, 4, 1)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton1x, 3, 7)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton3x, 3, 6)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton10x, 4, 4)
        Me.FlowLayoutPanel3.Controls.Add(Me.BeButton2x, 4, 3)
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(6, 6)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.RowCount = 9
        Me.FlowLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.FlowLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.FlowLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.FlowLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.FlowLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.FlowLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.FlowLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.FlowLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.FlowLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(93, 655)
        Me.FlowLayoutPanel3.TabIndex = 22
        '
        'BeButton4
        '
        Me.BeButton4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton4.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton4.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton4.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton4.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton4.FlatAppearance.BorderSize = 0
        Me.BeButton4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton4.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton4.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton4.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton4.IconForeText = ""
        Me.BeButton4.IconText = ""
        Me.BeButton4.Location = New System.Drawing.Point(75, 435)
        Me.BeButton4.Name = "BeButton4"
        Me.BeButton4.PositionOfShadowX = 2
        Me.BeButton4.PositionOfShadowY = 2
        Me.BeButton4.Size = New System.Drawing.Size(15, 66)
        Me.BeButton4.TabIndex = 25
        Me.BeButton4.Text = "Cons"
        Me.BeButton4.UseVisualStyleBackColor = False
        '
        'BeButton36
        '
        Me.BeButton36.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton36.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton36.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton36.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton36.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton36.FlatAppearance.BorderSize = 0
        Me.BeButton36.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton36.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton36.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton36.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton36.IconForeText = ""
        Me.BeButton36.IconText = ""
        Me.BeButton36.Location = New System.Drawing.Point(75, 579)
        Me.BeButton36.Name = "BeButton36"
        Me.BeButton36.PositionOfShadowX = 2
        Me.BeButton36.PositionOfShadowY = 2
        Me.BeButton36.Size = New System.Drawing.Size(15, 73)
        Me.BeButton36.TabIndex = 24
        Me.BeButton36.Text = "Salir"
        Me.BeButton36.UseVisualStyleBackColor = False
        '
        'BeButton34
        '
        Me.BeButton34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton34.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton34.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton34.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton34.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton34.FlatAppearance.BorderSize = 0
        Me.BeButton34.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton34.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton34.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton34.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton34.IconForeText = ""
        Me.BeButton34.IconText = ""
        Me.BeButton34.Location = New System.Drawing.Point(75, 3)
        Me.BeButton34.Name = "BeButton34"
        Me.BeButton34.PositionOfShadowX = 2
        Me.BeButton34.PositionOfShadowY = 2
        Me.BeButton34.Size = New System.Drawing.Size(15, 66)
        Me.BeButton34.TabIndex = 24
        Me.BeButton34.Text = "Rep."
        Me.BeButton34.UseVisualStyleBackColor = False
        '
        'BeButton33
        '
        Me.BeButton33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton33.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton33.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton33.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton33.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton33.FlatAppearance.BorderSize = 0
        Me.BeButton33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton33.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton33.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton33.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton33.IconForeText = ""
        Me.BeButton33.IconText = ""
        Me.BeButton33.Location = New System.Drawing.Point(57, 363)
        Me.BeButton33.Name = "BeButton33"
        Me.BeButton33.PositionOfShadowX = 2
        Me.BeButton33.PositionOfShadowY = 2
        Me.BeButton33.Size = New System.Drawing.Size(12, 66)
        Me.BeButton33.TabIndex = 24
        Me.BeButton33.Text = "Inv."
        Me.BeButton33.UseVisualStyleBackColor = False
        '
        'BeButton32
        '
        Me.BeButton32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton32.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton32.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton32.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton32.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton32.FlatAppearance.BorderSize = 0
        Me.BeButton32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton32.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton32.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton32.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton32.IconForeText = ""
        Me.BeButton32.IconText = ""
        Me.BeButton32.Location = New System.Drawing.Point(57, 579)
        Me.BeButton32.Name = "BeButton32"
        Me.BeButton32.PositionOfShadowX = 2
        Me.BeButton32.PositionOfShadowY = 2
        Me.BeButton32.Size = New System.Drawing.Size(12, 73)
        Me.BeButton32.TabIndex = 24
        Me.BeButton32.Text = "?"
        Me.BeButton32.UseVisualStyleBackColor = False
        '
        'BeButton31
        '
        Me.BeButton31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton31.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton31.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton31.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton31.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton31.FlatAppearance.BorderSize = 0
        Me.BeButton31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton31.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton31.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton31.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton31.IconForeText = ""
        Me.BeButton31.IconText = ""
        Me.BeButton31.Location = New System.Drawing.Point(39, 579)
        Me.BeButton31.Name = "BeButton31"
        Me.BeButton31.PositionOfShadowX = 2
        Me.BeButton31.PositionOfShadowY = 2
        Me.BeButton31.Size = New System.Drawing.Size(12, 73)
        Me.BeButton31.TabIndex = 24
        Me.BeButton31.Text = "?"
        Me.BeButton31.UseVisualStyleBackColor = False
        '
        'BeButton30
        '
        Me.BeButton30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton30.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton30.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton30.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton30.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton30.FlatAppearance.BorderSize = 0
        Me.BeButton30.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton30.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton30.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton30.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton30.IconForeText = ""
        Me.BeButton30.IconText = ""
        Me.BeButton30.Location = New System.Drawing.Point(57, 291)
        Me.BeButton30.Name = "BeButton30"
        Me.BeButton30.PositionOfShadowX = 2
        Me.BeButton30.PositionOfShadowY = 2
        Me.BeButton30.Size = New System.Drawing.Size(12, 66)
        Me.BeButton30.TabIndex = 16
        Me.BeButton30.Text = "Despensa"
        Me.BeButton30.UseVisualStyleBackColor = False
        '
        'BeButton29
        '
        Me.BeButton29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton29.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton29.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton29.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton29.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton29.FlatAppearance.BorderSize = 0
        Me.BeButton29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton29.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton29.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton29.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton29.IconForeText = ""
        Me.BeButton29.IconText = ""
        Me.BeButton29.Location = New System.Drawing.Point(21, 579)
        Me.BeButton29.Name = "BeButton29"
        Me.BeButton29.PositionOfShadowX = 2
        Me.BeButton29.PositionOfShadowY = 2
        Me.BeButton29.Size = New System.Drawing.Size(12, 73)
        Me.BeButton29.TabIndex = 24
        Me.BeButton29.Text = "Proc."
        Me.BeButton29.UseVisualStyleBackColor = False
        '
        'BeButton28
        '
        Me.BeButton28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton28.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton28.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton28.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton28.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton28.FlatAppearance.BorderSize = 0
        Me.BeButton28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton28.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton28.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton28.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton28.IconForeText = ""
        Me.BeButton28.IconText = ""
        Me.BeButton28.Location = New System.Drawing.Point(39, 507)
        Me.BeButton28.Name = "BeButton28"
        Me.BeButton28.PositionOfShadowX = 2
        Me.BeButton28.PositionOfShadowY = 2
        Me.BeButton28.Size = New System.Drawing.Size(12, 66)
        Me.BeButton28.TabIndex = 23
        Me.BeButton28.Text = "Cheq."
        Me.BeButton28.UseVisualStyleBackColor = False
        '
        'BeButton27
        '
        Me.BeButton27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton27.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton27.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton27.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton27.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton27.FlatAppearance.BorderSize = 0
        Me.BeButton27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton27.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton27.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton27.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton27.IconForeText = ""
        Me.BeButton27.IconText = ""
        Me.BeButton27.Location = New System.Drawing.Point(57, 3)
        Me.BeButton27.Name = "BeButton27"
        Me.BeButton27.PositionOfShadowX = 2
        Me.BeButton27.PositionOfShadowY = 2
        Me.BeButton27.Size = New System.Drawing.Size(12, 66)
        Me.BeButton27.TabIndex = 17
        Me.BeButton27.Text = "M.Cl."
        Me.BeButton27.UseVisualStyleBackColor = False
        '
        'BeButton26
        '
        Me.BeButton26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton26.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton26.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton26.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton26.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton26.FlatAppearance.BorderSize = 0
        Me.BeButton26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton26.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton26.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton26.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton26.IconForeText = ""
        Me.BeButton26.IconText = ""
        Me.BeButton26.Location = New System.Drawing.Point(57, 75)
        Me.BeButton26.Name = "BeButton26"
        Me.BeButton26.PositionOfShadowX = 2
        Me.BeButton26.PositionOfShadowY = 2
        Me.BeButton26.Size = New System.Drawing.Size(12, 66)
        Me.BeButton26.TabIndex = 18
        Me.BeButton26.Text = "Dev."
        Me.BeButton26.UseVisualStyleBackColor = False
        '
        'BeButton25
        '
        Me.BeButton25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton25.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton25.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton25.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton25.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton25.FlatAppearance.BorderSize = 0
        Me.BeButton25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton25.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton25.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton25.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton25.IconForeText = ""
        Me.BeButton25.IconText = ""
        Me.BeButton25.Location = New System.Drawing.Point(57, 219)
        Me.BeButton25.Name = "BeButton25"
        Me.BeButton25.PositionOfShadowX = 2
        Me.BeButton25.PositionOfShadowY = 2
        Me.BeButton25.Size = New System.Drawing.Size(12, 66)
        Me.BeButton25.TabIndex = 20
        Me.BeButton25.Text = "Uti."
        Me.BeButton25.UseVisualStyleBackColor = False
        '
        'BeButton24
        '
        Me.BeButton24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton24.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton24.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton24.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton24.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton24.FlatAppearance.BorderSize = 0
        Me.BeButton24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton24.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton24.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton24.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton24.IconForeText = ""
        Me.BeButton24.IconText = ""
        Me.BeButton24.Location = New System.Drawing.Point(57, 147)
        Me.BeButton24.Name = "BeButton24"
        Me.BeButton24.PositionOfShadowX = 2
        Me.BeButton24.PositionOfShadowY = 2
        Me.BeButton24.Size = New System.Drawing.Size(12, 66)
        Me.BeButton24.TabIndex = 19
        Me.BeButton24.Text = "Rem."
        Me.BeButton24.UseVisualStyleBackColor = False
        '
        'BeButton23
        '
        Me.BeButton23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton23.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton23.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton23.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton23.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton23.FlatAppearance.BorderSize = 0
        Me.BeButton23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton23.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton23.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton23.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton23.IconForeText = ""
        Me.BeButton23.IconText = ""
        Me.BeButton23.Location = New System.Drawing.Point(39, 291)
        Me.BeButton23.Name = "BeButton23"
        Me.BeButton23.PositionOfShadowX = 2
        Me.BeButton23.PositionOfShadowY = 2
        Me.BeButton23.Size = New System.Drawing.Size(12, 66)
        Me.BeButton23.TabIndex = 16
        Me.BeButton23.Text = "Alta"
        Me.BeButton23.UseVisualStyleBackColor = False
        '
        'BeButton22
        '
        Me.BeButton22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton22.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton22.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton22.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton22.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton22.FlatAppearance.BorderSize = 0
        Me.BeButton22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton22.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton22.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton22.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton22.IconForeText = ""
        Me.BeButton22.IconText = ""
        Me.BeButton22.Location = New System.Drawing.Point(39, 435)
        Me.BeButton22.Name = "BeButton22"
        Me.BeButton22.PositionOfShadowX = 2
        Me.BeButton22.PositionOfShadowY = 2
        Me.BeButton22.Size = New System.Drawing.Size(12, 66)
        Me.BeButton22.TabIndex = 22
        Me.BeButton22.Text = "C.Cu"
        Me.BeButton22.UseVisualStyleBackColor = False
        '
        'BeButton21
        '
        Me.BeButton21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton21.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton21.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton21.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton21.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton21.FlatAppearance.BorderSize = 0
        Me.BeButton21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton21.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton21.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton21.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton21.IconForeText = ""
        Me.BeButton21.IconText = ""
        Me.BeButton21.Location = New System.Drawing.Point(3, 579)
        Me.BeButton21.Name = "BeButton21"
        Me.BeButton21.PositionOfShadowX = 2
        Me.BeButton21.PositionOfShadowY = 2
        Me.BeButton21.Size = New System.Drawing.Size(12, 73)
        Me.BeButton21.TabIndex = 24
        Me.BeButton21.Text = "?"
        Me.BeButton21.UseVisualStyleBackColor = False
        '
        'BeButton20
        '
        Me.BeButton20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton20.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton20.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton20.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton20.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton20.FlatAppearance.BorderSize = 0
        Me.BeButton20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton20.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton20.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton20.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton20.IconForeText = ""
        Me.BeButton20.IconText = ""
        Me.BeButton20.Location = New System.Drawing.Point(39, 363)
        Me.BeButton20.Name = "BeButton20"
        Me.BeButton20.PositionOfShadowX = 2
        Me.BeButton20.PositionOfShadowY = 2
        Me.BeButton20.Size = New System.Drawing.Size(12, 66)
        Me.BeButton20.TabIndex = 21
        Me.BeButton20.Text = "Envi."
        Me.BeButton20.UseVisualStyleBackColor = False
        '
        'BeButton19
        '
        Me.BeButton19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton19.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton19.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton19.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton19.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton19.FlatAppearance.BorderSize = 0
        Me.BeButton19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton19.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton19.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton19.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton19.IconForeText = ""
        Me.BeButton19.IconText = ""
        Me.BeButton19.Location = New System.Drawing.Point(21, 435)
        Me.BeButton19.Name = "BeButton19"
        Me.BeButton19.PositionOfShadowX = 2
        Me.BeButton19.PositionOfShadowY = 2
        Me.BeButton19.Size = New System.Drawing.Size(12, 66)
        Me.BeButton19.TabIndex = 21
        Me.BeButton19.Text = "Manif."
        Me.BeButton19.UseVisualStyleBackColor = False
        '
        'BeButton18
        '
        Me.BeButton18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton18.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton18.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton18.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton18.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton18.FlatAppearance.BorderSize = 0
        Me.BeButton18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton18.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton18.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton18.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton18.IconForeText = ""
        Me.BeButton18.IconText = ""
        Me.BeButton18.Location = New System.Drawing.Point(39, 3)
        Me.BeButton18.Name = "BeButton18"
        Me.BeButton18.PositionOfShadowX = 2
        Me.BeButton18.PositionOfShadowY = 2
        Me.BeButton18.Size = New System.Drawing.Size(12, 66)
        Me.BeButton18.TabIndex = 17
        Me.BeButton18.Text = "I. O."
        Me.BeButton18.UseVisualStyleBackColor = False
        '
        'BeButton17
        '
        Me.BeButton17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton17.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton17.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton17.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton17.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton17.FlatAppearance.BorderSize = 0
        Me.BeButton17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton17.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton17.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton17.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton17.IconForeText = ""
        Me.BeButton17.IconText = ""
        Me.BeButton17.Location = New System.Drawing.Point(39, 75)
        Me.BeButton17.Name = "BeButton17"
        Me.BeButton17.PositionOfShadowX = 2
        Me.BeButton17.PositionOfShadowY = 2
        Me.BeButton17.Size = New System.Drawing.Size(12, 66)
        Me.BeButton17.TabIndex = 18
        Me.BeButton17.Text = "Pago"
        Me.BeButton17.UseVisualStyleBackColor = False
        '
        'BeButton16
        '
        Me.BeButton16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton16.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton16.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton16.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton16.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton16.FlatAppearance.BorderSize = 0
        Me.BeButton16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton16.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton16.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton16.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton16.IconForeText = ""
        Me.BeButton16.IconText = ""
        Me.BeButton16.Location = New System.Drawing.Point(39, 219)
        Me.BeButton16.Name = "BeButton16"
        Me.BeButton16.PositionOfShadowX = 2
        Me.BeButton16.PositionOfShadowY = 2
        Me.BeButton16.Size = New System.Drawing.Size(12, 66)
        Me.BeButton16.TabIndex = 20
        Me.BeButton16.Text = "Esta."
        Me.BeButton16.UseVisualStyleBackColor = False
        '
        'BeButton15
        '
        Me.BeButton15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton15.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton15.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton15.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton15.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton15.FlatAppearance.BorderSize = 0
        Me.BeButton15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton15.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton15.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton15.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton15.IconForeText = ""
        Me.BeButton15.IconText = ""
        Me.BeButton15.Location = New System.Drawing.Point(39, 147)
        Me.BeButton15.Name = "BeButton15"
        Me.BeButton15.PositionOfShadowX = 2
        Me.BeButton15.PositionOfShadowY = 2
        Me.BeButton15.Size = New System.Drawing.Size(12, 66)
        Me.BeButton15.TabIndex = 19
        Me.BeButton15.Text = "Movs"
        Me.BeButton15.UseVisualStyleBackColor = False
        '
        'BeButton14
        '
        Me.BeButton14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton14.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton14.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton14.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton14.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton14.FlatAppearance.BorderSize = 0
        Me.BeButton14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton14.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton14.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton14.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton14.IconForeText = ""
        Me.BeButton14.IconText = ""
        Me.BeButton14.Location = New System.Drawing.Point(21, 147)
        Me.BeButton14.Name = "BeButton14"
        Me.BeButton14.PositionOfShadowX = 2
        Me.BeButton14.PositionOfShadowY = 2
        Me.BeButton14.Size = New System.Drawing.Size(12, 66)
        Me.BeButton14.TabIndex = 18
        Me.BeButton14.Text = "MtoN"
        Me.BeButton14.UseVisualStyleBackColor = False
        '
        'BeButton13
        '
        Me.BeButton13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton13.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton13.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton13.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton13.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton13.FlatAppearance.BorderSize = 0
        Me.BeButton13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton13.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton13.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton13.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton13.IconForeText = ""
        Me.BeButton13.IconText = ""
        Me.BeButton13.Location = New System.Drawing.Point(21, 291)
        Me.BeButton13.Name = "BeButton13"
        Me.BeButton13.PositionOfShadowX = 2
        Me.BeButton13.PositionOfShadowY = 2
        Me.BeButton13.Size = New System.Drawing.Size(12, 66)
        Me.BeButton13.TabIndex = 20
        Me.BeButton13.Text = "Admn"
        Me.BeButton13.UseVisualStyleBackColor = False
        '
        'BeButton12
        '
        Me.BeButton12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton12.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton12.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton12.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton12.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton12.FlatAppearance.BorderSize = 0
        Me.BeButton12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton12.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton12.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton12.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton12.IconForeText = ""
        Me.BeButton12.IconText = ""
        Me.BeButton12.Location = New System.Drawing.Point(21, 219)
        Me.BeButton12.Name = "BeButton12"
        Me.BeButton12.PositionOfShadowX = 2
        Me.BeButton12.PositionOfShadowY = 2
        Me.BeButton12.Size = New System.Drawing.Size(12, 66)
        Me.BeButton12.TabIndex = 19
        Me.BeButton12.Text = "BeButton12"
        Me.BeButton12.UseVisualStyleBackColor = False
        '
        'BeButton11
        '
        Me.BeButton11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton11.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton11.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton11.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton11.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton11.FlatAppearance.BorderSize = 0
        Me.BeButton11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton11.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton11.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton11.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton11.IconForeText = ""
        Me.BeButton11.IconText = ""
        Me.BeButton11.Location = New System.Drawing.Point(21, 3)
        Me.BeButton11.Name = "BeButton11"
        Me.BeButton11.PositionOfShadowX = 2
        Me.BeButton11.PositionOfShadowY = 2
        Me.BeButton11.Size = New System.Drawing.Size(12, 66)
        Me.BeButton11.TabIndex = 16
        Me.BeButton11.Text = "Clie"
        Me.BeButton11.UseVisualStyleBackColor = False
        '
        'BeButton10
        '
        Me.BeButton10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton10.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton10.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton10.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton10.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton10.FlatAppearance.BorderSize = 0
        Me.BeButton10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton10.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton10.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton10.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton10.IconForeText = ""
        Me.BeButton10.IconText = ""
        Me.BeButton10.Location = New System.Drawing.Point(3, 3)
        Me.BeButton10.Name = "BeButton10"
        Me.BeButton10.PositionOfShadowX = 2
        Me.BeButton10.PositionOfShadowY = 2
        Me.BeButton10.Size = New System.Drawing.Size(12, 66)
        Me.BeButton10.TabIndex = 17
        Me.BeButton10.Text = "Cred"
        Me.BeButton10.UseVisualStyleBackColor = False
        '
        'BeButton9
        '
        Me.BeButton9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton9.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton9.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton9.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton9.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton9.FlatAppearance.BorderSize = 0
        Me.BeButton9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton9.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton9.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton9.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton9.IconForeText = ""
        Me.BeButton9.IconText = ""
        Me.BeButton9.Location = New System.Drawing.Point(3, 507)
        Me.BeButton9.Name = "BeButton9"
        Me.BeButton9.PositionOfShadowX = 2
        Me.BeButton9.PositionOfShadowY = 2
        Me.BeButton9.Size = New System.Drawing.Size(12, 66)
        Me.BeButton9.TabIndex = 23
        Me.BeButton9.Text = "Movi"
        Me.BeButton9.UseVisualStyleBackColor = False
        '
        'BeButton8
        '
        Me.BeButton8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton8.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton8.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton8.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton8.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton8.FlatAppearance.BorderSize = 0
        Me.BeButton8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton8.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton8.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton8.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton8.IconForeText = ""
        Me.BeButton8.IconText = ""
        Me.BeButton8.Location = New System.Drawing.Point(3, 291)
        Me.BeButton8.Name = "BeButton8"
        Me.BeButton8.PositionOfShadowX = 2
        Me.BeButton8.PositionOfShadowY = 2
        Me.BeButton8.Size = New System.Drawing.Size(12, 66)
        Me.BeButton8.TabIndex = 16
        Me.BeButton8.Text = "Movs"
        Me.BeButton8.UseVisualStyleBackColor = False
        '
        'BeButton7x
        '
        Me.BeButton7x.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton7x.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton7x.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton7x.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton7x.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton7x.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton7x.FlatAppearance.BorderSize = 0
        Me.BeButton7x.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton7x.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton7x.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton7x.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton7x.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton7x.IconForeText = ""
        Me.BeButton7x.IconText = ""
        Me.BeButton7x.Location = New System.Drawing.Point(3, 435)
        Me.BeButton7x.Name = "BeButton7x"
        Me.BeButton7x.PositionOfShadowX = 2
        Me.BeButton7x.PositionOfShadowY = 2
        Me.BeButton7x.Size = New System.Drawing.Size(12, 66)
        Me.BeButton7x.TabIndex = 22
        Me.BeButton7x.Text = "Tr.C"
        Me.BeButton7x.UseVisualStyleBackColor = False
        '
        'BeButton5
        '
        Me.BeButton5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton5.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton5.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton5.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton5.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton5.FlatAppearance.BorderSize = 0
        Me.BeButton5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton5.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton5.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton5.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton5.IconForeText = ""
        Me.BeButton5.IconText = ""
        Me.BeButton5.Location = New System.Drawing.Point(3, 75)
        Me.BeButton5.Name = "BeButton5"
        Me.BeButton5.PositionOfShadowX = 2
        Me.BeButton5.PositionOfShadowY = 2
        Me.BeButton5.Size = New System.Drawing.Size(12, 66)
        Me.BeButton5.TabIndex = 18
        Me.BeButton5.Text = "Cre."
        Me.BeButton5.UseVisualStyleBackColor = False
        '
        'BeButton6x
        '
        Me.BeButton6x.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton6x.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton6x.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton6x.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton6x.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton6x.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton6x.FlatAppearance.BorderSize = 0
        Me.BeButton6x.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton6x.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton6x.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton6x.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton6x.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton6x.IconForeText = ""
        Me.BeButton6x.IconText = ""
        Me.BeButton6x.Location = New System.Drawing.Point(3, 363)
        Me.BeButton6x.Name = "BeButton6x"
        Me.BeButton6x.PositionOfShadowX = 2
        Me.BeButton6x.PositionOfShadowY = 2
        Me.BeButton6x.Size = New System.Drawing.Size(12, 66)
        Me.BeButton6x.TabIndex = 21
        Me.BeButton6x.Text = "Tr. In"
        Me.BeButton6x.UseVisualStyleBackColor = False
        '
        'BeButton4x
        '
        Me.BeButton4x.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton4x.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton4x.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton4x.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton4x.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton4x.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton4x.FlatAppearance.BorderSize = 0
        Me.BeButton4x.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton4x.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton4x.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton4x.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton4x.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton4x.IconForeText = ""
        Me.BeButton4x.IconText = ""
        Me.BeButton4x.Location = New System.Drawing.Point(3, 147)
        Me.BeButton4x.Name = "BeButton4x"
        Me.BeButton4x.PositionOfShadowX = 2
        Me.BeButton4x.PositionOfShadowY = 2
        Me.BeButton4x.Size = New System.Drawing.Size(12, 66)
        Me.BeButton4x.TabIndex = 19
        Me.BeButton4x.Text = "Pagos"
        Me.BeButton4x.UseVisualStyleBackColor = False
        '
        'BeButton5x
        '
        Me.BeButton5x.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton5x.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton5x.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton5x.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton5x.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton5x.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton5x.FlatAppearance.BorderSize = 0
        Me.BeButton5x.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton5x.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton5x.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton5x.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton5x.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton5x.IconForeText = ""
        Me.BeButton5x.IconText = ""
        Me.BeButton5x.Location = New System.Drawing.Point(3, 219)
        Me.BeButton5x.Name = "BeButton5x"
        Me.BeButton5x.PositionOfShadowX = 2
        Me.BeButton5x.PositionOfShadowY = 2
        Me.BeButton5x.Size = New System.Drawing.Size(12, 66)
        Me.BeButton5x.TabIndex = 20
        Me.BeButton5x.Text = "Int."
        Me.BeButton5x.UseVisualStyleBackColor = False
        '
        'BeButton3
        '
        Me.BeButton3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton3.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton3.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton3.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton3.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton3.FlatAppearance.BorderSize = 0
        Me.BeButton3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton3.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton3.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton3.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton3.IconForeText = ""
        Me.BeButton3.IconText = ""
        Me.BeButton3.Location = New System.Drawing.Point(75, 75)
        Me.BeButton3.Name = "BeButton3"
        Me.BeButton3.PositionOfShadowX = 2
        Me.BeButton3.PositionOfShadowY = 2
        Me.BeButton3.Size = New System.Drawing.Size(15, 66)
        Me.BeButton3.TabIndex = 23
        Me.BeButton3.Text = "ess"
        Me.BeButton3.UseVisualStyleBackColor = False
        '
        'BeButton1x
        '
        Me.BeButton1x.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton1x.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton1x.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton1x.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton1x.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton1x.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton1x.FlatAppearance.BorderSize = 0
        Me.BeButton1x.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton1x.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton1x.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton1x.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton1x.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton1x.IconForeText = ""
        Me.BeButton1x.IconText = ""
        Me.BeButton1x.Location = New System.Drawing.Point(57, 507)
        Me.BeButton1x.Name = "BeButton1x"
        Me.BeButton1x.PositionOfShadowX = 2
        Me.BeButton1x.PositionOfShadowY = 2
        Me.BeButton1x.Size = New System.Drawing.Size(12, 66)
        Me.BeButton1x.TabIndex = 22
        Me.BeButton1x.Text = "Dol.Cu"
        Me.BeButton1x.UseVisualStyleBackColor = False
        '
        'BeButton3x
        '
        Me.BeButton3x.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton3x.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton3x.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton3x.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton3x.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton3x.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton3x.FlatAppearance.BorderSize = 0
        Me.BeButton3x.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton3x.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton3x.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton3x.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton3x.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton3x.IconForeText = ""
        Me.BeButton3x.IconText = ""
        Me.BeButton3x.Location = New System.Drawing.Point(57, 435)
        Me.BeButton3x.Name = "BeButton3x"
        Me.BeButton3x.PositionOfShadowX = 2
        Me.BeButton3x.PositionOfShadowY = 2
        Me.BeButton3x.Size = New System.Drawing.Size(12, 66)
        Me.BeButton3x.TabIndex = 21
        Me.BeButton3x.Text = "Proc."
        Me.BeButton3x.UseVisualStyleBackColor = False
        '
        'BeButton10x
        '
        Me.BeButton10x.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton10x.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton10x.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton10x.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton10x.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton10x.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton10x.FlatAppearance.BorderSize = 0
        Me.BeButton10x.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton10x.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton10x.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton10x.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton10x.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton10x.IconForeText = ""
        Me.BeButton10x.IconText = ""
        Me.BeButton10x.Location = New System.Drawing.Point(75, 291)
        Me.BeButton10x.Name = "BeButton10x"
        Me.BeButton10x.PositionOfShadowX = 2
        Me.BeButton10x.PositionOfShadowY = 2
        Me.BeButton10x.Size = New System.Drawing.Size(15, 66)
        Me.BeButton10x.TabIndex = 24
        Me.BeButton10x.Text = "Print."
        Me.BeButton10x.UseVisualStyleBackColor = False
        '
        'BeButton2x
        '
        Me.BeButton2x.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeButton2x.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.BeButton2x.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.BeButton2x.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.BeButton2x.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.BeButton2x.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeButton2x.FlatAppearance.BorderSize = 0
        Me.BeButton2x.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeButton2x.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BeButton2x.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton2x.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeButton2x.IconForePosition = New System.Drawing.Point(0, 0)
        Me.BeButton2x.IconForeText = ""
        Me.BeButton2x.IconText = ""
        Me.BeButton2x.Location = New System.Drawing.Point(73, 217)
        Me.BeButton2x.Margin = New System.Windows.Forms.Padding(1)
        Me.BeButton2x.Name = "BeButton2x"
        Me.BeButton2x.PositionOfShadowX = 2
        Me.BeButton2x.PositionOfShadowY = 2
        Me.BeButton2x.Size = New System.Drawing.Size(19, 70)
        Me.BeButton2x.TabIndex = 24
        Me.BeButton2x.Text = "Reimpresiones"
        Me.BeButton2x.UseVisualStyleBackColor = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.Controls.Add(Me.TableLayoutPanel6)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IsMdiContainer = True
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.Text = "BP Win Plus"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel_Tools.ResumeLayout(False)
        Me.FlowLayoutPanel_Tools.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.FlowLayoutPanel2.PerformLayout()
        Me.garreniaPanel_Saldo_Tarjeta.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.CuentaPanel.ResumeLayout(False)
        Me.CuentaPanel.PerformLayout()
        Me.TableLayoutPanelBoton.ResumeLayout(False)
        Me.FlowLayoutPanel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
