<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEdicionReportes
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
        Me.IlerPanel1 = New garreniaPanel()
        Me.ibEditar = New garreniaBoton()
        Me.IlerBoton4 = New garreniaBoton()
        Me.IlerBoton3 = New garreniaBoton()
        Me.ttitulo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.IlerBoton1 = New garreniaBoton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ipTabla = New garreniaPanel()
        Me.PropertyGrid1 = New System.Windows.Forms.PropertyGrid()
        Me.cbCol = New System.Windows.Forms.ComboBox()
        Me.ibcelldel = New garreniaBoton()
        Me.ibcelladd = New garreniaBoton()
        Me.lbcelda = New System.Windows.Forms.ListBox()
        Me.ibsave = New garreniaBoton()
        Me.cbtablas = New System.Windows.Forms.ComboBox()
        Me.IlerPanel1.SuspendLayout()
        Me.ipTabla.SuspendLayout()
        Me.SuspendLayout()
        '
        'IlerPanel1
        '
        Me.IlerPanel1.Borde = 2
        Me.IlerPanel1.Controls.Add(Me.ibEditar)
        Me.IlerPanel1.Controls.Add(Me.IlerBoton4)
        Me.IlerPanel1.Controls.Add(Me.IlerBoton3)
        Me.IlerPanel1.Controls.Add(Me.ttitulo)
        Me.IlerPanel1.Controls.Add(Me.Label2)
        Me.IlerPanel1.Controls.Add(Me.IlerBoton1)
        Me.IlerPanel1.Controls.Add(Me.Label1)
        Me.IlerPanel1.Controls.Add(Me.ipTabla)
        Me.IlerPanel1.Controls.Add(Me.cbtablas)
        Me.IlerPanel1.Location = New System.Drawing.Point(12, 14)
        Me.IlerPanel1.Name = "IlerPanel1"
        Me.IlerPanel1.Size = New System.Drawing.Size(868, 572)
        Me.IlerPanel1.TabIndex = 1
        Me.IlerPanel1.Titulo = "Edición de reportes"
        '
        'ibEditar
        '
        Me.ibEditar.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.ibEditar.BorderRadius = 0
        Me.ibEditar.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.ibEditar.ColorGeneral = System.Drawing.Color.Orange
        Me.ibEditar.FlatAppearance.BorderSize = 0
        Me.ibEditar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ibEditar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ibEditar.ForeColor = System.Drawing.Color.Orange
        Me.ibEditar.IconFont = New System.Drawing.Font("Material Design Icons", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ibEditar.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ibEditar.IconForePosition = New System.Drawing.Point(0, 0)
        Me.ibEditar.IconForeText = "Label"
        Me.ibEditar.IconText = ""
        Me.ibEditar.Location = New System.Drawing.Point(551, 12)
        Me.ibEditar.Name = "ibEditar"
        Me.ibEditar.Size = New System.Drawing.Size(80, 80)
        Me.ibEditar.TabIndex = 13
        Me.ibEditar.Text = "Propiedades"
        Me.ibEditar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ibEditar.UseVisualStyleBackColor = False
        '
        'IlerBoton4
        '
        Me.IlerBoton4.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.IlerBoton4.BorderRadius = 0
        Me.IlerBoton4.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.IlerBoton4.ColorGeneral = System.Drawing.Color.Red
        Me.IlerBoton4.FlatAppearance.BorderSize = 0
        Me.IlerBoton4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.IlerBoton4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IlerBoton4.ForeColor = System.Drawing.Color.Red
        Me.IlerBoton4.IconFont = New System.Drawing.Font("Material Design Icons", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IlerBoton4.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IlerBoton4.IconForePosition = New System.Drawing.Point(0, 0)
        Me.IlerBoton4.IconForeText = "Label"
        Me.IlerBoton4.IconText = ""
        Me.IlerBoton4.Location = New System.Drawing.Point(768, 12)
        Me.IlerBoton4.Name = "IlerBoton4"
        Me.IlerBoton4.Size = New System.Drawing.Size(80, 80)
        Me.IlerBoton4.TabIndex = 20
        Me.IlerBoton4.Text = "Atrás"
        Me.IlerBoton4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.IlerBoton4.UseVisualStyleBackColor = False
        '
        'IlerBoton3
        '
        Me.IlerBoton3.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.IlerBoton3.BorderRadius = 0
        Me.IlerBoton3.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.IlerBoton3.ColorGeneral = System.Drawing.Color.Red
        Me.IlerBoton3.FlatAppearance.BorderSize = 0
        Me.IlerBoton3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.IlerBoton3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IlerBoton3.ForeColor = System.Drawing.Color.Red
        Me.IlerBoton3.IconFont = New System.Drawing.Font("Material Design Icons", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IlerBoton3.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IlerBoton3.IconForePosition = New System.Drawing.Point(0, 0)
        Me.IlerBoton3.IconForeText = "Label"
        Me.IlerBoton3.IconText = ""
        Me.IlerBoton3.Location = New System.Drawing.Point(637, 12)
        Me.IlerBoton3.Name = "IlerBoton3"
        Me.IlerBoton3.Size = New System.Drawing.Size(80, 80)
        Me.IlerBoton3.TabIndex = 12
        Me.IlerBoton3.Text = "Cancelar "
        Me.IlerBoton3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.IlerBoton3.UseVisualStyleBackColor = False
        '
        'ttitulo
        '
        Me.ttitulo.Location = New System.Drawing.Point(82, 66)
        Me.ttitulo.Name = "ttitulo"
        Me.ttitulo.Size = New System.Drawing.Size(377, 26)
        Me.ttitulo.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 20)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Título"
        '
        'IlerBoton1
        '
        Me.IlerBoton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.IlerBoton1.BorderRadius = 0
        Me.IlerBoton1.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.IlerBoton1.ColorGeneral = System.Drawing.Color.YellowGreen
        Me.IlerBoton1.FlatAppearance.BorderSize = 0
        Me.IlerBoton1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.IlerBoton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IlerBoton1.ForeColor = System.Drawing.Color.YellowGreen
        Me.IlerBoton1.IconFont = New System.Drawing.Font("Material Design Icons", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IlerBoton1.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IlerBoton1.IconForePosition = New System.Drawing.Point(0, 0)
        Me.IlerBoton1.IconForeText = "Label"
        Me.IlerBoton1.IconText = ""
        Me.IlerBoton1.Location = New System.Drawing.Point(465, 12)
        Me.IlerBoton1.Name = "IlerBoton1"
        Me.IlerBoton1.Size = New System.Drawing.Size(80, 80)
        Me.IlerBoton1.TabIndex = 80
        Me.IlerBoton1.Text = "Vista previa"
        Me.IlerBoton1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.IlerBoton1.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 20)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Tablas"
        '
        'ipTabla
        '
        Me.ipTabla.Borde = 2
        Me.ipTabla.Controls.Add(Me.PropertyGrid1)
        Me.ipTabla.Controls.Add(Me.cbCol)
        Me.ipTabla.Controls.Add(Me.ibcelldel)
        Me.ipTabla.Controls.Add(Me.ibcelladd)
        Me.ipTabla.Controls.Add(Me.lbcelda)
        Me.ipTabla.Controls.Add(Me.ibsave)
        Me.ipTabla.Location = New System.Drawing.Point(16, 98)
        Me.ipTabla.Name = "ipTabla"
        Me.ipTabla.Size = New System.Drawing.Size(842, 462)
        Me.ipTabla.TabIndex = 1
        Me.ipTabla.Titulo = "Label"
        Me.ipTabla.Visible = False
        '
        'PropertyGrid1
        '
        Me.PropertyGrid1.HelpVisible = False
        Me.PropertyGrid1.LargeButtons = True
        Me.PropertyGrid1.Location = New System.Drawing.Point(368, 42)
        Me.PropertyGrid1.Name = "PropertyGrid1"
        Me.PropertyGrid1.Size = New System.Drawing.Size(313, 410)
        Me.PropertyGrid1.TabIndex = 17
        '
        'cbCol
        '
        Me.cbCol.FormattingEnabled = True
        Me.cbCol.Location = New System.Drawing.Point(29, 48)
        Me.cbCol.Name = "cbCol"
        Me.cbCol.Size = New System.Drawing.Size(235, 28)
        Me.cbCol.TabIndex = 16
        '
        'ibcelldel
        '
        Me.ibcelldel.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.ibcelldel.BorderRadius = 0
        Me.ibcelldel.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.ibcelldel.ColorGeneral = System.Drawing.Color.Red
        Me.ibcelldel.FlatAppearance.BorderSize = 0
        Me.ibcelldel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ibcelldel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ibcelldel.ForeColor = System.Drawing.Color.Red
        Me.ibcelldel.IconFont = New System.Drawing.Font("Material Design Icons", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ibcelldel.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ibcelldel.IconForePosition = New System.Drawing.Point(0, 0)
        Me.ibcelldel.IconForeText = "Label"
        Me.ibcelldel.IconText = ""
        Me.ibcelldel.Location = New System.Drawing.Point(316, 38)
        Me.ibcelldel.Name = "ibcelldel"
        Me.ibcelldel.Size = New System.Drawing.Size(46, 46)
        Me.ibcelldel.TabIndex = 14
        Me.ibcelldel.UseVisualStyleBackColor = False
        '
        'ibcelladd
        '
        Me.ibcelladd.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.ibcelladd.BorderRadius = 0
        Me.ibcelladd.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.ibcelladd.ColorGeneral = System.Drawing.Color.YellowGreen
        Me.ibcelladd.FlatAppearance.BorderSize = 0
        Me.ibcelladd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ibcelladd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ibcelladd.ForeColor = System.Drawing.Color.YellowGreen
        Me.ibcelladd.IconFont = New System.Drawing.Font("Material Design Icons", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ibcelladd.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ibcelladd.IconForePosition = New System.Drawing.Point(0, 0)
        Me.ibcelladd.IconForeText = "Label"
        Me.ibcelladd.IconText = ""
        Me.ibcelladd.Location = New System.Drawing.Point(267, 39)
        Me.ibcelladd.Margin = New System.Windows.Forms.Padding(0)
        Me.ibcelladd.Name = "ibcelladd"
        Me.ibcelladd.Size = New System.Drawing.Size(46, 46)
        Me.ibcelladd.TabIndex = 13
        Me.ibcelladd.UseVisualStyleBackColor = False
        '
        'lbcelda
        '
        Me.lbcelda.FormattingEnabled = True
        Me.lbcelda.ItemHeight = 20
        Me.lbcelda.Location = New System.Drawing.Point(29, 88)
        Me.lbcelda.Name = "lbcelda"
        Me.lbcelda.Size = New System.Drawing.Size(333, 364)
        Me.lbcelda.TabIndex = 1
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
        Me.ibsave.IconFont = New System.Drawing.Font("Material Design Icons", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ibsave.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ibsave.IconForePosition = New System.Drawing.Point(0, 0)
        Me.ibsave.IconForeText = "Label"
        Me.ibsave.IconText = ""
        Me.ibsave.Location = New System.Drawing.Point(752, 372)
        Me.ibsave.Name = "ibsave"
        Me.ibsave.Size = New System.Drawing.Size(80, 80)
        Me.ibsave.TabIndex = 12
        Me.ibsave.Text = "añadir"
        Me.ibsave.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ibsave.UseVisualStyleBackColor = False
        '
        'cbtablas
        '
        Me.cbtablas.FormattingEnabled = True
        Me.cbtablas.Location = New System.Drawing.Point(82, 32)
        Me.cbtablas.Name = "cbtablas"
        Me.cbtablas.Size = New System.Drawing.Size(377, 28)
        Me.cbtablas.TabIndex = 15
        '
        'frmEdicionReportes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(889, 595)
        Me.Controls.Add(Me.IlerPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmEdicionReportes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmEdicionReportes"
        Me.IlerPanel1.ResumeLayout(False)
        Me.IlerPanel1.PerformLayout()
        Me.ipTabla.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents IlerPanel1 As garreniaPanel
    Friend WithEvents ipTabla As garreniaPanel
    Friend WithEvents lbcelda As ListBox
    Friend WithEvents ibEditar As garreniaBoton
    Friend WithEvents IlerBoton3 As garreniaBoton
    Friend WithEvents IlerBoton1 As garreniaBoton
    Friend WithEvents ibsave As garreniaBoton
    Friend WithEvents ibcelldel As garreniaBoton
    Friend WithEvents ibcelladd As garreniaBoton
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents cbtablas As ComboBox
    Friend WithEvents ttitulo As TextBox
    Friend WithEvents cbCol As ComboBox
    Friend WithEvents IlerBoton4 As garreniaBoton
    Friend WithEvents PropertyGrid1 As PropertyGrid
End Class
