<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPicker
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPicker))
        Me.ltitulo = New System.Windows.Forms.Label()
        Me.dg = New System.Windows.Forms.DataGridView()
        Me.GarreniaPanel1 = New garreniaPanel()
        Me.ebcancel = New garreniaBoton()
        Me.ebok = New garreniaBoton()
        Me.etseek = New garreniaTextBox()
        Me.ecbtoseek = New garreniaCombo()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GarreniaPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ltitulo
        '
        Me.ltitulo.AutoSize = True
        Me.ltitulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.ltitulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ltitulo.Font = New System.Drawing.Font("Webdings", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ltitulo.ForeColor = System.Drawing.Color.White
        Me.ltitulo.Location = New System.Drawing.Point(9, 8)
        Me.ltitulo.Margin = New System.Windows.Forms.Padding(5)
        Me.ltitulo.Name = "ltitulo"
        Me.ltitulo.Size = New System.Drawing.Size(46, 39)
        Me.ltitulo.TabIndex = 16
        Me.ltitulo.Text = "--"
        Me.ltitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dg
        '
        Me.dg.AllowUserToAddRows = False
        Me.dg.AllowUserToDeleteRows = False
        Me.dg.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.dg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Orange
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dg.DefaultCellStyle = DataGridViewCellStyle1
        Me.dg.Location = New System.Drawing.Point(9, 94)
        Me.dg.Name = "dg"
        Me.dg.ReadOnly = True
        Me.dg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg.Size = New System.Drawing.Size(998, 653)
        Me.dg.TabIndex = 18
        '
        'GarreniaPanel1
        '
        Me.GarreniaPanel1.Borde = 2
        Me.GarreniaPanel1.ColorBorde = System.Drawing.SystemColors.InactiveBorder
        Me.GarreniaPanel1.Controls.Add(Me.ebcancel)
        Me.GarreniaPanel1.Controls.Add(Me.dg)
        Me.GarreniaPanel1.Controls.Add(Me.ebok)
        Me.GarreniaPanel1.Controls.Add(Me.etseek)
        Me.GarreniaPanel1.Controls.Add(Me.ecbtoseek)
        Me.GarreniaPanel1.Controls.Add(Me.ltitulo)
        Me.GarreniaPanel1.Location = New System.Drawing.Point(5, 6)
        Me.GarreniaPanel1.Name = "GarreniaPanel1"
        Me.GarreniaPanel1.Size = New System.Drawing.Size(1014, 750)
        Me.GarreniaPanel1.TabIndex = 2
        Me.GarreniaPanel1.Titulo = "--"
        '
        'ebcancel
        '
        Me.ebcancel.BackColor = System.Drawing.Color.Gray
        Me.ebcancel.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.ebcancel.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.ebcancel.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.ebcancel.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.ebcancel.FlatAppearance.BorderSize = 0
        Me.ebcancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ebcancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ebcancel.IconFont = New System.Drawing.Font("Webdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ebcancel.IconForeFont = New System.Drawing.Font("Webdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ebcancel.IconForePosition = New System.Drawing.Point(0, 0)
        Me.ebcancel.IconForeText = "--"
        Me.ebcancel.IconText = "--"
        Me.ebcancel.Location = New System.Drawing.Point(913, 8)
        Me.ebcancel.Name = "ebcancel"
        Me.ebcancel.PositionOfShadowX = 2
        Me.ebcancel.PositionOfShadowY = 2
        Me.ebcancel.Size = New System.Drawing.Size(80, 80)
        Me.ebcancel.TabIndex = 20
        Me.ebcancel.Text = "Cancelar"
        Me.ebcancel.UseVisualStyleBackColor = False
        '
        'ebok
        '
        Me.ebok.BackColor = System.Drawing.Color.Gray
        Me.ebok.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.ebok.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.ebok.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.ebok.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.ebok.FlatAppearance.BorderSize = 0
        Me.ebok.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ebok.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ebok.IconFont = New System.Drawing.Font("Webdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ebok.IconForeFont = New System.Drawing.Font("Webdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ebok.IconForePosition = New System.Drawing.Point(0, 0)
        Me.ebok.IconForeText = "--"
        Me.ebok.IconText = "--"
        Me.ebok.Location = New System.Drawing.Point(816, 8)
        Me.ebok.Name = "ebok"
        Me.ebok.PositionOfShadowX = 2
        Me.ebok.PositionOfShadowY = 2
        Me.ebok.Size = New System.Drawing.Size(80, 80)
        Me.ebok.TabIndex = 19
        Me.ebok.Text = "Aceptar"
        Me.ebok.UseVisualStyleBackColor = False
        '
        'etseek
        '
        Me.etseek.Description = "Filtrar"
        Me.etseek.DescSpace = 150
        Me.etseek.IconAction = "fa-eraser"
        Me.etseek.IconFont = New System.Drawing.Font("Webdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etseek.IconkeyBoard = "fa-reorder"
        Me.etseek.IconKeyClose = "fa-angle-down"
        Me.etseek.IconKeyDelete = "fa-eraser"
        Me.etseek.IconKeyDeleteAll = "fa-eraser"
        Me.etseek.IconKeyMayus = "fa-sort-alpha-asc"
        Me.etseek.Icono = "fa-search"
        Me.etseek.KeyBoardShowOnClick = False
        Me.etseek.KeyBoardSize = 50
        Me.etseek.Location = New System.Drawing.Point(355, 58)
        Me.etseek.MaxLength = 0
        Me.etseek.Name = "etseek"
        Me.etseek.Size = New System.Drawing.Size(455, 19)
        Me.etseek.TabIndex = 18
        '
        'ecbtoseek
        '
        Me.ecbtoseek.Description = "Filtrar"
        Me.ecbtoseek.DescSpace = 150
        Me.ecbtoseek.IconChar = "fa-eraser"
        Me.ecbtoseek.IconExpant = "fa-search"
        Me.ecbtoseek.IconFont = New System.Drawing.Font("Webdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ecbtoseek.Item = New System.Collections.Generic.List(Of String)
        Me.ecbtoseek.ItemHeigth = 30
        Me.ecbtoseek.Location = New System.Drawing.Point(12, 56)
        Me.ecbtoseek.Name = "ecbtoseek"
        Me.ecbtoseek.SelectedIndex = 0
        Me.ecbtoseek.SelectedName = Nothing
        Me.ecbtoseek.Size = New System.Drawing.Size(337, 21)
        Me.ecbtoseek.TabIndex = 17
        '
        'frmpicker
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.Controls.Add(Me.GarreniaPanel1)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmPicker"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmPicker"
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GarreniaPanel1.ResumeLayout(False)
        Me.GarreniaPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ltitulo As Label
    Friend WithEvents dg As DataGridView
    Friend WithEvents GarreniaPanel1 As garreniaPanel
    Friend WithEvents etseek As garreniaTextBox
    Friend WithEvents ecbtoseek As garreniaCombo
    Friend WithEvents ebcancel As garreniaBoton
    Friend WithEvents ebok As garreniaBoton
End Class
