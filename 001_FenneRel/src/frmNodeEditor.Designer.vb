Partial Class frmNodeEditor
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.cmsConsulta = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Insertar = New System.Windows.Forms.ToolStripMenuItem()
        Me.Variable = New System.Windows.Forms.ToolStripMenuItem()
        Me.Sesion = New System.Windows.Forms.ToolStripMenuItem()
        Me.Empresa = New System.Windows.Forms.ToolStripMenuItem()
        Me.paneEditorExp = New FenneRel.garreniaPanel()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.paneTablas = New FenneRel.garreniaPanel()
        Me.cmdColumns = New FenneRel.garreniaBoton()
        Me.cmdTables = New FenneRel.garreniaBoton()
        Me.lstDatos = New System.Windows.Forms.ListBox()
        Me.paneFiltro = New FenneRel.garreniaPanel()
        Me.cmdFuncionesFiltro = New FenneRel.garreniaBoton()
        Me.lblTipo = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txtAsiAsiento = New System.Windows.Forms.TextBox()
        Me.lblAsiMoneda4 = New System.Windows.Forms.Label()
        Me.lblAsiMoneda3 = New System.Windows.Forms.Label()
        Me.txtAsiImporte = New System.Windows.Forms.TextBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cmbDiaFin = New System.Windows.Forms.ComboBox()
        Me.lblAsiPeriodo = New System.Windows.Forms.Label()
        Me.cmbAsiPeriodo = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbDiaIni = New System.Windows.Forms.ComboBox()
        Me.cmbDiaFinNoAdmin = New System.Windows.Forms.ComboBox()
        Me.cmbDiaIniNoAdmin = New System.Windows.Forms.ComboBox()
        Me.cmbDiaFinSemana = New System.Windows.Forms.ComboBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.cmbOpcVerticales = New System.Windows.Forms.TextBox()
        Me.lblOpc = New System.Windows.Forms.Label()
        Me.lblAsiOpcion2 = New System.Windows.Forms.Label()
        Me.txtAsiTexto = New System.Windows.Forms.TextBox()
        Me.lblAsiSaldo = New System.Windows.Forms.Label()
        Me.lblAsiImporte = New System.Windows.Forms.Label()
        Me.lblConvMoneda = New System.Windows.Forms.TextBox()
        Me.txtConvDestino = New System.Windows.Forms.TextBox()
        Me.lblAsiMoneda2 = New System.Windows.Forms.Label()
        Me.txtAsiCotiz2 = New System.Windows.Forms.TextBox()
        Me.lblAsiOpcion1 = New System.Windows.Forms.Label()
        Me.sldrConvVal1_55 = New System.Windows.Forms.Label()
        Me.sldrConvVal1_66 = New System.Windows.Forms.TextBox()
        Me.sldrConvVal6_66 = New System.Windows.Forms.TextBox()
        Me.swAsiHistorico = New System.Windows.Forms.TextBox()
        Me.lblConvDestino = New System.Windows.Forms.Label()
        Me.lblConvOrigen = New System.Windows.Forms.TextBox()
        Me.txtConvOrigen = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Conmutador5 = New FenneRel.garreniaSwitch()
        Me.Conmutador6 = New FenneRel.garreniaSwitch()
        Me.Conmutador7 = New FenneRel.garreniaSwitch()
        Me.chkTransf = New FenneRel.garreniaSwitch()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button53 = New FenneRel.garreniaBoton()
        Me.Button54 = New System.Windows.Forms.ComboBox()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.cmbComprobanteEditar = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.cmbComprobanteCrear = New FenneRel.garreniaBoton()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.cmbComprobanteMatriz = New System.Windows.Forms.ComboBox()
        Me.txtComprobanteCodigoCliente = New System.Windows.Forms.TextBox()
        Me.lblOpciones = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txtOpciones = New System.Windows.Forms.TextBox()
        Me.txtNivelInteg2 = New System.Windows.Forms.TextBox()
        Me.lblNivelInteg = New System.Windows.Forms.Label()
        Me.lblNivelInteg2 = New System.Windows.Forms.Label()
        Me.txtNivelInteg = New System.Windows.Forms.TextBox()
        Me.txtOpciones2 = New System.Windows.Forms.TextBox()
        Me.lblOpciones2 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Conmutador3 = New FenneRel.garreniaSwitch()
        Me.Button41 = New FenneRel.garreniaBoton()
        Me.Button42 = New FenneRel.garreniaBoton()
        Me.Button37 = New FenneRel.garreniaBoton()
        Me.lblValorMinimo = New System.Windows.Forms.Label()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.txtValorMinimo = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.lblEtiqueta = New System.Windows.Forms.Label()
        Me.cmbReferido = New System.Windows.Forms.ComboBox()
        Me.txtValorDefault = New System.Windows.Forms.TextBox()
        Me.ComboBox20 = New System.Windows.Forms.ComboBox()
        Me.lblTooltip = New System.Windows.Forms.Label()
        Me.txtTooltip = New System.Windows.Forms.TextBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.Button36 = New FenneRel.garreniaBoton()
        Me.Button35 = New FenneRel.garreniaBoton()
        Me.txtHastaOpc = New System.Windows.Forms.TextBox()
        Me.txtHastaMoneV = New System.Windows.Forms.TextBox()
        Me.Button104 = New FenneRel.garreniaBoton()
        Me.txtHastaMin = New System.Windows.Forms.TextBox()
        Me.lblHasta = New System.Windows.Forms.Label()
        Me.lblDesde = New System.Windows.Forms.Label()
        Me.Button43 = New FenneRel.garreniaBoton()
        Me.Button44 = New FenneRel.garreniaBoton()
        Me.Button45 = New FenneRel.garreniaBoton()
        Me.txtDesdeOpc = New System.Windows.Forms.TextBox()
        Me.txtDesdeMin = New System.Windows.Forms.TextBox()
        Me.lblOpcionesRango = New System.Windows.Forms.Label()
        Me.lblMinimoRango = New System.Windows.Forms.Label()
        Me.lblDefaultRango = New System.Windows.Forms.Label()
        Me.txtDesdeMoneV = New System.Windows.Forms.TextBox()
        Me.txtDefaultRango = New System.Windows.Forms.TextBox()
        Me.lblMoneV = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.cmdTareas = New FenneRel.garreniaBoton()
        Me.lblTareasInfo = New System.Windows.Forms.Label()
        Me.lblTareasSeleccion = New System.Windows.Forms.Label()
        Me.cmbTareas = New System.Windows.Forms.ComboBox()
        Me.cmbOrigenDestinoTareas = New System.Windows.Forms.ComboBox()
        Me.cmdAccion = New FenneRel.garreniaBoton()
        Me.paneCondicion = New FenneRel.garreniaPanel()
        Me.lblCondTipo3 = New System.Windows.Forms.Label()
        Me.swCondicion2 = New FenneRel.garreniaSwitch()
        Me.swCondicion1 = New FenneRel.garreniaSwitch()
        Me.cmdFuncionesCondicion = New FenneRel.garreniaBoton()
        Me.lblCondicion2 = New System.Windows.Forms.Label()
        Me.lblCondicion1 = New System.Windows.Forms.Label()
        Me.txtCondOperador2 = New System.Windows.Forms.TextBox()
        Me.lblCondTipo1 = New System.Windows.Forms.Label()
        Me.txtCondicion2 = New System.Windows.Forms.TextBox()
        Me.txtCondTipo1 = New System.Windows.Forms.TextBox()
        Me.lblCondOperador2 = New System.Windows.Forms.Label()
        Me.lblCondOperador1 = New System.Windows.Forms.Label()
        Me.txtCondTipo2 = New System.Windows.Forms.TextBox()
        Me.txtCondicion1 = New System.Windows.Forms.TextBox()
        Me.lblCondTipo2 = New System.Windows.Forms.Label()
        Me.txtCondOperador1 = New System.Windows.Forms.TextBox()
        Me.paneExpresion = New FenneRel.garreniaPanel()
        Me.swExpresion = New FenneRel.garreniaSwitch()
        Me.cmdFuncionesExpresion = New FenneRel.garreniaBoton()
        Me.lblExpresion = New System.Windows.Forms.Label()
        Me.lblExpTipo = New System.Windows.Forms.Label()
        Me.txtExpOperador = New System.Windows.Forms.TextBox()
        Me.txtExpTipo = New System.Windows.Forms.TextBox()
        Me.txtExpresion = New System.Windows.Forms.TextBox()
        Me.lblExpOperador = New System.Windows.Forms.Label()
        Me.cmsConsulta.SuspendLayout()
        Me.paneEditorExp.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.paneTablas.SuspendLayout()
        Me.paneFiltro.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.paneCondicion.SuspendLayout()
        Me.paneExpresion.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmsConsulta
        '
        Me.cmsConsulta.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Insertar})
        Me.cmsConsulta.Name = "cmsConsulta"
        Me.cmsConsulta.Size = New System.Drawing.Size(213, 26)
        '
        'Insertar
        '
        Me.Insertar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Variable, Me.Sesion, Me.Empresa})
        Me.Insertar.Name = "Insertar"
        Me.Insertar.Size = New System.Drawing.Size(212, 22)
        Me.Insertar.Text = "Insertar consulta"
        '
        'Variable
        '
        Me.Variable.Name = "Variable"
        Me.Variable.Size = New System.Drawing.Size(124, 22)
        Me.Variable.Tag = "V"
        Me.Variable.Text = "Variable"
        '
        'Sesion
        '
        Me.Sesion.Name = "Sesion"
        Me.Sesion.Size = New System.Drawing.Size(124, 22)
        Me.Sesion.Tag = "S"
        Me.Sesion.Text = "Sesión"
        '
        'Empresa
        '
        Me.Empresa.Name = "Empresa"
        Me.Empresa.Size = New System.Drawing.Size(124, 22)
        Me.Empresa.Tag = "E"
        Me.Empresa.Text = "Empresa"
        '
        'paneEditorExp
        '
        Me.paneEditorExp.Borde = 2
        Me.paneEditorExp.Controls.Add(Me.TableLayoutPanel5)
        Me.paneEditorExp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.paneEditorExp.Location = New System.Drawing.Point(6, 6)
        Me.paneEditorExp.Name = "paneEditorExp"
        Me.paneEditorExp.Padding = New System.Windows.Forms.Padding(6)
        Me.paneEditorExp.Size = New System.Drawing.Size(788, 598)
        Me.paneEditorExp.TabIndex = 204
        Me.paneEditorExp.Titulo = "Add"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel5.Controls.Add(Me.paneTablas, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.paneFiltro, 1, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.cmdAccion, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.paneCondicion, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.paneExpresion, 1, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(6, 6)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 3
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(776, 586)
        Me.TableLayoutPanel5.TabIndex = 203
        '
        'paneTablas
        '
        Me.paneTablas.Borde = 2
        Me.paneTablas.Controls.Add(Me.cmdColumns)
        Me.paneTablas.Controls.Add(Me.cmdTables)
        Me.paneTablas.Controls.Add(Me.lstDatos)
        Me.paneTablas.Location = New System.Drawing.Point(3, 99)
        Me.paneTablas.Name = "paneTablas"
        Me.TableLayoutPanel5.SetRowSpan(Me.paneTablas, 2)
        Me.paneTablas.Size = New System.Drawing.Size(194, 481)
        Me.paneTablas.TabIndex = 13
        Me.paneTablas.Titulo = "Tablas"
        '
        'cmdColumns
        '
        Me.cmdColumns.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.cmdColumns.BorderRadius = 1
        Me.cmdColumns.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.cmdColumns.ColorGeneral = System.Drawing.Color.YellowGreen
        Me.cmdColumns.FlatAppearance.BorderSize = 0
        Me.cmdColumns.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdColumns.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdColumns.ForeColor = System.Drawing.Color.YellowGreen
        Me.cmdColumns.IconFont = New System.Drawing.Font("IcoFont", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdColumns.IconForeFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdColumns.IconForePosition = New System.Drawing.Point(0, 0)
        Me.cmdColumns.IconForeText = "Add"
        Me.cmdColumns.IconText = ""
        Me.cmdColumns.Location = New System.Drawing.Point(16, 33)
        Me.cmdColumns.Name = "cmdColumns"
        Me.cmdColumns.Size = New System.Drawing.Size(65, 68)
        Me.cmdColumns.TabIndex = 202
        Me.cmdColumns.Text = "Columnas"
        Me.cmdColumns.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdColumns.UseVisualStyleBackColor = False
        '
        'cmdTables
        '
        Me.cmdTables.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.cmdTables.BorderRadius = 1
        Me.cmdTables.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.cmdTables.ColorGeneral = System.Drawing.Color.Red
        Me.cmdTables.FlatAppearance.BorderSize = 0
        Me.cmdTables.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTables.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTables.ForeColor = System.Drawing.Color.Red
        Me.cmdTables.IconFont = New System.Drawing.Font("IcoFont", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTables.IconForeFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTables.IconForePosition = New System.Drawing.Point(0, 0)
        Me.cmdTables.IconForeText = "Add"
        Me.cmdTables.IconText = ""
        Me.cmdTables.Location = New System.Drawing.Point(82, 33)
        Me.cmdTables.Name = "cmdTables"
        Me.cmdTables.Size = New System.Drawing.Size(59, 68)
        Me.cmdTables.TabIndex = 201
        Me.cmdTables.Text = "Tablas"
        Me.cmdTables.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdTables.UseVisualStyleBackColor = False
        '
        'lstDatos
        '
        Me.lstDatos.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.lstDatos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstDatos.ForeColor = System.Drawing.Color.White
        Me.lstDatos.FormattingEnabled = True
        Me.lstDatos.ItemHeight = 20
        Me.lstDatos.Location = New System.Drawing.Point(16, 107)
        Me.lstDatos.Name = "lstDatos"
        Me.lstDatos.Size = New System.Drawing.Size(131, 360)
        Me.lstDatos.TabIndex = 11
        '
        'paneFiltro
        '
        Me.paneFiltro.Borde = 2
        Me.paneFiltro.Controls.Add(Me.cmdFuncionesFiltro)
        Me.paneFiltro.Controls.Add(Me.lblTipo)
        Me.paneFiltro.Controls.Add(Me.TabControl1)
        Me.paneFiltro.Controls.Add(Me.cmbOrigenDestinoTareas)
        Me.paneFiltro.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paneFiltro.Location = New System.Drawing.Point(203, 289)
        Me.paneFiltro.Name = "paneFiltro"
        Me.paneFiltro.Size = New System.Drawing.Size(570, 291)
        Me.paneFiltro.TabIndex = 2
        Me.paneFiltro.Titulo = "Filtros"
        '
        'cmdFuncionesFiltro
        '
        Me.cmdFuncionesFiltro.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.cmdFuncionesFiltro.BorderRadius = 1
        Me.cmdFuncionesFiltro.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.cmdFuncionesFiltro.ColorGeneral = System.Drawing.Color.YellowGreen
        Me.cmdFuncionesFiltro.FlatAppearance.BorderSize = 0
        Me.cmdFuncionesFiltro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdFuncionesFiltro.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFuncionesFiltro.ForeColor = System.Drawing.Color.YellowGreen
        Me.cmdFuncionesFiltro.IconFont = New System.Drawing.Font("IcoFont", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFuncionesFiltro.IconForeFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFuncionesFiltro.IconForePosition = New System.Drawing.Point(0, 0)
        Me.cmdFuncionesFiltro.IconForeText = "Add"
        Me.cmdFuncionesFiltro.IconText = ""
        Me.cmdFuncionesFiltro.Location = New System.Drawing.Point(480, 3)
        Me.cmdFuncionesFiltro.Name = "cmdFuncionesFiltro"
        Me.cmdFuncionesFiltro.Size = New System.Drawing.Size(65, 60)
        Me.cmdFuncionesFiltro.TabIndex = 205
        Me.cmdFuncionesFiltro.Text = "Funciones"
        Me.cmdFuncionesFiltro.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdFuncionesFiltro.UseVisualStyleBackColor = False
        '
        'lblTipo
        '
        Me.lblTipo.AutoSize = True
        Me.lblTipo.Location = New System.Drawing.Point(16, 25)
        Me.lblTipo.Name = "lblTipo"
        Me.lblTipo.Size = New System.Drawing.Size(35, 16)
        Me.lblTipo.TabIndex = 23
        Me.lblTipo.Text = "Tipo:"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(3, 69)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(564, 215)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 21
        '
        'TabPage1
        '
        Me.TabPage1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.txtAsiAsiento)
        Me.TabPage1.Controls.Add(Me.lblAsiMoneda4)
        Me.TabPage1.Controls.Add(Me.lblAsiMoneda3)
        Me.TabPage1.Controls.Add(Me.txtAsiImporte)
        Me.TabPage1.Location = New System.Drawing.Point(4, 40)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(556, 171)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Asiento"
        '
        'txtAsiAsiento
        '
        Me.txtAsiAsiento.Location = New System.Drawing.Point(193, 54)
        Me.txtAsiAsiento.Name = "txtAsiAsiento"
        Me.txtAsiAsiento.Size = New System.Drawing.Size(157, 20)
        Me.txtAsiAsiento.TabIndex = 20
        '
        'lblAsiMoneda4
        '
        Me.lblAsiMoneda4.AutoSize = True
        Me.lblAsiMoneda4.Location = New System.Drawing.Point(121, 54)
        Me.lblAsiMoneda4.Name = "lblAsiMoneda4"
        Me.lblAsiMoneda4.Size = New System.Drawing.Size(26, 13)
        Me.lblAsiMoneda4.TabIndex = 19
        Me.lblAsiMoneda4.Text = "NºA:"
        '
        'lblAsiMoneda3
        '
        Me.lblAsiMoneda3.AutoSize = True
        Me.lblAsiMoneda3.Location = New System.Drawing.Point(121, 29)
        Me.lblAsiMoneda3.Name = "lblAsiMoneda3"
        Me.lblAsiMoneda3.Size = New System.Drawing.Size(16, 13)
        Me.lblAsiMoneda3.TabIndex = 17
        Me.lblAsiMoneda3.Text = "C1:"
        '
        'txtAsiImporte
        '
        Me.txtAsiImporte.Location = New System.Drawing.Point(193, 26)
        Me.txtAsiImporte.Name = "txtAsiImporte"
        Me.txtAsiImporte.Size = New System.Drawing.Size(157, 20)
        Me.txtAsiImporte.TabIndex = 18
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.TabPage6.Controls.Add(Me.Label12)
        Me.TabPage6.Controls.Add(Me.Label56)
        Me.TabPage6.Controls.Add(Me.Label20)
        Me.TabPage6.Controls.Add(Me.Label17)
        Me.TabPage6.Controls.Add(Me.Label18)
        Me.TabPage6.Controls.Add(Me.cmbDiaFin)
        Me.TabPage6.Controls.Add(Me.lblAsiPeriodo)
        Me.TabPage6.Controls.Add(Me.cmbAsiPeriodo)
        Me.TabPage6.Controls.Add(Me.Label14)
        Me.TabPage6.Controls.Add(Me.cmbDiaIni)
        Me.TabPage6.Controls.Add(Me.cmbDiaFinNoAdmin)
        Me.TabPage6.Controls.Add(Me.cmbDiaIniNoAdmin)
        Me.TabPage6.Controls.Add(Me.cmbDiaFinSemana)
        Me.TabPage6.Location = New System.Drawing.Point(4, 40)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(556, 171)
        Me.TabPage6.TabIndex = 1
        Me.TabPage6.Text = "Fechas"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(280, 75)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(70, 13)
        Me.Label12.TabIndex = 30
        Me.Label12.Text = "hasta el 30/7"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(714, 21)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(58, 13)
        Me.Label56.TabIndex = 19
        Me.Label56.Text = "Formato D:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(280, 48)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(49, 13)
        Me.Label20.TabIndex = 29
        Me.Label20.Text = "<= Fin v"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(280, 18)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(50, 13)
        Me.Label17.TabIndex = 28
        Me.Label17.Text = "v >= Ini /"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(45, 21)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(58, 13)
        Me.Label18.TabIndex = 17
        Me.Label18.Text = "Inicio más "
        '
        'cmbDiaFin
        '
        Me.cmbDiaFin.FormattingEnabled = True
        Me.cmbDiaFin.Items.AddRange(New Object() {"Últ. día mes ant.", "Mismo día mes ant.", "Mismo día semana ant.", "Mismo día semana sig."})
        Me.cmbDiaFin.Location = New System.Drawing.Point(392, 72)
        Me.cmbDiaFin.Name = "cmbDiaFin"
        Me.cmbDiaFin.Size = New System.Drawing.Size(109, 21)
        Me.cmbDiaFin.TabIndex = 27
        '
        'lblAsiPeriodo
        '
        Me.lblAsiPeriodo.AutoSize = True
        Me.lblAsiPeriodo.Location = New System.Drawing.Point(45, 53)
        Me.lblAsiPeriodo.Name = "lblAsiPeriodo"
        Me.lblAsiPeriodo.Size = New System.Drawing.Size(37, 13)
        Me.lblAsiPeriodo.TabIndex = 19
        Me.lblAsiPeriodo.Text = "Fin ad"
        '
        'cmbAsiPeriodo
        '
        Me.cmbAsiPeriodo.FormattingEnabled = True
        Me.cmbAsiPeriodo.Items.AddRange(New Object() {"7", "Semana", "Mes", "Año"})
        Me.cmbAsiPeriodo.Location = New System.Drawing.Point(392, 43)
        Me.cmbAsiPeriodo.Name = "cmbAsiPeriodo"
        Me.cmbAsiPeriodo.Size = New System.Drawing.Size(109, 21)
        Me.cmbAsiPeriodo.TabIndex = 26
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(48, 81)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(33, 13)
        Me.Label14.TabIndex = 21
        Me.Label14.Text = "Hasta"
        '
        'cmbDiaIni
        '
        Me.cmbDiaIni.FormattingEnabled = True
        Me.cmbDiaIni.Items.AddRange(New Object() {"1er día mes ant.", "Mismo día mes ant."})
        Me.cmbDiaIni.Location = New System.Drawing.Point(392, 15)
        Me.cmbDiaIni.Name = "cmbDiaIni"
        Me.cmbDiaIni.Size = New System.Drawing.Size(109, 21)
        Me.cmbDiaIni.TabIndex = 25
        '
        'cmbDiaFinNoAdmin
        '
        Me.cmbDiaFinNoAdmin.FormattingEnabled = True
        Me.cmbDiaFinNoAdmin.Location = New System.Drawing.Point(154, 18)
        Me.cmbDiaFinNoAdmin.Name = "cmbDiaFinNoAdmin"
        Me.cmbDiaFinNoAdmin.Size = New System.Drawing.Size(109, 21)
        Me.cmbDiaFinNoAdmin.TabIndex = 22
        '
        'cmbDiaIniNoAdmin
        '
        Me.cmbDiaIniNoAdmin.FormattingEnabled = True
        Me.cmbDiaIniNoAdmin.Items.AddRange(New Object() {"Últ. día mes ant.", "Mismo día mes ant.", "Mismo día semana ant.", "Mismo día semana sig.", ""})
        Me.cmbDiaIniNoAdmin.Location = New System.Drawing.Point(154, 78)
        Me.cmbDiaIniNoAdmin.Name = "cmbDiaIniNoAdmin"
        Me.cmbDiaIniNoAdmin.Size = New System.Drawing.Size(109, 21)
        Me.cmbDiaIniNoAdmin.TabIndex = 24
        '
        'cmbDiaFinSemana
        '
        Me.cmbDiaFinSemana.FormattingEnabled = True
        Me.cmbDiaFinSemana.Items.AddRange(New Object() {"Últ. día mes ant.", "Mismo día mes ant.", "Mismo día semana ant.", "Mismo día semana sig."})
        Me.cmbDiaFinSemana.Location = New System.Drawing.Point(154, 48)
        Me.cmbDiaFinSemana.Name = "cmbDiaFinSemana"
        Me.cmbDiaFinSemana.Size = New System.Drawing.Size(109, 21)
        Me.cmbDiaFinSemana.TabIndex = 23
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.TabPage4.Controls.Add(Me.cmbOpcVerticales)
        Me.TabPage4.Controls.Add(Me.lblOpc)
        Me.TabPage4.Controls.Add(Me.lblAsiOpcion2)
        Me.TabPage4.Controls.Add(Me.txtAsiTexto)
        Me.TabPage4.Controls.Add(Me.lblAsiSaldo)
        Me.TabPage4.Controls.Add(Me.lblAsiImporte)
        Me.TabPage4.Controls.Add(Me.lblConvMoneda)
        Me.TabPage4.Controls.Add(Me.txtConvDestino)
        Me.TabPage4.Controls.Add(Me.lblAsiMoneda2)
        Me.TabPage4.Controls.Add(Me.txtAsiCotiz2)
        Me.TabPage4.Controls.Add(Me.lblAsiOpcion1)
        Me.TabPage4.Controls.Add(Me.sldrConvVal1_55)
        Me.TabPage4.Controls.Add(Me.sldrConvVal1_66)
        Me.TabPage4.Controls.Add(Me.sldrConvVal6_66)
        Me.TabPage4.Controls.Add(Me.swAsiHistorico)
        Me.TabPage4.Controls.Add(Me.lblConvDestino)
        Me.TabPage4.Controls.Add(Me.lblConvOrigen)
        Me.TabPage4.Controls.Add(Me.txtConvOrigen)
        Me.TabPage4.Location = New System.Drawing.Point(4, 40)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(556, 171)
        Me.TabPage4.TabIndex = 2
        Me.TabPage4.Text = "Cuenta"
        '
        'cmbOpcVerticales
        '
        Me.cmbOpcVerticales.Location = New System.Drawing.Point(106, 137)
        Me.cmbOpcVerticales.Name = "cmbOpcVerticales"
        Me.cmbOpcVerticales.Size = New System.Drawing.Size(123, 20)
        Me.cmbOpcVerticales.TabIndex = 36
        '
        'lblOpc
        '
        Me.lblOpc.AutoSize = True
        Me.lblOpc.Location = New System.Drawing.Point(16, 140)
        Me.lblOpc.Name = "lblOpc"
        Me.lblOpc.Size = New System.Drawing.Size(24, 13)
        Me.lblOpc.TabIndex = 35
        Me.lblOpc.Text = "v1:"
        '
        'lblAsiOpcion2
        '
        Me.lblAsiOpcion2.AutoSize = True
        Me.lblAsiOpcion2.Location = New System.Drawing.Point(15, 24)
        Me.lblAsiOpcion2.Name = "lblAsiOpcion2"
        Me.lblAsiOpcion2.Size = New System.Drawing.Size(35, 13)
        Me.lblAsiOpcion2.TabIndex = 19
        Me.lblAsiOpcion2.Text = "Año/s:"
        '
        'txtAsiTexto
        '
        Me.txtAsiTexto.Location = New System.Drawing.Point(204, 114)
        Me.txtAsiTexto.Name = "txtAsiTexto"
        Me.txtAsiTexto.Size = New System.Drawing.Size(25, 20)
        Me.txtAsiTexto.TabIndex = 34
        '
        'lblAsiSaldo
        '
        Me.lblAsiSaldo.AutoSize = True
        Me.lblAsiSaldo.Location = New System.Drawing.Point(102, 6)
        Me.lblAsiSaldo.Name = "lblAsiSaldo"
        Me.lblAsiSaldo.Size = New System.Drawing.Size(25, 13)
        Me.lblAsiSaldo.TabIndex = 17
        Me.lblAsiSaldo.Text = "F1:"
        '
        'lblAsiImporte
        '
        Me.lblAsiImporte.AutoSize = True
        Me.lblAsiImporte.Location = New System.Drawing.Point(15, 94)
        Me.lblAsiImporte.Name = "lblAsiImporte"
        Me.lblAsiImporte.Size = New System.Drawing.Size(38, 13)
        Me.lblAsiImporte.TabIndex = 33
        Me.lblAsiImporte.Text = "Saldo:"
        '
        'lblConvMoneda
        '
        Me.lblConvMoneda.Location = New System.Drawing.Point(106, 21)
        Me.lblConvMoneda.Name = "lblConvMoneda"
        Me.lblConvMoneda.Size = New System.Drawing.Size(64, 20)
        Me.lblConvMoneda.TabIndex = 18
        '
        'txtConvDestino
        '
        Me.txtConvDestino.Location = New System.Drawing.Point(204, 91)
        Me.txtConvDestino.Name = "txtConvDestino"
        Me.txtConvDestino.Size = New System.Drawing.Size(25, 20)
        Me.txtConvDestino.TabIndex = 32
        '
        'lblAsiMoneda2
        '
        Me.lblAsiMoneda2.AutoSize = True
        Me.lblAsiMoneda2.Location = New System.Drawing.Point(15, 117)
        Me.lblAsiMoneda2.Name = "lblAsiMoneda2"
        Me.lblAsiMoneda2.Size = New System.Drawing.Size(17, 13)
        Me.lblAsiMoneda2.TabIndex = 21
        Me.lblAsiMoneda2.Text = "Rt:"
        '
        'txtAsiCotiz2
        '
        Me.txtAsiCotiz2.Location = New System.Drawing.Point(176, 91)
        Me.txtAsiCotiz2.Name = "txtAsiCotiz2"
        Me.txtAsiCotiz2.Size = New System.Drawing.Size(25, 20)
        Me.txtAsiCotiz2.TabIndex = 31
        '
        'lblAsiOpcion1
        '
        Me.lblAsiOpcion1.AutoSize = True
        Me.lblAsiOpcion1.Location = New System.Drawing.Point(172, 6)
        Me.lblAsiOpcion1.Name = "lblAsiOpcion1"
        Me.lblAsiOpcion1.Size = New System.Drawing.Size(25, 13)
        Me.lblAsiOpcion1.TabIndex = 23
        Me.lblAsiOpcion1.Text = "F2:"
        '
        'sldrConvVal1_55
        '
        Me.sldrConvVal1_55.AutoSize = True
        Me.sldrConvVal1_55.Location = New System.Drawing.Point(207, 6)
        Me.sldrConvVal1_55.Name = "sldrConvVal1_55"
        Me.sldrConvVal1_55.Size = New System.Drawing.Size(28, 13)
        Me.sldrConvVal1_55.TabIndex = 30
        Me.sldrConvVal1_55.Text = "A1:"
        '
        'sldrConvVal1_66
        '
        Me.sldrConvVal1_66.Location = New System.Drawing.Point(176, 21)
        Me.sldrConvVal1_66.Name = "sldrConvVal1_66"
        Me.sldrConvVal1_66.Size = New System.Drawing.Size(25, 20)
        Me.sldrConvVal1_66.TabIndex = 24
        '
        'sldrConvVal6_66
        '
        Me.sldrConvVal6_66.Location = New System.Drawing.Point(105, 45)
        Me.sldrConvVal6_66.Name = "sldrConvVal6_66"
        Me.sldrConvVal6_66.Size = New System.Drawing.Size(65, 20)
        Me.sldrConvVal6_66.TabIndex = 29
        '
        'swAsiHistorico
        '
        Me.swAsiHistorico.Location = New System.Drawing.Point(105, 68)
        Me.swAsiHistorico.Name = "swAsiHistorico"
        Me.swAsiHistorico.Size = New System.Drawing.Size(65, 20)
        Me.swAsiHistorico.TabIndex = 25
        '
        'lblConvDestino
        '
        Me.lblConvDestino.AutoSize = True
        Me.lblConvDestino.Location = New System.Drawing.Point(15, 48)
        Me.lblConvDestino.Name = "lblConvDestino"
        Me.lblConvDestino.Size = New System.Drawing.Size(49, 13)
        Me.lblConvDestino.TabIndex = 28
        Me.lblConvDestino.Text = "Cotiz. 1:"
        '
        'lblConvOrigen
        '
        Me.lblConvOrigen.Location = New System.Drawing.Point(175, 68)
        Me.lblConvOrigen.Name = "lblConvOrigen"
        Me.lblConvOrigen.Size = New System.Drawing.Size(25, 20)
        Me.lblConvOrigen.TabIndex = 26
        '
        'txtConvOrigen
        '
        Me.txtConvOrigen.AutoSize = True
        Me.txtConvOrigen.Location = New System.Drawing.Point(15, 71)
        Me.txtConvOrigen.Name = "txtConvOrigen"
        Me.txtConvOrigen.Size = New System.Drawing.Size(51, 13)
        Me.txtConvOrigen.TabIndex = 27
        Me.txtConvOrigen.Text = "D 3/9/?:"
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.TabPage5.Controls.Add(Me.Conmutador5)
        Me.TabPage5.Controls.Add(Me.Conmutador6)
        Me.TabPage5.Controls.Add(Me.Conmutador7)
        Me.TabPage5.Controls.Add(Me.chkTransf)
        Me.TabPage5.Controls.Add(Me.Label2)
        Me.TabPage5.Controls.Add(Me.Label4)
        Me.TabPage5.Controls.Add(Me.Button53)
        Me.TabPage5.Controls.Add(Me.Button54)
        Me.TabPage5.Controls.Add(Me.Label186)
        Me.TabPage5.Controls.Add(Me.cmbComprobanteEditar)
        Me.TabPage5.Controls.Add(Me.Label3)
        Me.TabPage5.Controls.Add(Me.ComboBox5)
        Me.TabPage5.Controls.Add(Me.ComboBox2)
        Me.TabPage5.Controls.Add(Me.cmbComprobanteCrear)
        Me.TabPage5.Controls.Add(Me.Label93)
        Me.TabPage5.Controls.Add(Me.cmbComprobanteMatriz)
        Me.TabPage5.Controls.Add(Me.txtComprobanteCodigoCliente)
        Me.TabPage5.Controls.Add(Me.lblOpciones)
        Me.TabPage5.Controls.Add(Me.Label48)
        Me.TabPage5.Controls.Add(Me.txtOpciones)
        Me.TabPage5.Controls.Add(Me.txtNivelInteg2)
        Me.TabPage5.Controls.Add(Me.lblNivelInteg)
        Me.TabPage5.Controls.Add(Me.lblNivelInteg2)
        Me.TabPage5.Controls.Add(Me.txtNivelInteg)
        Me.TabPage5.Controls.Add(Me.txtOpciones2)
        Me.TabPage5.Controls.Add(Me.lblOpciones2)
        Me.TabPage5.Location = New System.Drawing.Point(4, 40)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(556, 171)
        Me.TabPage5.TabIndex = 3
        Me.TabPage5.Text = "Aplicación"
        '
        'Conmutador5
        '
        Me.Conmutador5.FontIcon = New System.Drawing.Font("IcoFont", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Conmutador5.IconNegative = Global.FenneRel.My.Resources.Resources.conmutar_off
        Me.Conmutador5.IconPositive = Global.FenneRel.My.Resources.Resources.conmutar_on
        Me.Conmutador5.Location = New System.Drawing.Point(464, 7)
        Me.Conmutador5.Margin = New System.Windows.Forms.Padding(4)
        Me.Conmutador5.Name = "Conmutador5"
        Me.Conmutador5.Size = New System.Drawing.Size(85, 22)
        Me.Conmutador5.TabIndex = 218
        Me.Conmutador5.TextNegative = "Manual"
        Me.Conmutador5.TextPositive = "Auto"
        Me.Conmutador5.ValueBoolean = False
        Me.Conmutador5.ValueInteger = 0
        '
        'Conmutador6
        '
        Me.Conmutador6.FontIcon = New System.Drawing.Font("IcoFont", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Conmutador6.IconNegative = Global.FenneRel.My.Resources.Resources.conmutar_off
        Me.Conmutador6.IconPositive = Global.FenneRel.My.Resources.Resources.conmutar_on
        Me.Conmutador6.Location = New System.Drawing.Point(345, 27)
        Me.Conmutador6.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Conmutador6.Name = "Conmutador6"
        Me.Conmutador6.Size = New System.Drawing.Size(193, 24)
        Me.Conmutador6.TabIndex = 217
        Me.Conmutador6.TextNegative = "Verdadero"
        Me.Conmutador6.TextPositive = "Falso"
        Me.Conmutador6.ValueBoolean = False
        Me.Conmutador6.ValueInteger = 0
        '
        'Conmutador7
        '
        Me.Conmutador7.FontIcon = New System.Drawing.Font("IcoFont", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Conmutador7.IconNegative = Global.FenneRel.My.Resources.Resources.conmutar_off
        Me.Conmutador7.IconPositive = Global.FenneRel.My.Resources.Resources.conmutar_on
        Me.Conmutador7.Location = New System.Drawing.Point(288, 133)
        Me.Conmutador7.Margin = New System.Windows.Forms.Padding(5)
        Me.Conmutador7.Name = "Conmutador7"
        Me.Conmutador7.Size = New System.Drawing.Size(222, 18)
        Me.Conmutador7.TabIndex = 216
        Me.Conmutador7.TextNegative = "Sí"
        Me.Conmutador7.TextPositive = "No"
        Me.Conmutador7.ValueBoolean = False
        Me.Conmutador7.ValueInteger = 0
        '
        'chkTransf
        '
        Me.chkTransf.FontIcon = New System.Drawing.Font("IcoFont", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTransf.IconNegative = Global.FenneRel.My.Resources.Resources.conmutar_off
        Me.chkTransf.IconPositive = Global.FenneRel.My.Resources.Resources.conmutar_on
        Me.chkTransf.Location = New System.Drawing.Point(288, 109)
        Me.chkTransf.Margin = New System.Windows.Forms.Padding(4)
        Me.chkTransf.Name = "chkTransf"
        Me.chkTransf.Size = New System.Drawing.Size(194, 22)
        Me.chkTransf.TabIndex = 215
        Me.chkTransf.TextNegative = "Verdadero"
        Me.chkTransf.TextPositive = "Falso"
        Me.chkTransf.ValueBoolean = False
        Me.chkTransf.ValueInteger = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 133)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 214
        Me.Label2.Text = "Consolidar:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 109)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 13)
        Me.Label4.TabIndex = 213
        Me.Label4.Text = "Transferible:"
        '
        'Button53
        '
        Me.Button53.BorderRadius = 1
        Me.Button53.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.Button53.ColorGeneral = System.Drawing.Color.Red
        Me.Button53.FlatAppearance.BorderSize = 0
        Me.Button53.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button53.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button53.ForeColor = System.Drawing.Color.Red
        Me.Button53.IconFont = New System.Drawing.Font("IcoFont", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button53.IconForeFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button53.IconForePosition = New System.Drawing.Point(0, 0)
        Me.Button53.IconForeText = "Add"
        Me.Button53.IconText = ""
        Me.Button53.Location = New System.Drawing.Point(250, 117)
        Me.Button53.Margin = New System.Windows.Forms.Padding(0)
        Me.Button53.Name = "Button53"
        Me.Button53.Size = New System.Drawing.Size(25, 24)
        Me.Button53.TabIndex = 210
        Me.Button53.UseVisualStyleBackColor = True
        '
        'Button54
        '
        Me.Button54.FormattingEnabled = True
        Me.Button54.Items.AddRange(New Object() {"Todo", "Ninguno", "Cálculo", "Movim.", "Normal"})
        Me.Button54.Location = New System.Drawing.Point(108, 106)
        Me.Button54.Name = "Button54"
        Me.Button54.Size = New System.Drawing.Size(138, 21)
        Me.Button54.TabIndex = 209
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Location = New System.Drawing.Point(12, 190)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(0, 13)
        Me.Label186.TabIndex = 208
        '
        'cmbComprobanteEditar
        '
        Me.cmbComprobanteEditar.FormattingEnabled = True
        Me.cmbComprobanteEditar.Items.AddRange(New Object() {"Ninguno", "Cálculo", "Movim.", "Normal"})
        Me.cmbComprobanteEditar.Location = New System.Drawing.Point(108, 130)
        Me.cmbComprobanteEditar.Name = "cmbComprobanteEditar"
        Me.cmbComprobanteEditar.Size = New System.Drawing.Size(138, 21)
        Me.cmbComprobanteEditar.TabIndex = 206
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 13)
        Me.Label3.TabIndex = 196
        Me.Label3.Text = "Renglones:"
        '
        'ComboBox5
        '
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"Conmutador", "Cresc. simple", "Cresc. avanzada"})
        Me.ComboBox5.Location = New System.Drawing.Point(108, 79)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(366, 21)
        Me.ComboBox5.TabIndex = 195
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"Individual", "Grupo"})
        Me.ComboBox2.Location = New System.Drawing.Point(297, 53)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(177, 21)
        Me.ComboBox2.TabIndex = 194
        '
        'cmbComprobanteCrear
        '
        Me.cmbComprobanteCrear.BorderRadius = 1
        Me.cmbComprobanteCrear.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.cmbComprobanteCrear.ColorGeneral = System.Drawing.Color.Red
        Me.cmbComprobanteCrear.FlatAppearance.BorderSize = 0
        Me.cmbComprobanteCrear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbComprobanteCrear.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComprobanteCrear.ForeColor = System.Drawing.Color.Red
        Me.cmbComprobanteCrear.IconFont = New System.Drawing.Font("IcoFont", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComprobanteCrear.IconForeFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComprobanteCrear.IconForePosition = New System.Drawing.Point(0, 0)
        Me.cmbComprobanteCrear.IconForeText = "Add"
        Me.cmbComprobanteCrear.IconText = ""
        Me.cmbComprobanteCrear.Location = New System.Drawing.Point(496, 51)
        Me.cmbComprobanteCrear.Margin = New System.Windows.Forms.Padding(0)
        Me.cmbComprobanteCrear.Name = "cmbComprobanteCrear"
        Me.cmbComprobanteCrear.Size = New System.Drawing.Size(25, 24)
        Me.cmbComprobanteCrear.TabIndex = 193
        Me.cmbComprobanteCrear.UseVisualStyleBackColor = True
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(9, 59)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(81, 13)
        Me.Label93.TabIndex = 48
        Me.Label93.Text = "Base de Cálc:"
        '
        'cmbComprobanteMatriz
        '
        Me.cmbComprobanteMatriz.FormattingEnabled = True
        Me.cmbComprobanteMatriz.Items.AddRange(New Object() {"Individual", "Grupo"})
        Me.cmbComprobanteMatriz.Location = New System.Drawing.Point(108, 54)
        Me.cmbComprobanteMatriz.Name = "cmbComprobanteMatriz"
        Me.cmbComprobanteMatriz.Size = New System.Drawing.Size(180, 21)
        Me.cmbComprobanteMatriz.TabIndex = 49
        '
        'txtComprobanteCodigoCliente
        '
        Me.txtComprobanteCodigoCliente.Location = New System.Drawing.Point(426, 6)
        Me.txtComprobanteCodigoCliente.Name = "txtComprobanteCodigoCliente"
        Me.txtComprobanteCodigoCliente.Size = New System.Drawing.Size(27, 20)
        Me.txtComprobanteCodigoCliente.TabIndex = 46
        Me.txtComprobanteCodigoCliente.Text = "7"
        Me.txtComprobanteCodigoCliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtComprobanteCodigoCliente.Visible = False
        '
        'lblOpciones
        '
        Me.lblOpciones.AutoSize = True
        Me.lblOpciones.Location = New System.Drawing.Point(12, 9)
        Me.lblOpciones.Name = "lblOpciones"
        Me.lblOpciones.Size = New System.Drawing.Size(63, 13)
        Me.lblOpciones.TabIndex = 17
        Me.lblOpciones.Text = "Opciones:"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(351, 9)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(54, 13)
        Me.Label48.TabIndex = 45
        Me.Label48.Text = "Cliente 2:"
        Me.Label48.Visible = False
        '
        'txtOpciones
        '
        Me.txtOpciones.Location = New System.Drawing.Point(108, 7)
        Me.txtOpciones.Name = "txtOpciones"
        Me.txtOpciones.Size = New System.Drawing.Size(80, 20)
        Me.txtOpciones.TabIndex = 18
        Me.txtOpciones.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNivelInteg2
        '
        Me.txtNivelInteg2.Location = New System.Drawing.Point(255, 30)
        Me.txtNivelInteg2.Name = "txtNivelInteg2"
        Me.txtNivelInteg2.Size = New System.Drawing.Size(80, 20)
        Me.txtNivelInteg2.TabIndex = 44
        Me.txtNivelInteg2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNivelInteg
        '
        Me.lblNivelInteg.AutoSize = True
        Me.lblNivelInteg.Location = New System.Drawing.Point(12, 34)
        Me.lblNivelInteg.Name = "lblNivelInteg"
        Me.lblNivelInteg.Size = New System.Drawing.Size(54, 13)
        Me.lblNivelInteg.TabIndex = 19
        Me.lblNivelInteg.Text = "Nivel Integ:"
        '
        'lblNivelInteg2
        '
        Me.lblNivelInteg2.AutoSize = True
        Me.lblNivelInteg2.Location = New System.Drawing.Point(197, 33)
        Me.lblNivelInteg2.Name = "lblNivelInteg2"
        Me.lblNivelInteg2.Size = New System.Drawing.Size(49, 13)
        Me.lblNivelInteg2.TabIndex = 43
        Me.lblNivelInteg2.Text = ""
        '
        'txtNivelInteg
        '
        Me.txtNivelInteg.Location = New System.Drawing.Point(108, 30)
        Me.txtNivelInteg.Name = "txtNivelInteg"
        Me.txtNivelInteg.Size = New System.Drawing.Size(80, 20)
        Me.txtNivelInteg.TabIndex = 20
        Me.txtNivelInteg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOpciones2
        '
        Me.txtOpciones2.Location = New System.Drawing.Point(255, 6)
        Me.txtOpciones2.Name = "txtOpciones2"
        Me.txtOpciones2.Size = New System.Drawing.Size(80, 20)
        Me.txtOpciones2.TabIndex = 42
        Me.txtOpciones2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblOpciones2
        '
        Me.lblOpciones2.AutoSize = True
        Me.lblOpciones2.Location = New System.Drawing.Point(197, 9)
        Me.lblOpciones2.Name = "lblOpciones2"
        Me.lblOpciones2.Size = New System.Drawing.Size(52, 13)
        Me.lblOpciones2.TabIndex = 41
        Me.lblOpciones2.Text = ""
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.Conmutador3)
        Me.TabPage2.Controls.Add(Me.Button41)
        Me.TabPage2.Controls.Add(Me.Button42)
        Me.TabPage2.Controls.Add(Me.Button37)
        Me.TabPage2.Controls.Add(Me.lblValorMinimo)
        Me.TabPage2.Controls.Add(Me.TextBox27)
        Me.TabPage2.Controls.Add(Me.txtValorMinimo)
        Me.TabPage2.Controls.Add(Me.Label57)
        Me.TabPage2.Controls.Add(Me.lblEtiqueta)
        Me.TabPage2.Controls.Add(Me.cmbReferido)
        Me.TabPage2.Controls.Add(Me.txtValorDefault)
        Me.TabPage2.Controls.Add(Me.ComboBox20)
        Me.TabPage2.Controls.Add(Me.lblTooltip)
        Me.TabPage2.Controls.Add(Me.txtTooltip)
        Me.TabPage2.Location = New System.Drawing.Point(4, 40)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(556, 171)
        Me.TabPage2.TabIndex = 4
        Me.TabPage2.Text = "Variable"
        '
        'Conmutador3
        '
        Me.Conmutador3.FontIcon = New System.Drawing.Font("IcoFont", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Conmutador3.IconNegative = Global.FenneRel.My.Resources.Resources.conmutar_off
        Me.Conmutador3.IconPositive = Global.FenneRel.My.Resources.Resources.conmutar_on
        Me.Conmutador3.Location = New System.Drawing.Point(173, 32)
        Me.Conmutador3.Margin = New System.Windows.Forms.Padding(9, 7, 9, 7)
        Me.Conmutador3.Name = "Conmutador3"
        Me.Conmutador3.Size = New System.Drawing.Size(250, 18)
        Me.Conmutador3.TabIndex = 218
        Me.Conmutador3.TextNegative = ""
        Me.Conmutador3.TextPositive = ""
        Me.Conmutador3.ValueBoolean = False
        Me.Conmutador3.ValueInteger = 0
        '
        'Button41
        '
        Me.Button41.BorderRadius = 1
        Me.Button41.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.Button41.ColorGeneral = System.Drawing.Color.Orange
        Me.Button41.FlatAppearance.BorderSize = 0
        Me.Button41.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button41.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button41.ForeColor = System.Drawing.Color.Orange
        Me.Button41.IconFont = New System.Drawing.Font("IcoFont", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button41.IconForeFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button41.IconForePosition = New System.Drawing.Point(0, 0)
        Me.Button41.IconForeText = "Add"
        Me.Button41.IconText = ""
        Me.Button41.Location = New System.Drawing.Point(502, 80)
        Me.Button41.Margin = New System.Windows.Forms.Padding(0)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(25, 24)
        Me.Button41.TabIndex = 193
        Me.Button41.UseVisualStyleBackColor = True
        '
        'Button42
        '
        Me.Button42.BorderRadius = 1
        Me.Button42.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.Button42.ColorGeneral = System.Drawing.Color.DeepSkyBlue
        Me.Button42.FlatAppearance.BorderSize = 0
        Me.Button42.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button42.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button42.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Button42.IconFont = New System.Drawing.Font("IcoFont", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button42.IconForeFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button42.IconForePosition = New System.Drawing.Point(0, 0)
        Me.Button42.IconForeText = "Add"
        Me.Button42.IconText = ""
        Me.Button42.Location = New System.Drawing.Point(502, 7)
        Me.Button42.Margin = New System.Windows.Forms.Padding(0)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(25, 24)
        Me.Button42.TabIndex = 192
        Me.Button42.UseVisualStyleBackColor = True
        '
        'Button37
        '
        Me.Button37.BorderRadius = 1
        Me.Button37.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.Button37.ColorGeneral = System.Drawing.Color.Orange
        Me.Button37.FlatAppearance.BorderSize = 0
        Me.Button37.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button37.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button37.ForeColor = System.Drawing.Color.Orange
        Me.Button37.IconFont = New System.Drawing.Font("IcoFont", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button37.IconForeFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button37.IconForePosition = New System.Drawing.Point(0, 0)
        Me.Button37.IconForeText = "Add"
        Me.Button37.IconText = ""
        Me.Button37.Location = New System.Drawing.Point(503, 49)
        Me.Button37.Margin = New System.Windows.Forms.Padding(0)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(25, 24)
        Me.Button37.TabIndex = 191
        Me.Button37.UseVisualStyleBackColor = True
        '
        'lblValorMinimo
        '
        Me.lblValorMinimo.AutoSize = True
        Me.lblValorMinimo.Location = New System.Drawing.Point(15, 9)
        Me.lblValorMinimo.Name = "lblValorMinimo"
        Me.lblValorMinimo.Size = New System.Drawing.Size(68, 13)
        Me.lblValorMinimo.TabIndex = 25
        Me.lblValorMinimo.Text = "Valor Minimo:"
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(134, 56)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(366, 20)
        Me.TextBox27.TabIndex = 40
        '
        'txtValorMinimo
        '
        Me.txtValorMinimo.Location = New System.Drawing.Point(135, 8)
        Me.txtValorMinimo.Name = "txtValorMinimo"
        Me.txtValorMinimo.Size = New System.Drawing.Size(366, 20)
        Me.txtValorMinimo.TabIndex = 26
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(16, 59)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(55, 13)
        Me.Label57.TabIndex = 39
        Me.Label57.Text = "Opciones:"
        '
        'lblEtiqueta
        '
        Me.lblEtiqueta.AutoSize = True
        Me.lblEtiqueta.Location = New System.Drawing.Point(15, 33)
        Me.lblEtiqueta.Name = "lblEtiqueta"
        Me.lblEtiqueta.Size = New System.Drawing.Size(76, 13)
        Me.lblEtiqueta.TabIndex = 27
        Me.lblEtiqueta.Text = "Valor Default:"
        '
        'cmbReferido
        '
        Me.cmbReferido.FormattingEnabled = True
        Me.cmbReferido.Items.AddRange(New Object() {"Área", "Rol"})
        Me.cmbReferido.Location = New System.Drawing.Point(135, 129)
        Me.cmbReferido.Name = "cmbReferido"
        Me.cmbReferido.Size = New System.Drawing.Size(365, 21)
        Me.cmbReferido.TabIndex = 34
        '
        'txtValorDefault
        '
        Me.txtValorDefault.Location = New System.Drawing.Point(135, 32)
        Me.txtValorDefault.Name = "txtValorDefault"
        Me.txtValorDefault.Size = New System.Drawing.Size(26, 20)
        Me.txtValorDefault.TabIndex = 28
        Me.txtValorDefault.Text = "7"
        '
        'ComboBox20
        '
        Me.ComboBox20.FormattingEnabled = True
        Me.ComboBox20.Items.AddRange(New Object() {"Todas", "Disponibles", "Mias"})
        Me.ComboBox20.Location = New System.Drawing.Point(135, 104)
        Me.ComboBox20.Name = "ComboBox20"
        Me.ComboBox20.Size = New System.Drawing.Size(366, 21)
        Me.ComboBox20.TabIndex = 33
        '
        'lblTooltip
        '
        Me.lblTooltip.AutoSize = True
        Me.lblTooltip.Location = New System.Drawing.Point(16, 86)
        Me.lblTooltip.Name = "lblTooltip"
        Me.lblTooltip.Size = New System.Drawing.Size(55, 13)
        Me.lblTooltip.TabIndex = 30
        Me.lblTooltip.Text = "Como tooltip:"
        '
        'txtTooltip
        '
        Me.txtTooltip.Location = New System.Drawing.Point(135, 80)
        Me.txtTooltip.Name = "txtTooltip"
        Me.txtTooltip.Size = New System.Drawing.Size(366, 20)
        Me.txtTooltip.TabIndex = 31
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.TabPage7.Controls.Add(Me.Button36)
        Me.TabPage7.Controls.Add(Me.Button35)
        Me.TabPage7.Controls.Add(Me.txtHastaOpc)
        Me.TabPage7.Controls.Add(Me.txtHastaMoneV)
        Me.TabPage7.Controls.Add(Me.Button104)
        Me.TabPage7.Controls.Add(Me.txtHastaMin)
        Me.TabPage7.Controls.Add(Me.lblHasta)
        Me.TabPage7.Controls.Add(Me.lblDesde)
        Me.TabPage7.Controls.Add(Me.Button43)
        Me.TabPage7.Controls.Add(Me.Button44)
        Me.TabPage7.Controls.Add(Me.Button45)
        Me.TabPage7.Controls.Add(Me.txtDesdeOpc)
        Me.TabPage7.Controls.Add(Me.txtDesdeMin)
        Me.TabPage7.Controls.Add(Me.lblOpcionesRango)
        Me.TabPage7.Controls.Add(Me.lblMinimoRango)
        Me.TabPage7.Controls.Add(Me.lblDefaultRango)
        Me.TabPage7.Controls.Add(Me.txtDesdeMoneV)
        Me.TabPage7.Controls.Add(Me.txtDefaultRango)
        Me.TabPage7.Controls.Add(Me.lblMoneV)
        Me.TabPage7.Location = New System.Drawing.Point(4, 40)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(556, 171)
        Me.TabPage7.TabIndex = 5
        Me.TabPage7.Text = "Referencias"
        '
        'Button36
        '
        Me.Button36.BorderRadius = 1
        Me.Button36.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.Button36.ColorGeneral = System.Drawing.Color.Orange
        Me.Button36.FlatAppearance.BorderSize = 0
        Me.Button36.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button36.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button36.ForeColor = System.Drawing.Color.Orange
        Me.Button36.IconFont = New System.Drawing.Font("IcoFont", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button36.IconForeFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button36.IconForePosition = New System.Drawing.Point(0, 0)
        Me.Button36.IconForeText = "Add"
        Me.Button36.IconText = ""
        Me.Button36.Location = New System.Drawing.Point(513, 130)
        Me.Button36.Margin = New System.Windows.Forms.Padding(0)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(25, 24)
        Me.Button36.TabIndex = 203
        Me.Button36.UseVisualStyleBackColor = True
        '
        'Button35
        '
        Me.Button35.BorderRadius = 1
        Me.Button35.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.Button35.ColorGeneral = System.Drawing.Color.Orange
        Me.Button35.FlatAppearance.BorderSize = 0
        Me.Button35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button35.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button35.ForeColor = System.Drawing.Color.Orange
        Me.Button35.IconFont = New System.Drawing.Font("IcoFont", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button35.IconForeFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button35.IconForePosition = New System.Drawing.Point(0, 0)
        Me.Button35.IconForeText = "Add"
        Me.Button35.IconText = ""
        Me.Button35.Location = New System.Drawing.Point(513, 96)
        Me.Button35.Margin = New System.Windows.Forms.Padding(0)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(25, 24)
        Me.Button35.TabIndex = 202
        Me.Button35.UseVisualStyleBackColor = True
        '
        'txtHastaOpc
        '
        Me.txtHastaOpc.Location = New System.Drawing.Point(351, 102)
        Me.txtHastaOpc.Name = "txtHastaOpc"
        Me.txtHastaOpc.Size = New System.Drawing.Size(145, 20)
        Me.txtHastaOpc.TabIndex = 201
        '
        'txtHastaMoneV
        '
        Me.txtHastaMoneV.Location = New System.Drawing.Point(351, 133)
        Me.txtHastaMoneV.Name = "txtHastaMoneV"
        Me.txtHastaMoneV.Size = New System.Drawing.Size(145, 20)
        Me.txtHastaMoneV.TabIndex = 200
        '
        'Button104
        '
        Me.Button104.BorderRadius = 1
        Me.Button104.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.Button104.ColorGeneral = System.Drawing.Color.DeepSkyBlue
        Me.Button104.FlatAppearance.BorderSize = 0
        Me.Button104.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button104.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button104.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Button104.IconFont = New System.Drawing.Font("IcoFont", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button104.IconForeFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button104.IconForePosition = New System.Drawing.Point(0, 0)
        Me.Button104.IconForeText = "Add"
        Me.Button104.IconText = ""
        Me.Button104.Location = New System.Drawing.Point(513, 66)
        Me.Button104.Margin = New System.Windows.Forms.Padding(0)
        Me.Button104.Name = "Button104"
        Me.Button104.Size = New System.Drawing.Size(25, 24)
        Me.Button104.TabIndex = 199
        Me.Button104.UseVisualStyleBackColor = True
        '
        'txtHastaMin
        '
        Me.txtHastaMin.Location = New System.Drawing.Point(351, 69)
        Me.txtHastaMin.Name = "txtHastaMin"
        Me.txtHastaMin.Size = New System.Drawing.Size(145, 20)
        Me.txtHastaMin.TabIndex = 198
        '
        'lblHasta
        '
        Me.lblHasta.AutoSize = True
        Me.lblHasta.Location = New System.Drawing.Point(348, 43)
        Me.lblHasta.Name = "lblHasta"
        Me.lblHasta.Size = New System.Drawing.Size(43, 13)
        Me.lblHasta.TabIndex = 197
        Me.lblHasta.Text = "Hasta::"
        '
        'lblDesde
        '
        Me.lblDesde.AutoSize = True
        Me.lblDesde.Location = New System.Drawing.Point(137, 43)
        Me.lblDesde.Name = "lblDesde"
        Me.lblDesde.Size = New System.Drawing.Size(43, 13)
        Me.lblDesde.TabIndex = 196
        Me.lblDesde.Text = "Desde::"
        '
        'Button43
        '
        Me.Button43.BorderRadius = 1
        Me.Button43.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.Button43.ColorGeneral = System.Drawing.Color.Orange
        Me.Button43.FlatAppearance.BorderSize = 0
        Me.Button43.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button43.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button43.ForeColor = System.Drawing.Color.Orange
        Me.Button43.IconFont = New System.Drawing.Font("IcoFont", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button43.IconForeFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button43.IconForePosition = New System.Drawing.Point(0, 0)
        Me.Button43.IconForeText = "Add"
        Me.Button43.IconText = ""
        Me.Button43.Location = New System.Drawing.Point(301, 130)
        Me.Button43.Margin = New System.Windows.Forms.Padding(0)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(25, 24)
        Me.Button43.TabIndex = 195
        Me.Button43.UseVisualStyleBackColor = True
        '
        'Button44
        '
        Me.Button44.BorderRadius = 1
        Me.Button44.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.Button44.ColorGeneral = System.Drawing.Color.DeepSkyBlue
        Me.Button44.FlatAppearance.BorderSize = 0
        Me.Button44.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button44.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button44.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Button44.IconFont = New System.Drawing.Font("IcoFont", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button44.IconForeFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button44.IconForePosition = New System.Drawing.Point(0, 0)
        Me.Button44.IconForeText = "Add"
        Me.Button44.IconText = ""
        Me.Button44.Location = New System.Drawing.Point(301, 66)
        Me.Button44.Margin = New System.Windows.Forms.Padding(0)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(25, 24)
        Me.Button44.TabIndex = 194
        Me.Button44.UseVisualStyleBackColor = True
        '
        'Button45
        '
        Me.Button45.BorderRadius = 1
        Me.Button45.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.Button45.ColorGeneral = System.Drawing.Color.Orange
        Me.Button45.FlatAppearance.BorderSize = 0
        Me.Button45.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button45.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button45.ForeColor = System.Drawing.Color.Orange
        Me.Button45.IconFont = New System.Drawing.Font("IcoFont", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button45.IconForeFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button45.IconForePosition = New System.Drawing.Point(0, 0)
        Me.Button45.IconForeText = "Add"
        Me.Button45.IconText = ""
        Me.Button45.Location = New System.Drawing.Point(301, 99)
        Me.Button45.Margin = New System.Windows.Forms.Padding(0)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(25, 24)
        Me.Button45.TabIndex = 193
        Me.Button45.UseVisualStyleBackColor = True
        '
        'txtDesdeOpc
        '
        Me.txtDesdeOpc.Location = New System.Drawing.Point(140, 101)
        Me.txtDesdeOpc.Name = "txtDesdeOpc"
        Me.txtDesdeOpc.Size = New System.Drawing.Size(145, 20)
        Me.txtDesdeOpc.TabIndex = 29
        '
        'txtDesdeMin
        '
        Me.txtDesdeMin.Location = New System.Drawing.Point(140, 69)
        Me.txtDesdeMin.Name = "txtDesdeMin"
        Me.txtDesdeMin.Size = New System.Drawing.Size(145, 20)
        Me.txtDesdeMin.TabIndex = 18
        '
        'lblOpcionesRango
        '
        Me.lblOpcionesRango.AutoSize = True
        Me.lblOpcionesRango.Location = New System.Drawing.Point(19, 102)
        Me.lblOpcionesRango.Name = "lblOpcionesRango"
        Me.lblOpcionesRango.Size = New System.Drawing.Size(55, 13)
        Me.lblOpcionesRango.TabIndex = 28
        Me.lblOpcionesRango.Text = "Opciones:"
        '
        'lblMinimoRango
        '
        Me.lblMinimoRango.AutoSize = True
        Me.lblMinimoRango.Location = New System.Drawing.Point(19, 72)
        Me.lblMinimoRango.Name = "lblMinimoRango"
        Me.lblMinimoRango.Size = New System.Drawing.Size(68, 13)
        Me.lblMinimoRango.TabIndex = 17
        Me.lblMinimoRango.Text = "Valor Minimo:"
        '
        'lblDefaultRango
        '
        Me.lblDefaultRango.AutoSize = True
        Me.lblDefaultRango.Location = New System.Drawing.Point(19, 17)
        Me.lblDefaultRango.Name = "lblDefaultRango"
        Me.lblDefaultRango.Size = New System.Drawing.Size(76, 13)
        Me.lblDefaultRango.TabIndex = 19
        Me.lblDefaultRango.Text = "Valor Default:"
        '
        'txtDesdeMoneV
        '
        Me.txtDesdeMoneV.Location = New System.Drawing.Point(140, 133)
        Me.txtDesdeMoneV.Name = "txtDesdeMoneV"
        Me.txtDesdeMoneV.Size = New System.Drawing.Size(145, 20)
        Me.txtDesdeMoneV.TabIndex = 23
        '
        'txtDefaultRango
        '
        Me.txtDefaultRango.Location = New System.Drawing.Point(140, 14)
        Me.txtDefaultRango.Name = "txtDefaultRango"
        Me.txtDefaultRango.Size = New System.Drawing.Size(24, 20)
        Me.txtDefaultRango.TabIndex = 20
        Me.txtDefaultRango.Text = "7"
        '
        'lblMoneV
        '
        Me.lblMoneV.AutoSize = True
        Me.lblMoneV.Location = New System.Drawing.Point(19, 130)
        Me.lblMoneV.Name = "lblMoneV"
        Me.lblMoneV.Size = New System.Drawing.Size(39, 13)
        Me.lblMoneV.TabIndex = 22
        Me.lblMoneV.Text = "MoneV:"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.cmdTareas)
        Me.TabPage3.Controls.Add(Me.lblTareasInfo)
        Me.TabPage3.Controls.Add(Me.lblTareasSeleccion)
        Me.TabPage3.Controls.Add(Me.cmbTareas)
        Me.TabPage3.ForeColor = System.Drawing.Color.White
        Me.TabPage3.Location = New System.Drawing.Point(4, 40)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(556, 171)
        Me.TabPage3.TabIndex = 6
        Me.TabPage3.Text = "Tareas"
        '
        'cmdTareas
        '
        Me.cmdTareas.BorderRadius = 1
        Me.cmdTareas.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.cmdTareas.ColorGeneral = System.Drawing.Color.Orange
        Me.cmdTareas.FlatAppearance.BorderSize = 0
        Me.cmdTareas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTareas.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTareas.ForeColor = System.Drawing.Color.Orange
        Me.cmdTareas.IconFont = New System.Drawing.Font("IcoFont", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTareas.IconForeFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTareas.IconForePosition = New System.Drawing.Point(0, 0)
        Me.cmdTareas.IconForeText = "Add"
        Me.cmdTareas.IconText = ""
        Me.cmdTareas.Location = New System.Drawing.Point(457, 11)
        Me.cmdTareas.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdTareas.Name = "cmdTareas"
        Me.cmdTareas.Size = New System.Drawing.Size(53, 44)
        Me.cmdTareas.TabIndex = 194
        Me.cmdTareas.Text = ""
        Me.cmdTareas.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdTareas.UseVisualStyleBackColor = True
        '
        'lblTareasInfo
        '
        Me.lblTareasInfo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTareasInfo.Location = New System.Drawing.Point(21, 74)
        Me.lblTareasInfo.Name = "lblTareasInfo"
        Me.lblTareasInfo.Size = New System.Drawing.Size(517, 40)
        Me.lblTareasInfo.TabIndex = 30
        Me.lblTareasInfo.Text = ""
        '
        'lblTareasSeleccion
        '
        Me.lblTareasSeleccion.AutoSize = True
        Me.lblTareasSeleccion.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTareasSeleccion.Location = New System.Drawing.Point(20, 11)
        Me.lblTareasSeleccion.Name = "lblTareasSeleccion"
        Me.lblTareasSeleccion.Size = New System.Drawing.Size(106, 13)
        Me.lblTareasSeleccion.TabIndex = 28
        Me.lblTareasSeleccion.Text = ""
        '
        'cmbTareas
        '
        Me.cmbTareas.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTareas.FormattingEnabled = True
        Me.cmbTareas.Items.AddRange(New Object() {"Creadas por mí", "Usuario: XY", "Salen de mí", "Llegan a mí", ""})
        Me.cmbTareas.Location = New System.Drawing.Point(24, 34)
        Me.cmbTareas.Name = "cmbTareas"
        Me.cmbTareas.Size = New System.Drawing.Size(413, 21)
        Me.cmbTareas.TabIndex = 27
        '
        'cmbOrigenDestinoTareas
        '
        Me.cmbOrigenDestinoTareas.FormattingEnabled = True
        Me.cmbOrigenDestinoTareas.Items.AddRange(New Object() {"Creadas por mí", "Usuario: XY", "Salen de mí", "Llegan a mí", "Salen de su área", "A o de su área"})
        Me.cmbOrigenDestinoTareas.Location = New System.Drawing.Point(83, 22)
        Me.cmbOrigenDestinoTareas.Name = "cmbOrigenDestinoTareas"
        Me.cmbOrigenDestinoTareas.Size = New System.Drawing.Size(391, 24)
        Me.cmbOrigenDestinoTareas.TabIndex = 16
        '
        'cmdAccion
        '
        Me.cmdAccion.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.cmdAccion.BorderRadius = 1
        Me.cmdAccion.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.cmdAccion.ColorGeneral = System.Drawing.Color.Red
        Me.cmdAccion.FlatAppearance.BorderSize = 0
        Me.cmdAccion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAccion.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccion.ForeColor = System.Drawing.Color.Red
        Me.cmdAccion.IconFont = New System.Drawing.Font("IcoFont", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccion.IconForeFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccion.IconForePosition = New System.Drawing.Point(0, 0)
        Me.cmdAccion.IconForeText = "Add"
        Me.cmdAccion.IconText = ""
        Me.cmdAccion.Location = New System.Drawing.Point(3, 3)
        Me.cmdAccion.Name = "cmdAccion"
        Me.cmdAccion.Size = New System.Drawing.Size(59, 68)
        Me.cmdAccion.TabIndex = 202
        Me.cmdAccion.Text = ""
        Me.cmdAccion.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdAccion.UseVisualStyleBackColor = False
        '
        'paneCondicion
        '
        Me.paneCondicion.Borde = 2
        Me.paneCondicion.Controls.Add(Me.lblCondTipo3)
        Me.paneCondicion.Controls.Add(Me.swCondicion2)
        Me.paneCondicion.Controls.Add(Me.swCondicion1)
        Me.paneCondicion.Controls.Add(Me.cmdFuncionesCondicion)
        Me.paneCondicion.Controls.Add(Me.lblCondicion2)
        Me.paneCondicion.Controls.Add(Me.lblCondicion1)
        Me.paneCondicion.Controls.Add(Me.txtCondOperador2)
        Me.paneCondicion.Controls.Add(Me.lblCondTipo1)
        Me.paneCondicion.Controls.Add(Me.txtCondicion2)
        Me.paneCondicion.Controls.Add(Me.txtCondTipo1)
        Me.paneCondicion.Controls.Add(Me.lblCondOperador2)
        Me.paneCondicion.Controls.Add(Me.lblCondOperador1)
        Me.paneCondicion.Controls.Add(Me.txtCondTipo2)
        Me.paneCondicion.Controls.Add(Me.txtCondicion1)
        Me.paneCondicion.Controls.Add(Me.lblCondTipo2)
        Me.paneCondicion.Controls.Add(Me.txtCondOperador1)
        Me.paneCondicion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.paneCondicion.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paneCondicion.Location = New System.Drawing.Point(203, 99)
        Me.paneCondicion.Name = "paneCondicion"
        Me.paneCondicion.Size = New System.Drawing.Size(570, 184)
        Me.paneCondicion.TabIndex = 1
        Me.paneCondicion.Titulo = ""
        '
        'lblCondTipo3
        '
        Me.lblCondTipo3.AutoSize = True
        Me.lblCondTipo3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCondTipo3.Location = New System.Drawing.Point(9, 114)
        Me.lblCondTipo3.Name = "lblCondTipo3"
        Me.lblCondTipo3.Size = New System.Drawing.Size(29, 13)
        Me.lblCondTipo3.TabIndex = 220
        Me.lblCondTipo3.Text = ""
        '
        'swCondicion2
        '
        Me.swCondicion2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.swCondicion2.FontIcon = New System.Drawing.Font("IcoFont", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.swCondicion2.IconNegative = Global.FenneRel.My.Resources.Resources.conmutar_off
        Me.swCondicion2.IconPositive = Global.FenneRel.My.Resources.Resources.conmutar_on
        Me.swCondicion2.Location = New System.Drawing.Point(275, 137)
        Me.swCondicion2.Margin = New System.Windows.Forms.Padding(9, 7, 9, 7)
        Me.swCondicion2.Name = "swCondicion2"
        Me.swCondicion2.Size = New System.Drawing.Size(185, 27)
        Me.swCondicion2.TabIndex = 219
        Me.swCondicion2.TextNegative = ""
        Me.swCondicion2.TextPositive = ""
        Me.swCondicion2.ValueBoolean = False
        Me.swCondicion2.ValueInteger = 0
        '
        'swCondicion1
        '
        Me.swCondicion1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.swCondicion1.FontIcon = New System.Drawing.Font("IcoFont", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.swCondicion1.IconNegative = Global.FenneRel.My.Resources.Resources.conmutar_off
        Me.swCondicion1.IconPositive = Global.FenneRel.My.Resources.Resources.conmutar_on
        Me.swCondicion1.Location = New System.Drawing.Point(19, 137)
        Me.swCondicion1.Margin = New System.Windows.Forms.Padding(9, 7, 9, 7)
        Me.swCondicion1.Name = "swCondicion1"
        Me.swCondicion1.Size = New System.Drawing.Size(185, 27)
        Me.swCondicion1.TabIndex = 218
        Me.swCondicion1.TextNegative = ""
        Me.swCondicion1.TextPositive = ""
        Me.swCondicion1.ValueBoolean = False
        Me.swCondicion1.ValueInteger = 0
        '
        'cmdFuncionesCondicion
        '
        Me.cmdFuncionesCondicion.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.cmdFuncionesCondicion.BorderRadius = 1
        Me.cmdFuncionesCondicion.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.cmdFuncionesCondicion.ColorGeneral = System.Drawing.Color.YellowGreen
        Me.cmdFuncionesCondicion.FlatAppearance.BorderSize = 0
        Me.cmdFuncionesCondicion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdFuncionesCondicion.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFuncionesCondicion.ForeColor = System.Drawing.Color.YellowGreen
        Me.cmdFuncionesCondicion.IconFont = New System.Drawing.Font("IcoFont", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFuncionesCondicion.IconForeFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFuncionesCondicion.IconForePosition = New System.Drawing.Point(0, 0)
        Me.cmdFuncionesCondicion.IconForeText = "Add"
        Me.cmdFuncionesCondicion.IconText = ""
        Me.cmdFuncionesCondicion.Location = New System.Drawing.Point(480, 102)
        Me.cmdFuncionesCondicion.Name = "cmdFuncionesCondicion"
        Me.cmdFuncionesCondicion.Size = New System.Drawing.Size(65, 62)
        Me.cmdFuncionesCondicion.TabIndex = 204
        Me.cmdFuncionesCondicion.Text = "Funciones"
        Me.cmdFuncionesCondicion.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdFuncionesCondicion.UseVisualStyleBackColor = False
        '
        'lblCondicion2
        '
        Me.lblCondicion2.AutoSize = True
        Me.lblCondicion2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCondicion2.Location = New System.Drawing.Point(9, 86)
        Me.lblCondicion2.Name = "lblCondicion2"
        Me.lblCondicion2.Size = New System.Drawing.Size(54, 13)
        Me.lblCondicion2.TabIndex = 24
        Me.lblCondicion2.Text = ""
        '
        'lblCondicion1
        '
        Me.lblCondicion1.AutoSize = True
        Me.lblCondicion1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCondicion1.Location = New System.Drawing.Point(9, 30)
        Me.lblCondicion1.Name = "lblCondicion1"
        Me.lblCondicion1.Size = New System.Drawing.Size(54, 13)
        Me.lblCondicion1.TabIndex = 12
        Me.lblCondicion1.Text = ""
        '
        'txtCondOperador2
        '
        Me.txtCondOperador2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCondOperador2.Location = New System.Drawing.Point(324, 111)
        Me.txtCondOperador2.Name = "txtCondOperador2"
        Me.txtCondOperador2.Size = New System.Drawing.Size(150, 20)
        Me.txtCondOperador2.TabIndex = 29
        '
        'lblCondTipo1
        '
        Me.lblCondTipo1.AutoSize = True
        Me.lblCondTipo1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCondTipo1.Location = New System.Drawing.Point(9, 58)
        Me.lblCondTipo1.Name = "lblCondTipo1"
        Me.lblCondTipo1.Size = New System.Drawing.Size(29, 13)
        Me.lblCondTipo1.TabIndex = 15
        Me.lblCondTipo1.Text = ""
        '
        'txtCondicion2
        '
        Me.txtCondicion2.ContextMenuStrip = Me.cmsConsulta
        Me.txtCondicion2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCondicion2.Location = New System.Drawing.Point(83, 83)
        Me.txtCondicion2.Name = "txtCondicion2"
        Me.txtCondicion2.Size = New System.Drawing.Size(391, 20)
        Me.txtCondicion2.TabIndex = 25
        '
        'txtCondTipo1
        '
        Me.txtCondTipo1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCondTipo1.Location = New System.Drawing.Point(83, 55)
        Me.txtCondTipo1.Name = "txtCondTipo1"
        Me.txtCondTipo1.Size = New System.Drawing.Size(150, 20)
        Me.txtCondTipo1.TabIndex = 16
        '
        'lblCondOperador2
        '
        Me.lblCondOperador2.AutoSize = True
        Me.lblCondOperador2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCondOperador2.Location = New System.Drawing.Point(246, 114)
        Me.lblCondOperador2.Name = "lblCondOperador2"
        Me.lblCondOperador2.Size = New System.Drawing.Size(53, 13)
        Me.lblCondOperador2.TabIndex = 28
        Me.lblCondOperador2.Text = ""
        '
        'lblCondOperador1
        '
        Me.lblCondOperador1.AutoSize = True
        Me.lblCondOperador1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCondOperador1.Location = New System.Drawing.Point(246, 61)
        Me.lblCondOperador1.Name = "lblCondOperador1"
        Me.lblCondOperador1.Size = New System.Drawing.Size(53, 13)
        Me.lblCondOperador1.TabIndex = 17
        Me.lblCondOperador1.Text = ""
        '
        'txtCondTipo2
        '
        Me.txtCondTipo2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCondTipo2.Location = New System.Drawing.Point(83, 111)
        Me.txtCondTipo2.Name = "txtCondTipo2"
        Me.txtCondTipo2.Size = New System.Drawing.Size(150, 20)
        Me.txtCondTipo2.TabIndex = 27
        '
        'txtCondicion1
        '
        Me.txtCondicion1.ContextMenuStrip = Me.cmsConsulta
        Me.txtCondicion1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCondicion1.Location = New System.Drawing.Point(83, 27)
        Me.txtCondicion1.Name = "txtCondicion1"
        Me.txtCondicion1.Size = New System.Drawing.Size(391, 20)
        Me.txtCondicion1.TabIndex = 13
        '
        'lblCondTipo2
        '
        Me.lblCondTipo2.AutoSize = True
        Me.lblCondTipo2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCondTipo2.Location = New System.Drawing.Point(9, 86)
        Me.lblCondTipo2.Name = "lblCondTipo2"
        Me.lblCondTipo2.Size = New System.Drawing.Size(29, 13)
        Me.lblCondTipo2.TabIndex = 26
        Me.lblCondTipo2.Text = ""
        '
        'txtCondOperador1
        '
        Me.txtCondOperador1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCondOperador1.Location = New System.Drawing.Point(324, 55)
        Me.txtCondOperador1.Name = "txtCondOperador1"
        Me.txtCondOperador1.Size = New System.Drawing.Size(150, 20)
        Me.txtCondOperador1.TabIndex = 18
        '
        'paneExpresion
        '
        Me.paneExpresion.Borde = 2
        Me.paneExpresion.Controls.Add(Me.swExpresion)
        Me.paneExpresion.Controls.Add(Me.cmdFuncionesExpresion)
        Me.paneExpresion.Controls.Add(Me.lblExpresion)
        Me.paneExpresion.Controls.Add(Me.lblExpTipo)
        Me.paneExpresion.Controls.Add(Me.txtExpOperador)
        Me.paneExpresion.Controls.Add(Me.txtExpTipo)
        Me.paneExpresion.Controls.Add(Me.txtExpresion)
        Me.paneExpresion.Controls.Add(Me.lblExpOperador)
        Me.paneExpresion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.paneExpresion.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paneExpresion.Location = New System.Drawing.Point(203, 3)
        Me.paneExpresion.Name = "paneExpresion"
        Me.paneExpresion.Size = New System.Drawing.Size(570, 90)
        Me.paneExpresion.TabIndex = 0
        Me.paneExpresion.Titulo = ""
        '
        'swExpresion
        '
        Me.swExpresion.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.swExpresion.FontIcon = New System.Drawing.Font("IcoFont", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.swExpresion.IconNegative = Global.FenneRel.My.Resources.Resources.conmutar_off
        Me.swExpresion.IconPositive = Global.FenneRel.My.Resources.Resources.conmutar_on
        Me.swExpresion.Location = New System.Drawing.Point(335, 11)
        Me.swExpresion.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.swExpresion.Name = "swExpresion"
        Me.swExpresion.Size = New System.Drawing.Size(139, 22)
        Me.swExpresion.TabIndex = 217
        Me.swExpresion.TextNegative = ""
        Me.swExpresion.TextPositive = ""
        Me.swExpresion.ValueBoolean = False
        Me.swExpresion.ValueInteger = 0
        '
        'cmdFuncionesExpresion
        '
        Me.cmdFuncionesExpresion.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.cmdFuncionesExpresion.BorderRadius = 1
        Me.cmdFuncionesExpresion.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.cmdFuncionesExpresion.ColorGeneral = System.Drawing.Color.YellowGreen
        Me.cmdFuncionesExpresion.FlatAppearance.BorderSize = 0
        Me.cmdFuncionesExpresion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdFuncionesExpresion.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFuncionesExpresion.ForeColor = System.Drawing.Color.YellowGreen
        Me.cmdFuncionesExpresion.IconFont = New System.Drawing.Font("IcoFont", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFuncionesExpresion.IconForeFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFuncionesExpresion.IconForePosition = New System.Drawing.Point(0, 0)
        Me.cmdFuncionesExpresion.IconForeText = "Add"
        Me.cmdFuncionesExpresion.IconText = ""
        Me.cmdFuncionesExpresion.Location = New System.Drawing.Point(480, 18)
        Me.cmdFuncionesExpresion.Name = "cmdFuncionesExpresion"
        Me.cmdFuncionesExpresion.Size = New System.Drawing.Size(65, 62)
        Me.cmdFuncionesExpresion.TabIndex = 203
        Me.cmdFuncionesExpresion.Text = "Funciones"
        Me.cmdFuncionesExpresion.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdFuncionesExpresion.UseVisualStyleBackColor = False
        '
        'lblExpresion
        '
        Me.lblExpresion.AutoSize = True
        Me.lblExpresion.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpresion.Location = New System.Drawing.Point(10, 35)
        Me.lblExpresion.Name = "lblExpresion"
        Me.lblExpresion.Size = New System.Drawing.Size(48, 13)
        Me.lblExpresion.TabIndex = 12
        Me.lblExpresion.Text = ""
        '
        'lblExpTipo
        '
        Me.lblExpTipo.AutoSize = True
        Me.lblExpTipo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpTipo.Location = New System.Drawing.Point(10, 61)
        Me.lblExpTipo.Name = "lblExpTipo"
        Me.lblExpTipo.Size = New System.Drawing.Size(29, 13)
        Me.lblExpTipo.TabIndex = 15
        Me.lblExpTipo.Text = ""
        '
        'txtExpOperador
        '
        Me.txtExpOperador.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExpOperador.Location = New System.Drawing.Point(324, 60)
        Me.txtExpOperador.Name = "txtExpOperador"
        Me.txtExpOperador.Size = New System.Drawing.Size(150, 20)
        Me.txtExpOperador.TabIndex = 18
        '
        'txtExpTipo
        '
        Me.txtExpTipo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExpTipo.Location = New System.Drawing.Point(83, 58)
        Me.txtExpTipo.Name = "txtExpTipo"
        Me.txtExpTipo.Size = New System.Drawing.Size(150, 20)
        Me.txtExpTipo.TabIndex = 16
        '
        'txtExpresion
        '
        Me.txtExpresion.ContextMenuStrip = Me.cmsConsulta
        Me.txtExpresion.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExpresion.Location = New System.Drawing.Point(83, 32)
        Me.txtExpresion.Name = "txtExpresion"
        Me.txtExpresion.Size = New System.Drawing.Size(391, 20)
        Me.txtExpresion.TabIndex = 13
        '
        'lblExpOperador
        '
        Me.lblExpOperador.AutoSize = True
        Me.lblExpOperador.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpOperador.Location = New System.Drawing.Point(239, 61)
        Me.lblExpOperador.Name = "lblExpOperador"
        Me.lblExpOperador.Size = New System.Drawing.Size(53, 13)
        Me.lblExpOperador.TabIndex = 17
        Me.lblExpOperador.Text = ""
        '
        'frmNodeEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(800, 610)
        Me.Controls.Add(Me.paneEditorExp)
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmNodeEditor"
        Me.Padding = New System.Windows.Forms.Padding(6)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Editor"
        Me.cmsConsulta.ResumeLayout(False)
        Me.paneEditorExp.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.paneTablas.ResumeLayout(False)
        Me.paneFiltro.ResumeLayout(False)
        Me.paneFiltro.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.paneCondicion.ResumeLayout(False)
        Me.paneCondicion.PerformLayout()
        Me.paneExpresion.ResumeLayout(False)
        Me.paneExpresion.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
