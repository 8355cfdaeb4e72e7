<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUtilImportacion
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lrelations = New System.Windows.Forms.Label()
        Me.ltitulo = New System.Windows.Forms.Label()
        Me.pbOk = New System.Windows.Forms.PictureBox()
        Me.pbExit = New System.Windows.Forms.PictureBox()
        Me.listTablas = New System.Windows.Forms.CheckedListBox()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.pbtabla = New System.Windows.Forms.ProgressBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.linfo = New System.Windows.Forms.Label()
        CType(Me.pbOk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbExit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lrelations
        '
        Me.lrelations.AutoSize = True
        Me.lrelations.Location = New System.Drawing.Point(659, 155)
        Me.lrelations.Name = "lrelations"
        Me.lrelations.Size = New System.Drawing.Size(0, 20)
        Me.lrelations.TabIndex = 145
        '
        'ltitulo
        '
        Me.ltitulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.ltitulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ltitulo.Font = New System.Drawing.Font("Segoe UI", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ltitulo.ForeColor = System.Drawing.Color.White
        Me.ltitulo.Location = New System.Drawing.Point(17, 11)
        Me.ltitulo.Margin = New System.Windows.Forms.Padding(22, 23, 22, 23)
        Me.ltitulo.Name = "ltitulo"
        Me.ltitulo.Size = New System.Drawing.Size(906, 54)
        Me.ltitulo.TabIndex = 137
        Me.ltitulo.Text = "IMPORTACIÓN V6 -> V7 "
        Me.ltitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbOk
        '
        Me.pbOk.BackgroundImage = Global.FenneRel.My.Resources.Resources.ok80
        Me.pbOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbOk.Location = New System.Drawing.Point(284, 76)
        Me.pbOk.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pbOk.Name = "pbOk"
        Me.pbOk.Size = New System.Drawing.Size(54, 54)
        Me.pbOk.TabIndex = 139
        Me.pbOk.TabStop = False
        '
        'pbExit
        '
        Me.pbExit.BackgroundImage = Global.FenneRel.My.Resources.Resources.exit80
        Me.pbExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbExit.Location = New System.Drawing.Point(928, 11)
        Me.pbExit.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pbExit.Name = "pbExit"
        Me.pbExit.Size = New System.Drawing.Size(54, 54)
        Me.pbExit.TabIndex = 138
        Me.pbExit.TabStop = False
        '
        'listTablas
        '
        Me.listTablas.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.listTablas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.listTablas.ForeColor = System.Drawing.Color.White
        Me.listTablas.FormattingEnabled = True
        Me.listTablas.Location = New System.Drawing.Point(17, 76)
        Me.listTablas.Name = "listTablas"
        Me.listTablas.Size = New System.Drawing.Size(231, 569)
        Me.listTablas.TabIndex = 147
        '
        'dgv
        '
        Me.dgv.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.dgv.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Orange
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgv.Location = New System.Drawing.Point(284, 137)
        Me.dgv.Name = "dgv"
        Me.dgv.Size = New System.Drawing.Size(698, 571)
        Me.dgv.TabIndex = 148
        '
        'pbtabla
        '
        Me.pbtabla.Location = New System.Drawing.Point(345, 76)
        Me.pbtabla.Name = "pbtabla"
        Me.pbtabla.Size = New System.Drawing.Size(637, 25)
        Me.pbtabla.Step = 1
        Me.pbtabla.TabIndex = 150
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 659)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(225, 20)
        Me.Label1.TabIndex = 152
        Me.Label1.Text = "Fecha inicio HDC ultimas facturas"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(21, 682)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(227, 26)
        Me.DateTimePicker1.TabIndex = 153
        '
        'linfo
        '
        Me.linfo.Location = New System.Drawing.Point(345, 104)
        Me.linfo.Name = "linfo"
        Me.linfo.Size = New System.Drawing.Size(637, 24)
        Me.linfo.TabIndex = 154
        Me.linfo.Text = "info"
        '
        'frmUtilImportacion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1008, 725)
        Me.Controls.Add(Me.linfo)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pbtabla)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.listTablas)
        Me.Controls.Add(Me.lrelations)
        Me.Controls.Add(Me.ltitulo)
        Me.Controls.Add(Me.pbExit)
        Me.Controls.Add(Me.pbOk)
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmUtilImportacion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Importar desde Bririno v6"
        CType(Me.pbOk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbExit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lrelations As Label
    Friend WithEvents ltitulo As Label
    Friend WithEvents pbOk As PictureBox
    Friend WithEvents pbExit As PictureBox
    Friend WithEvents listTablas As CheckedListBox
    Friend WithEvents dgv As DataGridView
    Friend WithEvents pbtabla As ProgressBar
    Friend WithEvents Label1 As Label
    Friend WithEvents DateTimePicker1 As DateTimePicker
    Friend WithEvents linfo As Label
End Class
