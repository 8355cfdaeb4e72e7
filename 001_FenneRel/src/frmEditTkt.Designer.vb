<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmEditTkt
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditTkt))
        Me.PanelCabecera = New System.Windows.Forms.Panel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnMinimizar = New System.Windows.Forms.Button()
        Me.btnMaximizar = New System.Windows.Forms.Button()
        Me.etiTitulo = New System.Windows.Forms.Label()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.ArchivoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlantillaEjemploToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AbrirMisFormatosToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GuardarPlantillaComoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SalirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PáginaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EstablecerAA4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EstablecerAA5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EstablecerTiquet80ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TquetEniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.btnReordenarLayout = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cbpanels = New System.Windows.Forms.ComboBox()
        Me.lselecionado = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.fFuente = New System.Windows.Forms.Button()
        Me.lfont = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.PropertyGrid1 = New System.Windows.Forms.PropertyGrid()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.MenuAdd = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddGroupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.PanelGeneral = New System.Windows.Forms.Panel()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.PanelCabecera.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.MenuAdd.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelCabecera
        '
        Me.PanelCabecera.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelCabecera.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelCabecera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelCabecera.Controls.Add(Me.btnClose)
        Me.PanelCabecera.Controls.Add(Me.btnMinimizar)
        Me.PanelCabecera.Controls.Add(Me.btnMaximizar)
        Me.PanelCabecera.Controls.Add(Me.etiTitulo)
        Me.PanelCabecera.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelCabecera.Location = New System.Drawing.Point(0, 0)
        Me.PanelCabecera.Name = "PanelCabecera"
        Me.PanelCabecera.Size = New System.Drawing.Size(984, 39)
        Me.PanelCabecera.TabIndex = 10
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.BackgroundImage = Global.FenneRel.My.Resources.Resources.x_2_32_32_2
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnClose.FlatAppearance.BorderSize = 0
        Me.btnClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.btnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Location = New System.Drawing.Point(936, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(35, 24)
        Me.btnClose.TabIndex = 10
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnMinimizar
        '
        Me.btnMinimizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMinimizar.BackColor = System.Drawing.Color.Transparent
        Me.btnMinimizar.BackgroundImage = Global.FenneRel.My.Resources.Resources.Minimize_2_32_32
        Me.btnMinimizar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnMinimizar.FlatAppearance.BorderSize = 0
        Me.btnMinimizar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btnMinimizar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnMinimizar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMinimizar.Location = New System.Drawing.Point(861, 8)
        Me.btnMinimizar.Name = "btnMinimizar"
        Me.btnMinimizar.Size = New System.Drawing.Size(35, 24)
        Me.btnMinimizar.TabIndex = 12
        Me.btnMinimizar.UseVisualStyleBackColor = False
        '
        'btnMaximizar
        '
        Me.btnMaximizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMaximizar.BackColor = System.Drawing.Color.Transparent
        Me.btnMaximizar.BackgroundImage = Global.FenneRel.My.Resources.Resources.Maximize_2_32_32
        Me.btnMaximizar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnMaximizar.FlatAppearance.BorderSize = 0
        Me.btnMaximizar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btnMaximizar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnMaximizar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMaximizar.Location = New System.Drawing.Point(900, 8)
        Me.btnMaximizar.Name = "btnMaximizar"
        Me.btnMaximizar.Size = New System.Drawing.Size(35, 24)
        Me.btnMaximizar.TabIndex = 11
        Me.btnMaximizar.UseVisualStyleBackColor = False
        '
        'etiTitulo
        '
        Me.etiTitulo.BackColor = System.Drawing.Color.Transparent
        Me.etiTitulo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.etiTitulo.Font = New System.Drawing.Font("Dosis", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etiTitulo.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.etiTitulo.Location = New System.Drawing.Point(0, 0)
        Me.etiTitulo.Name = "etiTitulo"
        Me.etiTitulo.Size = New System.Drawing.Size(982, 37)
        Me.etiTitulo.TabIndex = 6
        Me.etiTitulo.Text = "Editor de tickets"
        Me.etiTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MenuStrip2
        '
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArchivoToolStripMenuItem, Me.PáginaToolStripMenuItem})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 39)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(984, 24)
        Me.MenuStrip2.TabIndex = 11
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'ArchivoToolStripMenuItem
        '
        Me.ArchivoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PlantillaEjemploToolStripMenuItem, Me.AbrirMisFormatosToolStripMenuItem2, Me.GuardarPlantillaComoToolStripMenuItem, Me.ToolStripSeparator1, Me.SalirToolStripMenuItem})
        Me.ArchivoToolStripMenuItem.Name = "ArchivoToolStripMenuItem"
        Me.ArchivoToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.ArchivoToolStripMenuItem.Text = "Archivo"
        '
        'PlantillaEjemploToolStripMenuItem
        '
        Me.PlantillaEjemploToolStripMenuItem.Name = "PlantillaEjemploToolStripMenuItem"
        Me.PlantillaEjemploToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.PlantillaEjemploToolStripMenuItem.Text = "Plantilla Ejemplo"
        '
        'AbrirMisFormatosToolStripMenuItem2
        '
        Me.AbrirMisFormatosToolStripMenuItem2.Name = "AbrirMisFormatosToolStripMenuItem2"
        Me.AbrirMisFormatosToolStripMenuItem2.Size = New System.Drawing.Size(195, 22)
        Me.AbrirMisFormatosToolStripMenuItem2.Text = "Abrir Mis Formatos..."
        '
        'GuardarPlantillaComoToolStripMenuItem
        '
        Me.GuardarPlantillaComoToolStripMenuItem.Name = "GuardarPlantillaComoToolStripMenuItem"
        Me.GuardarPlantillaComoToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.GuardarPlantillaComoToolStripMenuItem.Text = "Guardar Plantilla Como..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(192, 6)
        '
        'SalirToolStripMenuItem
        '
        Me.SalirToolStripMenuItem.Name = "SalirToolStripMenuItem"
        Me.SalirToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.SalirToolStripMenuItem.Text = "Salir"
        '
        'PáginaToolStripMenuItem
        '
        Me.PáginaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EstablecerAA4ToolStripMenuItem, Me.EstablecerAA5ToolStripMenuItem, Me.EstablecerTiquet80ToolStripMenuItem, Me.TquetEniToolStripMenuItem})
        Me.PáginaToolStripMenuItem.Name = "PáginaToolStripMenuItem"
        Me.PáginaToolStripMenuItem.Size = New System.Drawing.Size(55, 20)
        Me.PáginaToolStripMenuItem.Text = "Página"
        '
        'EstablecerAA4ToolStripMenuItem
        '
        Me.EstablecerAA4ToolStripMenuItem.Name = "EstablecerAA4ToolStripMenuItem"
        Me.EstablecerAA4ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.EstablecerAA4ToolStripMenuItem.Text = "Establecer A4"
        '
        'EstablecerAA5ToolStripMenuItem
        '
        Me.EstablecerAA5ToolStripMenuItem.Name = "EstablecerAA5ToolStripMenuItem"
        Me.EstablecerAA5ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.EstablecerAA5ToolStripMenuItem.Text = "Establecer A5"
        '
        'EstablecerTiquet80ToolStripMenuItem
        '
        Me.EstablecerTiquet80ToolStripMenuItem.Name = "EstablecerTiquet80ToolStripMenuItem"
        Me.EstablecerTiquet80ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.EstablecerTiquet80ToolStripMenuItem.Text = "Establecer Tiquet 80"
        '
        'TquetEniToolStripMenuItem
        '
        Me.TquetEniToolStripMenuItem.Name = "TquetEniToolStripMenuItem"
        Me.TquetEniToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.TquetEniToolStripMenuItem.Text = "Tiquet Eni"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoScroll = True
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 250.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TabControl1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.FlowLayoutPanel1, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 63)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(984, 697)
        Me.TableLayoutPanel1.TabIndex = 12
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(3, 3)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(244, 671)
        Me.TabControl1.TabIndex = 6
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btnReordenarLayout)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(236, 645)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Agregar Elementos"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'btnReordenarLayout
        '
        Me.btnReordenarLayout.Location = New System.Drawing.Point(41, 354)
        Me.btnReordenarLayout.Name = "btnReordenarLayout"
        Me.btnReordenarLayout.Size = New System.Drawing.Size(166, 48)
        Me.btnReordenarLayout.TabIndex = 13
        Me.btnReordenarLayout.Text = "Agrupar Elementos"
        Me.btnReordenarLayout.UseVisualStyleBackColor = True
        Me.btnReordenarLayout.Visible = False
        '
        'Button1
        '
        Me.Button1.BackgroundImage = New System.Drawing.Bitmap(16, 16)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.Location = New System.Drawing.Point(41, 257)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(50, 50)
        Me.Button1.TabIndex = 7
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cbpanels)
        Me.GroupBox2.Controls.Add(Me.lselecionado)
        Me.GroupBox2.Controls.Add(Me.Button5)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 131)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(220, 120)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Seleccionado"
        '
        'cbpanels
        '
        Me.cbpanels.FormattingEnabled = True
        Me.cbpanels.Location = New System.Drawing.Point(6, 66)
        Me.cbpanels.Name = "cbpanels"
        Me.cbpanels.Size = New System.Drawing.Size(152, 21)
        Me.cbpanels.TabIndex = 7
        Me.cbpanels.Visible = False
        '
        'lselecionado
        '
        Me.lselecionado.Location = New System.Drawing.Point(13, 23)
        Me.lselecionado.Name = "lselecionado"
        Me.lselecionado.Size = New System.Drawing.Size(201, 40)
        Me.lselecionado.TabIndex = 6
        Me.lselecionado.Text = "Fuente"
        '
        'Button5
        '
        Me.Button5.BackgroundImage = New System.Drawing.Bitmap(16, 16)
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button5.Location = New System.Drawing.Point(164, 66)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(50, 50)
        Me.Button5.TabIndex = 5
        Me.Button5.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.fFuente)
        Me.GroupBox1.Controls.Add(Me.lfont)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(223, 108)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Fuente"
        '
        'fFuente
        '
        Me.fFuente.BackColor = System.Drawing.Color.Transparent
        Me.fFuente.BackgroundImage = New System.Drawing.Bitmap(16, 16)
        Me.fFuente.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.fFuente.Location = New System.Drawing.Point(167, 52)
        Me.fFuente.Name = "fFuente"
        Me.fFuente.Size = New System.Drawing.Size(50, 50)
        Me.fFuente.TabIndex = 0
        Me.fFuente.UseVisualStyleBackColor = False
        '
        'lfont
        '
        Me.lfont.Location = New System.Drawing.Point(11, 18)
        Me.lfont.Name = "lfont"
        Me.lfont.Size = New System.Drawing.Size(206, 75)
        Me.lfont.TabIndex = 1
        Me.lfont.Text = "Fuente"
        Me.lfont.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.PropertyGrid1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(236, 645)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Propiedades"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'PropertyGrid1
        '
        Me.PropertyGrid1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PropertyGrid1.CategoryForeColor = System.Drawing.Color.Black
        Me.PropertyGrid1.CommandsForeColor = System.Drawing.Color.Black
        Me.PropertyGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PropertyGrid1.Location = New System.Drawing.Point(3, 3)
        Me.PropertyGrid1.Name = "PropertyGrid1"
        Me.PropertyGrid1.Size = New System.Drawing.Size(230, 639)
        Me.PropertyGrid1.TabIndex = 5
        Me.PropertyGrid1.ViewBackColor = System.Drawing.Color.WhiteSmoke
        Me.PropertyGrid1.ViewForeColor = System.Drawing.Color.Black
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.MenuAdd)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(236, 645)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Tiquet Eni"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'MenuAdd
        '
        Me.MenuAdd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MenuAdd.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.MenuAdd.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.AddGroupToolStripMenuItem})
        Me.MenuAdd.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.MenuAdd.Location = New System.Drawing.Point(3, 3)
        Me.MenuAdd.Name = "MenuAdd"
        Me.MenuAdd.Size = New System.Drawing.Size(230, 639)
        Me.MenuAdd.TabIndex = 2
        Me.MenuAdd.Text = "MenuAdd"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(87, 19)
        Me.ToolStripMenuItem1.Text = "Agregar Texto"
        '
        'AddGroupToolStripMenuItem
        '
        Me.AddGroupToolStripMenuItem.Name = "AddGroupToolStripMenuItem"
        Me.AddGroupToolStripMenuItem.Size = New System.Drawing.Size(76, 19)
        Me.AddGroupToolStripMenuItem.Text = "Agregar Eni"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.FlowLayoutPanel1.Controls.Add(Me.PanelGeneral)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(253, 3)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(728, 671)
        Me.FlowLayoutPanel1.TabIndex = 7
        '
        'PanelGeneral
        '
        Me.PanelGeneral.AllowDrop = True
        Me.PanelGeneral.AutoScroll = True
        Me.PanelGeneral.BackColor = System.Drawing.Color.White
        Me.PanelGeneral.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelGeneral.Location = New System.Drawing.Point(8, 8)
        Me.PanelGeneral.Margin = New System.Windows.Forms.Padding(8)
        Me.PanelGeneral.Name = "PanelGeneral"
        Me.PanelGeneral.Size = New System.Drawing.Size(582, 437)
        Me.PanelGeneral.TabIndex = 5
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'frmEditTkt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 760)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.PanelCabecera)
        Me.Name = "frmEditTkt"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PanelCabecera.ResumeLayout(False)
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.MenuAdd.ResumeLayout(False)
        Me.MenuAdd.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PanelCabecera As Panel
    Friend WithEvents btnClose As Button
    Friend WithEvents btnMinimizar As Button
    Friend WithEvents btnMaximizar As Button
    Friend WithEvents etiTitulo As Label
    Friend WithEvents MenuStrip2 As MenuStrip
    Friend WithEvents ArchivoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PlantillaEjemploToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AbrirMisFormatosToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents GuardarPlantillaComoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents SalirToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PáginaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EstablecerAA4ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EstablecerAA5ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EstablecerTiquet80ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents PanelGeneral As Panel
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents Button1 As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents lselecionado As Label
    Friend WithEvents Button5 As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents fFuente As Button
    Friend WithEvents lfont As Label
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents PropertyGrid1 As PropertyGrid
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents MenuAdd As MenuStrip
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents AddGroupToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ErrorProvider1 As ErrorProvider
    Friend WithEvents TquetEniToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents btnReordenarLayout As Button
    Friend WithEvents cbpanels As ComboBox
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
End Class
