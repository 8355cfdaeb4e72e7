<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInOut
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.IlerPanel1 = New FenneRel.garreniaPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.ibruta = New FenneRel.garreniaBoton()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.cbtable = New System.Windows.Forms.ComboBox()
        Me.ibcelladd = New FenneRel.garreniaBoton()
        Me.PropertyGrid1 = New System.Windows.Forms.PropertyGrid()
        Me.lbcelda = New System.Windows.Forms.ListBox()
        Me.ibcelldel = New FenneRel.garreniaBoton()
        Me.cbCol = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ibidadd = New FenneRel.garreniaBoton()
        Me.cblibre = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.licon = New System.Windows.Forms.Label()
        Me.ltitulo = New System.Windows.Forms.Label()
        Me.ibexit = New FenneRel.garreniaBoton()
        Me.cbtipo = New System.Windows.Forms.ComboBox()
        Me.ibsave = New FenneRel.garreniaBoton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lruta = New System.Windows.Forms.Label()
        Me.pscale = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.IlerPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'IlerPanel1
        '
        Me.IlerPanel1.Borde = 2
        Me.IlerPanel1.Controls.Add(Me.TableLayoutPanel2)
        Me.IlerPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IlerPanel1.Location = New System.Drawing.Point(3, 60)
        Me.IlerPanel1.Name = "IlerPanel1"
        Me.IlerPanel1.Padding = New System.Windows.Forms.Padding(5, 20, 5, 5)
        Me.IlerPanel1.Size = New System.Drawing.Size(1002, 498)
        Me.IlerPanel1.TabIndex = 0
        Me.IlerPanel1.Titulo = "Rutas"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.ibruta, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel3, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.licon, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ltitulo, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ibexit, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cbtipo, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.ibsave, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.lruta, 1, 2)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(5, 20)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(15)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 5
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(992, 473)
        Me.TableLayoutPanel2.TabIndex = 209
        '
        'ibruta
        '
        Me.ibruta.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.ibruta.BorderRadius = 0
        Me.ibruta.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.ibruta.ColorGeneral = System.Drawing.Color.Orange
        Me.ibruta.FlatAppearance.BorderSize = 0
        Me.ibruta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ibruta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ibruta.ForeColor = System.Drawing.Color.Orange
        Me.ibruta.IconFont = New System.Drawing.Font("リコーMono", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ibruta.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ibruta.IconForePosition = New System.Drawing.Point(0, 0)
        Me.ibruta.IconForeText = "Salir"
        Me.ibruta.IconText = ""
        Me.ibruta.Location = New System.Drawing.Point(835, 123)
        Me.ibruta.Name = "ibruta"
        Me.ibruta.Size = New System.Drawing.Size(74, 74)
        Me.ibruta.TabIndex = 202
        Me.ibruta.Text = "Seleccione Ruta"
        Me.ibruta.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ibruta.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 6
        Me.TableLayoutPanel2.SetColumnSpan(Me.TableLayoutPanel3, 4)
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.cbtable, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.ibcelladd, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.PropertyGrid1, 4, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.lbcelda, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.ibcelldel, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cbCol, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel1, 4, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.ibidadd, 5, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cblibre, 4, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 203)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(986, 267)
        Me.TableLayoutPanel3.TabIndex = 211
        '
        'cbtable
        '
        Me.cbtable.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbtable.FormattingEnabled = True
        Me.cbtable.Location = New System.Drawing.Point(3, 3)
        Me.cbtable.Name = "cbtable"
        Me.cbtable.Size = New System.Drawing.Size(407, 28)
        Me.cbtable.TabIndex = 210
        '
        'ibcelladd
        '
        Me.ibcelladd.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.ibcelladd.BorderRadius = 0
        Me.ibcelladd.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.ibcelladd.ColorGeneral = System.Drawing.Color.YellowGreen
        Me.ibcelladd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ibcelladd.FlatAppearance.BorderSize = 0
        Me.ibcelladd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ibcelladd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ibcelladd.ForeColor = System.Drawing.Color.YellowGreen
        Me.ibcelladd.IconFont = New System.Drawing.Font("リコーMono", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ibcelladd.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ibcelladd.IconForePosition = New System.Drawing.Point(0, 0)
        Me.ibcelladd.IconForeText = "Salir"
        Me.ibcelladd.IconText = ""
        Me.ibcelladd.Location = New System.Drawing.Point(416, 3)
        Me.ibcelladd.Name = "ibcelladd"
        Me.TableLayoutPanel3.SetRowSpan(Me.ibcelladd, 2)
        Me.ibcelladd.Size = New System.Drawing.Size(34, 62)
        Me.ibcelladd.TabIndex = 203
        Me.ibcelladd.Text = "..."
        Me.ibcelladd.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ibcelladd.UseVisualStyleBackColor = False
        '
        'PropertyGrid1
        '
        Me.PropertyGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PropertyGrid1.HelpVisible = False
        Me.PropertyGrid1.LargeButtons = True
        Me.PropertyGrid1.Location = New System.Drawing.Point(536, 71)
        Me.PropertyGrid1.Name = "PropertyGrid1"
        Me.PropertyGrid1.Size = New System.Drawing.Size(407, 193)
        Me.PropertyGrid1.TabIndex = 206
        '
        'lbcelda
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.lbcelda, 4)
        Me.lbcelda.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbcelda.FormattingEnabled = True
        Me.lbcelda.ItemHeight = 20
        Me.lbcelda.Location = New System.Drawing.Point(3, 71)
        Me.lbcelda.Name = "lbcelda"
        Me.lbcelda.Size = New System.Drawing.Size(527, 193)
        Me.lbcelda.TabIndex = 199
        '
        'ibcelldel
        '
        Me.ibcelldel.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.ibcelldel.BorderRadius = 0
        Me.ibcelldel.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.ibcelldel.ColorGeneral = System.Drawing.Color.Red
        Me.ibcelldel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ibcelldel.FlatAppearance.BorderSize = 0
        Me.ibcelldel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ibcelldel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ibcelldel.ForeColor = System.Drawing.Color.Red
        Me.ibcelldel.IconFont = New System.Drawing.Font("リコーMono", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ibcelldel.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ibcelldel.IconForePosition = New System.Drawing.Point(0, 0)
        Me.ibcelldel.IconForeText = "Salir"
        Me.ibcelldel.IconText = ""
        Me.ibcelldel.Location = New System.Drawing.Point(496, 3)
        Me.ibcelldel.Name = "ibcelldel"
        Me.TableLayoutPanel3.SetRowSpan(Me.ibcelldel, 2)
        Me.ibcelldel.Size = New System.Drawing.Size(34, 62)
        Me.ibcelldel.TabIndex = 204
        Me.ibcelldel.Text = "..."
        Me.ibcelldel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ibcelldel.UseVisualStyleBackColor = False
        '
        'cbCol
        '
        Me.cbCol.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbCol.FormattingEnabled = True
        Me.cbCol.Location = New System.Drawing.Point(3, 37)
        Me.cbCol.Name = "cbCol"
        Me.cbCol.Size = New System.Drawing.Size(407, 28)
        Me.cbCol.TabIndex = 205
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(536, 37)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(88, 25)
        Me.Panel1.TabIndex = 211
        '
        'ibidadd
        '
        Me.ibidadd.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.ibidadd.BorderRadius = 0
        Me.ibidadd.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.ibidadd.ColorGeneral = System.Drawing.Color.YellowGreen
        Me.ibidadd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ibidadd.FlatAppearance.BorderSize = 0
        Me.ibidadd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ibidadd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ibidadd.ForeColor = System.Drawing.Color.YellowGreen
        Me.ibidadd.IconFont = New System.Drawing.Font("リコーMono", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ibidadd.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ibidadd.IconForePosition = New System.Drawing.Point(0, 0)
        Me.ibidadd.IconForeText = "Salir"
        Me.ibidadd.IconText = ""
        Me.ibidadd.Location = New System.Drawing.Point(949, 3)
        Me.ibidadd.Name = "ibidadd"
        Me.TableLayoutPanel3.SetRowSpan(Me.ibidadd, 2)
        Me.ibidadd.Size = New System.Drawing.Size(34, 62)
        Me.ibidadd.TabIndex = 204
        Me.ibidadd.Text = "..."
        Me.ibidadd.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ibidadd.UseVisualStyleBackColor = False
        '
        'cblibre
        '
        Me.cblibre.Dock = System.Windows.Forms.DockStyle.Top
        Me.cblibre.FormattingEnabled = True
        Me.cblibre.Location = New System.Drawing.Point(536, 3)
        Me.cblibre.Name = "cblibre"
        Me.cblibre.Size = New System.Drawing.Size(407, 28)
        Me.cblibre.TabIndex = 212
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Location = New System.Drawing.Point(3, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 40)
        Me.Label1.TabIndex = 210
        Me.Label1.Text = "Tipo"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'licon
        '
        Me.licon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.licon.Font = New System.Drawing.Font("リコーMono", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.licon.Location = New System.Drawing.Point(3, 0)
        Me.licon.Name = "licon"
        Me.licon.Size = New System.Drawing.Size(144, 80)
        Me.licon.TabIndex = 198
        Me.licon.Text = ""
        Me.licon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ltitulo
        '
        Me.ltitulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.ltitulo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ltitulo.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ltitulo.ForeColor = System.Drawing.Color.White
        Me.ltitulo.Location = New System.Drawing.Point(150, 0)
        Me.ltitulo.Margin = New System.Windows.Forms.Padding(0)
        Me.ltitulo.Name = "ltitulo"
        Me.ltitulo.Size = New System.Drawing.Size(682, 80)
        Me.ltitulo.TabIndex = 197
        Me.ltitulo.Text = "Nueva Ruta"
        Me.ltitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ibexit
        '
        Me.ibexit.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.ibexit.BorderRadius = 0
        Me.ibexit.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.ibexit.ColorGeneral = System.Drawing.Color.Red
        Me.ibexit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ibexit.FlatAppearance.BorderSize = 0
        Me.ibexit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ibexit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ibexit.ForeColor = System.Drawing.Color.Red
        Me.ibexit.IconFont = New System.Drawing.Font("リコーMono", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ibexit.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ibexit.IconForePosition = New System.Drawing.Point(0, 0)
        Me.ibexit.IconForeText = "Salir"
        Me.ibexit.IconText = ""
        Me.ibexit.Location = New System.Drawing.Point(915, 3)
        Me.ibexit.Name = "ibexit"
        Me.ibexit.Size = New System.Drawing.Size(74, 74)
        Me.ibexit.TabIndex = 207
        Me.ibexit.Text = "Salir"
        Me.ibexit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ibexit.UseVisualStyleBackColor = False
        '
        'cbtipo
        '
        Me.cbtipo.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbtipo.FormattingEnabled = True
        Me.cbtipo.Items.AddRange(New Object() {"Tipo 1", "Tipo 2", "Tipo 3", "Tipo 4"})
        Me.cbtipo.Location = New System.Drawing.Point(153, 83)
        Me.cbtipo.Name = "cbtipo"
        Me.cbtipo.Size = New System.Drawing.Size(676, 28)
        Me.cbtipo.TabIndex = 211
        '
        'ibsave
        '
        Me.ibsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.ibsave.BorderRadius = 0
        Me.ibsave.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.ibsave.ColorGeneral = System.Drawing.Color.YellowGreen
        Me.ibsave.FlatAppearance.BorderSize = 0
        Me.ibsave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ibsave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ibsave.ForeColor = System.Drawing.Color.YellowGreen
        Me.ibsave.IconFont = New System.Drawing.Font("リコーMono", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ibsave.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ibsave.IconForePosition = New System.Drawing.Point(0, 0)
        Me.ibsave.IconForeText = "Salir"
        Me.ibsave.IconText = ""
        Me.ibsave.Location = New System.Drawing.Point(835, 3)
        Me.ibsave.Name = "ibsave"
        Me.ibsave.Size = New System.Drawing.Size(74, 74)
        Me.ibsave.TabIndex = 201
        Me.ibsave.Text = "Añadir"
        Me.ibsave.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ibsave.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Location = New System.Drawing.Point(3, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 80)
        Me.Label2.TabIndex = 212
        Me.Label2.Text = "Ruta"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lruta
        '
        Me.lruta.AutoSize = True
        Me.lruta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lruta.Location = New System.Drawing.Point(153, 120)
        Me.lruta.Name = "lruta"
        Me.lruta.Size = New System.Drawing.Size(676, 80)
        Me.lruta.TabIndex = 213
        Me.lruta.Text = "*"
        Me.lruta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pscale
        '
        Me.pscale.Location = New System.Drawing.Point(3, 3)
        Me.pscale.Name = "pscale"
        Me.pscale.Size = New System.Drawing.Size(300, 51)
        Me.pscale.TabIndex = 1
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.pscale, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.IlerPanel1, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1008, 561)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'frmInOut
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 561)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmInOut"
        Me.Text = "frmInOut"
        Me.IlerPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents IlerPanel1 As FenneRel.garreniaPanel
    Friend WithEvents pscale As Panel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents licon As Label
    Friend WithEvents ltitulo As Label
    Friend WithEvents ibexit As garreniaBoton
    Friend WithEvents PropertyGrid1 As PropertyGrid
    Friend WithEvents cbCol As ComboBox
    Friend WithEvents ibcelldel As garreniaBoton
    Friend WithEvents ibcelladd As garreniaBoton
    Friend WithEvents lbcelda As ListBox
    Friend WithEvents ibsave As garreniaBoton
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents cbtable As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents cbtipo As ComboBox
    Friend WithEvents ibruta As garreniaBoton
    Friend WithEvents Label2 As Label
    Friend WithEvents lruta As Label
    Friend WithEvents ibidadd As garreniaBoton
    Friend WithEvents Panel1 As Panel
    Friend WithEvents cblibre As ComboBox
End Class
