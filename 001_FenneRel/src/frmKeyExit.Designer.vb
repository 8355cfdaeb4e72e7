<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKeyExit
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
        Me.LorleZo1 = New FenneRel.garreniaBoton()
        Me.bCancel = New FenneRel.garreniaBoton()
        Me.bnum7 = New FenneRel.garreniaBoton()
        Me.bnum8 = New FenneRel.garreniaBoton()
        Me.bnum9 = New FenneRel.garreniaBoton()
        Me.bnum4 = New FenneRel.garreniaBoton()
        Me.bnum5 = New FenneRel.garreniaBoton()
        Me.bnum6 = New FenneRel.garreniaBoton()
        Me.bnum1 = New FenneRel.garreniaBoton()
        Me.bnum2 = New FenneRel.garreniaBoton()
        Me.bnum3 = New FenneRel.garreniaBoton()
        Me.bnum0 = New FenneRel.garreniaBoton()
        Me.lkey = New System.Windows.Forms.Label()
        Me.LorleZo12 = New FenneRel.garreniaBoton()
        Me.CybeRix1 = New FenneRel.garreniaPanel()
        Me.CybeRix1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LorleZo1
        '
        Me.LorleZo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.LorleZo1.BorderRadius = 1
        Me.LorleZo1.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.LorleZo1.ColorGeneral = System.Drawing.Color.YellowGreen
        Me.LorleZo1.FlatAppearance.BorderSize = 0
        Me.LorleZo1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LorleZo1.Font = New System.Drawing.Font(My.ApplicationMM.MainModule.FontNombre(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LorleZo1.ForeColor = System.Drawing.Color.YellowGreen
        Me.LorleZo1.IconFont = New System.Drawing.Font(My.ApplicationMM.MainModule.FonawesomeRegular(), 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LorleZo1.IconForeFont = New System.Drawing.Font(My.ApplicationMM.MainModule.FontNombre(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LorleZo1.IconForePosition = New System.Drawing.Point(0, 0)
        Me.LorleZo1.IconForeText = My.ApplicationMM.MainModule.sNull
        Me.LorleZo1.IconText = ChrW(10008)
        Me.LorleZo1.Location = New System.Drawing.Point(175, 305)
        Me.LorleZo1.Name = "LorleZo1"
        Me.LorleZo1.Size = New System.Drawing.Size(76, 68)
        Me.LorleZo1.TabIndex = 192
        Me.LorleZo1.Text = "CLR"
        Me.LorleZo1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.LorleZo1.UseVisualStyleBackColor = False
        '
        'bCancel
        '
        Me.bCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.bCancel.BorderRadius = 1
        Me.bCancel.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.bCancel.ColorGeneral = System.Drawing.Color.Red
        Me.bCancel.FlatAppearance.BorderSize = 0
        Me.bCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bCancel.Font = New System.Drawing.Font(My.ApplicationMM.MainModule.FontNombre(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bCancel.ForeColor = System.Drawing.Color.Red
        Me.bCancel.IconFont = New System.Drawing.Font(My.ApplicationMM.MainModule.FonawesomeRegular(), 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bCancel.IconForeFont = New System.Drawing.Font(My.ApplicationMM.MainModule.FontNombre(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bCancel.IconForePosition = New System.Drawing.Point(0, 0)
        Me.bCancel.IconForeText = My.ApplicationMM.MainModule.sNull
        Me.bCancel.IconText = ChrW(10060)
        Me.bCancel.Location = New System.Drawing.Point(11, 305)
        Me.bCancel.Name = "bCancel"
        Me.bCancel.Size = New System.Drawing.Size(76, 68)
        Me.bCancel.TabIndex = 191
        Me.bCancel.Text = "ANUL"
        Me.bCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bCancel.UseVisualStyleBackColor = False
        '
        'bnum7
        '
        Me.bnum7.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.bnum7.BorderRadius = 1
        Me.bnum7.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.bnum7.ColorGeneral = System.Drawing.Color.Red
        Me.bnum7.FlatAppearance.BorderSize = 0
        Me.bnum7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bnum7.Font = New System.Drawing.Font(My.ApplicationMM.MainModule.FontNombre(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnum7.ForeColor = System.Drawing.Color.Red
        Me.bnum7.IconFont = New System.Drawing.Font(My.ApplicationMM.MainModule.FonawesomeSolid(), 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnum7.IconForeFont = New System.Drawing.Font(My.ApplicationMM.MainModule.FontNombre(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnum7.IconForePosition = New System.Drawing.Point(0, 0)
        Me.bnum7.IconForeText = My.ApplicationMM.MainModule.sNull
        Me.bnum7.IconText = ChrW(55)
        Me.bnum7.Location = New System.Drawing.Point(11, 83)
        Me.bnum7.Name = "bnum7"
        Me.bnum7.Size = New System.Drawing.Size(76, 68)
        Me.bnum7.TabIndex = 193
        Me.bnum7.UseVisualStyleBackColor = False
        '
        'bnum8
        '
        Me.bnum8.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.bnum8.BorderRadius = 1
        Me.bnum8.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.bnum8.ColorGeneral = System.Drawing.Color.Red
        Me.bnum8.FlatAppearance.BorderSize = 0
        Me.bnum8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bnum8.Font = New System.Drawing.Font(My.ApplicationMM.MainModule.FontNombre(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnum8.ForeColor = System.Drawing.Color.Red
        Me.bnum8.IconFont = New System.Drawing.Font(My.ApplicationMM.MainModule.FonawesomeSolid(), 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnum8.IconForeFont = New System.Drawing.Font(My.ApplicationMM.MainModule.FontNombre(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnum8.IconForePosition = New System.Drawing.Point(0, 0)
        Me.bnum8.IconForeText = My.ApplicationMM.MainModule.sNull
        Me.bnum8.IconText = ChrW(56)
        Me.bnum8.Location = New System.Drawing.Point(93, 83)
        Me.bnum8.Name = "bnum8"
        Me.bnum8.Size = New System.Drawing.Size(76, 68)
        Me.bnum8.TabIndex = 194
        Me.bnum8.UseVisualStyleBackColor = False
        '
        'bnum9
        '
        Me.bnum9.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.bnum9.BorderRadius = 1
        Me.bnum9.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.bnum9.ColorGeneral = System.Drawing.Color.Red
        Me.bnum9.FlatAppearance.BorderSize = 0
        Me.bnum9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bnum9.Font = New System.Drawing.Font(My.ApplicationMM.MainModule.FontNombre(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnum9.ForeColor = System.Drawing.Color.Red
        Me.bnum9.IconFont = New System.Drawing.Font(My.ApplicationMM.MainModule.FonawesomeSolid(), 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnum9.IconForeFont = New System.Drawing.Font(My.ApplicationMM.MainModule.FontNombre(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnum9.IconForePosition = New System.Drawing.Point(0, 0)
        Me.bnum9.IconForeText = My.ApplicationMM.MainModule.sNull
        Me.bnum9.IconText = ChrW(57)
        Me.bnum9.Location = New System.Drawing.Point(175, 83)
        Me.bnum9.Name = "bnum9"
        Me.bnum9.Size = New System.Drawing.Size(76, 68)
        Me.bnum9.TabIndex = 195
        Me.bnum9.UseVisualStyleBackColor = False
        '
        'bnum4
        '
        Me.bnum4.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.bnum4.BorderRadius = 1
        Me.bnum4.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.bnum4.ColorGeneral = System.Drawing.Color.Red
        Me.bnum4.FlatAppearance.BorderSize = 0
        Me.bnum4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bnum4.Font = New System.Drawing.Font(My.ApplicationMM.MainModule.FontNombre(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnum4.ForeColor = System.Drawing.Color.Red
        Me.bnum4.IconFont = New System.Drawing.Font(My.ApplicationMM.MainModule.FonawesomeSolid(), 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnum4.IconForeFont = New System.Drawing.Font(My.ApplicationMM.MainModule.FontNombre(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnum4.IconForePosition = New System.Drawing.Point(0, 0)
        Me.bnum4.IconForeText = My.ApplicationMM.MainModule.sNull
        Me.bnum4.IconText = ChrW(52)
        Me.bnum4.Location = New System.Drawing.Point(11, 157)
        Me.bnum4.Name = "bnum4"
        Me.bnum4.Size = New System.Drawing.Size(76, 68)
        Me.bnum4.TabIndex = 196
        Me.bnum4.UseVisualStyleBackColor = False
        '
        'bnum5
        '
        Me.bnum5.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.bnum5.BorderRadius = 1
        Me.bnum5.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.bnum5.ColorGeneral = System.Drawing.Color.Red
        Me.bnum5.FlatAppearance.BorderSize = 0
        Me.bnum5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bnum5.Font = New System.Drawing.Font(My.ApplicationMM.MainModule.FontNombre(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnum5.ForeColor = System.Drawing.Color.Red
        Me.bnum5.IconFont = New System.Drawing.Font(My.ApplicationMM.MainModule.FonawesomeSolid(), 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnum5.IconForeFont = New System.Drawing.Font(My.ApplicationMM.MainModule.FontNombre(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnum5.IconForePosition = New System.Drawing.Point(0, 0)
        Me.bnum5.IconForeText = My.ApplicationMM.MainModule.sNull
        Me.bnum5.IconText = ChrW(53)
        Me.bnum5.Location = New System.Drawing.Point(93, 157)
        Me.bnum5.Name = "bnum5"
        Me.bnum5.Size = New System.Drawing.Size(76, 68)
        Me.bnum5.TabIndex = 197
        Me.bnum5.UseVisualStyleBackColor = False
        '
        'bnum6
        '
        Me.bnum6.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.bnum6.BorderRadius = 1
        Me.bnum6.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.bnum6.ColorGeneral = System.Drawing.Color.Red
        Me.bnum6.FlatAppearance.BorderSize = 0
        Me.bnum6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bnum6.Font = New System.Drawing.Font(My.ApplicationMM.MainModule.FontNombre(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnum6.ForeColor = System.Drawing.Color.Red
        Me.bnum6.IconFont = New System.Drawing.Font(My.ApplicationMM.MainModule.FonawesomeSolid(), 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnum6.IconForeFont = New System.Drawing.Font(My.ApplicationMM.MainModule.FontNombre(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnum6.IconForePosition = New System.Drawing.Point(0, 0)
        Me.bnum6.IconForeText = My.ApplicationMM.MainModule.sNull
        Me.bnum6.IconText = ChrW(54)
        Me.bnum6.Location = New System.Drawing.Point(175, 157)
        Me.bnum6.Name = "bnum6"
        Me.bnum6.Size = New System.Drawing.Size(76, 68)
        Me.bnum6.TabIndex = 198
        Me.bnum6.UseVisualStyleBackColor = False
        '
        'bnum1
        '
        Me.bnum1.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.bnum1.BorderRadius = 1
        Me.bnum1.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.bnum1.ColorGeneral = System.Drawing.Color.Red
        Me.bnum1.FlatAppearance.BorderSize = 0
        Me.bnum1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bnum1.Font = New System.Drawing.Font(My.ApplicationMM.MainModule.FontNombre(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnum1.ForeColor = System.Drawing.Color.Red
        Me.bnum1.IconFont = New System.Drawing.Font(My.ApplicationMM.MainModule.FonawesomeSolid(), 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnum1.IconForeFont = New System.Drawing.Font(My.ApplicationMM.MainModule.FontNombre(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnum1.IconForePosition = New System.Drawing.Point(0, 0)
        Me.bnum1.IconForeText = My.ApplicationMM.MainModule.sNull
        Me.bnum1.IconText = ChrW(49)
        Me.bnum1.Location = New System.Drawing.Point(11, 231)
        Me.bnum1.Name = "bnum1"
        Me.bnum1.Size = New System.Drawing.Size(76, 68)
        Me.bnum1.TabIndex = 199
        Me.bnum1.UseVisualStyleBackColor = False
        '
        'bnum2
        '
        Me.bnum2.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.bnum2.BorderRadius = 1
        Me.bnum2.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.bnum2.ColorGeneral = System.Drawing.Color.Red
        Me.bnum2.FlatAppearance.BorderSize = 0
        Me.bnum2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bnum2.Font = New System.Drawing.Font(My.ApplicationMM.MainModule.FontNombre(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnum2.ForeColor = System.Drawing.Color.Red
        Me.bnum2.IconFont = New System.Drawing.Font(My.ApplicationMM.MainModule.FonawesomeSolid(), 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnum2.IconForeFont = New System.Drawing.Font(My.ApplicationMM.MainModule.FontNombre(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnum2.IconForePosition = New System.Drawing.Point(0, 0)
        Me.bnum2.IconForeText = My.ApplicationMM.MainModule.sNull
        Me.bnum2.IconText = ChrW(50)
        Me.bnum2.Location = New System.Drawing.Point(93, 231)
        Me.bnum2.Name = "bnum2"
        Me.bnum2.Size = New System.Drawing.Size(76, 68)
        Me.bnum2.TabIndex = 200
        Me.bnum2.UseVisualStyleBackColor = False
        '
        'bnum3
        '
        Me.bnum3.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.bnum3.BorderRadius = 1
        Me.bnum3.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.bnum3.ColorGeneral = System.Drawing.Color.Red
        Me.bnum3.FlatAppearance.BorderSize = 0
        Me.bnum3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bnum3.Font = New System.Drawing.Font(My.ApplicationMM.MainModule.FontNombre(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnum3.ForeColor = System.Drawing.Color.Red
        Me.bnum3.IconFont = New System.Drawing.Font(My.ApplicationMM.MainModule.FonawesomeSolid(), 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnum3.IconForeFont = New System.Drawing.Font(My.ApplicationMM.MainModule.FontNombre(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnum3.IconForePosition = New System.Drawing.Point(0, 0)
        Me.bnum3.IconForeText = My.ApplicationMM.MainModule.sNull
        Me.bnum3.IconText = ChrW(51)
        Me.bnum3.Location = New System.Drawing.Point(175, 231)
        Me.bnum3.Name = "bnum3"
        Me.bnum3.Size = New System.Drawing.Size(76, 68)
        Me.bnum3.TabIndex = 201
        Me.bnum3.UseVisualStyleBackColor = False
        '
        'bnum0
        '
        Me.bnum0.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.bnum0.BorderRadius = 1
        Me.bnum0.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.bnum0.ColorGeneral = System.Drawing.Color.Red
        Me.bnum0.FlatAppearance.BorderSize = 0
        Me.bnum0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bnum0.Font = New System.Drawing.Font(My.ApplicationMM.MainModule.FontNombre(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnum0.ForeColor = System.Drawing.Color.Red
        Me.bnum0.IconFont = New System.Drawing.Font(My.ApplicationMM.MainModule.FonawesomeSolid(), 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnum0.IconForeFont = New System.Drawing.Font(My.ApplicationMM.MainModule.FontNombre(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnum0.IconForePosition = New System.Drawing.Point(0, 0)
        Me.bnum0.IconForeText = My.ApplicationMM.MainModule.sNull
        Me.bnum0.IconText = ChrW(48)
        Me.bnum0.Location = New System.Drawing.Point(93, 305)
        Me.bnum0.Name = "bnum0"
        Me.bnum0.Size = New System.Drawing.Size(76, 68)
        Me.bnum0.TabIndex = 202
        Me.bnum0.UseVisualStyleBackColor = False
        '
        'lkey
        '
        Me.lkey.BackColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.lkey.Font = New System.Drawing.Font(My.ApplicationMM.MainModule.FontNombre(), 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lkey.ForeColor = System.Drawing.Color.White
        Me.lkey.Location = New System.Drawing.Point(11, 10)
        Me.lkey.Margin = New System.Windows.Forms.Padding(22, 23, 22, 23)
        Me.lkey.Name = "lkey"
        Me.lkey.Size = New System.Drawing.Size(158, 68)
        Me.lkey.TabIndex = 203
        Me.lkey.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LorleZo12
        '
        Me.LorleZo12.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.LorleZo12.BorderRadius = 1
        Me.LorleZo12.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.LorleZo12.ColorGeneral = System.Drawing.Color.Orange
        Me.LorleZo12.FlatAppearance.BorderSize = 0
        Me.LorleZo12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LorleZo12.Font = New System.Drawing.Font(My.ApplicationMM.MainModule.FontNombre(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LorleZo12.ForeColor = System.Drawing.Color.Orange
        Me.LorleZo12.IconFont = New System.Drawing.Font(My.ApplicationMM.MainModule.FonawesomeRegular(), 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LorleZo12.IconForeFont = New System.Drawing.Font(My.ApplicationMM.MainModule.FontNombre(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LorleZo12.IconForePosition = New System.Drawing.Point(0, 0)
        Me.LorleZo12.IconForeText = My.ApplicationMM.MainModule.sNull
        Me.LorleZo12.IconText = ChrW(9003)
        Me.LorleZo12.Location = New System.Drawing.Point(175, 10)
        Me.LorleZo12.Name = "LorleZo12"
        Me.LorleZo12.Size = New System.Drawing.Size(76, 68)
        Me.LorleZo12.TabIndex = 204
        Me.LorleZo12.Text = "Key"
        Me.LorleZo12.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.LorleZo12.UseVisualStyleBackColor = False
        '
        'CybeRix1
        '
        Me.CybeRix1.Borde = 2
        Me.CybeRix1.Controls.Add(Me.lkey)
        Me.CybeRix1.Controls.Add(Me.LorleZo12)
        Me.CybeRix1.Controls.Add(Me.bCancel)
        Me.CybeRix1.Controls.Add(Me.LorleZo1)
        Me.CybeRix1.Controls.Add(Me.bnum0)
        Me.CybeRix1.Controls.Add(Me.bnum7)
        Me.CybeRix1.Controls.Add(Me.bnum3)
        Me.CybeRix1.Controls.Add(Me.bnum8)
        Me.CybeRix1.Controls.Add(Me.bnum2)
        Me.CybeRix1.Controls.Add(Me.bnum9)
        Me.CybeRix1.Controls.Add(Me.bnum1)
        Me.CybeRix1.Controls.Add(Me.bnum4)
        Me.CybeRix1.Controls.Add(Me.bnum6)
        Me.CybeRix1.Controls.Add(Me.bnum5)
        Me.CybeRix1.Location = New System.Drawing.Point(8, 9)
        Me.CybeRix1.Name = "CybeRix1"
        Me.CybeRix1.Size = New System.Drawing.Size(260, 382)
        Me.CybeRix1.TabIndex = 205
        Me.CybeRix1.Titulo = My.ApplicationMM.MainModule.sNull
        '
        'frmKeyExit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(277, 395)
        Me.Controls.Add(Me.CybeRix1)
        Me.Name = "frmKeyExit"
        Me.Text = "frmKeyExit"
        Me.CybeRix1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LorleZo1 As garreniaBoton
    Friend WithEvents bCancel As garreniaBoton
    Friend WithEvents bnum7 As garreniaBoton
    Friend WithEvents bnum8 As garreniaBoton
    Friend WithEvents bnum9 As garreniaBoton
    Friend WithEvents bnum4 As garreniaBoton
    Friend WithEvents bnum5 As garreniaBoton
    Friend WithEvents bnum6 As garreniaBoton
    Friend WithEvents bnum1 As garreniaBoton
    Friend WithEvents bnum2 As garreniaBoton
    Friend WithEvents bnum3 As garreniaBoton
    Friend WithEvents bnum0 As garreniaBoton
    Friend WithEvents lkey As Label
    Friend WithEvents LorleZo12 As garreniaBoton
    Friend WithEvents CybeRix1 As garreniaPanel
End Class
