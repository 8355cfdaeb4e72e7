<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FichaVehiculoControlAcceso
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

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.itmatricula = New garreniaTextBox()
        Me.itdescripcion = New garreniaTextBox()
        Me.itempresa = New garreniaTextBox()
        Me.itgrupo = New garreniaTextBox()
        Me.iswpermiso = New garreniaSwitch()
        Me.MellazaBoton1 = New garreniaBoton()
        Me.bCancel = New garreniaBoton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ltitulo = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'itmatricula
        '
        Me.itmatricula.ColorDescription = System.Drawing.Color.Gray
        Me.itmatricula.ColorFocus = System.Drawing.Color.Orange
        Me.itmatricula.Description = ""
        Me.itmatricula.Font = New System.Drawing.Font("", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itmatricula.SoloNumeros = False
        Me.itmatricula.Location = New System.Drawing.Point(19, 72)
        Me.itmatricula.MaxLength = 32767
        Me.itmatricula.DescSpace = 200
        Me.itmatricula.Name = ""
        Me.itmatricula.Size = New System.Drawing.Size(462, 25)
        Me.itmatricula.TabIndex = 177
        Me.itmatricula.Text = ""
        '
        'itdescripcion
        '
        Me.itdescripcion.ColorDescription = System.Drawing.Color.Gray
        Me.itdescripcion.ColorFocus = System.Drawing.Color.Orange
        Me.itdescripcion.Description = ""
        Me.itdescripcion.Font = New System.Drawing.Font("", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itdescripcion.SoloNumeros = False
        Me.itdescripcion.Location = New System.Drawing.Point(19, 109)
        Me.itdescripcion.MaxLength = 32767
        Me.itdescripcion.DescSpace = 200
        Me.itdescripcion.Name = ""
        Me.itdescripcion.Size = New System.Drawing.Size(462, 25)
        Me.itdescripcion.TabIndex = 178
        Me.itdescripcion.Text = ""
        '
        'itempresa
        '
        Me.itempresa.ColorDescription = System.Drawing.Color.Gray
        Me.itempresa.ColorFocus = System.Drawing.Color.Orange
        Me.itempresa.Description = ""
        Me.itempresa.Font = New System.Drawing.Font("", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itempresa.SoloNumeros = False
        Me.itempresa.Location = New System.Drawing.Point(19, 146)
        Me.itempresa.MaxLength = 32767
        Me.itempresa.DescSpace = 200
        Me.itempresa.Name = ""
        Me.itempresa.Size = New System.Drawing.Size(462, 25)
        Me.itempresa.TabIndex = 179
        Me.itempresa.Text = ""
        '
        'itgrupo
        '
        Me.itgrupo.ColorDescription = System.Drawing.Color.Gray
        Me.itgrupo.ColorFocus = System.Drawing.Color.Orange
        Me.itgrupo.Description = ""
        Me.itgrupo.Font = New System.Drawing.Font("", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itgrupo.SoloNumeros = False
        Me.itgrupo.Location = New System.Drawing.Point(19, 183)
        Me.itgrupo.MaxLength = 32767
        Me.itgrupo.DescSpace = 200
        Me.itgrupo.Name = ""
        Me.itgrupo.Size = New System.Drawing.Size(462, 25)
        Me.itgrupo.TabIndex = 180
        Me.itgrupo.Text = ""
        '
        'iswpermiso
        '
        Me.iswpermiso.Font = New System.Drawing.Font("", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iswpermiso.FontIcon = New System.Drawing.Font("", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iswpermiso.IconNegative = ""
        Me.iswpermiso.IconPositive = ""
        Me.iswpermiso.Location = New System.Drawing.Point(491, 68)
        Me.iswpermiso.Margin = New System.Windows.Forms.Padding(48, 21, 48, 21)
        Me.iswpermiso.Name = ""
        Me.iswpermiso.Size = New System.Drawing.Size(139, 31)
        Me.iswpermiso.TabIndex = 233
        Me.iswpermiso.TextNegative = ""
        Me.iswpermiso.TextPositive = ""
        Me.iswpermiso.ValueBoolean = False
        Me.iswpermiso.ValueInteger = 0
        '
        'MellazaBoton1
        '
        Me.MellazaBoton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.MellazaBoton1.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.MellazaBoton1.ColorGeneral = System.Drawing.Color.YellowGreen
        Me.MellazaBoton1.FlatAppearance.BorderSize = 0
        Me.MellazaBoton1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MellazaBoton1.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MellazaBoton1.ForeColor = System.Drawing.Color.YellowGreen
        Me.MellazaBoton1.IconFont = New System.Drawing.Font("", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MellazaBoton1.IconForeFont = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MellazaBoton1.IconForePosition = New System.Drawing.Point(0, 0)
        Me.MellazaBoton1.IconForeText = ""
        Me.MellazaBoton1.IconText = ""
        Me.MellazaBoton1.Location = New System.Drawing.Point(660, 122)
        Me.MellazaBoton1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MellazaBoton1.Name = ""
        Me.MellazaBoton1.Size = New System.Drawing.Size(68, 64)
        Me.MellazaBoton1.TabIndex = 235
        Me.MellazaBoton1.Text = ""
        Me.MellazaBoton1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.MellazaBoton1.UseVisualStyleBackColor = False
        '
        'bCancel
        '
        Me.bCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.bCancel.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.bCancel.ColorGeneral = System.Drawing.Color.Red
        Me.bCancel.FlatAppearance.BorderSize = 0
        Me.bCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bCancel.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bCancel.ForeColor = System.Drawing.Color.Red
        Me.bCancel.IconFont = New System.Drawing.Font("", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bCancel.IconForeFont = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bCancel.IconForePosition = New System.Drawing.Point(0, 0)
        Me.bCancel.IconForeText = ""
        Me.bCancel.IconText = ""
        Me.bCancel.Location = New System.Drawing.Point(660, 30)
        Me.bCancel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.bCancel.Name = ""
        Me.bCancel.Size = New System.Drawing.Size(68, 68)
        Me.bCancel.TabIndex = 234
        Me.bCancel.Text = ""
        Me.bCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bCancel.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 17)
        Me.Label1.Name = ""
        Me.Label1.Size = New System.Drawing.Size(54, 37)
        Me.Label1.TabIndex = 236
        Me.Label1.Text = ""
        '
        'ltitulo
        '
        Me.ltitulo.AutoSize = True
        Me.ltitulo.Font = New System.Drawing.Font("", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ltitulo.Location = New System.Drawing.Point(81, 12)
        Me.ltitulo.Name = ""
        Me.ltitulo.Size = New System.Drawing.Size(131, 42)
        Me.ltitulo.TabIndex = 237
        Me.ltitulo.Text = ""
        '
        'FichaVehiculoControlAcceso
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(780, 497)
        Me.Controls.Add(Me.ltitulo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MellazaBoton1)
        Me.Controls.Add(Me.bCancel)
        Me.Controls.Add(Me.iswpermiso)
        Me.Controls.Add(Me.itgrupo)
        Me.Controls.Add(Me.itempresa)
        Me.Controls.Add(Me.itdescripcion)
        Me.Controls.Add(Me.itmatricula)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = ""
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ""
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents itmatricula As garreniaTextBox
    Friend WithEvents itdescripcion As garreniaTextBox
    Friend WithEvents itempresa As garreniaTextBox
    Friend WithEvents itgrupo As garreniaTextBox
    Friend WithEvents iswpermiso As garreniaSwitch
    Friend WithEvents MellazaBoton1 As garreniaBoton
    Friend WithEvents bCancel As garreniaBoton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ltitulo As System.Windows.Forms.Label
End Class
