<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInputBox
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
        Me.GarreniaPanel1 = New garreniaPanel()
        Me.GarreniaBotonCancel = New garreniaBoton()
        Me.GarreniaBotonOk = New garreniaBoton()
        Me.tinput = New garreniaTextBox()
        Me.lIcono = New System.Windows.Forms.Label()
        Me.lTitulo = New System.Windows.Forms.Label()
        Me.lmessage = New System.Windows.Forms.Label()
        Me.GarreniaPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GarreniaPanel1
        '
        Me.GarreniaPanel1.Borde = 2
        Me.GarreniaPanel1.ColorBorde = System.Drawing.SystemColors.InactiveBorder
        Me.GarreniaPanel1.Controls.Add(Me.GarreniaBotonCancel)
        Me.GarreniaPanel1.Controls.Add(Me.GarreniaBotonOk)
        Me.GarreniaPanel1.Controls.Add(Me.tinput)
        Me.GarreniaPanel1.Controls.Add(Me.lIcono)
        Me.GarreniaPanel1.Controls.Add(Me.lTitulo)
        Me.GarreniaPanel1.Controls.Add(Me.lmessage)
        Me.GarreniaPanel1.Location = New System.Drawing.Point(7, 6)
        Me.GarreniaPanel1.Name = "GarreniaPanel1"
        Me.GarreniaPanel1.Size = New System.Drawing.Size(1009, 750)
        Me.GarreniaPanel1.TabIndex = 117
        Me.GarreniaPanel1.Titulo = ""
        '
        'GarreniaBotonCancel
        '
        Me.GarreniaBotonCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GarreniaBotonCancel.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.GarreniaBotonCancel.ColorGeneral = System.Drawing.Color.White
        Me.GarreniaBotonCancel.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.GarreniaBotonCancel.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.GarreniaBotonCancel.FlatAppearance.BorderSize = 0
        Me.GarreniaBotonCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GarreniaBotonCancel.ForeColor = System.Drawing.Color.White
        Me.GarreniaBotonCancel.IconFont = New System.Drawing.Font("Webdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GarreniaBotonCancel.IconForeFont = New System.Drawing.Font("Webdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GarreniaBotonCancel.IconForePosition = New System.Drawing.Point(0, 0)
        Me.GarreniaBotonCancel.IconForeText = ""
        Me.GarreniaBotonCancel.IconText = ""
        Me.GarreniaBotonCancel.Location = New System.Drawing.Point(911, 33)
        Me.GarreniaBotonCancel.Name = "eBtnClose"
        Me.GarreniaBotonCancel.PositionOfShadowX = 2
        Me.GarreniaBotonCancel.PositionOfShadowY = 2
        Me.GarreniaBotonCancel.Size = New System.Drawing.Size(80, 80)
        Me.GarreniaBotonCancel.TabIndex = 201
        Me.GarreniaBotonCancel.Text = "Cancelar"
        Me.GarreniaBotonCancel.UseVisualStyleBackColor = False
        '
        'GarreniaBotonOk
        '
        Me.GarreniaBotonOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GarreniaBotonOk.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.GarreniaBotonOk.ColorGeneral = System.Drawing.Color.White
        Me.GarreniaBotonOk.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.GarreniaBotonOk.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.GarreniaBotonOk.FlatAppearance.BorderSize = 0
        Me.GarreniaBotonOk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GarreniaBotonOk.ForeColor = System.Drawing.Color.White
        Me.GarreniaBotonOk.IconFont = New System.Drawing.Font("Webdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GarreniaBotonOk.IconForeFont = New System.Drawing.Font("Webdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GarreniaBotonOk.IconForePosition = New System.Drawing.Point(0, 0)
        Me.GarreniaBotonOk.IconForeText = ""
        Me.GarreniaBotonOk.IconText = ""
        Me.GarreniaBotonOk.Location = New System.Drawing.Point(815, 33)
        Me.GarreniaBotonOk.Name = "btnOK"
        Me.GarreniaBotonOk.PositionOfShadowX = 2
        Me.GarreniaBotonOk.PositionOfShadowY = 2
        Me.GarreniaBotonOk.Size = New System.Drawing.Size(80, 80)
        Me.GarreniaBotonOk.TabIndex = 200
        Me.GarreniaBotonOk.Text = "OK"
        Me.GarreniaBotonOk.UseVisualStyleBackColor = False
        '
        'tinput
        '
        Me.tinput.Description = ""
        Me.tinput.DescSpace = 150
        Me.tinput.IconAction = ""
        Me.tinput.IconFont = New System.Drawing.Font("Webdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tinput.IconkeyBoard = ""
        Me.tinput.IconKeyClose = ""
        Me.tinput.IconKeyDelete = ""
        Me.tinput.IconKeyDeleteAll = ""
        Me.tinput.IconKeyMayus = ""
        Me.tinput.Icono = ""
        Me.tinput.KeyBoardShowOnClick = False
        Me.tinput.KeyBoardSize = 50
        Me.tinput.Location = New System.Drawing.Point(40, 88)
        Me.tinput.MaxLength = 0
        Me.tinput.Name = "tinput"
        Me.tinput.Size = New System.Drawing.Size(749, 25)
        Me.tinput.TabIndex = 120
        '
        'lIcono
        '
        Me.lIcono.AutoSize = True
        Me.lIcono.Font = New System.Drawing.Font("Webdings", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lIcono.Location = New System.Drawing.Point(32, 17)
        Me.lIcono.Name = "lIcono"
        Me.lIcono.Size = New System.Drawing.Size(0, 48)
        Me.lIcono.TabIndex = 119
        '
        'lTitulo
        '
        Me.lTitulo.AutoSize = True
        Me.lTitulo.BackColor = System.Drawing.Color.Transparent
        Me.lTitulo.Font = New System.Drawing.Font("Webdings", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTitulo.ForeColor = System.Drawing.Color.White
        Me.lTitulo.Location = New System.Drawing.Point(136, 17)
        Me.lTitulo.Margin = New System.Windows.Forms.Padding(22, 23, 22, 23)
        Me.lTitulo.Name = "lTitulo"
        Me.lTitulo.Size = New System.Drawing.Size(44, 37)
        Me.lTitulo.TabIndex = 118
        Me.lTitulo.Text = "Dato2"
        Me.lTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lmessage
        '
        Me.lmessage.Location = New System.Drawing.Point(40, 138)
        Me.lmessage.Name = "lmessage"
        Me.lmessage.Size = New System.Drawing.Size(951, 588)
        Me.lmessage.TabIndex = 113
        Me.lmessage.Text = "Dato2"
        Me.lmessage.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmInputBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.Controls.Add(Me.GarreniaPanel1)
        Me.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmInputBox"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmInputBox"
        Me.GarreniaPanel1.ResumeLayout(False)
        Me.GarreniaPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lmessage As Label
    Friend WithEvents GarreniaPanel1 As garreniaPanel
    Friend WithEvents tinput As garreniaTextBox
    Friend WithEvents lIcono As Label
    Friend WithEvents lTitulo As Label
    Friend WithEvents GarreniaBotonCancel As garreniaBoton
    Friend WithEvents GarreniaBotonOk As garreniaBoton
End Class
