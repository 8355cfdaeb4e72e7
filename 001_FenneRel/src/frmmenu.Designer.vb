<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmmenu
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
        Me.IlerPanel4 = New FenneRel.garreniaPanel()
        Me.IlerBoton4 = New FenneRel.garreniaBoton()
        Me.IlerPanel3 = New FenneRel.garreniaPanel()
        Me.IlerBoton3 = New FenneRel.garreniaBoton()
        Me.IlerPanel2 = New FenneRel.garreniaPanel()
        Me.IlerBoton2 = New FenneRel.garreniaBoton()
        Me.IlerPanel1 = New FenneRel.garreniaPanel()
        Me.IlerBoton1 = New FenneRel.garreniaBoton()
        Me.IlerPanel5 = New FenneRel.garreniaPanel()
        Me.IlerBoton5 = New FenneRel.garreniaBoton()
        Me.IlerBoton6 = New FenneRel.garreniaBoton()
        Me.IlerPanel4.SuspendLayout()
        Me.IlerPanel3.SuspendLayout()
        Me.IlerPanel2.SuspendLayout()
        Me.IlerPanel1.SuspendLayout()
        Me.IlerPanel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'IlerPanel4
        '
        Me.IlerPanel4.Borde = 2
        Me.IlerPanel4.Controls.Add(Me.IlerBoton4)
        Me.IlerPanel4.Location = New System.Drawing.Point(12, 411)
        Me.IlerPanel4.Name = "IlerPanel4"
        Me.IlerPanel4.Size = New System.Drawing.Size(313, 127)
        Me.IlerPanel4.TabIndex = 85
        Me.IlerPanel4.Titulo = "MARCAS"
        '
        'IlerBoton4
        '
        Me.IlerBoton4.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.IlerBoton4.BorderRadius = 0
        Me.IlerBoton4.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.IlerBoton4.ColorGeneral = System.Drawing.Color.YellowGreen
        Me.IlerBoton4.FlatAppearance.BorderSize = 0
        Me.IlerBoton4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.IlerBoton4.Font = New System.Drawing.Font("Veranda", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IlerBoton4.ForeColor = System.Drawing.Color.YellowGreen
        Me.IlerBoton4.IconFont = New System.Drawing.Font("IconoFont", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IlerBoton4.IconForeFont = New System.Drawing.Font("Veranda", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IlerBoton4.IconForePosition = New System.Drawing.Point(0, 0)
        Me.IlerBoton4.IconForeText = Global.Microsoft.VisualBasic.ChrW(57468)
        Me.IlerBoton4.IconText = Global.Microsoft.VisualBasic.ChrW(57461)
        Me.IlerBoton4.Location = New System.Drawing.Point(14, 35)
        Me.IlerBoton4.Name = "IlerBoton4"
        Me.IlerBoton4.Size = New System.Drawing.Size(80, 80)
        Me.IlerBoton4.TabIndex = 81
        Me.IlerBoton4.Text = "IlerBoton1"
        Me.IlerBoton4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.IlerBoton4.UseVisualStyleBackColor = False
        '
        'IlerPanel3
        '
        Me.IlerPanel3.Borde = 2
        Me.IlerPanel3.Controls.Add(Me.IlerBoton3)
        Me.IlerPanel3.Location = New System.Drawing.Point(12, 278)
        Me.IlerPanel3.Name = "IlerPanel3"
        Me.IlerPanel3.Size = New System.Drawing.Size(313, 127)
        Me.IlerPanel3.TabIndex = 84
        Me.IlerPanel3.Titulo = "STOCK"
        '
        'IlerBoton3
        '
        Me.IlerBoton3.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.IlerBoton3.BorderRadius = 0
        Me.IlerBoton3.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.IlerBoton3.ColorGeneral = System.Drawing.Color.YellowGreen
        Me.IlerBoton3.FlatAppearance.BorderSize = 0
        Me.IlerBoton3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.IlerBoton3.Font = New System.Drawing.Font("Veranda", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IlerBoton3.ForeColor = System.Drawing.Color.YellowGreen
        Me.IlerBoton3.IconFont = New System.Drawing.Font("IconoFont", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IlerBoton3.IconForeFont = New System.Drawing.Font("Veranda", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IlerBoton3.IconForePosition = New System.Drawing.Point(0, 0)
        Me.IlerBoton3.IconForeText = Global.Microsoft.VisualBasic.ChrW(57468)
        Me.IlerBoton3.IconText = Global.Microsoft.VisualBasic.ChrW(57461)
        Me.IlerBoton3.Location = New System.Drawing.Point(14, 35)
        Me.IlerBoton3.Name = "IlerBoton3"
        Me.IlerBoton3.Size = New System.Drawing.Size(80, 80)
        Me.IlerBoton3.TabIndex = 81
        Me.IlerBoton3.Text = "IlerBoton1"
        Me.IlerBoton3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.IlerBoton3.UseVisualStyleBackColor = False
        '
        'IlerPanel2
        '
        Me.IlerPanel2.Borde = 2
        Me.IlerPanel2.Controls.Add(Me.IlerBoton2)
        Me.IlerPanel2.Location = New System.Drawing.Point(12, 145)
        Me.IlerPanel2.Name = "IlerPanel2"
        Me.IlerPanel2.Size = New System.Drawing.Size(313, 127)
        Me.IlerPanel2.TabIndex = 83
        Me.IlerPanel2.Titulo = "EMPLEADOS"
        '
        'IlerBoton2
        '
        Me.IlerBoton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.IlerBoton2.BorderRadius = 0
        Me.IlerBoton2.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.IlerBoton2.ColorGeneral = System.Drawing.Color.YellowGreen
        Me.IlerBoton2.FlatAppearance.BorderSize = 0
        Me.IlerBoton2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.IlerBoton2.Font = New System.Drawing.Font("Veranda", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IlerBoton2.ForeColor = System.Drawing.Color.YellowGreen
        Me.IlerBoton2.IconFont = New System.Drawing.Font("IconoFont", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IlerBoton2.IconForeFont = New System.Drawing.Font("Veranda", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IlerBoton2.IconForePosition = New System.Drawing.Point(0, 0)
        Me.IlerBoton2.IconForeText = Global.Microsoft.VisualBasic.ChrW(57468)
        Me.IlerBoton2.IconText = Global.Microsoft.VisualBasic.ChrW(57461)
        Me.IlerBoton2.Location = New System.Drawing.Point(14, 35)
        Me.IlerBoton2.Name = "IlerBoton2"
        Me.IlerBoton2.Size = New System.Drawing.Size(80, 80)
        Me.IlerBoton2.TabIndex = 81
        Me.IlerBoton2.Text = "IlerBoton1"
        Me.IlerBoton2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.IlerBoton2.UseVisualStyleBackColor = False
        '
        'IlerPanel1
        '
        Me.IlerPanel1.Borde = 2
        Me.IlerPanel1.Controls.Add(Me.IlerBoton1)
        Me.IlerPanel1.Location = New System.Drawing.Point(12, 12)
        Me.IlerPanel1.Name = "IlerPanel1"
        Me.IlerPanel1.Size = New System.Drawing.Size(313, 127)
        Me.IlerPanel1.TabIndex = 82
        Me.IlerPanel1.Titulo = "CLIENTES"
        '
        'IlerBoton1
        '
        Me.IlerBoton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.IlerBoton1.BorderRadius = 0
        Me.IlerBoton1.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.IlerBoton1.ColorGeneral = System.Drawing.Color.YellowGreen
        Me.IlerBoton1.FlatAppearance.BorderSize = 0
        Me.IlerBoton1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.IlerBoton1.Font = New System.Drawing.Font("Veranda", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IlerBoton1.ForeColor = System.Drawing.Color.YellowGreen
        Me.IlerBoton1.IconFont = New System.Drawing.Font("IconoFont", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IlerBoton1.IconForeFont = New System.Drawing.Font("Veranda", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IlerBoton1.IconForePosition = New System.Drawing.Point(0, 0)
        Me.IlerBoton1.IconForeText = Global.Microsoft.VisualBasic.ChrW(57468)
        Me.IlerBoton1.IconText = Global.Microsoft.VisualBasic.ChrW(57461)
        Me.IlerBoton1.Location = New System.Drawing.Point(14, 32)
        Me.IlerBoton1.Name = "IlerBoton1"
        Me.IlerBoton1.Size = New System.Drawing.Size(80, 80)
        Me.IlerBoton1.TabIndex = 81
        Me.IlerBoton1.Text = "IlerBoton1"
        Me.IlerBoton1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.IlerBoton1.UseVisualStyleBackColor = False
        '
        'IlerPanel5
        '
        Me.IlerPanel5.Borde = 2
        Me.IlerPanel5.Controls.Add(Me.IlerBoton5)
        Me.IlerPanel5.Location = New System.Drawing.Point(359, 28)
        Me.IlerPanel5.Name = "IlerPanel5"
        Me.IlerPanel5.Size = New System.Drawing.Size(313, 127)
        Me.IlerPanel5.TabIndex = 86
        Me.IlerPanel5.Titulo = "EMPLEADOS"
        '
        'IlerBoton5
        '
        Me.IlerBoton5.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.IlerBoton5.BorderRadius = 0
        Me.IlerBoton5.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.IlerBoton5.ColorGeneral = System.Drawing.Color.YellowGreen
        Me.IlerBoton5.FlatAppearance.BorderSize = 0
        Me.IlerBoton5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.IlerBoton5.Font = New System.Drawing.Font("Veranda", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IlerBoton5.ForeColor = System.Drawing.Color.YellowGreen
        Me.IlerBoton5.IconFont = New System.Drawing.Font("IconoFont", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IlerBoton5.IconForeFont = New System.Drawing.Font("Veranda", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IlerBoton5.IconForePosition = New System.Drawing.Point(0, 0)
        Me.IlerBoton5.IconForeText = Global.Microsoft.VisualBasic.ChrW(57468)
        Me.IlerBoton5.IconText = Global.Microsoft.VisualBasic.ChrW(57461)
        Me.IlerBoton5.Location = New System.Drawing.Point(14, 35)
        Me.IlerBoton5.Name = "IlerBoton5"
        Me.IlerBoton5.Size = New System.Drawing.Size(80, 80)
        Me.IlerBoton5.TabIndex = 81
        Me.IlerBoton5.Text = "IlerBoton1"
        Me.IlerBoton5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.IlerBoton5.UseVisualStyleBackColor = False
        '
        'IlerBoton6
        '
        Me.IlerBoton6.BorderRadius = 1
        Me.IlerBoton6.ColorForeIcon = System.Drawing.Color.Red
        Me.IlerBoton6.ColorGeneral = System.Drawing.Color.Blue
        Me.IlerBoton6.FlatAppearance.BorderSize = 0
        Me.IlerBoton6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.IlerBoton6.ForeColor = System.Drawing.Color.Blue
        Me.IlerBoton6.IconFont = New System.Drawing.Font("IconoFont", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IlerBoton6.IconForeFont = New System.Drawing.Font("IconoFont", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IlerBoton6.IconForePosition = New System.Drawing.Point(38, 3)
        Me.IlerBoton6.IconForeText = ""
        Me.IlerBoton6.IconText = ""
        Me.IlerBoton6.Location = New System.Drawing.Point(407, 231)
        Me.IlerBoton6.Name = "IlerBoton6"
        Me.IlerBoton6.Size = New System.Drawing.Size(164, 132)
        Me.IlerBoton6.TabIndex = 87
        Me.IlerBoton6.Text = "IlerBoton6"
        Me.IlerBoton6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.IlerBoton6.UseVisualStyleBackColor = True
        '
        'frmmenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 21.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(737, 562)
        Me.Controls.Add(Me.IlerBoton6)
        Me.Controls.Add(Me.IlerPanel5)
        Me.Controls.Add(Me.IlerPanel4)
        Me.Controls.Add(Me.IlerPanel3)
        Me.Controls.Add(Me.IlerPanel2)
        Me.Controls.Add(Me.IlerPanel1)
        Me.Font = New System.Drawing.Font("IconoFont", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmmenu"
        Me.Text = "frmmenu"
        Me.IlerPanel4.ResumeLayout(False)
        Me.IlerPanel3.ResumeLayout(False)
        Me.IlerPanel2.ResumeLayout(False)
        Me.IlerPanel1.ResumeLayout(False)
        Me.IlerPanel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents IlerBoton1 As garreniaBoton
    Friend WithEvents IlerPanel1 As garreniaPanel
    Friend WithEvents IlerPanel2 As garreniaPanel
    Friend WithEvents IlerBoton2 As garreniaBoton
    Friend WithEvents IlerPanel3 As garreniaPanel
    Friend WithEvents IlerBoton3 As garreniaBoton
    Friend WithEvents IlerPanel4 As garreniaPanel
    Friend WithEvents IlerBoton4 As garreniaBoton
    Friend WithEvents IlerPanel5 As garreniaPanel
    Friend WithEvents IlerBoton5 As garreniaBoton
    Friend WithEvents IlerBoton6 As garreniaBoton
End Class
