<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmActivacionApp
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
        Me.etiNomEmpresa = New System.Windows.Forms.Label()
        Me.txtEmpresa = New System.Windows.Forms.TextBox()
        Me.txtNif = New System.Windows.Forms.TextBox()
        Me.etiNif = New System.Windows.Forms.Label()
        Me.txtPoblacion = New System.Windows.Forms.TextBox()
        Me.etiPoblacion = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.etiEmail = New System.Windows.Forms.Label()
        Me.etiAplicacion = New System.Windows.Forms.Label()
        Me.btnActivar = New System.Windows.Forms.Button()
        Me.etiInfo = New System.Windows.Forms.Label()
        Me.txtNumLicencia = New System.Windows.Forms.TextBox()
        Me.NumLicencia = New System.Windows.Forms.Label()
        Me.txtPais = New System.Windows.Forms.TextBox()
        Me.etiPais = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.etiDataExpired = New System.Windows.Forms.Label()
        Me.cbxRef = New System.Windows.Forms.ComboBox()
        Me.btnDevolucion = New System.Windows.Forms.Button()
        Me.IlerPanel1 = New FenneRel.garreniaPanel()
        Me.btnRefresExpiredDate = New FenneRel.garreniaBoton()
        Me.btnCancel = New FenneRel.garreniaBoton()
        Me.btnTfn = New FenneRel.garreniaBoton()
        Me.IlerPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'etiNomEmpresa
        '
        Me.etiNomEmpresa.AutoSize = True
        Me.etiNomEmpresa.BackColor = System.Drawing.Color.Transparent
        Me.etiNomEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etiNomEmpresa.ForeColor = System.Drawing.Color.White
        Me.etiNomEmpresa.Location = New System.Drawing.Point(67, 146)
        Me.etiNomEmpresa.Name = "etiNomEmpresa"
        Me.etiNomEmpresa.Size = New System.Drawing.Size(72, 18)
        Me.etiNomEmpresa.TabIndex = 0
        Me.etiNomEmpresa.Text = "Empresa:"
        '
        'txtEmpresa
        '
        Me.txtEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmpresa.Location = New System.Drawing.Point(70, 168)
        Me.txtEmpresa.Name = "txtEmpresa"
        Me.txtEmpresa.Size = New System.Drawing.Size(501, 24)
        Me.txtEmpresa.TabIndex = 1
        '
        'txtNif
        '
        Me.txtNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNif.Location = New System.Drawing.Point(70, 218)
        Me.txtNif.Name = "txtNif"
        Me.txtNif.Size = New System.Drawing.Size(216, 24)
        Me.txtNif.TabIndex = 3
        '
        'etiNif
        '
        Me.etiNif.AutoSize = True
        Me.etiNif.BackColor = System.Drawing.Color.Transparent
        Me.etiNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etiNif.ForeColor = System.Drawing.Color.White
        Me.etiNif.Location = New System.Drawing.Point(67, 196)
        Me.etiNif.Name = "etiNif"
        Me.etiNif.Size = New System.Drawing.Size(30, 18)
        Me.etiNif.TabIndex = 2
        Me.etiNif.Text = "Nif:"
        '
        'txtPoblacion
        '
        Me.txtPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoblacion.Location = New System.Drawing.Point(70, 268)
        Me.txtPoblacion.Name = "txtPoblacion"
        Me.txtPoblacion.Size = New System.Drawing.Size(216, 24)
        Me.txtPoblacion.TabIndex = 5
        '
        'etiPoblacion
        '
        Me.etiPoblacion.AutoSize = True
        Me.etiPoblacion.BackColor = System.Drawing.Color.Transparent
        Me.etiPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etiPoblacion.ForeColor = System.Drawing.Color.White
        Me.etiPoblacion.Location = New System.Drawing.Point(67, 246)
        Me.etiPoblacion.Name = "etiPoblacion"
        Me.etiPoblacion.Size = New System.Drawing.Size(78, 18)
        Me.etiPoblacion.TabIndex = 4
        Me.etiPoblacion.Text = "Población:"
        '
        'txtEmail
        '
        Me.txtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(70, 325)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(501, 24)
        Me.txtEmail.TabIndex = 7
        '
        'etiEmail
        '
        Me.etiEmail.AutoSize = True
        Me.etiEmail.BackColor = System.Drawing.Color.Transparent
        Me.etiEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etiEmail.ForeColor = System.Drawing.Color.White
        Me.etiEmail.Location = New System.Drawing.Point(67, 303)
        Me.etiEmail.Name = "etiEmail"
        Me.etiEmail.Size = New System.Drawing.Size(49, 18)
        Me.etiEmail.TabIndex = 6
        Me.etiEmail.Text = "E-mail:"
        '
        'etiAplicacion
        '
        Me.etiAplicacion.AutoSize = True
        Me.etiAplicacion.BackColor = System.Drawing.Color.Transparent
        Me.etiAplicacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etiAplicacion.ForeColor = System.Drawing.Color.White
        Me.etiAplicacion.Location = New System.Drawing.Point(67, 58)
        Me.etiAplicacion.Name = "etiAplicacion"
        Me.etiAplicacion.Size = New System.Drawing.Size(79, 18)
        Me.etiAplicacion.TabIndex = 8
        Me.etiAplicacion.Text = "Aplicacion:"
        '
        'btnActivar
        '
        Me.btnActivar.BackColor = System.Drawing.Color.DimGray
        Me.btnActivar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnActivar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnActivar.ForeColor = System.Drawing.Color.White
        Me.btnActivar.Location = New System.Drawing.Point(150, 492)
        Me.btnActivar.Name = "btnActivar"
        Me.btnActivar.Size = New System.Drawing.Size(230, 56)
        Me.btnActivar.TabIndex = 10
        Me.btnActivar.Text = "Validar"
        Me.btnActivar.UseVisualStyleBackColor = False
        '
        'etiInfo
        '
        Me.etiInfo.BackColor = System.Drawing.Color.Transparent
        Me.etiInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etiInfo.ForeColor = System.Drawing.Color.White
        Me.etiInfo.Location = New System.Drawing.Point(102, 568)
        Me.etiInfo.Name = "etiInfo"
        Me.etiInfo.Size = New System.Drawing.Size(496, 56)
        Me.etiInfo.TabIndex = 12
        Me.etiInfo.Text = "INFO"
        Me.etiInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNumLicencia
        '
        Me.txtNumLicencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumLicencia.Location = New System.Drawing.Point(70, 444)
        Me.txtNumLicencia.Name = "txtNumLicencia"
        Me.txtNumLicencia.Size = New System.Drawing.Size(501, 24)
        Me.txtNumLicencia.TabIndex = 16
        '
        'NumLicencia
        '
        Me.NumLicencia.AutoSize = True
        Me.NumLicencia.BackColor = System.Drawing.Color.Transparent
        Me.NumLicencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumLicencia.ForeColor = System.Drawing.Color.White
        Me.NumLicencia.Location = New System.Drawing.Point(67, 422)
        Me.NumLicencia.Name = "NumLicencia"
        Me.NumLicencia.Size = New System.Drawing.Size(139, 18)
        Me.NumLicencia.TabIndex = 15
        Me.NumLicencia.Text = "Número de licencia:"
        '
        'txtPais
        '
        Me.txtPais.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPais.Location = New System.Drawing.Point(317, 268)
        Me.txtPais.Name = "txtPais"
        Me.txtPais.Size = New System.Drawing.Size(254, 24)
        Me.txtPais.TabIndex = 19
        '
        'etiPais
        '
        Me.etiPais.AutoSize = True
        Me.etiPais.BackColor = System.Drawing.Color.Transparent
        Me.etiPais.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etiPais.ForeColor = System.Drawing.Color.White
        Me.etiPais.Location = New System.Drawing.Point(314, 246)
        Me.etiPais.Name = "etiPais"
        Me.etiPais.Size = New System.Drawing.Size(37, 18)
        Me.etiPais.TabIndex = 18
        Me.etiPais.Text = "País"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(67, 380)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 18)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Caducidad"
        '
        'etiDataExpired
        '
        Me.etiDataExpired.BackColor = System.Drawing.Color.LightGray
        Me.etiDataExpired.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etiDataExpired.ForeColor = System.Drawing.Color.Black
        Me.etiDataExpired.Location = New System.Drawing.Point(134, 380)
        Me.etiDataExpired.Name = "etiDataExpired"
        Me.etiDataExpired.Size = New System.Drawing.Size(279, 24)
        Me.etiDataExpired.TabIndex = 23
        Me.etiDataExpired.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbxRef
        '
        Me.cbxRef.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxRef.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxRef.FormattingEnabled = True
        Me.cbxRef.Location = New System.Drawing.Point(70, 84)
        Me.cbxRef.Name = "cbxRef"
        Me.cbxRef.Size = New System.Drawing.Size(501, 32)
        Me.cbxRef.TabIndex = 26
        '
        'btnDevolucion
        '
        Me.btnDevolucion.Location = New System.Drawing.Point(24, 505)
        Me.btnDevolucion.Name = "btnDevolucion"
        Me.btnDevolucion.Size = New System.Drawing.Size(59, 31)
        Me.btnDevolucion.TabIndex = 27
        Me.btnDevolucion.Text = "devol"
        Me.btnDevolucion.UseVisualStyleBackColor = True
        Me.btnDevolucion.Visible = False
        '
        'IlerPanel1
        '
        Me.IlerPanel1.Borde = 2
        Me.IlerPanel1.Controls.Add(Me.btnTfn)
        Me.IlerPanel1.Controls.Add(Me.btnCancel)
        Me.IlerPanel1.Controls.Add(Me.btnRefresExpiredDate)
        Me.IlerPanel1.Controls.Add(Me.etiNomEmpresa)
        Me.IlerPanel1.Controls.Add(Me.txtEmpresa)
        Me.IlerPanel1.Controls.Add(Me.txtNif)
        Me.IlerPanel1.Controls.Add(Me.etiNif)
        Me.IlerPanel1.Controls.Add(Me.etiPoblacion)
        Me.IlerPanel1.Controls.Add(Me.txtPoblacion)
        Me.IlerPanel1.Controls.Add(Me.etiEmail)
        Me.IlerPanel1.Controls.Add(Me.txtEmail)
        Me.IlerPanel1.Controls.Add(Me.etiAplicacion)
        Me.IlerPanel1.Controls.Add(Me.btnActivar)
        Me.IlerPanel1.Controls.Add(Me.etiInfo)
        Me.IlerPanel1.Controls.Add(Me.NumLicencia)
        Me.IlerPanel1.Controls.Add(Me.txtNumLicencia)
        Me.IlerPanel1.Controls.Add(Me.etiPais)
        Me.IlerPanel1.Controls.Add(Me.txtPais)
        Me.IlerPanel1.Controls.Add(Me.Label1)
        Me.IlerPanel1.Controls.Add(Me.etiDataExpired)
        Me.IlerPanel1.Controls.Add(Me.btnDevolucion)
        Me.IlerPanel1.Controls.Add(Me.cbxRef)
        Me.IlerPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IlerPanel1.Location = New System.Drawing.Point(0, 0)
        Me.IlerPanel1.Name = "IlerPanel1"
        Me.IlerPanel1.Size = New System.Drawing.Size(622, 649)
        Me.IlerPanel1.TabIndex = 28
        Me.IlerPanel1.Titulo = ""
        '
        'btnRefresExpiredDate
        '
        Me.btnRefresExpiredDate.BackColor = System.Drawing.Color.DimGray
        Me.btnRefresExpiredDate.BorderRadius = 1
        Me.btnRefresExpiredDate.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.btnRefresExpiredDate.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.btnRefresExpiredDate.FlatAppearance.BorderSize = 0
        Me.btnRefresExpiredDate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefresExpiredDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresExpiredDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnRefresExpiredDate.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresExpiredDate.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresExpiredDate.IconForePosition = New System.Drawing.Point(0, 0)
        Me.btnRefresExpiredDate.IconForeText = ""
        Me.btnRefresExpiredDate.IconText = Global.Microsoft.VisualBasic.ChrW(57947)
        Me.btnRefresExpiredDate.Location = New System.Drawing.Point(435, 371)
        Me.btnRefresExpiredDate.Name = "btnRefresExpiredDate"
        Me.btnRefresExpiredDate.Size = New System.Drawing.Size(71, 46)
        Me.btnRefresExpiredDate.TabIndex = 28
        Me.btnRefresExpiredDate.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.DimGray
        Me.btnCancel.BorderRadius = 1
        Me.btnCancel.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.btnCancel.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.btnCancel.FlatAppearance.BorderSize = 0
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCancel.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.IconForePosition = New System.Drawing.Point(0, 0)
        Me.btnCancel.IconForeText = ""
        Me.btnCancel.IconText = Global.Microsoft.VisualBasic.ChrW(57856)
        Me.btnCancel.Location = New System.Drawing.Point(435, 492)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(71, 56)
        Me.btnCancel.TabIndex = 29
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnTfn
        '
        Me.btnTfn.BackColor = System.Drawing.Color.DimGray
        Me.btnTfn.BorderRadius = 1
        Me.btnTfn.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.btnTfn.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.btnTfn.FlatAppearance.BorderSize = 0
        Me.btnTfn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTfn.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTfn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnTfn.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTfn.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTfn.IconForePosition = New System.Drawing.Point(0, 0)
        Me.btnTfn.IconForeText = ""
        Me.btnTfn.IconText = Global.Microsoft.VisualBasic.ChrW(57799)
        Me.btnTfn.Location = New System.Drawing.Point(12, 568)
        Me.btnTfn.Name = "btnTfn"
        Me.btnTfn.Size = New System.Drawing.Size(71, 56)
        Me.btnTfn.TabIndex = 30
        Me.btnTfn.UseVisualStyleBackColor = False
        '
        'frmActivacionApp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(622, 649)
        Me.ControlBox = False
        Me.Controls.Add(Me.IlerPanel1)
        Me.DoubleBuffered = True
        Me.Name = "frmActivacionApp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Activacion"
        Me.IlerPanel1.ResumeLayout(False)
        Me.IlerPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents etiNomEmpresa As Label
    Friend WithEvents txtEmpresa As TextBox
    Friend WithEvents txtNif As TextBox
    Friend WithEvents etiNif As Label
    Friend WithEvents txtPoblacion As TextBox
    Friend WithEvents etiPoblacion As Label
    Friend WithEvents txtEmail As TextBox
    Friend WithEvents etiEmail As Label
    Friend WithEvents etiAplicacion As Label
    Friend WithEvents btnActivar As Button
    Friend WithEvents etiInfo As Label
    Friend WithEvents txtNumLicencia As TextBox
    Friend WithEvents NumLicencia As Label
    Friend WithEvents txtPais As TextBox
    Friend WithEvents etiPais As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents etiDataExpired As Label
    Friend WithEvents cbxRef As ComboBox
    Friend WithEvents btnDevolucion As Button
    Friend WithEvents IlerPanel1 As garreniaPanel
    Friend WithEvents btnRefresExpiredDate As garreniaBoton
    Friend WithEvents btnCancel As garreniaBoton
    Friend WithEvents btnTfn As garreniaBoton
End Class
