<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPick2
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
		Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPick2))
		Me.General = New garreniaPanel()
		Me.Panel3 = New System.Windows.Forms.Panel()
		Me.banterior = New garreniaBoton()
		Me.bpriimero = New garreniaBoton()
		Me.bsiguiente = New garreniaBoton()
		Me.bultimo = New garreniaBoton()
		Me.bcancel = New garreniaBoton()
		Me.bok = New garreniaBoton()
		Me.dg = New System.Windows.Forms.DataGridView()
		Me.Panel1 = New System.Windows.Forms.Panel()
		Me.cbtoseek = New garreniaCombo()
		Me.tbtseek = New garreniaTextBox()
		Me.Panel2 = New System.Windows.Forms.Panel()
		Me.licono = New System.Windows.Forms.Label()
		Me.etiTitulo = New System.Windows.Forms.Label()
		Me.General.SuspendLayout()
		Me.Panel3.SuspendLayout()
		CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Panel1.SuspendLayout()
		Me.Panel2.SuspendLayout()
		Me.SuspendLayout()
		'
		'General
		'
		Me.General.Borde = 2
		Me.General.ColorBorde = System.Drawing.SystemColors.InactiveBorder
		Me.General.Controls.Add(Me.Panel3)
		Me.General.Controls.Add(Me.Panel1)
		Me.General.Controls.Add(Me.Panel2)
		Me.General.Location = New System.Drawing.Point(10, 12)
		Me.General.Name = "General"
		Me.General.Size = New System.Drawing.Size(979, 732)
		Me.General.TabIndex = 27
		Me.General.Titulo = ""
		'
		'Panel3
		'
		Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer))
		Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.Panel3.Controls.Add(Me.banterior)
		Me.Panel3.Controls.Add(Me.bpriimero)
		Me.Panel3.Controls.Add(Me.bsiguiente)
		Me.Panel3.Controls.Add(Me.bultimo)
		Me.Panel3.Controls.Add(Me.bcancel)
		Me.Panel3.Controls.Add(Me.bok)
		Me.Panel3.Controls.Add(Me.dg)
		Me.Panel3.Location = New System.Drawing.Point(5, 116)
		Me.Panel3.Name = "Panel3"
		Me.Panel3.Size = New System.Drawing.Size(980, 598)
		Me.Panel3.TabIndex = 19
		'
		'banterior
		'
		Me.banterior.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.banterior.ColorForeIcon = System.Drawing.SystemColors.ControlDark
		Me.banterior.ColorGeneral = System.Drawing.SystemColors.ControlText
		Me.banterior.ColorResalte = System.Drawing.SystemColors.ActiveBorder
		Me.banterior.ColorShadow = System.Drawing.SystemColors.ButtonShadow
		Me.banterior.FlatAppearance.BorderSize = 0
		Me.banterior.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.banterior.ForeColor = System.Drawing.SystemColors.ControlText
		Me.banterior.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.banterior.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.banterior.IconForePosition = New System.Drawing.Point(0, 0)
		Me.banterior.IconForeText = ""
		Me.banterior.IconText = ""
		Me.banterior.Location = New System.Drawing.Point(886, 108)
		Me.banterior.Name = "banterior"
		Me.banterior.PositionOfShadowX = 2
		Me.banterior.PositionOfShadowY = 2
		Me.banterior.Size = New System.Drawing.Size(80, 80)
		Me.banterior.TabIndex = 25
		Me.banterior.Text = "GarreniaBoton7"
		Me.banterior.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.banterior.UseVisualStyleBackColor = False
		'
		'bpriimero
		'
		Me.bpriimero.ColorForeIcon = System.Drawing.SystemColors.ControlDark
		Me.bpriimero.ColorGeneral = System.Drawing.SystemColors.ControlText
		Me.bpriimero.ColorResalte = System.Drawing.SystemColors.ActiveBorder
		Me.bpriimero.ColorShadow = System.Drawing.SystemColors.ButtonShadow
		Me.bpriimero.FlatAppearance.BorderSize = 0
		Me.bpriimero.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.bpriimero.ForeColor = System.Drawing.SystemColors.ControlText
		Me.bpriimero.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.bpriimero.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.bpriimero.IconForePosition = New System.Drawing.Point(0, 0)
		Me.bpriimero.IconForeText = ""
		Me.bpriimero.IconText = ""
		Me.bpriimero.Location = New System.Drawing.Point(886, 15)
		Me.bpriimero.Name = "bpriimero"
		Me.bpriimero.PositionOfShadowX = 2
		Me.bpriimero.PositionOfShadowY = 2
		Me.bpriimero.Size = New System.Drawing.Size(80, 80)
		Me.bpriimero.TabIndex = 24
		Me.bpriimero.Text = "GarreniaBoton6"
		Me.bpriimero.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.bpriimero.UseVisualStyleBackColor = True
		'
		'bsiguiente
		'
		Me.bsiguiente.ColorForeIcon = System.Drawing.SystemColors.ControlDark
		Me.bsiguiente.ColorGeneral = System.Drawing.SystemColors.ControlText
		Me.bsiguiente.ColorResalte = System.Drawing.SystemColors.ActiveBorder
		Me.bsiguiente.ColorShadow = System.Drawing.SystemColors.ButtonShadow
		Me.bsiguiente.FlatAppearance.BorderSize = 0
		Me.bsiguiente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.bsiguiente.ForeColor = System.Drawing.SystemColors.ControlText
		Me.bsiguiente.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.bsiguiente.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.bsiguiente.IconForePosition = New System.Drawing.Point(0, 0)
		Me.bsiguiente.IconForeText = ""
		Me.bsiguiente.IconText = ""
		Me.bsiguiente.Location = New System.Drawing.Point(886, 201)
		Me.bsiguiente.Name = "bsiguiente"
		Me.bsiguiente.PositionOfShadowX = 2
		Me.bsiguiente.PositionOfShadowY = 2
		Me.bsiguiente.Size = New System.Drawing.Size(80, 80)
		Me.bsiguiente.TabIndex = 23
		Me.bsiguiente.Text = "GarreniaBoton5"
		Me.bsiguiente.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.bsiguiente.UseVisualStyleBackColor = True
		'
		'bultimo
		'
		Me.bultimo.ColorForeIcon = System.Drawing.SystemColors.ControlDark
		Me.bultimo.ColorGeneral = System.Drawing.SystemColors.ControlText
		Me.bultimo.ColorResalte = System.Drawing.SystemColors.ActiveBorder
		Me.bultimo.ColorShadow = System.Drawing.SystemColors.ButtonShadow
		Me.bultimo.FlatAppearance.BorderSize = 0
		Me.bultimo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.bultimo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.bultimo.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.bultimo.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.bultimo.IconForePosition = New System.Drawing.Point(0, 0)
		Me.bultimo.IconForeText = ""
		Me.bultimo.IconText = ""
		Me.bultimo.Location = New System.Drawing.Point(886, 294)
		Me.bultimo.Name = "bultimo"
		Me.bultimo.PositionOfShadowX = 2
		Me.bultimo.PositionOfShadowY = 2
		Me.bultimo.Size = New System.Drawing.Size(80, 80)
		Me.bultimo.TabIndex = 22
		Me.bultimo.Text = "GarreniaBoton4"
		Me.bultimo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.bultimo.UseVisualStyleBackColor = True
		'
		'bcancel
		'
		Me.bcancel.ColorForeIcon = System.Drawing.SystemColors.ControlDark
		Me.bcancel.ColorGeneral = System.Drawing.SystemColors.ControlText
		Me.bcancel.ColorResalte = System.Drawing.SystemColors.ActiveBorder
		Me.bcancel.ColorShadow = System.Drawing.SystemColors.ButtonShadow
		Me.bcancel.FlatAppearance.BorderSize = 0
		Me.bcancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.bcancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.bcancel.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.bcancel.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.bcancel.IconForePosition = New System.Drawing.Point(0, 0)
		Me.bcancel.IconForeText = ""
		Me.bcancel.IconText = ""
		Me.bcancel.Location = New System.Drawing.Point(886, 394)
		Me.bcancel.Name = "bcancel"
		Me.bcancel.PositionOfShadowX = 2
		Me.bcancel.PositionOfShadowY = 2
		Me.bcancel.Size = New System.Drawing.Size(80, 80)
		Me.bcancel.TabIndex = 21
		Me.bcancel.Text = "GarreniaBoton3"
		Me.bcancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.bcancel.UseVisualStyleBackColor = True
		'
		'bok
		'
		Me.bok.ColorForeIcon = System.Drawing.SystemColors.ControlDark
		Me.bok.ColorGeneral = System.Drawing.SystemColors.ControlText
		Me.bok.ColorResalte = System.Drawing.SystemColors.ActiveBorder
		Me.bok.ColorShadow = System.Drawing.SystemColors.ButtonShadow
		Me.bok.FlatAppearance.BorderSize = 0
		Me.bok.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.bok.ForeColor = System.Drawing.SystemColors.ControlText
		Me.bok.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.bok.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.bok.IconForePosition = New System.Drawing.Point(0, 0)
		Me.bok.IconForeText = ""
		Me.bok.IconText = ""
		Me.bok.Location = New System.Drawing.Point(886, 480)
		Me.bok.Name = "bok"
		Me.bok.PositionOfShadowX = 2
		Me.bok.PositionOfShadowY = 2
		Me.bok.Size = New System.Drawing.Size(80, 80)
		Me.bok.TabIndex = 19
		Me.bok.Text = "GarreniaBoton1"
		Me.bok.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.bok.UseVisualStyleBackColor = True
		'
		'dg
		'
		Me.dg.AllowUserToAddRows = False
		Me.dg.AllowUserToDeleteRows = False
		Me.dg.AllowUserToResizeRows = False
		Me.dg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.dg.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
		DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.dg.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
		Me.dg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle2.BackColor = System.Drawing.Color.Gainsboro
		DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dg.DefaultCellStyle = DataGridViewCellStyle2
		Me.dg.GridColor = System.Drawing.SystemColors.ControlDarkDark
		Me.dg.Location = New System.Drawing.Point(24, 18)
		Me.dg.Name = "dg"
		Me.dg.ReadOnly = True
		Me.dg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.dg.ShowEditingIcon = False
		Me.dg.Size = New System.Drawing.Size(854, 563)
		Me.dg.TabIndex = 14
		'
		'Panel1
		'
		Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.Panel1.Controls.Add(Me.cbtoseek)
		Me.Panel1.Controls.Add(Me.tbtseek)
		Me.Panel1.Location = New System.Drawing.Point(5, 60)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(974, 50)
		Me.Panel1.TabIndex = 17
		'
		'cbtoseek
		'
		Me.cbtoseek.Description = "mi descripcion"
		Me.cbtoseek.DescSpace = 150
		Me.cbtoseek.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbtoseek.ForeColor = System.Drawing.Color.WhiteSmoke
		Me.cbtoseek.IconChar = "X"
		Me.cbtoseek.IconExpant = "v"
		Me.cbtoseek.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbtoseek.Item = CType(resources.GetObject("cbtoseek.Item"), System.Collections.Generic.List(Of String))
		Me.cbtoseek.ItemHeigth = 30
		Me.cbtoseek.Location = New System.Drawing.Point(131, 7)
		Me.cbtoseek.Name = "cbtoseek"
		Me.cbtoseek.SelectedIndex = 0
		Me.cbtoseek.SelectedName = Nothing
		Me.cbtoseek.Size = New System.Drawing.Size(317, 30)
		Me.cbtoseek.TabIndex = 15
		'
		'tbtseek
		'
		Me.tbtseek.Description = "mi descripcion"
		Me.tbtseek.DescSpace = 150
		Me.tbtseek.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.tbtseek.ForeColor = System.Drawing.Color.WhiteSmoke
		Me.tbtseek.IconAction = "X"
		Me.tbtseek.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.tbtseek.IconkeyBoard = "kb"
		Me.tbtseek.IconKeyClose = "^"
		Me.tbtseek.IconKeyDelete = "X"
		Me.tbtseek.IconKeyDeleteAll = "X"
		Me.tbtseek.IconKeyMayus = "Aa"
		Me.tbtseek.Icono = "v"
		Me.tbtseek.KeyBoardShowOnClick = True
		Me.tbtseek.KeyBoardSize = 50
		Me.tbtseek.Location = New System.Drawing.Point(501, 9)
		Me.tbtseek.MaxLength = 0
		Me.tbtseek.Name = "tbtseek"
		Me.tbtseek.Size = New System.Drawing.Size(317, 28)
		Me.tbtseek.TabIndex = 14
		'
		'Panel2
		'
		Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(50, Byte), Integer))
		Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.Panel2.Controls.Add(Me.licono)
		Me.Panel2.Controls.Add(Me.etiTitulo)
		Me.Panel2.Location = New System.Drawing.Point(3, 14)
		Me.Panel2.Name = "Panel2"
		Me.Panel2.Size = New System.Drawing.Size(976, 40)
		Me.Panel2.TabIndex = 18
		'
		'licono
		'
		Me.licono.BackColor = System.Drawing.Color.Transparent
		Me.licono.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.licono.ForeColor = System.Drawing.Color.WhiteSmoke
		Me.licono.Location = New System.Drawing.Point(13, 0)
		Me.licono.Name = "licono"
		Me.licono.Size = New System.Drawing.Size(68, 40)
		Me.licono.TabIndex = 17
		Me.licono.Text = "Label2"
		Me.licono.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'etiTitulo
		'
		Me.etiTitulo.BackColor = System.Drawing.Color.Transparent
		Me.etiTitulo.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.etiTitulo.ForeColor = System.Drawing.Color.WhiteSmoke
		Me.etiTitulo.Location = New System.Drawing.Point(87, 0)
		Me.etiTitulo.Name = "etiTitulo"
		Me.etiTitulo.Size = New System.Drawing.Size(817, 40)
		Me.etiTitulo.TabIndex = 16
		Me.etiTitulo.Text = "Label2"
		Me.etiTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'frmPick2
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(997, 754)
		Me.ControlBox = False
		Me.Controls.Add(Me.General)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Name = "frmPick2"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.General.ResumeLayout(False)
		Me.Panel3.ResumeLayout(False)
		CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Panel1.ResumeLayout(False)
		Me.Panel2.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

	Friend WithEvents General As garreniaPanel
	Friend WithEvents Panel3 As Panel
	Friend WithEvents banterior As garreniaBoton
	Friend WithEvents bpriimero As garreniaBoton
	Friend WithEvents bsiguiente As garreniaBoton
	Friend WithEvents bultimo As garreniaBoton
	Friend WithEvents bcancel As garreniaBoton
	Friend WithEvents bok As garreniaBoton
	Friend WithEvents dg As DataGridView
	Friend WithEvents Panel1 As Panel
	Friend WithEvents cbtoseek As garreniaCombo
	Friend WithEvents tbtseek As garreniaTextBox
	Friend WithEvents Panel2 As Panel
	Friend WithEvents licono As Label
	Friend WithEvents etiTitulo As Label
End Class
