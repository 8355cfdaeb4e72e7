<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHistorico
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHistorico))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ipnTiquet = New garreniaPanel()
        Me.ltooltip = New Label()
        Me.cblistados = New garreniaCombo()
        Me.GarreniaPanel2 = New garreniaPanel()
        Me.TableLayoutPanel2 = New TableLayoutPanel()
        Me.ebexport = New garreniaBoton()
        Me.ebexport2 = New garreniaBoton()
        Me.ebphoto2 = New garreniaBoton()
        Me.ebsend = New garreniaBoton()
        Me.ebphoto1 = New garreniaBoton()
        Me.lregs = New Label()
        Me.dg = New DataGridView()
        Me.pgeneral = New garreniaPanel()
        Me.TableLayoutPanel1 = New TableLayoutPanel()
        Me.ebfechas = New garreniaBoton()
        Me.ipbSeek = New garreniaBoton()
        Me.tbtseek = New garreniaTextBox()
        Me.bprintalter = New garreniaBoton()
        Me.cbtoseek = New garreniaCombo()
        Me.ebedit = New garreniaBoton()
        Me.bexit = New garreniaBoton()
        Me.ebdelete = New garreniaBoton()
        Me.bprint = New garreniaBoton()
        Me.checkcomparatlibre = New garreniaSwitch()
        Me.licon = New Label()
        Me.ltitulo = New Label()
        Me.DateTimePicker1 = New DateTimePicker()
        Me.DateTimePicker2 = New DateTimePicker()
        Me.ipnTiquet.SuspendLayout()
        Me.GarreniaPanel2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pgeneral.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ipnTiquet
        '
        Me.ipnTiquet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ipnTiquet.Borde = 2
        Me.ipnTiquet.ColorBorde = System.Drawing.SystemColors.InactiveBorder
        Me.ipnTiquet.Controls.Add(Me.ltooltip)
        Me.ipnTiquet.Controls.Add(Me.cblistados)
        Me.ipnTiquet.Location = New System.Drawing.Point(4, 165)
        Me.ipnTiquet.Name = "GarreniaPanel6"
        Me.ipnTiquet.Size = New System.Drawing.Size(195, 591)
        Me.ipnTiquet.TabIndex = 4
        Me.ipnTiquet.Titulo = ""
        '
        'ltooltip
        '
        Me.ltooltip.Font = New System.Drawing.Font("Montserrat Medium", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ltooltip.Location = New System.Drawing.Point(7, 27)
        Me.ltooltip.Margin = New Padding(0)
        Me.ltooltip.Name = "ipnTiquet"
        Me.ltooltip.Size = New System.Drawing.Size(181, 524)
        Me.ltooltip.TabIndex = 0
        '
        'cblistados
        '
        Me.cblistados.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cblistados.Description = "dg_historico.SelectedCells"
        Me.cblistados.DescSpace = 20
        Me.cblistados.IconChar = ""
        Me.cblistados.IconExpant = ""
        Me.cblistados.IconFont = New System.Drawing.Font("Montserrat Medium", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cblistados.Item = New System.Collections.Generic.List(Of String)
        Me.cblistados.ItemHeigth = 30
        Me.cblistados.Location = New System.Drawing.Point(8, 554)
        Me.cblistados.Name = "GarreniaPanel5"
        Me.cblistados.SelectedIndex = -1
        Me.cblistados.SelectedName = Nothing
        Me.cblistados.Size = New System.Drawing.Size(178, 27)
        Me.cblistados.TabIndex = 40
        '
        'GarreniaPanel2
        '
        Me.GarreniaPanel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GarreniaPanel2.Borde = 2
        Me.GarreniaPanel2.ColorBorde = System.Drawing.SystemColors.InactiveBorder
        Me.GarreniaPanel2.Controls.Add(Me.TableLayoutPanel2)
        Me.GarreniaPanel2.Controls.Add(Me.dg)
        Me.GarreniaPanel2.Location = New System.Drawing.Point(206, 165)
        Me.GarreniaPanel2.Name = "cardsearch"
        Me.GarreniaPanel2.Size = New System.Drawing.Size(813, 591)
        Me.GarreniaPanel2.TabIndex = 3
        Me.GarreniaPanel2.Titulo = ""
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 6
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.ebexport, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ebexport2, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ebphoto2, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ebsend, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ebphoto1, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lregs, 3, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(8, 512)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 69.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(795, 69)
        Me.TableLayoutPanel2.TabIndex = 39
        '
        'ebexport
        '
        Me.ebexport.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ebexport.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.ebexport.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.ebexport.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.ebexport.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.ebexport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ebexport.FlatAppearance.BorderSize = 0
        Me.ebexport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ebexport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ebexport.IconFont = New System.Drawing.Font("Montserrat Medium", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ebexport.IconForeFont = New System.Drawing.Font("Montserrat Medium", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ebexport.IconForePosition = New System.Drawing.Point(0, 0)
        Me.ebexport.IconForeText = ""
        Me.ebexport.IconText = ""
        Me.ebexport.Location = New System.Drawing.Point(3, 3)
        Me.ebexport.Name = "ebexportPivot"
        Me.ebexport.PositionOfShadowX = 2
        Me.ebexport.PositionOfShadowY = 2
        Me.ebexport.Size = New System.Drawing.Size(64, 63)
        Me.ebexport.TabIndex = 34
        Me.ebexport.Text = "Reporting"
        Me.ebexport.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ebexport.UseVisualStyleBackColor = False
        '
        'ebexport2
        '
        Me.ebexport2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ebexport2.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.ebexport2.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.ebexport2.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.ebexport2.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.ebexport2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ebexport2.FlatAppearance.BorderSize = 0
        Me.ebexport2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ebexport2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ebexport2.IconFont = New System.Drawing.Font("Montserrat Medium", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ebexport2.IconForeFont = New System.Drawing.Font("Montserrat Medium", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ebexport2.IconForePosition = New System.Drawing.Point(0, 0)
        Me.ebexport2.IconForeText = ""
        Me.ebexport2.IconText = ""
        Me.ebexport2.Location = New System.Drawing.Point(73, 3)
        Me.ebexport2.Name = "ebexport2"
        Me.ebexport2.PositionOfShadowX = 2
        Me.ebexport2.PositionOfShadowY = 2
        Me.ebexport2.Size = New System.Drawing.Size(64, 63)
        Me.ebexport2.TabIndex = 35
        Me.ebexport2.Text = "Report"
        Me.ebexport2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ebexport2.UseVisualStyleBackColor = False
        '
        'ebphoto2
        '
        Me.ebphoto2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ebphoto2.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.ebphoto2.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.ebphoto2.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.ebphoto2.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.ebphoto2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ebphoto2.FlatAppearance.BorderSize = 0
        Me.ebphoto2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ebphoto2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ebphoto2.IconFont = New System.Drawing.Font("Montserrat Medium", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ebphoto2.IconForeFont = New System.Drawing.Font("Montserrat Medium", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ebphoto2.IconForePosition = New System.Drawing.Point(0, 0)
        Me.ebphoto2.IconForeText = ""
        Me.ebphoto2.IconText = ""
        Me.ebphoto2.Location = New System.Drawing.Point(728, 3)
        Me.ebphoto2.Name = "bprint"
        Me.ebphoto2.PositionOfShadowX = 2
        Me.ebphoto2.PositionOfShadowY = 2
        Me.ebphoto2.Size = New System.Drawing.Size(64, 63)
        Me.ebphoto2.TabIndex = 38
        Me.ebphoto2.Text = "Imprimir"
        Me.ebphoto2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ebphoto2.UseVisualStyleBackColor = False
        '
        'ebsend
        '
        Me.ebsend.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ebsend.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.ebsend.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.ebsend.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.ebsend.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.ebsend.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ebsend.FlatAppearance.BorderSize = 0
        Me.ebsend.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ebsend.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ebsend.IconFont = New System.Drawing.Font("Montserrat Medium", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ebsend.IconForeFont = New System.Drawing.Font("Montserrat Medium", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ebsend.IconForePosition = New System.Drawing.Point(0, 0)
        Me.ebsend.IconForeText = ""
        Me.ebsend.IconText = ""
        Me.ebsend.Location = New System.Drawing.Point(143, 3)
        Me.ebsend.Name = "ebphoto2"
        Me.ebsend.PositionOfShadowX = 2
        Me.ebsend.PositionOfShadowY = 2
        Me.ebsend.Size = New System.Drawing.Size(74, 63)
        Me.ebsend.TabIndex = 36
        Me.ebsend.Text = "Photo 2"
        Me.ebsend.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ebsend.UseVisualStyleBackColor = False
        '
        'ebphoto1
        '
        Me.ebphoto1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ebphoto1.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.ebphoto1.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.ebphoto1.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.ebphoto1.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.ebphoto1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ebphoto1.FlatAppearance.BorderSize = 0
        Me.ebphoto1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ebphoto1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ebphoto1.IconFont = New System.Drawing.Font("Montserrat Medium", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ebphoto1.IconForeFont = New System.Drawing.Font("Montserrat Medium", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ebphoto1.IconForePosition = New System.Drawing.Point(0, 0)
        Me.ebphoto1.IconForeText = ""
        Me.ebphoto1.IconText = ""
        Me.ebphoto1.Location = New System.Drawing.Point(658, 3)
        Me.ebphoto1.Name = "ebphoto1"
        Me.ebphoto1.PositionOfShadowX = 2
        Me.ebphoto1.PositionOfShadowY = 2
        Me.ebphoto1.Size = New System.Drawing.Size(64, 63)
        Me.ebphoto1.TabIndex = 37
        Me.ebphoto1.Text = "Photo 1"
        Me.ebphoto1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ebphoto1.UseVisualStyleBackColor = False
        '
        'lregs
        '
        Me.lregs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lregs.Location = New System.Drawing.Point(223, 0)
        Me.lregs.Name = "lregs"
        Me.lregs.Size = New System.Drawing.Size(429, 69)
        Me.lregs.TabIndex = 39
        Me.lregs.Text = "lregs"
        Me.lregs.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'dg
        '
        Me.dg.AllowUserToAddRows = False
        Me.dg.AllowUserToDeleteRows = False
        Me.dg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dg.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.dg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Montserrat Medium", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Orange
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dg.DefaultCellStyle = DataGridViewCellStyle2
        Me.dg.Location = New System.Drawing.Point(8, 3)
        Me.dg.Name = "dg"
        Me.dg.ReadOnly = True
        Me.dg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg.Size = New System.Drawing.Size(798, 503)
        Me.dg.TabIndex = 18
        '
        'pgeneral
        '
        Me.pgeneral.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pgeneral.Borde = 2
        Me.pgeneral.ColorBorde = System.Drawing.SystemColors.InactiveBorder
        Me.pgeneral.Controls.Add(Me.TableLayoutPanel1)
        Me.pgeneral.Controls.Add(Me.checkcomparatlibre)
        Me.pgeneral.Controls.Add(Me.licon)
        Me.pgeneral.Controls.Add(Me.ltitulo)
        Me.pgeneral.Controls.Add(Me.DateTimePicker1)
        Me.pgeneral.Controls.Add(Me.DateTimePicker2)
        Me.pgeneral.Location = New System.Drawing.Point(4, 4)
        Me.pgeneral.Name = "GarreniaPanel7"
        Me.pgeneral.Size = New System.Drawing.Size(1015, 155)
        Me.pgeneral.TabIndex = 2
        Me.pgeneral.Titulo = ""
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 10
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.ebfechas, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ipbSeek, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.tbtseek, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.bprintalter, 7, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cbtoseek, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ebedit, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.bexit, 9, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ebdelete, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.bprint, 6, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(163, 56)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(845, 91)
        Me.TableLayoutPanel1.TabIndex = 42
        '
        'ebfechas
        '
        Me.ebfechas.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ebfechas.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.ebfechas.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.ebfechas.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.ebfechas.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.ebfechas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ebfechas.FlatAppearance.BorderSize = 0
        Me.ebfechas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ebfechas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ebfechas.IconFont = New System.Drawing.Font("Montserrat Medium", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ebfechas.IconForeFont = New System.Drawing.Font("Montserrat Medium", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ebfechas.IconForePosition = New System.Drawing.Point(0, 0)
        Me.ebfechas.IconForeText = ""
        Me.ebfechas.IconText = ""
        Me.ebfechas.Location = New System.Drawing.Point(3, 3)
        Me.ebfechas.Name = "exit"
        Me.ebfechas.PositionOfShadowX = 2
        Me.ebfechas.PositionOfShadowY = 2
        Me.TableLayoutPanel1.SetRowSpan(Me.ebfechas, 2)
        Me.ebfechas.Size = New System.Drawing.Size(64, 64)
        Me.ebfechas.TabIndex = 31
        Me.ebfechas.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ebfechas.UseVisualStyleBackColor = False
        '
        'ipbSeek
        '
        Me.ipbSeek.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ipbSeek.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.ipbSeek.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.ipbSeek.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.ipbSeek.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.ipbSeek.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ipbSeek.FlatAppearance.BorderSize = 0
        Me.ipbSeek.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ipbSeek.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ipbSeek.IconFont = New System.Drawing.Font("Montserrat Medium", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ipbSeek.IconForeFont = New System.Drawing.Font("Montserrat Medium", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ipbSeek.IconForePosition = New System.Drawing.Point(0, 0)
        Me.ipbSeek.IconForeText = ""
        Me.ipbSeek.IconText = ""
        Me.ipbSeek.Location = New System.Drawing.Point(273, 3)
        Me.ipbSeek.Name = "bprintalter"
        Me.ipbSeek.PositionOfShadowX = 2
        Me.ipbSeek.PositionOfShadowY = 2
        Me.TableLayoutPanel1.SetRowSpan(Me.ipbSeek, 2)
        Me.ipbSeek.Size = New System.Drawing.Size(64, 64)
        Me.ipbSeek.TabIndex = 27
        Me.ipbSeek.Text = "Print"
        Me.ipbSeek.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ipbSeek.UseVisualStyleBackColor = False
        '
        'tbtseek
        '
        Me.tbtseek.Description = ""
        Me.tbtseek.DescSpace = 30
        Me.tbtseek.Dock = System.Windows.Forms.DockStyle.Top
        Me.tbtseek.IconAction = ""
        Me.tbtseek.IconFont = New System.Drawing.Font("Montserrat Medium", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbtseek.IconkeyBoard = a.ay.eap
        Me.tbtseek.IconKeyClose = a.ay.eao
        Me.tbtseek.IconKeyDelete = ""
        Me.tbtseek.IconKeyDeleteAll = ""
        Me.tbtseek.IconKeyMayus = a.ay.ean
        Me.tbtseek.Icono = ""
        Me.tbtseek.KeyBoardShowOnClick = False
        Me.tbtseek.KeyBoardSize = 50
        Me.tbtseek.Location = New System.Drawing.Point(73, 38)
        Me.tbtseek.MaxLength = 0
        Me.tbtseek.Name = a.ay.fan
        Me.tbtseek.SecretText = False
        Me.tbtseek.Size = New System.Drawing.Size(194, 25)
        Me.tbtseek.Sololectura = False
        Me.tbtseek.SoloNumeros = False
        Me.tbtseek.TabIndex = 30
        '
        'bprintalter
        '
        Me.bprintalter.BackColor = System.Drawing.SystemColors.ControlLight
        Me.bprintalter.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.bprintalter.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.bprintalter.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.bprintalter.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.bprintalter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bprintalter.FlatAppearance.BorderSize = 0
        Me.bprintalter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bprintalter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bprintalter.IconFont = New System.Drawing.Font("Montserrat Medium", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bprintalter.IconForeFont = New System.Drawing.Font("Montserrat Medium", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bprintalter.IconForePosition = New System.Drawing.Point(0, 0)
        Me.bprintalter.IconForeText = ""
        Me.bprintalter.IconText = ""
        Me.bprintalter.Location = New System.Drawing.Point(638, 3)
        Me.bprintalter.Name = a.ay.fgj
        Me.bprintalter.PositionOfShadowX = 2
        Me.bprintalter.PositionOfShadowY = 2
        Me.TableLayoutPanel1.SetRowSpan(Me.bprintalter, 2)
        Me.bprintalter.Size = New System.Drawing.Size(64, 64)
        Me.bprintalter.TabIndex = 40
        Me.bprintalter.Text = a.ay.fgj
        Me.bprintalter.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bprintalter.UseVisualStyleBackColor = False
        '
        'cbtoseek
        '
        Me.cbtoseek.Description = ""
        Me.cbtoseek.DescSpace = 30
        Me.cbtoseek.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbtoseek.IconChar = ""
        Me.cbtoseek.IconExpant = ""
        Me.cbtoseek.IconFont = New System.Drawing.Font("Montserrat Medium", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbtoseek.Item = New System.Collections.Generic.List(Of String)
        Me.cbtoseek.ItemHeigth = 30
        Me.cbtoseek.Location = New System.Drawing.Point(73, 3)
        Me.cbtoseek.Name = a.ay.fam
        Me.cbtoseek.SelectedIndex = -1
        Me.cbtoseek.SelectedName = Nothing
        Me.cbtoseek.Size = New System.Drawing.Size(194, 27)
        Me.cbtoseek.TabIndex = 29
        '
        'ebedit
        '
        Me.ebedit.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ebedit.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.ebedit.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.ebedit.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.ebedit.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.ebedit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ebedit.FlatAppearance.BorderSize = 0
        Me.ebedit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ebedit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ebedit.IconFont = New System.Drawing.Font("Montserrat Medium", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ebedit.IconForeFont = New System.Drawing.Font("Montserrat Medium", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ebedit.IconForePosition = New System.Drawing.Point(0, 0)
        Me.ebedit.IconForeText = ""
        Me.ebedit.IconText = ""
        Me.ebedit.Location = New System.Drawing.Point(343, 3)
        Me.ebedit.Name = "ebfechas"
        Me.ebedit.PositionOfShadowX = 2
        Me.ebedit.PositionOfShadowY = 2
        Me.TableLayoutPanel1.SetRowSpan(Me.ebedit, 2)
        Me.ebedit.Size = New System.Drawing.Size(79, 64)
        Me.ebedit.TabIndex = 32
        Me.ebedit.Text = "New"
        Me.ebedit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ebedit.UseVisualStyleBackColor = False
        '
        'bexit
        '
        Me.bexit.BackColor = System.Drawing.SystemColors.ControlLight
        Me.bexit.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.bexit.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.bexit.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.bexit.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.bexit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bexit.FlatAppearance.BorderSize = 0
        Me.bexit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bexit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bexit.IconFont = New System.Drawing.Font("Montserrat Medium", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bexit.IconForeFont = New System.Drawing.Font("Montserrat Medium", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bexit.IconForePosition = New System.Drawing.Point(0, 0)
        Me.bexit.IconForeText = ""
        Me.bexit.IconText = ""
        Me.bexit.Location = New System.Drawing.Point(768, 3)
        Me.bexit.Name = a.ay.egp
        Me.bexit.PositionOfShadowX = 2
        Me.bexit.PositionOfShadowY = 2
        Me.TableLayoutPanel1.SetRowSpan(Me.bexit, 2)
        Me.bexit.Size = New System.Drawing.Size(74, 64)
        Me.bexit.TabIndex = 28
        Me.bexit.Text = a.ay.fgl
        Me.bexit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bexit.UseVisualStyleBackColor = False
        '
        'ebdelete
        '
        Me.ebdelete.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ebdelete.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.ebdelete.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.ebdelete.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.ebdelete.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.ebdelete.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ebdelete.FlatAppearance.BorderSize = 0
        Me.ebdelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ebdelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ebdelete.IconFont = New System.Drawing.Font("Montserrat Medium", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ebdelete.IconForeFont = New System.Drawing.Font("Montserrat Medium", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ebdelete.IconForePosition = New System.Drawing.Point(0, 0)
        Me.ebdelete.IconForeText = ""
        Me.ebdelete.IconText = ""
        Me.ebdelete.Location = New System.Drawing.Point(428, 3)
        Me.ebdelete.Name = a.ay.fgm
        Me.ebdelete.PositionOfShadowX = 2
        Me.ebdelete.PositionOfShadowY = 2
        Me.TableLayoutPanel1.SetRowSpan(Me.ebdelete, 2)
        Me.ebdelete.Size = New System.Drawing.Size(64, 64)
        Me.ebdelete.TabIndex = 33
        Me.ebdelete.Text = a.ay.fgn
        Me.ebdelete.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ebdelete.UseVisualStyleBackColor = False
        '
        'bprint
        '
        Me.bprint.BackColor = System.Drawing.SystemColors.ControlLight
        Me.bprint.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.bprint.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.bprint.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.bprint.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.bprint.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bprint.FlatAppearance.BorderSize = 0
        Me.bprint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bprint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bprint.IconFont = New System.Drawing.Font("Montserrat Medium", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bprint.IconForeFont = New System.Drawing.Font("Montserrat Medium", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bprint.IconForePosition = New System.Drawing.Point(0, 0)
        Me.bprint.IconForeText = ""
        Me.bprint.IconText = ""
        Me.bprint.Location = New System.Drawing.Point(568, 3)
        Me.bprint.Name = a.ay.fgo
        Me.bprint.PositionOfShadowX = 2
        Me.bprint.PositionOfShadowY = 2
        Me.TableLayoutPanel1.SetRowSpan(Me.bprint, 2)
        Me.bprint.Size = New System.Drawing.Size(64, 64)
        Me.bprint.TabIndex = 39
        Me.bprint.Text = a.ay.fgp
        Me.bprint.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bprint.UseVisualStyleBackColor = False
        '
        'checkcomparatlibre
        '
        Me.checkcomparatlibre.AutoSize = True
        Me.checkcomparatlibre.ColorNegative = System.Drawing.Color.Red
        Me.checkcomparatlibre.ColorPositive = System.Drawing.Color.GreenYellow
        Me.checkcomparatlibre.FontIcon = New System.Drawing.Font("Montserrat Medium", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkcomparatlibre.IconNegative = a.ay.dds
        Me.checkcomparatlibre.IconPositive = a.ay.ddt
        Me.checkcomparatlibre.Location = New System.Drawing.Point(30, 127)
        Me.checkcomparatlibre.Name = a.ay.fgq
        Me.checkcomparatlibre.Size = New System.Drawing.Size(97, 20)
        Me.checkcomparatlibre.TabIndex = 41
        Me.checkcomparatlibre.Text = a.ay.fgr
        Me.checkcomparatlibre.TextNegative = a.ay.ddu
        Me.checkcomparatlibre.TextPositive = a.ay.ddv
        Me.checkcomparatlibre.ValueBoolean = False
        Me.checkcomparatlibre.ValueInteger = 0
        '
        'licon
        '
        Me.licon.Font = New System.Drawing.Font("FontAwesome", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.licon.Location = New System.Drawing.Point(23, 5)
        Me.licon.Name = "licon"
        Me.licon.Size = New System.Drawing.Size(60, 48)
        Me.licon.TabIndex = 26
        Me.licon.Text = ""
        Me.licon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ltitulo
        '
        Me.ltitulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.ltitulo.Font = New System.Drawing.Font("Montserrat Medium", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ltitulo.ForeColor = System.Drawing.Color.White
        Me.ltitulo.Location = New System.Drawing.Point(86, 16)
        Me.ltitulo.Margin = New Padding(0)
        Me.ltitulo.Name = "ltitulo"
        Me.ltitulo.Size = New System.Drawing.Size(922, 37)
        Me.ltitulo.TabIndex = 16
        Me.ltitulo.Text = "Bienvenido"
        Me.ltitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(23, 70)
        Me.DateTimePicker1.Name = "esdate"
        Me.DateTimePicker1.Size = New System.Drawing.Size(134, 26)
        Me.DateTimePicker1.TabIndex = 10
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker2.Location = New System.Drawing.Point(23, 97)
        Me.DateTimePicker2.Name = "ltodate"
        Me.DateTimePicker2.Size = New System.Drawing.Size(134, 26)
        Me.DateTimePicker2.TabIndex = 11
        '
        'frmHistorico
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.Controls.Add(Me.ipnTiquet)
        Me.Controls.Add(Me.GarreniaPanel2)
        Me.Controls.Add(Me.pgeneral)
        Me.Font = New System.Drawing.Font("Montserrat Medium", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New Padding(4, 5, 4, 5)
        Me.Name = "frmHistorico"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmHistorico"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ipnTiquet.ResumeLayout(False)
        Me.GarreniaPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pgeneral.ResumeLayout(False)
        Me.pgeneral.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ltitulo As Label
    Friend WithEvents DateTimePicker1 As DateTimePicker
    Friend WithEvents DateTimePicker2 As DateTimePicker
    Friend WithEvents licon As Label
    Friend WithEvents ltooltip As Label
    Friend WithEvents pgeneral As garreniaPanel
    Friend WithEvents tbtseek As garreniaTextBox
    Friend WithEvents cbtoseek As garreniaCombo
    Friend WithEvents bexit As garreniaBoton
    Friend WithEvents ipbSeek As garreniaBoton
    Friend WithEvents ebfechas As garreniaBoton
    Friend WithEvents checkcomparatlibre As garreniaSwitch
    Friend WithEvents bprintalter As garreniaBoton
    Friend WithEvents bprint As garreniaBoton
    Friend WithEvents ebphoto2 As garreniaBoton
    Friend WithEvents ebphoto1 As garreniaBoton
    Friend WithEvents ebsend As garreniaBoton
    Friend WithEvents ebexport2 As garreniaBoton
    Friend WithEvents ebexport As garreniaBoton
    Friend WithEvents ebdelete As garreniaBoton
    Friend WithEvents ebedit As garreniaBoton
    Friend WithEvents GarreniaPanel2 As garreniaPanel
    Friend WithEvents dg As DataGridView
    Friend WithEvents ipnTiquet As garreniaPanel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents lregs As Label
    Friend WithEvents cblistados As garreniaCombo
End Class
