<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListados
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListados))
        Me.PanelCabecera = New System.Windows.Forms.Panel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnMinimizar = New System.Windows.Forms.Button()
        Me.btnMaximizar = New System.Windows.Forms.Button()
        Me.etiTitulo = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.menuListados = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuPorMatrícula = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuMatrIcula = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuMatriculaProducto = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuMatriculaCliente = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuMatriculaProveedor = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuPorCliente = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuClienteProducto = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClienteProducto2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuClienteMatricula = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuClienteTransportista = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuClienteProductoObra = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClienteProductoNewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuPorProducto = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuProducto = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuProductoMatricula = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuProductoCliente = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuProductoTransportista = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuProductoProveedor = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuPorTransportista = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuTransportista = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuTransportistaProducto = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuTransportistaCliente = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuTransportistaMatricula = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuPorProveedor = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuProveedorProducto = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuProveedorMatricula = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuProveedorTransportista = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuPorOrigen = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuPorOrigenProducto = New System.Windows.Forms.ToolStripMenuItem()
        Me.OrigenMatriculaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuPorTipo = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuPorTipoPesada = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuPorTipoCliente = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuPorTipoProveedor = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuPorTipoTransportista = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuPorTipoProducto = New System.Windows.Forms.ToolStripMenuItem()
        Me.PorDestinoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuPorDestinoProducto = New System.Windows.Forms.ToolStripMenuItem()
        Me.DestinoMatriculaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PorDiaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DiaClienteproductoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DiaProductoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuListadosMemHom = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuClienteProductoHom = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListadoMemoriaHomologadaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuGrafico = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuGR_PorProductoBHorizont = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuGR_PorProductoBvertical = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuGR_PorProductoCircular = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuGRPorProductoTransportista = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuGR_PorProductoPlano = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuGR_PorProductoCliente2d = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuGR_PorProductoCliente3d = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.etiCabBasculas = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.etiSelecionarCampo = New System.Windows.Forms.Label()
        Me.lbFiltroSeleccionado = New System.Windows.Forms.Label()
        Me.lbx = New System.Windows.Forms.ListBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.dtp_Final = New System.Windows.Forms.DateTimePicker()
        Me.LabelFecha_Inicial = New System.Windows.Forms.Label()
        Me.dtp_Ini = New System.Windows.Forms.DateTimePicker()
        Me.LabelFecha_Final = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.DirectorySearcher1 = New System.DirectoryServices.DirectorySearcher()
        Me.txtAfiltrar = New ListadosFenneRel.garreniaTextBox()
        Me.cbxTablas = New ListadosFenneRel.garreniaCombo()
        Me.btnAddFilter = New ListadosFenneRel.garreniaBoton()
        Me.borrarFiltro = New ListadosFenneRel.garreniaBoton()
        Me.btnBorrarItemFiltro = New ListadosFenneRel.garreniaBoton()
        Me.btnFiltrar = New ListadosFenneRel.garreniaBoton()
        Me.PanelCabecera.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelCabecera
        '
        Me.PanelCabecera.BackColor = System.Drawing.Color.CadetBlue
        Me.PanelCabecera.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelCabecera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelCabecera.Controls.Add(Me.btnClose)
        Me.PanelCabecera.Controls.Add(Me.btnMinimizar)
        Me.PanelCabecera.Controls.Add(Me.btnMaximizar)
        Me.PanelCabecera.Controls.Add(Me.etiTitulo)
        Me.PanelCabecera.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelCabecera.Location = New System.Drawing.Point(0, 0)
        Me.PanelCabecera.Name = "PanelCabecera"
        Me.PanelCabecera.Size = New System.Drawing.Size(1008, 40)
        Me.PanelCabecera.TabIndex = 10
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.BackgroundImage = Global.ListadosFenneRel.My.Resources.Resources.B_RED_X2
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnClose.FlatAppearance.BorderSize = 0
        Me.btnClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.btnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Location = New System.Drawing.Point(960, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(35, 24)
        Me.btnClose.TabIndex = 10
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnMinimizar
        '
        Me.btnMinimizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMinimizar.BackColor = System.Drawing.Color.Transparent
        Me.btnMinimizar.BackgroundImage = Global.ListadosFenneRel.My.Resources.Resources.BLANCO_MIN
        Me.btnMinimizar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnMinimizar.FlatAppearance.BorderSize = 0
        Me.btnMinimizar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btnMinimizar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnMinimizar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMinimizar.Location = New System.Drawing.Point(885, 8)
        Me.btnMinimizar.Name = "btnMinimizar"
        Me.btnMinimizar.Size = New System.Drawing.Size(35, 24)
        Me.btnMinimizar.TabIndex = 12
        Me.btnMinimizar.UseVisualStyleBackColor = False
        '
        'btnMaximizar
        '
        Me.btnMaximizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMaximizar.BackColor = System.Drawing.Color.Transparent
        Me.btnMaximizar.BackgroundImage = Global.ListadosFenneRel.My.Resources.Resources.BLANCO_MAX
        Me.btnMaximizar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnMaximizar.FlatAppearance.BorderSize = 0
        Me.btnMaximizar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btnMaximizar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnMaximizar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMaximizar.Location = New System.Drawing.Point(924, 8)
        Me.btnMaximizar.Name = "btnMaximizar"
        Me.btnMaximizar.Size = New System.Drawing.Size(35, 24)
        Me.btnMaximizar.TabIndex = 11
        Me.btnMaximizar.UseVisualStyleBackColor = False
        '
        'etiTitulo
        '
        Me.etiTitulo.BackColor = System.Drawing.Color.Transparent
        Me.etiTitulo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.etiTitulo.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etiTitulo.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.etiTitulo.Location = New System.Drawing.Point(0, 0)
        Me.etiTitulo.Name = "etiTitulo"
        Me.etiTitulo.Size = New System.Drawing.Size(1006, 38)
        Me.etiTitulo.TabIndex = 6
        Me.etiTitulo.Text = "Listados"
        Me.etiTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.DarkGray
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MenuStrip1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuListados, Me.menuListadosMemHom, Me.menuGrafico})
        Me.MenuStrip1.Location = New System.Drawing.Point(305, 0)
        Me.MenuStrip1.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(703, 30)
        Me.MenuStrip1.TabIndex = 31
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'menuListados
        '
        Me.menuListados.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuPorMatrícula, Me.menuPorCliente, Me.menuPorProducto, Me.menuPorTransportista, Me.menuPorProveedor, Me.menuPorOrigen, Me.menuPorTipo, Me.PorDestinoToolStripMenuItem, Me.PorDiaToolStripMenuItem})
        Me.menuListados.Name = "menuListados"
        Me.menuListados.Size = New System.Drawing.Size(79, 26)
        Me.menuListados.Text = "Listados"
        '
        'menuPorMatrícula
        '
        Me.menuPorMatrícula.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuMatrIcula, Me.menuMatriculaProducto, Me.menuMatriculaCliente, Me.menuMatriculaProveedor})
        Me.menuPorMatrícula.Name = "menuPorMatrícula"
        Me.menuPorMatrícula.Size = New System.Drawing.Size(197, 26)
        Me.menuPorMatrícula.Text = "Por Matrícula"
        '
        'menuMatrIcula
        '
        Me.menuMatrIcula.Name = "menuMatrIcula"
        Me.menuMatrIcula.Size = New System.Drawing.Size(223, 26)
        Me.menuMatrIcula.Text = "Matrícula"
        '
        'menuMatriculaProducto
        '
        Me.menuMatriculaProducto.Name = "menuMatriculaProducto"
        Me.menuMatriculaProducto.Size = New System.Drawing.Size(223, 26)
        Me.menuMatriculaProducto.Text = "Matrícula /Producto"
        '
        'menuMatriculaCliente
        '
        Me.menuMatriculaCliente.Name = "menuMatriculaCliente"
        Me.menuMatriculaCliente.Size = New System.Drawing.Size(223, 26)
        Me.menuMatriculaCliente.Text = "Matrícula/Cliente"
        '
        'menuMatriculaProveedor
        '
        Me.menuMatriculaProveedor.Name = "menuMatriculaProveedor"
        Me.menuMatriculaProveedor.Size = New System.Drawing.Size(223, 26)
        Me.menuMatriculaProveedor.Text = "Matrícula/Proveedor"
        '
        'menuPorCliente
        '
        Me.menuPorCliente.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuClienteProducto, Me.ClienteProducto2ToolStripMenuItem, Me.menuClienteMatricula, Me.menuClienteTransportista, Me.menuClienteProductoObra, Me.ClienteProductoNewToolStripMenuItem})
        Me.menuPorCliente.Name = "menuPorCliente"
        Me.menuPorCliente.Size = New System.Drawing.Size(197, 26)
        Me.menuPorCliente.Text = "Por Cliente"
        '
        'menuClienteProducto
        '
        Me.menuClienteProducto.Name = "menuClienteProducto"
        Me.menuClienteProducto.Size = New System.Drawing.Size(242, 26)
        Me.menuClienteProducto.Text = "Cliente/Producto"
        '
        'ClienteProducto2ToolStripMenuItem
        '
        Me.ClienteProducto2ToolStripMenuItem.Name = "ClienteProducto2ToolStripMenuItem"
        Me.ClienteProducto2ToolStripMenuItem.Size = New System.Drawing.Size(242, 26)
        Me.ClienteProducto2ToolStripMenuItem.Text = "Cliente/Producto_2"
        '
        'menuClienteMatricula
        '
        Me.menuClienteMatricula.Name = "menuClienteMatricula"
        Me.menuClienteMatricula.Size = New System.Drawing.Size(242, 26)
        Me.menuClienteMatricula.Text = "Cliente/Matricula"
        '
        'menuClienteTransportista
        '
        Me.menuClienteTransportista.Name = "menuClienteTransportista"
        Me.menuClienteTransportista.Size = New System.Drawing.Size(242, 26)
        Me.menuClienteTransportista.Text = "Cliente/Transportista"
        '
        'menuClienteProductoObra
        '
        Me.menuClienteProductoObra.Name = "menuClienteProductoObra"
        Me.menuClienteProductoObra.Size = New System.Drawing.Size(242, 26)
        Me.menuClienteProductoObra.Text = "Cliente/Producto(Obra)"
        '
        'ClienteProductoNewToolStripMenuItem
        '
        Me.ClienteProductoNewToolStripMenuItem.Name = "ClienteProductoNewToolStripMenuItem"
        Me.ClienteProductoNewToolStripMenuItem.Size = New System.Drawing.Size(242, 26)
        Me.ClienteProductoNewToolStripMenuItem.Text = "Cliente/Producto new"
        Me.ClienteProductoNewToolStripMenuItem.Visible = False
        '
        'menuPorProducto
        '
        Me.menuPorProducto.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuProducto, Me.menuProductoMatricula, Me.menuProductoCliente, Me.menuProductoTransportista, Me.menuProductoProveedor})
        Me.menuPorProducto.Name = "menuPorProducto"
        Me.menuPorProducto.Size = New System.Drawing.Size(197, 26)
        Me.menuPorProducto.Text = "Por Producto"
        '
        'menuProducto
        '
        Me.menuProducto.Name = "menuProducto"
        Me.menuProducto.Size = New System.Drawing.Size(239, 26)
        Me.menuProducto.Text = "Producto"
        '
        'menuProductoMatricula
        '
        Me.menuProductoMatricula.Name = "menuProductoMatricula"
        Me.menuProductoMatricula.Size = New System.Drawing.Size(239, 26)
        Me.menuProductoMatricula.Text = "Producto/Matricula"
        '
        'menuProductoCliente
        '
        Me.menuProductoCliente.Name = "menuProductoCliente"
        Me.menuProductoCliente.Size = New System.Drawing.Size(239, 26)
        Me.menuProductoCliente.Text = "Producto/Cliente"
        '
        'menuProductoTransportista
        '
        Me.menuProductoTransportista.Name = "menuProductoTransportista"
        Me.menuProductoTransportista.Size = New System.Drawing.Size(239, 26)
        Me.menuProductoTransportista.Text = "Producto/Transportista"
        '
        'menuProductoProveedor
        '
        Me.menuProductoProveedor.Name = "menuProductoProveedor"
        Me.menuProductoProveedor.Size = New System.Drawing.Size(239, 26)
        Me.menuProductoProveedor.Text = "Producto/Proveedor"
        '
        'menuPorTransportista
        '
        Me.menuPorTransportista.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuTransportista, Me.menuTransportistaProducto, Me.menuTransportistaCliente, Me.menuTransportistaMatricula})
        Me.menuPorTransportista.Name = "menuPorTransportista"
        Me.menuPorTransportista.Size = New System.Drawing.Size(197, 26)
        Me.menuPorTransportista.Text = "Por Transportista"
        '
        'menuTransportista
        '
        Me.menuTransportista.Name = "menuTransportista"
        Me.menuTransportista.Size = New System.Drawing.Size(241, 26)
        Me.menuTransportista.Text = "Transportista"
        '
        'menuTransportistaProducto
        '
        Me.menuTransportistaProducto.Name = "menuTransportistaProducto"
        Me.menuTransportistaProducto.Size = New System.Drawing.Size(241, 26)
        Me.menuTransportistaProducto.Text = "Transportista/Producto"
        '
        'menuTransportistaCliente
        '
        Me.menuTransportistaCliente.Name = "menuTransportistaCliente"
        Me.menuTransportistaCliente.Size = New System.Drawing.Size(241, 26)
        Me.menuTransportistaCliente.Text = "Transportista/Cliente"
        '
        'menuTransportistaMatricula
        '
        Me.menuTransportistaMatricula.Name = "menuTransportistaMatricula"
        Me.menuTransportistaMatricula.Size = New System.Drawing.Size(241, 26)
        Me.menuTransportistaMatricula.Text = "Transportista/Matricula"
        '
        'menuPorProveedor
        '
        Me.menuPorProveedor.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuProveedorProducto, Me.menuProveedorMatricula, Me.menuProveedorTransportista})
        Me.menuPorProveedor.Name = "menuPorProveedor"
        Me.menuPorProveedor.Size = New System.Drawing.Size(197, 26)
        Me.menuPorProveedor.Text = "Por Proveedor"
        '
        'menuProveedorProducto
        '
        Me.menuProveedorProducto.Name = "menuProveedorProducto"
        Me.menuProveedorProducto.Size = New System.Drawing.Size(248, 26)
        Me.menuProveedorProducto.Text = "Proveedor/Producto"
        '
        'menuProveedorMatricula
        '
        Me.menuProveedorMatricula.Name = "menuProveedorMatricula"
        Me.menuProveedorMatricula.Size = New System.Drawing.Size(248, 26)
        Me.menuProveedorMatricula.Text = "Proveedor/Matricula"
        '
        'menuProveedorTransportista
        '
        Me.menuProveedorTransportista.Name = "menuProveedorTransportista"
        Me.menuProveedorTransportista.Size = New System.Drawing.Size(248, 26)
        Me.menuProveedorTransportista.Text = "Proveedor/Transportista"
        '
        'menuPorOrigen
        '
        Me.menuPorOrigen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuPorOrigenProducto, Me.OrigenMatriculaToolStripMenuItem})
        Me.menuPorOrigen.Name = "menuPorOrigen"
        Me.menuPorOrigen.Size = New System.Drawing.Size(197, 26)
        Me.menuPorOrigen.Text = "Por Origen"
        '
        'menuPorOrigenProducto
        '
        Me.menuPorOrigenProducto.Name = "menuPorOrigenProducto"
        Me.menuPorOrigenProducto.Size = New System.Drawing.Size(199, 26)
        Me.menuPorOrigenProducto.Text = "Origen/Producto"
        '
        'OrigenMatriculaToolStripMenuItem
        '
        Me.OrigenMatriculaToolStripMenuItem.Name = "OrigenMatriculaToolStripMenuItem"
        Me.OrigenMatriculaToolStripMenuItem.Size = New System.Drawing.Size(199, 26)
        Me.OrigenMatriculaToolStripMenuItem.Text = "Origen/Matricula"
        '
        'menuPorTipo
        '
        Me.menuPorTipo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuPorTipoPesada, Me.menuPorTipoCliente, Me.menuPorTipoProveedor, Me.menuPorTipoTransportista, Me.menuPorTipoProducto})
        Me.menuPorTipo.Name = "menuPorTipo"
        Me.menuPorTipo.Size = New System.Drawing.Size(197, 26)
        Me.menuPorTipo.Text = "Por Tipo"
        '
        'menuPorTipoPesada
        '
        Me.menuPorTipoPesada.Name = "menuPorTipoPesada"
        Me.menuPorTipoPesada.Size = New System.Drawing.Size(206, 26)
        Me.menuPorTipoPesada.Text = "Tipo"
        '
        'menuPorTipoCliente
        '
        Me.menuPorTipoCliente.Name = "menuPorTipoCliente"
        Me.menuPorTipoCliente.Size = New System.Drawing.Size(206, 26)
        Me.menuPorTipoCliente.Text = "Tipo/Cliente"
        '
        'menuPorTipoProveedor
        '
        Me.menuPorTipoProveedor.Name = "menuPorTipoProveedor"
        Me.menuPorTipoProveedor.Size = New System.Drawing.Size(206, 26)
        Me.menuPorTipoProveedor.Text = "Tipo/Proveedor"
        '
        'menuPorTipoTransportista
        '
        Me.menuPorTipoTransportista.Name = "menuPorTipoTransportista"
        Me.menuPorTipoTransportista.Size = New System.Drawing.Size(206, 26)
        Me.menuPorTipoTransportista.Text = "Tipo/Transportista"
        '
        'menuPorTipoProducto
        '
        Me.menuPorTipoProducto.Name = "menuPorTipoProducto"
        Me.menuPorTipoProducto.Size = New System.Drawing.Size(206, 26)
        Me.menuPorTipoProducto.Text = "Tipo/Producto"
        '
        'PorDestinoToolStripMenuItem
        '
        Me.PorDestinoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuPorDestinoProducto, Me.DestinoMatriculaToolStripMenuItem})
        Me.PorDestinoToolStripMenuItem.Name = "PorDestinoToolStripMenuItem"
        Me.PorDestinoToolStripMenuItem.Size = New System.Drawing.Size(197, 26)
        Me.PorDestinoToolStripMenuItem.Text = "Por Destino"
        '
        'menuPorDestinoProducto
        '
        Me.menuPorDestinoProducto.Name = "menuPorDestinoProducto"
        Me.menuPorDestinoProducto.Size = New System.Drawing.Size(204, 26)
        Me.menuPorDestinoProducto.Text = "Destino/Producto"
        '
        'DestinoMatriculaToolStripMenuItem
        '
        Me.DestinoMatriculaToolStripMenuItem.Name = "DestinoMatriculaToolStripMenuItem"
        Me.DestinoMatriculaToolStripMenuItem.Size = New System.Drawing.Size(204, 26)
        Me.DestinoMatriculaToolStripMenuItem.Text = "Destino/Matricula"
        '
        'PorDiaToolStripMenuItem
        '
        Me.PorDiaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DiaClienteproductoToolStripMenuItem, Me.DiaProductoToolStripMenuItem})
        Me.PorDiaToolStripMenuItem.Name = "PorDiaToolStripMenuItem"
        Me.PorDiaToolStripMenuItem.Size = New System.Drawing.Size(197, 26)
        Me.PorDiaToolStripMenuItem.Text = "PorDia"
        Me.PorDiaToolStripMenuItem.Visible = False
        '
        'DiaClienteproductoToolStripMenuItem
        '
        Me.DiaClienteproductoToolStripMenuItem.Name = "DiaClienteproductoToolStripMenuItem"
        Me.DiaClienteproductoToolStripMenuItem.Size = New System.Drawing.Size(226, 26)
        Me.DiaClienteproductoToolStripMenuItem.Text = "Dia/Cliente/producto"
        '
        'DiaProductoToolStripMenuItem
        '
        Me.DiaProductoToolStripMenuItem.Name = "DiaProductoToolStripMenuItem"
        Me.DiaProductoToolStripMenuItem.Size = New System.Drawing.Size(226, 26)
        Me.DiaProductoToolStripMenuItem.Text = "Dia/Producto"
        '
        'menuListadosMemHom
        '
        Me.menuListadosMemHom.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuClienteProductoHom, Me.ListadoMemoriaHomologadaToolStripMenuItem})
        Me.menuListadosMemHom.Name = "menuListadosMemHom"
        Me.menuListadosMemHom.Size = New System.Drawing.Size(240, 26)
        Me.menuListadosMemHom.Text = "Listados Memoria Homologada"
        '
        'menuClienteProductoHom
        '
        Me.menuClienteProductoHom.Name = "menuClienteProductoHom"
        Me.menuClienteProductoHom.Size = New System.Drawing.Size(291, 26)
        Me.menuClienteProductoHom.Text = "Cliente / producto Mem.Hom"
        '
        'ListadoMemoriaHomologadaToolStripMenuItem
        '
        Me.ListadoMemoriaHomologadaToolStripMenuItem.Name = "ListadoMemoriaHomologadaToolStripMenuItem"
        Me.ListadoMemoriaHomologadaToolStripMenuItem.Size = New System.Drawing.Size(291, 26)
        Me.ListadoMemoriaHomologadaToolStripMenuItem.Text = "Listado Memoria Homologada"
        '
        'menuGrafico
        '
        Me.menuGrafico.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuGR_PorProductoBHorizont, Me.menuGR_PorProductoBvertical, Me.menuGR_PorProductoCircular, Me.menuGRPorProductoTransportista, Me.menuGR_PorProductoPlano, Me.menuGR_PorProductoCliente2d, Me.menuGR_PorProductoCliente3d})
        Me.menuGrafico.Name = "menuGrafico"
        Me.menuGrafico.Size = New System.Drawing.Size(79, 26)
        Me.menuGrafico.Text = "Gráficos"
        '
        'menuGR_PorProductoBHorizont
        '
        Me.menuGR_PorProductoBHorizont.Name = "menuGR_PorProductoBHorizont"
        Me.menuGR_PorProductoBHorizont.Size = New System.Drawing.Size(294, 26)
        Me.menuGR_PorProductoBHorizont.Text = "Por Producto Barras Horizontal"
        '
        'menuGR_PorProductoBvertical
        '
        Me.menuGR_PorProductoBvertical.Name = "menuGR_PorProductoBvertical"
        Me.menuGR_PorProductoBvertical.Size = New System.Drawing.Size(294, 26)
        Me.menuGR_PorProductoBvertical.Text = "Por Producto Barras Vertical"
        '
        'menuGR_PorProductoCircular
        '
        Me.menuGR_PorProductoCircular.Name = "menuGR_PorProductoCircular"
        Me.menuGR_PorProductoCircular.Size = New System.Drawing.Size(294, 26)
        Me.menuGR_PorProductoCircular.Text = "Por Por Producto Circular"
        '
        'menuGRPorProductoTransportista
        '
        Me.menuGRPorProductoTransportista.Name = "menuGRPorProductoTransportista"
        Me.menuGRPorProductoTransportista.Size = New System.Drawing.Size(294, 26)
        Me.menuGRPorProductoTransportista.Text = "Por Producto/Transportista"
        '
        'menuGR_PorProductoPlano
        '
        Me.menuGR_PorProductoPlano.Name = "menuGR_PorProductoPlano"
        Me.menuGR_PorProductoPlano.Size = New System.Drawing.Size(294, 26)
        Me.menuGR_PorProductoPlano.Text = "Por Producto 2D"
        '
        'menuGR_PorProductoCliente2d
        '
        Me.menuGR_PorProductoCliente2d.Name = "menuGR_PorProductoCliente2d"
        Me.menuGR_PorProductoCliente2d.Size = New System.Drawing.Size(294, 26)
        Me.menuGR_PorProductoCliente2d.Text = "Por Producto/Cliente 2D"
        '
        'menuGR_PorProductoCliente3d
        '
        Me.menuGR_PorProductoCliente3d.Name = "menuGR_PorProductoCliente3d"
        Me.menuGR_PorProductoCliente3d.Size = New System.Drawing.Size(294, 26)
        Me.menuGR_PorProductoCliente3d.Text = "Por Producto/Cliente 3D"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.DarkGray
        Me.Panel9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel9.Controls.Add(Me.etiCabBasculas)
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(300, 29)
        Me.Panel9.TabIndex = 30
        '
        'etiCabBasculas
        '
        Me.etiCabBasculas.BackColor = System.Drawing.Color.Transparent
        Me.etiCabBasculas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.etiCabBasculas.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etiCabBasculas.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.etiCabBasculas.Location = New System.Drawing.Point(0, 0)
        Me.etiCabBasculas.Margin = New System.Windows.Forms.Padding(0)
        Me.etiCabBasculas.Name = "etiCabBasculas"
        Me.etiCabBasculas.Size = New System.Drawing.Size(300, 29)
        Me.etiCabBasculas.TabIndex = 1
        Me.etiCabBasculas.Text = "FILTRO"
        Me.etiCabBasculas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.txtAfiltrar)
        Me.Panel1.Controls.Add(Me.cbxTablas)
        Me.Panel1.Controls.Add(Me.btnAddFilter)
        Me.Panel1.Controls.Add(Me.borrarFiltro)
        Me.Panel1.Controls.Add(Me.btnBorrarItemFiltro)
        Me.Panel1.Controls.Add(Me.etiSelecionarCampo)
        Me.Panel1.Controls.Add(Me.lbFiltroSeleccionado)
        Me.Panel1.Controls.Add(Me.lbx)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 33)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(294, 608)
        Me.Panel1.TabIndex = 32
        '
        'etiSelecionarCampo
        '
        Me.etiSelecionarCampo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etiSelecionarCampo.ForeColor = System.Drawing.Color.Black
        Me.etiSelecionarCampo.Location = New System.Drawing.Point(9, 81)
        Me.etiSelecionarCampo.Name = "etiSelecionarCampo"
        Me.etiSelecionarCampo.Size = New System.Drawing.Size(189, 22)
        Me.etiSelecionarCampo.TabIndex = 80
        Me.etiSelecionarCampo.Text = "Seleccionar campo :"
        '
        'lbFiltroSeleccionado
        '
        Me.lbFiltroSeleccionado.AutoSize = True
        Me.lbFiltroSeleccionado.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFiltroSeleccionado.ForeColor = System.Drawing.Color.Black
        Me.lbFiltroSeleccionado.Location = New System.Drawing.Point(14, 235)
        Me.lbFiltroSeleccionado.Name = "lbFiltroSeleccionado"
        Me.lbFiltroSeleccionado.Size = New System.Drawing.Size(110, 20)
        Me.lbFiltroSeleccionado.TabIndex = 78
        Me.lbFiltroSeleccionado.Text = "Filtro cargado:"
        '
        'lbx
        '
        Me.lbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbx.FormattingEnabled = True
        Me.lbx.ItemHeight = 18
        Me.lbx.Location = New System.Drawing.Point(15, 258)
        Me.lbx.Name = "lbx"
        Me.lbx.Size = New System.Drawing.Size(268, 220)
        Me.lbx.TabIndex = 77
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.Controls.Add(Me.btnFiltrar)
        Me.Panel3.Location = New System.Drawing.Point(9, 484)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(289, 134)
        Me.Panel3.TabIndex = 66
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.dtp_Final)
        Me.Panel2.Controls.Add(Me.LabelFecha_Inicial)
        Me.Panel2.Controls.Add(Me.dtp_Ini)
        Me.Panel2.Controls.Add(Me.LabelFecha_Final)
        Me.Panel2.Location = New System.Drawing.Point(2, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(287, 75)
        Me.Panel2.TabIndex = 4
        '
        'dtp_Final
        '
        Me.dtp_Final.CustomFormat = "dd/MM/yyyy HH:mm:ss"
        Me.dtp_Final.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_Final.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_Final.Location = New System.Drawing.Point(93, 42)
        Me.dtp_Final.Name = "dtp_Final"
        Me.dtp_Final.Size = New System.Drawing.Size(171, 24)
        Me.dtp_Final.TabIndex = 3
        '
        'LabelFecha_Inicial
        '
        Me.LabelFecha_Inicial.AutoSize = True
        Me.LabelFecha_Inicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFecha_Inicial.ForeColor = System.Drawing.Color.Black
        Me.LabelFecha_Inicial.Location = New System.Drawing.Point(13, 17)
        Me.LabelFecha_Inicial.Name = "LabelFecha_Inicial"
        Me.LabelFecha_Inicial.Size = New System.Drawing.Size(52, 16)
        Me.LabelFecha_Inicial.TabIndex = 0
        Me.LabelFecha_Inicial.Text = "F.Inicial"
        '
        'dtp_Ini
        '
        Me.dtp_Ini.CustomFormat = "dd/MM/yyyy HH:mm:ss"
        Me.dtp_Ini.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_Ini.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_Ini.Location = New System.Drawing.Point(93, 12)
        Me.dtp_Ini.Name = "dtp_Ini"
        Me.dtp_Ini.Size = New System.Drawing.Size(171, 24)
        Me.dtp_Ini.TabIndex = 2
        '
        'LabelFecha_Final
        '
        Me.LabelFecha_Final.AutoSize = True
        Me.LabelFecha_Final.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFecha_Final.ForeColor = System.Drawing.Color.Black
        Me.LabelFecha_Final.Location = New System.Drawing.Point(13, 46)
        Me.LabelFecha_Final.Name = "LabelFecha_Final"
        Me.LabelFecha_Final.Size = New System.Drawing.Size(47, 16)
        Me.LabelFecha_Final.TabIndex = 1
        Me.LabelFecha_Final.Text = "F.Final"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 300.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel9, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.MenuStrip1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ReportViewer1, 1, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 40)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(2)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1008, 644)
        Me.TableLayoutPanel1.TabIndex = 11
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer1.Location = New System.Drawing.Point(303, 33)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.ServerReport.BearerToken = Nothing
        Me.ReportViewer1.Size = New System.Drawing.Size(702, 608)
        Me.ReportViewer1.TabIndex = 33
        '
        'DirectorySearcher1
        '
        Me.DirectorySearcher1.ClientTimeout = System.TimeSpan.Parse("-00:00:01")
        Me.DirectorySearcher1.ServerPageTimeLimit = System.TimeSpan.Parse("-00:00:01")
        Me.DirectorySearcher1.ServerTimeLimit = System.TimeSpan.Parse("-00:00:01")
        '
        'txtAfiltrar
        '
        Me.txtAfiltrar.Description = ""
        Me.txtAfiltrar.DescSpace = 150
        Me.txtAfiltrar.IconAction = "X"
        Me.txtAfiltrar.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAfiltrar.IconkeyBoard = "kb"
        Me.txtAfiltrar.IconKeyClose = "^"
        Me.txtAfiltrar.IconKeyDelete = "X"
        Me.txtAfiltrar.IconKeyDeleteAll = "X"
        Me.txtAfiltrar.IconKeyMayus = "Aa"
        Me.txtAfiltrar.Icono = "v"
        Me.txtAfiltrar.KeyBoardShowOnClick = False
        Me.txtAfiltrar.KeyBoardSize = 50
        Me.txtAfiltrar.Location = New System.Drawing.Point(11, 166)
        Me.txtAfiltrar.MaxLength = 0
        Me.txtAfiltrar.Name = "txtAfiltrar"
        Me.txtAfiltrar.Size = New System.Drawing.Size(265, 19)
        Me.txtAfiltrar.TabIndex = 85
        '
        'cbxTablas
        '
        Me.cbxTablas.Description = ""
        Me.cbxTablas.DescSpace = 150
        Me.cbxTablas.IconChar = "X"
        Me.cbxTablas.IconExpant = "v"
        Me.cbxTablas.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxTablas.Item = CType(resources.GetObject("cbxTablas.Item"), System.Collections.Generic.List(Of String))
        Me.cbxTablas.ItemHeigth = 30
        Me.cbxTablas.Location = New System.Drawing.Point(13, 113)
        Me.cbxTablas.Name = "cbxTablas"
        Me.cbxTablas.SelectedIndex = 0
        Me.cbxTablas.SelectedName = Nothing
        Me.cbxTablas.Size = New System.Drawing.Size(203, 21)
        Me.cbxTablas.TabIndex = 84
        '
        'btnAddFilter
        '
        Me.btnAddFilter.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.btnAddFilter.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.btnAddFilter.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.btnAddFilter.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.btnAddFilter.FlatAppearance.BorderSize = 0
        Me.btnAddFilter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddFilter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnAddFilter.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddFilter.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddFilter.IconForePosition = New System.Drawing.Point(0, 0)
        Me.btnAddFilter.IconForeText = ""
        Me.btnAddFilter.IconText = ""
        Me.btnAddFilter.Location = New System.Drawing.Point(227, 96)
        Me.btnAddFilter.Name = "btnAddFilter"
        Me.btnAddFilter.PositionOfShadowX = 2
        Me.btnAddFilter.PositionOfShadowY = 2
        Me.btnAddFilter.Size = New System.Drawing.Size(62, 55)
        Me.btnAddFilter.TabIndex = 83
        Me.btnAddFilter.Text = "GarreniaBoton1"
        Me.btnAddFilter.UseVisualStyleBackColor = True
        '
        'borrarFiltro
        '
        Me.borrarFiltro.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.borrarFiltro.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.borrarFiltro.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.borrarFiltro.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.borrarFiltro.FlatAppearance.BorderSize = 0
        Me.borrarFiltro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.borrarFiltro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.borrarFiltro.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.borrarFiltro.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.borrarFiltro.IconForePosition = New System.Drawing.Point(0, 0)
        Me.borrarFiltro.IconForeText = ""
        Me.borrarFiltro.IconText = ""
        Me.borrarFiltro.Location = New System.Drawing.Point(217, 191)
        Me.borrarFiltro.Name = "borrarFiltro"
        Me.borrarFiltro.PositionOfShadowX = 2
        Me.borrarFiltro.PositionOfShadowY = 2
        Me.borrarFiltro.Size = New System.Drawing.Size(66, 52)
        Me.borrarFiltro.TabIndex = 82
        Me.borrarFiltro.Text = "b2"
        Me.borrarFiltro.UseVisualStyleBackColor = True
        '
        'btnBorrarItemFiltro
        '
        Me.btnBorrarItemFiltro.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.btnBorrarItemFiltro.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.btnBorrarItemFiltro.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.btnBorrarItemFiltro.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.btnBorrarItemFiltro.FlatAppearance.BorderSize = 0
        Me.btnBorrarItemFiltro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBorrarItemFiltro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnBorrarItemFiltro.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBorrarItemFiltro.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBorrarItemFiltro.IconForePosition = New System.Drawing.Point(0, 0)
        Me.btnBorrarItemFiltro.IconForeText = ""
        Me.btnBorrarItemFiltro.IconText = ""
        Me.btnBorrarItemFiltro.Location = New System.Drawing.Point(145, 191)
        Me.btnBorrarItemFiltro.Name = "btnBorrarItemFiltro"
        Me.btnBorrarItemFiltro.PositionOfShadowX = 2
        Me.btnBorrarItemFiltro.PositionOfShadowY = 2
        Me.btnBorrarItemFiltro.Size = New System.Drawing.Size(66, 52)
        Me.btnBorrarItemFiltro.TabIndex = 81
        Me.btnBorrarItemFiltro.Text = "b1"
        Me.btnBorrarItemFiltro.UseVisualStyleBackColor = True
        '
        'btnFiltrar
        '
        Me.btnFiltrar.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.btnFiltrar.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.btnFiltrar.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.btnFiltrar.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.btnFiltrar.FlatAppearance.BorderSize = 0
        Me.btnFiltrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFiltrar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnFiltrar.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar.IconForePosition = New System.Drawing.Point(0, 0)
        Me.btnFiltrar.IconForeText = ""
        Me.btnFiltrar.IconText = ""
        Me.btnFiltrar.Location = New System.Drawing.Point(86, 39)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.PositionOfShadowX = 2
        Me.btnFiltrar.PositionOfShadowY = 2
        Me.btnFiltrar.Size = New System.Drawing.Size(103, 92)
        Me.btnFiltrar.TabIndex = 29
        Me.btnFiltrar.Text = "GarreniaBoton1"
        Me.btnFiltrar.UseVisualStyleBackColor = True
        '
        'frmListados
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1008, 684)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.PanelCabecera)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "frmListados"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelCabecera.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelCabecera As Panel
    Friend WithEvents btnClose As Button
    Friend WithEvents btnMinimizar As Button
    Friend WithEvents btnMaximizar As Button
    Friend WithEvents etiTitulo As Label
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents menuListados As ToolStripMenuItem
    Friend WithEvents menuPorMatrícula As ToolStripMenuItem
    Friend WithEvents menuMatrIcula As ToolStripMenuItem
    Friend WithEvents menuMatriculaProducto As ToolStripMenuItem
    Friend WithEvents menuMatriculaCliente As ToolStripMenuItem
    Friend WithEvents menuMatriculaProveedor As ToolStripMenuItem
    Friend WithEvents menuPorCliente As ToolStripMenuItem
    Friend WithEvents menuClienteProducto As ToolStripMenuItem
    Friend WithEvents menuClienteMatricula As ToolStripMenuItem
    Friend WithEvents menuClienteTransportista As ToolStripMenuItem
    Friend WithEvents menuClienteProductoObra As ToolStripMenuItem
    Friend WithEvents menuPorProducto As ToolStripMenuItem
    Friend WithEvents menuProducto As ToolStripMenuItem
    Friend WithEvents menuProductoMatricula As ToolStripMenuItem
    Friend WithEvents menuProductoCliente As ToolStripMenuItem
    Friend WithEvents menuProductoTransportista As ToolStripMenuItem
    Friend WithEvents menuProductoProveedor As ToolStripMenuItem
    Friend WithEvents menuPorTransportista As ToolStripMenuItem
    Friend WithEvents menuTransportista As ToolStripMenuItem
    Friend WithEvents menuTransportistaProducto As ToolStripMenuItem
    Friend WithEvents menuTransportistaCliente As ToolStripMenuItem
    Friend WithEvents menuTransportistaMatricula As ToolStripMenuItem
    Friend WithEvents menuPorProveedor As ToolStripMenuItem
    Friend WithEvents menuProveedorProducto As ToolStripMenuItem
    Friend WithEvents menuProveedorMatricula As ToolStripMenuItem
    Friend WithEvents menuProveedorTransportista As ToolStripMenuItem
    Friend WithEvents menuPorOrigen As ToolStripMenuItem
    Friend WithEvents menuPorOrigenProducto As ToolStripMenuItem
    Friend WithEvents menuGrafico As ToolStripMenuItem
    Friend WithEvents menuGR_PorProductoBHorizont As ToolStripMenuItem
    Friend WithEvents menuGR_PorProductoBvertical As ToolStripMenuItem
    Friend WithEvents menuGR_PorProductoCircular As ToolStripMenuItem
    Friend WithEvents menuGRPorProductoTransportista As ToolStripMenuItem
    Friend WithEvents menuGR_PorProductoPlano As ToolStripMenuItem
    Friend WithEvents menuGR_PorProductoCliente2d As ToolStripMenuItem
    Friend WithEvents menuGR_PorProductoCliente3d As ToolStripMenuItem
    Friend WithEvents Panel9 As Panel
    Friend WithEvents etiCabBasculas As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents etiSelecionarCampo As Label
    Friend WithEvents lbFiltroSeleccionado As Label
    Friend WithEvents lbx As ListBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents dtp_Final As DateTimePicker
    Friend WithEvents LabelFecha_Inicial As Label
    Friend WithEvents dtp_Ini As DateTimePicker
    Friend WithEvents LabelFecha_Final As Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents DirectorySearcher1 As DirectoryServices.DirectorySearcher
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents menuListadosMemHom As ToolStripMenuItem
    Friend WithEvents menuClienteProductoHom As ToolStripMenuItem
    Friend WithEvents ListadoMemoriaHomologadaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents menuPorTipo As ToolStripMenuItem
    Friend WithEvents menuPorTipoPesada As ToolStripMenuItem
    Friend WithEvents menuPorTipoCliente As ToolStripMenuItem
    Friend WithEvents menuPorTipoProveedor As ToolStripMenuItem
    Friend WithEvents menuPorTipoTransportista As ToolStripMenuItem
    Friend WithEvents menuPorTipoProducto As ToolStripMenuItem
    Friend WithEvents PorDestinoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents menuPorDestinoProducto As ToolStripMenuItem
    Friend WithEvents DestinoMatriculaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OrigenMatriculaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ClienteProductoNewToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PorDiaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DiaClienteproductoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DiaProductoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ClienteProducto2ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents btnBorrarItemFiltro As garreniaBoton
    Friend WithEvents borrarFiltro As garreniaBoton
    Friend WithEvents btnFiltrar As garreniaBoton
    Friend WithEvents btnAddFilter As garreniaBoton
    Friend WithEvents cbxTablas As garreniaCombo
    Friend WithEvents txtAfiltrar As garreniaTextBox
End Class
