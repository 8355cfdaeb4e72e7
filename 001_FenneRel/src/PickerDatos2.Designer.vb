Partial Class PickerDatos2
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent() Handles MyBase.Load
        Dim CellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PickerDatos2))
        Me.PanelPedido = New garreniaPanel()
        Me.PagesDatos = New System.Windows.Forms.DataGridView()
        Me.txtBuscarMayusculas = New garreniaTextBox()
        Me.PopCodigo = New garreniaCombo()
        Me.lblTittulo = New System.Windows.Forms.Label()
        Me.FLGrillas = New System.Windows.Forms.FlowLayoutPanel()
        Me.PanelBuscador = New garreniaPanel()
        Me.btnTodosVigentes = New garreniaSwitch()
        Me.txtBuscar = New garreniaTextBox()
        Me.PopFiltro = New garreniaCombo()
        Me.txtCodigoBuscar = New garreniaTextBox()
        Me.btnFechaExacta = New garreniaSwitch()
        Me.btnFechasContables = New garreniaSwitch()
        Me.PanelFiltrosFechas = New garreniaPanel()
        Me.btnAnularFecha = New garreniaBoton()
        Me.btnFiltroTodosLosDocumentos = New garreniaBoton()
        Me.PanelBtnFechas = New System.Windows.Forms.Panel()
        Me.btnFiltroD1Desde = New garreniaBoton()
        Me.btnFiltroD2Hasta = New garreniaBoton()
        Me.PickerFechaDesde = New System.Windows.Forms.DateTimePicker()
        Me.PickerFechaHasta = New System.Windows.Forms.DateTimePicker()
        Me.PopFechaDesde = New garreniaCombo()
        Me.txtFiltro1 = New garreniaTextBox()
        Me.txtFiltro2 = New garreniaTextBox()
        Me.txtFiltro3 = New garreniaTextBox()
        Me.txtQuery = New garreniaTextBox()
        Me.lblTotalRegistros = New garreniaTextBox()
        Me.txTextRegistrosEncontrados = New garreniaTextBox()
        Me.TablePanelFecha = New System.Windows.Forms.TableLayoutPanel()
        Me.txtFechaDia = New garreniaTextBox()
        Me.txtFechaMes = New garreniaTextBox()
        Me.txtFechaAño = New garreniaTextBox()
        Me.txtFechaSQL = New garreniaTextBox()
        Me.txtAnioFecha = New garreniaTextBox()
        Me.txtFecha = New System.Windows.Forms.Label()
        Me.txtMesFecha = New garreniaTextBox()
        Me.txtDiaFecha = New garreniaTextBox()
        Me.txtSemanaFecha = New garreniaTextBox()
        Me.PanelPedido.SuspendLayout
        CType(Me.PagesDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBuscador.SuspendLayout
        Me.PanelFiltrosFechas.SuspendLayout
        Me.PanelBtnFechas.SuspendLayout
        Me.TablePanelFecha.SuspendLayout
        Me.SuspendLayout
        '
        'PanelPedido
        '
        Me.PanelPedido.Borde = 2
        Me.PanelPedido.ColorBorde = System.Drawing.SystemColors.InactiveBorder
        Me.PanelPedido.Controls.Add(Me.PagesDatos)
        Me.PanelPedido.Controls.Add(Me.txtBuscarMayusculas)
        Me.PanelPedido.Controls.Add(Me.PopCodigo)
        Me.PanelPedido.Controls.Add(Me.lblTittulo)
        Me.PanelPedido.Controls.Add(Me.FLGrillas)
        Me.PanelPedido.Font = New System.Drawing.Font(a.ay.ebv, 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelPedido.Location = New System.Drawing.Point(4, 280)
        Me.PanelPedido.Name = a.ay.hac
        Me.PanelPedido.Size = New System.Drawing.Size(1015, 479)
        Me.PanelPedido.TabIndex = 3
        Me.PanelPedido.Titulo = a.ay.das
        '
        'PagesDatos
        '
        Me.PagesDatos.AllowUserToAddRows = false
        Me.PagesDatos.AllowUserToDeleteRows = false
        Me.PagesDatos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(33,Byte),Integer), CType(CType(33,Byte),Integer), CType(CType(33,Byte),Integer))
        Me.PagesDatos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PagesDatos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        CellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        CellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(33,Byte),Integer), CType(CType(33,Byte),Integer), CType(CType(33,Byte),Integer))
        CellStyle5.Font = New System.Drawing.Font(a.ay.ebv, 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CellStyle5.ForeColor = System.Drawing.Color.White
        CellStyle5.SelectionBackColor = System.Drawing.Color.Orange
        CellStyle5.SelectionForeColor = System.Drawing.Color.Black
        CellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.PagesDatos.DefaultCellStyle = CellStyle5
        Me.PagesDatos.Location = New System.Drawing.Point(284, 66)
        Me.PagesDatos.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PagesDatos.Name = a.ay.faj
        Me.PagesDatos.ReadOnly = true
        Me.PagesDatos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.PagesDatos.Size = New System.Drawing.Size(722, 401)
        Me.PagesDatos.TabIndex = 18
        '
        'txtBuscarMayusculas
        '
        Me.txtBuscarMayusculas.Description = a.ay.eaj
        Me.txtBuscarMayusculas.DescSpace = 150
        Me.txtBuscarMayusculas.IconAction = a.ay.eah
        Me.txtBuscarMayusculas.IconFont = New System.Drawing.Font(a.ay.ebv, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuscarMayusculas.IconkeyBoard = a.ay.eap
        Me.txtBuscarMayusculas.IconKeyClose = a.ay.eao
        Me.txtBuscarMayusculas.IconKeyDelete = a.ay.eah
        Me.txtBuscarMayusculas.IconKeyDeleteAll = a.ay.eah
        Me.txtBuscarMayusculas.IconKeyMayus = a.ay.ean
        Me.txtBuscarMayusculas.Icono = a.ay.eai
        Me.txtBuscarMayusculas.KeyBoardShowOnClick = false
        Me.txtBuscarMayusculas.KeyBoardSize = 50
        Me.txtBuscarMayusculas.Location = New System.Drawing.Point(605, 36)
        Me.txtBuscarMayusculas.MaxLength = 0
        Me.txtBuscarMayusculas.Name = a.ay.fan
        Me.txtBuscarMayusculas.Size = New System.Drawing.Size(401, 25)
        Me.txtBuscarMayusculas.Sololectura = false
        Me.txtBuscarMayusculas.SoloNumeros = false
        Me.txtBuscarMayusculas.TabIndex = 179
        '
        'PopCodigo
        '
        Me.PopCodigo.Description = a.ay.das
        Me.PopCodigo.DescSpace = 30
        Me.PopCodigo.IconChar = a.ay.eah
        Me.PopCodigo.IconExpant = a.ay.eai
        Me.PopCodigo.IconFont = New System.Drawing.Font(a.ay.ebv, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PopCodigo.Item = CType(resources.GetObject(a.ay.fal),System.Collections.Generic.List(Of String))
        Me.PopCodigo.ItemHeigth = 30
        Me.PopCodigo.Location = New System.Drawing.Point(605, 3)
        Me.PopCodigo.Name = a.ay.fam
        Me.PopCodigo.SelectedIndex = 0
        Me.PopCodigo.SelectedName = Nothing
        Me.PopCodigo.Size = New System.Drawing.Size(401, 27)
        Me.PopCodigo.TabIndex = 178
        '
        'lblTittulo
        '
        Me.lblTittulo.AutoSize = true
        Me.lblTittulo.BackColor = System.Drawing.Color.Transparent
        Me.lblTittulo.Font = New System.Drawing.Font(a.ay.ebv, 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTittulo.ForeColor = System.Drawing.Color.White
        Me.lblTittulo.Location = New System.Drawing.Point(290, 10)
        Me.lblTittulo.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTittulo.Name = a.ay.ecn
        Me.lblTittulo.Size = New System.Drawing.Size(38, 31)
        Me.lblTittulo.TabIndex = 16
        Me.lblTittulo.Text = a.ay.dpq
        Me.lblTittulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FLGrillas
        '
        Me.FLGrillas.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FLGrillas.Location = New System.Drawing.Point(8, 8)
        Me.FLGrillas.Margin = New System.Windows.Forms.Padding(0)
        Me.FLGrillas.Name = a.ay.had
        Me.FLGrillas.Size = New System.Drawing.Size(273, 459)
        Me.FLGrillas.TabIndex = 177
        '
        'PanelBuscador
        '
        Me.PanelBuscador.Borde = 2
        Me.PanelBuscador.ColorBorde = System.Drawing.SystemColors.InactiveBorder
        Me.PanelBuscador.Controls.Add(Me.btnTodosVigentes)
        Me.PanelBuscador.Controls.Add(Me.txtBuscar)
        Me.PanelBuscador.Controls.Add(Me.PopFiltro)
        Me.PanelBuscador.Controls.Add(Me.txtCodigoBuscar)
        Me.PanelBuscador.Controls.Add(Me.btnFechaExacta)
        Me.PanelBuscador.Controls.Add(Me.btnFechasContables)
        Me.PanelBuscador.Font = New System.Drawing.Font(a.ay.ebv, 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelBuscador.Location = New System.Drawing.Point(1026, 5)
        Me.PanelBuscador.Name = a.ay.hae
        Me.PanelBuscador.Size = New System.Drawing.Size(1015, 58)
        Me.PanelBuscador.TabIndex = 2
        Me.PanelBuscador.Titulo = a.ay.das
        '
        'btnTodosVigentes
        '
        Me.btnTodosVigentes.ColorNegative = System.Drawing.Color.Red
        Me.btnTodosVigentes.ColorPositive = System.Drawing.Color.GreenYellow
        Me.btnTodosVigentes.FontIcon = New System.Drawing.Font(a.ay.ebv, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTodosVigentes.IconNegative = a.ay.dds
        Me.btnTodosVigentes.IconPositive = a.ay.ddt
        Me.btnTodosVigentes.Location = New System.Drawing.Point(616, 4)
        Me.btnTodosVigentes.Name = a.ay.haf
        Me.btnTodosVigentes.Size = New System.Drawing.Size(199, 20)
        Me.btnTodosVigentes.TabIndex = 196
        Me.btnTodosVigentes.Text = a.ay.fgr
        Me.btnTodosVigentes.TextNegative = a.ay.hag
        Me.btnTodosVigentes.TextPositive = a.ay.hah
        Me.btnTodosVigentes.ValueBoolean = false
        Me.btnTodosVigentes.ValueInteger = 0
        '
        'txtBuscar
        '
        Me.txtBuscar.Description = a.ay.hai
        Me.txtBuscar.DescSpace = 50
        Me.txtBuscar.IconAction = a.ay.eah
        Me.txtBuscar.IconFont = New System.Drawing.Font(a.ay.ebv, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuscar.IconkeyBoard = a.ay.eap
        Me.txtBuscar.IconKeyClose = a.ay.eao
        Me.txtBuscar.IconKeyDelete = a.ay.eah
        Me.txtBuscar.IconKeyDeleteAll = a.ay.eah
        Me.txtBuscar.IconKeyMayus = a.ay.ean
        Me.txtBuscar.Icono = a.ay.das
        Me.txtBuscar.KeyBoardShowOnClick = false
        Me.txtBuscar.KeyBoardSize = 50
        Me.txtBuscar.Location = New System.Drawing.Point(413, 14)
        Me.txtBuscar.MaxLength = 0
        Me.txtBuscar.Name = a.ay.haj
        Me.txtBuscar.Size = New System.Drawing.Size(197, 25)
        Me.txtBuscar.Sololectura = false
        Me.txtBuscar.SoloNumeros = false
        Me.txtBuscar.TabIndex = 2
        '
        'PopFiltro
        '
        Me.PopFiltro.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PopFiltro.Description = a.ay.das
        Me.PopFiltro.DescSpace = 30
        Me.PopFiltro.IconChar = a.ay.das
        Me.PopFiltro.IconExpant = a.ay.eai
        Me.PopFiltro.IconFont = New System.Drawing.Font(a.ay.ebv, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PopFiltro.Item = CType(resources.GetObject(a.ay.hak),System.Collections.Generic.List(Of String))
        Me.PopFiltro.ItemHeigth = 30
        Me.PopFiltro.Location = New System.Drawing.Point(16, 12)
        Me.PopFiltro.Name = a.ay.epg
        Me.PopFiltro.SelectedIndex = 0
        Me.PopFiltro.SelectedName = Nothing
        Me.PopFiltro.Size = New System.Drawing.Size(173, 27)
        Me.PopFiltro.TabIndex = 0
        '
        'txtCodigoBuscar
        '
        Me.txtCodigoBuscar.Description = a.ay.das
        Me.txtCodigoBuscar.DescSpace = 30
        Me.txtCodigoBuscar.IconAction = a.ay.eah
        Me.txtCodigoBuscar.IconFont = New System.Drawing.Font(a.ay.ebv, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoBuscar.IconkeyBoard = a.ay.eap
        Me.txtCodigoBuscar.IconKeyClose = a.ay.eao
        Me.txtCodigoBuscar.IconKeyDelete = a.ay.eah
        Me.txtCodigoBuscar.IconKeyDeleteAll = a.ay.eah
        Me.txtCodigoBuscar.IconKeyMayus = a.ay.ean
        Me.txtCodigoBuscar.Icono = a.ay.das
        Me.txtCodigoBuscar.KeyBoardShowOnClick = false
        Me.txtCodigoBuscar.KeyBoardSize = 50
        Me.txtCodigoBuscar.Location = New System.Drawing.Point(195, 14)
        Me.txtCodigoBuscar.MaxLength = 0
        Me.txtCodigoBuscar.Name = a.ay.hal
        Me.txtCodigoBuscar.Size = New System.Drawing.Size(212, 25)
        Me.txtCodigoBuscar.Sololectura = false
        Me.txtCodigoBuscar.SoloNumeros = false
        Me.txtCodigoBuscar.TabIndex = 1
        '
        'btnFechaExacta
        '
        Me.btnFechaExacta.ColorNegative = System.Drawing.Color.Red
        Me.btnFechaExacta.ColorPositive = System.Drawing.Color.GreenYellow
        Me.btnFechaExacta.FontIcon = New System.Drawing.Font(a.ay.ebv, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFechaExacta.IconNegative = a.ay.dds
        Me.btnFechaExacta.IconPositive = a.ay.ddt
        Me.btnFechaExacta.Location = New System.Drawing.Point(616, 24)
        Me.btnFechaExacta.Name = a.ay.ham
        Me.btnFechaExacta.Size = New System.Drawing.Size(210, 20)
        Me.btnFechaExacta.TabIndex = 195
        Me.btnFechaExacta.Text = a.ay.fgr
        Me.btnFechaExacta.TextNegative = a.ay.han
        Me.btnFechaExacta.TextPositive = a.ay.hao
        Me.btnFechaExacta.ValueBoolean = false
        Me.btnFechaExacta.ValueInteger = 0
        '
        'btnFechasContables
        '
        Me.btnFechasContables.ColorNegative = System.Drawing.Color.Red
        Me.btnFechasContables.ColorPositive = System.Drawing.Color.GreenYellow
        Me.btnFechasContables.FontIcon = New System.Drawing.Font(a.ay.ebv, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFechasContables.IconNegative = a.ay.dds
        Me.btnFechasContables.IconPositive = a.ay.ddt
        Me.btnFechasContables.Location = New System.Drawing.Point(832, 4)
        Me.btnFechasContables.Name = a.ay.hap
        Me.btnFechasContables.Size = New System.Drawing.Size(155, 20)
        Me.btnFechasContables.TabIndex = 194
        Me.btnFechasContables.TextNegative = a.ay.haq
        Me.btnFechasContables.TextPositive = a.ay.har
        Me.btnFechasContables.ValueBoolean = false
        Me.btnFechasContables.ValueInteger = 0
        '
        'PanelFiltrosFechas
        '
        Me.PanelFiltrosFechas.AutoSize = true
        Me.PanelFiltrosFechas.Borde = 2
        Me.PanelFiltrosFechas.ColorBorde = System.Drawing.SystemColors.InactiveBorder
        Me.PanelFiltrosFechas.Controls.Add(Me.btnAnularFecha)
        Me.PanelFiltrosFechas.Controls.Add(Me.btnFiltroTodosLosDocumentos)
        Me.PanelFiltrosFechas.Controls.Add(Me.PanelBtnFechas)
        Me.PanelFiltrosFechas.Controls.Add(Me.PopFechaDesde)
        Me.PanelFiltrosFechas.Controls.Add(Me.txtFiltro1)
        Me.PanelFiltrosFechas.Controls.Add(Me.txtFiltro2)
        Me.PanelFiltrosFechas.Controls.Add(Me.txtFiltro3)
        Me.PanelFiltrosFechas.Controls.Add(Me.txtQuery)
        Me.PanelFiltrosFechas.Controls.Add(Me.lblTotalRegistros)
        Me.PanelFiltrosFechas.Controls.Add(Me.txTextRegistrosEncontrados)
        Me.PanelFiltrosFechas.Controls.Add(Me.TablePanelFecha)
        Me.PanelFiltrosFechas.Controls.Add(Me.txtAnioFecha)
        Me.PanelFiltrosFechas.Controls.Add(Me.txtFecha)
        Me.PanelFiltrosFechas.Controls.Add(Me.txtMesFecha)
        Me.PanelFiltrosFechas.Controls.Add(Me.txtDiaFecha)
        Me.PanelFiltrosFechas.Controls.Add(Me.txtSemanaFecha)
        Me.PanelFiltrosFechas.Font = New System.Drawing.Font(a.ay.ebv, 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelFiltrosFechas.Location = New System.Drawing.Point(3, 3)
        Me.PanelFiltrosFechas.Name = a.ay.ebu
        Me.PanelFiltrosFechas.Size = New System.Drawing.Size(1016, 279)
        Me.PanelFiltrosFechas.TabIndex = 1
        Me.PanelFiltrosFechas.Titulo = a.ay.das
        '
        'btnAnularFecha
        '
        Me.btnAnularFecha.BackColor = System.Drawing.Color.DimGray
        Me.btnAnularFecha.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.btnAnularFecha.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.btnAnularFecha.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.btnAnularFecha.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.btnAnularFecha.FlatAppearance.BorderSize = 0
        Me.btnAnularFecha.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnularFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnAnularFecha.IconFont = New System.Drawing.Font(a.ay.ebv, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnularFecha.IconForeFont = New System.Drawing.Font(a.ay.ebv, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnularFecha.IconForePosition = New System.Drawing.Point(0, 0)
        Me.btnAnularFecha.IconForeText = a.ay.das
        Me.btnAnularFecha.IconText = a.ay.das
        Me.btnAnularFecha.Location = New System.Drawing.Point(917, 191)
        Me.btnAnularFecha.Name = a.ay.egp
        Me.btnAnularFecha.PositionOfShadowX = 2
        Me.btnAnularFecha.PositionOfShadowY = 2
        Me.btnAnularFecha.Size = New System.Drawing.Size(80, 80)
        Me.btnAnularFecha.TabIndex = 193
        Me.btnAnularFecha.Text = a.ay.eta
        Me.btnAnularFecha.UseVisualStyleBackColor = false
        '
        'btnFiltroTodosLosDocumentos
        '
        Me.btnFiltroTodosLosDocumentos.BackColor = System.Drawing.Color.DimGray
        Me.btnFiltroTodosLosDocumentos.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.btnFiltroTodosLosDocumentos.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.btnFiltroTodosLosDocumentos.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.btnFiltroTodosLosDocumentos.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.btnFiltroTodosLosDocumentos.FlatAppearance.BorderSize = 0
        Me.btnFiltroTodosLosDocumentos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFiltroTodosLosDocumentos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnFiltroTodosLosDocumentos.IconFont = New System.Drawing.Font(a.ay.ebv, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltroTodosLosDocumentos.IconForeFont = New System.Drawing.Font(a.ay.ebv, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltroTodosLosDocumentos.IconForePosition = New System.Drawing.Point(0, 0)
        Me.btnFiltroTodosLosDocumentos.IconForeText = a.ay.das
        Me.btnFiltroTodosLosDocumentos.IconText = a.ay.das
        Me.btnFiltroTodosLosDocumentos.Location = New System.Drawing.Point(823, 191)
        Me.btnFiltroTodosLosDocumentos.Name = a.ay.egr
        Me.btnFiltroTodosLosDocumentos.PositionOfShadowX = 2
        Me.btnFiltroTodosLosDocumentos.PositionOfShadowY = 2
        Me.btnFiltroTodosLosDocumentos.Size = New System.Drawing.Size(80, 80)
        Me.btnFiltroTodosLosDocumentos.TabIndex = 192
        Me.btnFiltroTodosLosDocumentos.Text = a.ay.eta
        Me.btnFiltroTodosLosDocumentos.UseVisualStyleBackColor = false
        '
        'PanelBtnFechas
        '
        Me.PanelBtnFechas.Controls.Add(Me.btnFiltroD1Desde)
        Me.PanelBtnFechas.Controls.Add(Me.btnFiltroD2Hasta)
        Me.PanelBtnFechas.Controls.Add(Me.PickerFechaDesde)
        Me.PanelBtnFechas.Controls.Add(Me.PickerFechaHasta)
        Me.PanelBtnFechas.Location = New System.Drawing.Point(496, 123)
        Me.PanelBtnFechas.Name = a.ay.has
        Me.PanelBtnFechas.Size = New System.Drawing.Size(206, 118)
        Me.PanelBtnFechas.TabIndex = 191
        '
        'btnFiltroD1Desde
        '
        Me.btnFiltroD1Desde.BackColor = System.Drawing.Color.DimGray
        Me.btnFiltroD1Desde.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.btnFiltroD1Desde.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.btnFiltroD1Desde.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.btnFiltroD1Desde.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.btnFiltroD1Desde.FlatAppearance.BorderSize = 0
        Me.btnFiltroD1Desde.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFiltroD1Desde.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnFiltroD1Desde.IconFont = New System.Drawing.Font(a.ay.ebv, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltroD1Desde.IconForeFont = New System.Drawing.Font(a.ay.ebv, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltroD1Desde.IconForePosition = New System.Drawing.Point(0, 0)
        Me.btnFiltroD1Desde.IconForeText = a.ay.das
        Me.btnFiltroD1Desde.IconText = a.ay.das
        Me.btnFiltroD1Desde.Location = New System.Drawing.Point(174, 33)
        Me.btnFiltroD1Desde.Name = a.ay.hat
        Me.btnFiltroD1Desde.PositionOfShadowX = 2
        Me.btnFiltroD1Desde.PositionOfShadowY = 2
        Me.btnFiltroD1Desde.Size = New System.Drawing.Size(29, 24)
        Me.btnFiltroD1Desde.TabIndex = 190
        Me.btnFiltroD1Desde.Text = a.ay.hau
        Me.btnFiltroD1Desde.UseVisualStyleBackColor = false
        '
        'btnFiltroD2Hasta
        '
        Me.btnFiltroD2Hasta.BackColor = System.Drawing.Color.DimGray
        Me.btnFiltroD2Hasta.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.btnFiltroD2Hasta.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.btnFiltroD2Hasta.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.btnFiltroD2Hasta.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.btnFiltroD2Hasta.FlatAppearance.BorderSize = 0
        Me.btnFiltroD2Hasta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFiltroD2Hasta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnFiltroD2Hasta.IconFont = New System.Drawing.Font(a.ay.ebv, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltroD2Hasta.IconForeFont = New System.Drawing.Font(a.ay.ebv, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltroD2Hasta.IconForePosition = New System.Drawing.Point(0, 0)
        Me.btnFiltroD2Hasta.IconForeText = a.ay.das
        Me.btnFiltroD2Hasta.IconText = a.ay.das
        Me.btnFiltroD2Hasta.Location = New System.Drawing.Point(174, 6)
        Me.btnFiltroD2Hasta.Name = a.ay.hav
        Me.btnFiltroD2Hasta.PositionOfShadowX = 2
        Me.btnFiltroD2Hasta.PositionOfShadowY = 2
        Me.btnFiltroD2Hasta.Size = New System.Drawing.Size(29, 24)
        Me.btnFiltroD2Hasta.TabIndex = 189
        Me.btnFiltroD2Hasta.Text = a.ay.hau
        Me.btnFiltroD2Hasta.UseVisualStyleBackColor = false
        '
        'PickerFechaDesde
        '
        Me.PickerFechaDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.PickerFechaDesde.Location = New System.Drawing.Point(6, 31)
        Me.PickerFechaDesde.Name = a.ay.haw
        Me.PickerFechaDesde.Size = New System.Drawing.Size(165, 26)
        Me.PickerFechaDesde.TabIndex = 160
        '
        'PickerFechaHasta
        '
        Me.PickerFechaHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.PickerFechaHasta.Location = New System.Drawing.Point(6, 3)
        Me.PickerFechaHasta.Name = a.ay.hax
        Me.PickerFechaHasta.Size = New System.Drawing.Size(165, 26)
        Me.PickerFechaHasta.TabIndex = 159
        '
        'PopFechaDesde
        '
        Me.PopFechaDesde.Description = a.ay.eaj
        Me.PopFechaDesde.DescSpace = 150
        Me.PopFechaDesde.IconChar = a.ay.eah
        Me.PopFechaDesde.IconExpant = a.ay.eai
        Me.PopFechaDesde.IconFont = New System.Drawing.Font(a.ay.ebv, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PopFechaDesde.Item = CType(resources.GetObject(a.ay.hay),System.Collections.Generic.List(Of String))
        Me.PopFechaDesde.ItemHeigth = 30
        Me.PopFechaDesde.Location = New System.Drawing.Point(708, 152)
        Me.PopFechaDesde.Name = a.ay.haz
        Me.PopFechaDesde.SelectedIndex = 0
        Me.PopFechaDesde.SelectedName = Nothing
        Me.PopFechaDesde.Size = New System.Drawing.Size(289, 27)
        Me.PopFechaDesde.TabIndex = 190
        '
        'txtFiltro1
        '
        Me.txtFiltro1.Description = a.ay.hba
        Me.txtFiltro1.DescSpace = 300
        Me.txtFiltro1.Font = New System.Drawing.Font(a.ay.ebv, 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFiltro1.IconAction = a.ay.eah
        Me.txtFiltro1.IconFont = New System.Drawing.Font(a.ay.ebv, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFiltro1.IconkeyBoard = a.ay.eap
        Me.txtFiltro1.IconKeyClose = a.ay.eao
        Me.txtFiltro1.IconKeyDelete = a.ay.eah
        Me.txtFiltro1.IconKeyDeleteAll = a.ay.eah
        Me.txtFiltro1.IconKeyMayus = a.ay.ean
        Me.txtFiltro1.Icono = a.ay.eai
        Me.txtFiltro1.KeyBoardShowOnClick = false
        Me.txtFiltro1.KeyBoardSize = 50
        Me.txtFiltro1.Location = New System.Drawing.Point(8, 4)
        Me.txtFiltro1.MaxLength = 0
        Me.txtFiltro1.Name = a.ay.hba
        Me.txtFiltro1.Size = New System.Drawing.Size(694, 25)
        Me.txtFiltro1.Sololectura = false
        Me.txtFiltro1.SoloNumeros = false
        Me.txtFiltro1.TabIndex = 0
        '
        'txtFiltro2
        '
        Me.txtFiltro2.Description = a.ay.eaj
        Me.txtFiltro2.DescSpace = 150
        Me.txtFiltro2.IconAction = a.ay.eah
        Me.txtFiltro2.IconFont = New System.Drawing.Font(a.ay.ebv, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFiltro2.IconkeyBoard = a.ay.eap
        Me.txtFiltro2.IconKeyClose = a.ay.eao
        Me.txtFiltro2.IconKeyDelete = a.ay.eah
        Me.txtFiltro2.IconKeyDeleteAll = a.ay.eah
        Me.txtFiltro2.IconKeyMayus = a.ay.ean
        Me.txtFiltro2.Icono = a.ay.eai
        Me.txtFiltro2.KeyBoardShowOnClick = false
        Me.txtFiltro2.KeyBoardSize = 50
        Me.txtFiltro2.Location = New System.Drawing.Point(8, 60)
        Me.txtFiltro2.MaxLength = 0
        Me.txtFiltro2.Name = a.ay.hbb
        Me.txtFiltro2.Size = New System.Drawing.Size(694, 25)
        Me.txtFiltro2.Sololectura = false
        Me.txtFiltro2.SoloNumeros = false
        Me.txtFiltro2.TabIndex = 185
        '
        'txtFiltro3
        '
        Me.txtFiltro3.Description = a.ay.eaj
        Me.txtFiltro3.DescSpace = 150
        Me.txtFiltro3.IconAction = a.ay.eah
        Me.txtFiltro3.IconFont = New System.Drawing.Font(a.ay.ebv, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFiltro3.IconkeyBoard = a.ay.eap
        Me.txtFiltro3.IconKeyClose = a.ay.eao
        Me.txtFiltro3.IconKeyDelete = a.ay.eah
        Me.txtFiltro3.IconKeyDeleteAll = a.ay.eah
        Me.txtFiltro3.IconKeyMayus = a.ay.ean
        Me.txtFiltro3.Icono = a.ay.eai
        Me.txtFiltro3.KeyBoardShowOnClick = false
        Me.txtFiltro3.KeyBoardSize = 50
        Me.txtFiltro3.Location = New System.Drawing.Point(8, 35)
        Me.txtFiltro3.MaxLength = 0
        Me.txtFiltro3.Name = a.ay.hbc
        Me.txtFiltro3.Size = New System.Drawing.Size(694, 25)
        Me.txtFiltro3.Sololectura = false
        Me.txtFiltro3.SoloNumeros = false
        Me.txtFiltro3.TabIndex = 184
        '
        'txtQuery
        '
        Me.txtQuery.Description = a.ay.hbd
        Me.txtQuery.DescSpace = 150
        Me.txtQuery.IconAction = a.ay.eah
        Me.txtQuery.IconFont = New System.Drawing.Font(a.ay.ebv, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuery.IconkeyBoard = a.ay.eap
        Me.txtQuery.IconKeyClose = a.ay.eao
        Me.txtQuery.IconKeyDelete = a.ay.eah
        Me.txtQuery.IconKeyDeleteAll = a.ay.eah
        Me.txtQuery.IconKeyMayus = a.ay.ean
        Me.txtQuery.Icono = a.ay.eai
        Me.txtQuery.KeyBoardShowOnClick = false
        Me.txtQuery.KeyBoardSize = 50
        Me.txtQuery.Location = New System.Drawing.Point(708, 122)
        Me.txtQuery.MaxLength = 0
        Me.txtQuery.Name = a.ay.hbe
        Me.txtQuery.Size = New System.Drawing.Size(289, 25)
        Me.txtQuery.Sololectura = false
        Me.txtQuery.SoloNumeros = false
        Me.txtQuery.TabIndex = 6
        '
        'lblTotalRegistros
        '
        Me.lblTotalRegistros.Description = a.ay.hbd
        Me.lblTotalRegistros.DescSpace = 150
        Me.lblTotalRegistros.IconAction = a.ay.eah
        Me.lblTotalRegistros.IconFont = New System.Drawing.Font(a.ay.ebv, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalRegistros.IconkeyBoard = a.ay.eap
        Me.lblTotalRegistros.IconKeyClose = a.ay.eao
        Me.lblTotalRegistros.IconKeyDelete = a.ay.eah
        Me.lblTotalRegistros.IconKeyDeleteAll = a.ay.eah
        Me.lblTotalRegistros.IconKeyMayus = a.ay.ean
        Me.lblTotalRegistros.Icono = a.ay.eai
        Me.lblTotalRegistros.KeyBoardShowOnClick = false
        Me.lblTotalRegistros.KeyBoardSize = 50
        Me.lblTotalRegistros.Location = New System.Drawing.Point(708, 91)
        Me.lblTotalRegistros.MaxLength = 0
        Me.lblTotalRegistros.Name = a.ay.hbd
        Me.lblTotalRegistros.Size = New System.Drawing.Size(289, 25)
        Me.lblTotalRegistros.Sololectura = false
        Me.lblTotalRegistros.SoloNumeros = false
        Me.lblTotalRegistros.TabIndex = 5
        '
        'txTextRegistrosEncontrados
        '
        Me.txTextRegistrosEncontrados.Description = a.ay.eaj
        Me.txTextRegistrosEncontrados.DescSpace = 150
        Me.txTextRegistrosEncontrados.IconAction = a.ay.eah
        Me.txTextRegistrosEncontrados.IconFont = New System.Drawing.Font(a.ay.ebv, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txTextRegistrosEncontrados.IconkeyBoard = a.ay.eap
        Me.txTextRegistrosEncontrados.IconKeyClose = a.ay.eao
        Me.txTextRegistrosEncontrados.IconKeyDelete = a.ay.eah
        Me.txTextRegistrosEncontrados.IconKeyDeleteAll = a.ay.eah
        Me.txTextRegistrosEncontrados.IconKeyMayus = a.ay.ean
        Me.txTextRegistrosEncontrados.Icono = a.ay.eai
        Me.txTextRegistrosEncontrados.KeyBoardShowOnClick = false
        Me.txTextRegistrosEncontrados.KeyBoardSize = 50
        Me.txTextRegistrosEncontrados.Location = New System.Drawing.Point(5, 247)
        Me.txTextRegistrosEncontrados.MaxLength = 0
        Me.txTextRegistrosEncontrados.Name = a.ay.dkh
        Me.txTextRegistrosEncontrados.Size = New System.Drawing.Size(485, 25)
        Me.txTextRegistrosEncontrados.Sololectura = false
        Me.txTextRegistrosEncontrados.SoloNumeros = false
        Me.txTextRegistrosEncontrados.TabIndex = 183
        '
        'txtAnioFecha
        '
        Me.txtAnioFecha.Description = a.ay.eaj
        Me.txtAnioFecha.DescSpace = 150
        Me.txtAnioFecha.IconAction = a.ay.eah
        Me.txtAnioFecha.IconFont = New System.Drawing.Font(a.ay.ebv, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnioFecha.IconkeyBoard = a.ay.eap
        Me.txtAnioFecha.IconKeyClose = a.ay.eao
        Me.txtAnioFecha.IconKeyDelete = a.ay.eah
        Me.txtAnioFecha.IconKeyDeleteAll = a.ay.eah
        Me.txtAnioFecha.IconKeyMayus = a.ay.ean
        Me.txtAnioFecha.Icono = a.ay.eai
        Me.txtAnioFecha.KeyBoardShowOnClick = false
        Me.txtAnioFecha.KeyBoardSize = 50
        Me.txtAnioFecha.Location = New System.Drawing.Point(5, 216)
        Me.txtAnioFecha.MaxLength = 0
        Me.txtAnioFecha.Name = a.ay.dkg
        Me.txtAnioFecha.Size = New System.Drawing.Size(486, 25)
        Me.txtAnioFecha.Sololectura = false
        Me.txtAnioFecha.SoloNumeros = false
        Me.txtAnioFecha.TabIndex = 182
        '
        'txtFecha
        '
        Me.txtFecha.Font = New System.Drawing.Font(a.ay.ebv, 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFecha.Location = New System.Drawing.Point(706, 6)
        Me.txtFecha.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtFecha.Name = a.ay.hbk
        Me.txtFecha.Size = New System.Drawing.Size(291, 74)
        Me.txtFecha.TabIndex = 178
        Me.txtFecha.Text = a.ay.hbl
        Me.txtFecha.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMesFecha
        '
        Me.txtMesFecha.Description = a.ay.eaj
        Me.txtMesFecha.DescSpace = 150
        Me.txtMesFecha.IconAction = a.ay.eah
        Me.txtMesFecha.IconFont = New System.Drawing.Font(a.ay.ebv, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMesFecha.IconkeyBoard = a.ay.eap
        Me.txtMesFecha.IconKeyClose = a.ay.eao
        Me.txtMesFecha.IconKeyDelete = a.ay.eah
        Me.txtMesFecha.IconKeyDeleteAll = a.ay.eah
        Me.txtMesFecha.IconKeyMayus = a.ay.ean
        Me.txtMesFecha.Icono = a.ay.eai
        Me.txtMesFecha.KeyBoardShowOnClick = false
        Me.txtMesFecha.KeyBoardSize = 50
        Me.txtMesFecha.Location = New System.Drawing.Point(5, 185)
        Me.txtMesFecha.MaxLength = 0
        Me.txtMesFecha.Name = a.ay.dkf
        Me.txtMesFecha.Size = New System.Drawing.Size(485, 25)
        Me.txtMesFecha.Sololectura = false
        Me.txtMesFecha.SoloNumeros = false
        Me.txtMesFecha.TabIndex = 181
        '
        'txtDiaFecha
        '
        Me.txtDiaFecha.Description = a.ay.eaj
        Me.txtDiaFecha.DescSpace = 150
        Me.txtDiaFecha.IconAction = a.ay.eah
        Me.txtDiaFecha.IconFont = New System.Drawing.Font(a.ay.ebv, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiaFecha.IconkeyBoard = a.ay.eap
        Me.txtDiaFecha.IconKeyClose = a.ay.eao
        Me.txtDiaFecha.IconKeyDelete = a.ay.eah
        Me.txtDiaFecha.IconKeyDeleteAll = a.ay.eah
        Me.txtDiaFecha.IconKeyMayus = a.ay.ean
        Me.txtDiaFecha.Icono = a.ay.eai
        Me.txtDiaFecha.KeyBoardShowOnClick = false
        Me.txtDiaFecha.KeyBoardSize = 50
        Me.txtDiaFecha.Location = New System.Drawing.Point(5, 123)
        Me.txtDiaFecha.MaxLength = 0
        Me.txtDiaFecha.Name = a.ay.dkd
        Me.txtDiaFecha.Size = New System.Drawing.Size(485, 25)
        Me.txtDiaFecha.Sololectura = false
        Me.txtDiaFecha.SoloNumeros = false
        Me.txtDiaFecha.TabIndex = 179
        '
        'TablePanelFecha
        '
        Me.TablePanelFecha.ColumnCount = 5
        Me.TablePanelFecha.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TablePanelFecha.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TablePanelFecha.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TablePanelFecha.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25!))
        Me.TablePanelFecha.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 21!))
        Me.TablePanelFecha.Controls.Add(Me.txtFechaDia, 0, 0)
        Me.TablePanelFecha.Controls.Add(Me.txtFechaMes, 1, 0)
        Me.TablePanelFecha.Controls.Add(Me.txtFechaAño, 2, 0)
        Me.TablePanelFecha.Controls.Add(Me.txtFechaSQL, 3, 0)
        Me.TablePanelFecha.Location = New System.Drawing.Point(5, 88)
        Me.TablePanelFecha.Name = a.ay.hbf
        Me.TablePanelFecha.RowCount = 1
        Me.TablePanelFecha.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TablePanelFecha.Size = New System.Drawing.Size(697, 29)
        Me.TablePanelFecha.TabIndex = 0
        '
        'txtFechaDia
        '
        Me.txtFechaDia.Description = a.ay.hbg
        Me.txtFechaDia.DescSpace = 150
        Me.txtFechaDia.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtFechaDia.IconAction = a.ay.eah
        Me.txtFechaDia.IconFont = New System.Drawing.Font(a.ay.ebv, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFechaDia.IconkeyBoard = a.ay.eap
        Me.txtFechaDia.IconKeyClose = a.ay.eao
        Me.txtFechaDia.IconKeyDelete = a.ay.eah
        Me.txtFechaDia.IconKeyDeleteAll = a.ay.eah
        Me.txtFechaDia.IconKeyMayus = a.ay.ean
        Me.txtFechaDia.Icono = a.ay.eai
        Me.txtFechaDia.KeyBoardShowOnClick = false
        Me.txtFechaDia.KeyBoardSize = 50
        Me.txtFechaDia.Location = New System.Drawing.Point(3, 3)
        Me.txtFechaDia.MaxLength = 0
        Me.txtFechaDia.Name = a.ay.hbg
        Me.txtFechaDia.Size = New System.Drawing.Size(163, 25)
        Me.txtFechaDia.Sololectura = true
        Me.txtFechaDia.SoloNumeros = false
        Me.txtFechaDia.TabIndex = 1
        '
        'txtFechaMes
        '
        Me.txtFechaMes.Description = a.ay.hbh
        Me.txtFechaMes.DescSpace = 150
        Me.txtFechaMes.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtFechaMes.IconAction = a.ay.eah
        Me.txtFechaMes.IconFont = New System.Drawing.Font(a.ay.ebv, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFechaMes.IconkeyBoard = a.ay.eap
        Me.txtFechaMes.IconKeyClose = a.ay.eao
        Me.txtFechaMes.IconKeyDelete = a.ay.eah
        Me.txtFechaMes.IconKeyDeleteAll = a.ay.eah
        Me.txtFechaMes.IconKeyMayus = a.ay.ean
        Me.txtFechaMes.Icono = a.ay.eai
        Me.txtFechaMes.KeyBoardShowOnClick = false
        Me.txtFechaMes.KeyBoardSize = 50
        Me.txtFechaMes.Location = New System.Drawing.Point(172, 3)
        Me.txtFechaMes.MaxLength = 0
        Me.txtFechaMes.Name = a.ay.hbh
        Me.txtFechaMes.Size = New System.Drawing.Size(163, 25)
        Me.txtFechaMes.Sololectura = true
        Me.txtFechaMes.SoloNumeros = false
        Me.txtFechaMes.TabIndex = 2
        '
        'txtFechaAño
        '
        Me.txtFechaAño.Description = a.ay.hbi
        Me.txtFechaAño.DescSpace = 150
        Me.txtFechaAño.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtFechaAño.IconAction = a.ay.eah
        Me.txtFechaAño.IconFont = New System.Drawing.Font(a.ay.ebv, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFechaAño.IconkeyBoard = a.ay.eap
        Me.txtFechaAño.IconKeyClose = a.ay.eao
        Me.txtFechaAño.IconKeyDelete = a.ay.eah
        Me.txtFechaAño.IconKeyDeleteAll = a.ay.eah
        Me.txtFechaAño.IconKeyMayus = a.ay.ean
        Me.txtFechaAño.Icono = a.ay.eai
        Me.txtFechaAño.KeyBoardShowOnClick = false
        Me.txtFechaAño.KeyBoardSize = 50
        Me.txtFechaAño.Location = New System.Drawing.Point(341, 3)
        Me.txtFechaAño.MaxLength = 0
        Me.txtFechaAño.Name = a.ay.hbi
        Me.txtFechaAño.Size = New System.Drawing.Size(163, 25)
        Me.txtFechaAño.Sololectura = true
        Me.txtFechaAño.SoloNumeros = false
        Me.txtFechaAño.TabIndex = 3
        '
        'txtFechaSQL
        '
        Me.txtFechaSQL.Description = a.ay.hbj
        Me.txtFechaSQL.DescSpace = 150
        Me.txtFechaSQL.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtFechaSQL.IconAction = a.ay.eah
        Me.txtFechaSQL.IconFont = New System.Drawing.Font(a.ay.ebv, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFechaSQL.IconkeyBoard = a.ay.eap
        Me.txtFechaSQL.IconKeyClose = a.ay.eao
        Me.txtFechaSQL.IconKeyDelete = a.ay.eah
        Me.txtFechaSQL.IconKeyDeleteAll = a.ay.eah
        Me.txtFechaSQL.IconKeyMayus = a.ay.ean
        Me.txtFechaSQL.Icono = a.ay.eai
        Me.txtFechaSQL.KeyBoardShowOnClick = false
        Me.txtFechaSQL.KeyBoardSize = 50
        Me.txtFechaSQL.Location = New System.Drawing.Point(510, 3)
        Me.txtFechaSQL.MaxLength = 0
        Me.txtFechaSQL.Name = a.ay.hbj
        Me.txtFechaSQL.Size = New System.Drawing.Size(163, 25)
        Me.txtFechaSQL.Sololectura = true
        Me.txtFechaSQL.SoloNumeros = false
        Me.txtFechaSQL.TabIndex = 4
        '
        'txtSemanaFecha
        '
        Me.txtSemanaFecha.Description = a.ay.eaj
        Me.txtSemanaFecha.DescSpace = 150
        Me.txtSemanaFecha.IconAction = a.ay.eah
        Me.txtSemanaFecha.IconFont = New System.Drawing.Font(a.ay.ebv, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSemanaFecha.IconkeyBoard = a.ay.eap
        Me.txtSemanaFecha.IconKeyClose = a.ay.eao
        Me.txtSemanaFecha.IconKeyDelete = a.ay.eah
        Me.txtSemanaFecha.IconKeyDeleteAll = a.ay.eah
        Me.txtSemanaFecha.IconKeyMayus = a.ay.ean
        Me.txtSemanaFecha.Icono = a.ay.eai
        Me.txtSemanaFecha.KeyBoardShowOnClick = false
        Me.txtSemanaFecha.KeyBoardSize = 50
        Me.txtSemanaFecha.Location = New System.Drawing.Point(5, 154)
        Me.txtSemanaFecha.MaxLength = 0
        Me.txtSemanaFecha.Name = a.ay.dke
        Me.txtSemanaFecha.Size = New System.Drawing.Size(485, 25)
        Me.txtSemanaFecha.Sololectura = false
        Me.txtSemanaFecha.SoloNumeros = false
        Me.txtSemanaFecha.TabIndex = 180
        '
        'PickerDatos2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.Controls.Add(Me.PanelPedido)
        Me.Controls.Add(Me.PanelBuscador)
        Me.Controls.Add(Me.PanelFiltrosFechas)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = a.ay.hbm
        Me.Padding = New System.Windows.Forms.Padding(6)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = a.ay.hbm
        Me.PanelPedido.ResumeLayout(false)
        Me.PanelPedido.PerformLayout
        CType(Me.PagesDatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBuscador.ResumeLayout(false)
        Me.PanelFiltrosFechas.ResumeLayout(false)
        Me.PanelBtnFechas.ResumeLayout(false)
        Me.TablePanelFecha.ResumeLayout(false)
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub

End Class
