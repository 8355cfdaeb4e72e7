<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FichaConductor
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

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lrelations = New System.Windows.Forms.Label()
        Me.ltitulo = New System.Windows.Forms.Label()
        Me.licon = New System.Windows.Forms.Label()
        Me.GarreniaPanel1 = New FenneRel.garreniaPanel()
        Me.GarreniaBotonCancel = New FenneRel.garreniaBoton()
        Me.GarreniaBotonOk = New FenneRel.garreniaBoton()
        Me.GarreniaBotonFiltro = New FenneRel.garreniaBoton()
        Me.GarreniaTextBoxGrupo = New FenneRel.garreniaTextBox()
        Me.GarreniaTextBoxTelf2 = New FenneRel.garreniaTextBox()
        Me.GarreniaTextBoxCP = New FenneRel.garreniaTextBox()
        Me.GarreniaTextBoxt5 = New FenneRel.garreniaTextBox()
        Me.GarreniaTextBoxt4 = New FenneRel.garreniaTextBox()
        Me.GarreniaTextBoxt3 = New FenneRel.garreniaTextBox()
        Me.GarreniaTextBoxt2 = New FenneRel.garreniaTextBox()
        Me.GarreniaTextBoxt1 = New FenneRel.garreniaTextBox()
        Me.GarreniaTextBoxMail = New FenneRel.garreniaTextBox()
        Me.GarreniaTextBoxTelf1 = New FenneRel.garreniaTextBox()
        Me.GarreniaTextBoxPoblacion = New FenneRel.garreniaTextBox()
        Me.GarreniaTextBoxDireccion = New FenneRel.garreniaTextBox()
        Me.GarreniaTextBoxNombre = New FenneRel.garreniaTextBox()
        Me.GarreniaTextBoxNif = New FenneRel.garreniaTextBox()
        Me.GarreniaTextBoxCodigo = New FenneRel.garreniaTextBox()
        Me.GarreniaPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lrelations
        '
        Me.lrelations.AutoSize = True
        Me.lrelations.Location = New System.Drawing.Point(163, 524)
        Me.lrelations.Name = "lrelations"
        Me.lrelations.Size = New System.Drawing.Size(21, 20)
        Me.lrelations.TabIndex = 170
        Me.lrelations.Text = "::"
        Me.lrelations.Visible = False
        '
        'ltitulo
        '
        Me.ltitulo.AutoSize = True
        Me.ltitulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.ltitulo.Font = New System.Drawing.Font("Segoe UI", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ltitulo.ForeColor = System.Drawing.Color.White
        Me.ltitulo.Location = New System.Drawing.Point(106, 14)
        Me.ltitulo.Margin = New System.Windows.Forms.Padding(22, 23, 22, 23)
        Me.ltitulo.Name = "ltitulo"
        Me.ltitulo.Size = New System.Drawing.Size(166, 37)
        Me.ltitulo.TabIndex = 139
        Me.ltitulo.Text = "Config.Conductores"
        Me.ltitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'licon
        '
        Me.licon.Font = New System.Drawing.Font("Segoe UI Symbol", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.licon.Location = New System.Drawing.Point(18, 14)
        Me.licon.Name = "licon"
        Me.licon.Size = New System.Drawing.Size(63, 44)
        Me.licon.TabIndex = 193
        Me.licon.Text = ""
        Me.licon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GarreniaPanel1
        '
        Me.GarreniaPanel1.Borde = 2
        Me.GarreniaPanel1.ColorBorde = System.Drawing.SystemColors.InactiveBorder
        Me.GarreniaPanel1.Controls.Add(Me.GarreniaBotonCancel)
        Me.GarreniaPanel1.Controls.Add(Me.GarreniaBotonOk)
        Me.GarreniaPanel1.Controls.Add(Me.GarreniaBotonFiltro)
        Me.GarreniaPanel1.Controls.Add(Me.licon)
        Me.GarreniaPanel1.Controls.Add(Me.ltitulo)
        Me.GarreniaPanel1.Controls.Add(Me.GarreniaTextBoxGrupo)
        Me.GarreniaPanel1.Controls.Add(Me.GarreniaTextBoxTelf2)
        Me.GarreniaPanel1.Controls.Add(Me.GarreniaTextBoxCP)
        Me.GarreniaPanel1.Controls.Add(Me.GarreniaTextBoxt5)
        Me.GarreniaPanel1.Controls.Add(Me.lrelations)
        Me.GarreniaPanel1.Controls.Add(Me.GarreniaTextBoxt4)
        Me.GarreniaPanel1.Controls.Add(Me.GarreniaTextBoxt3)
        Me.GarreniaPanel1.Controls.Add(Me.GarreniaTextBoxt2)
        Me.GarreniaPanel1.Controls.Add(Me.GarreniaTextBoxt1)
        Me.GarreniaPanel1.Controls.Add(Me.GarreniaTextBoxMail)
        Me.GarreniaPanel1.Controls.Add(Me.GarreniaTextBoxTelf1)
        Me.GarreniaPanel1.Controls.Add(Me.GarreniaTextBoxPoblacion)
        Me.GarreniaPanel1.Controls.Add(Me.GarreniaTextBoxDireccion)
        Me.GarreniaPanel1.Controls.Add(Me.GarreniaTextBoxNombre)
        Me.GarreniaPanel1.Controls.Add(Me.GarreniaTextBoxNif)
        Me.GarreniaPanel1.Controls.Add(Me.GarreniaTextBoxCodigo)
        Me.GarreniaPanel1.Location = New System.Drawing.Point(12, 12)
        Me.GarreniaPanel1.Name = "GarreniaPanel1"
        Me.GarreniaPanel1.Size = New System.Drawing.Size(1000, 744)
        Me.GarreniaPanel1.TabIndex = 175
        Me.GarreniaPanel1.Titulo = ""
        '
        'GarreniaBotonCancel
        '
        Me.GarreniaBotonCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.GarreniaBotonCancel.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.GarreniaBotonCancel.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.GarreniaBotonCancel.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.GarreniaBotonCancel.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.GarreniaBotonCancel.FlatAppearance.BorderSize = 0
        Me.GarreniaBotonCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GarreniaBotonCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GarreniaBotonCancel.IconFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GarreniaBotonCancel.IconForeFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GarreniaBotonCancel.IconForePosition = New System.Drawing.Point(0, 0)
        Me.GarreniaBotonCancel.IconForeText = ""
        Me.GarreniaBotonCancel.IconText = ""
        Me.GarreniaBotonCancel.Location = New System.Drawing.Point(908, 524)
        Me.GarreniaBotonCancel.Name = "GarreniaBotonCancel"
        Me.GarreniaBotonCancel.PositionOfShadowX = 2
        Me.GarreniaBotonCancel.PositionOfShadowY = 2
        Me.GarreniaBotonCancel.Size = New System.Drawing.Size(80, 80)
        Me.GarreniaBotonCancel.TabIndex = 197
        Me.GarreniaBotonCancel.Text = ""
        Me.GarreniaBotonCancel.UseVisualStyleBackColor = False
        '
        'GarreniaBotonOk
        '
        Me.GarreniaBotonOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.GarreniaBotonOk.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.GarreniaBotonOk.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.GarreniaBotonOk.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.GarreniaBotonOk.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.GarreniaBotonOk.FlatAppearance.BorderSize = 0
        Me.GarreniaBotonOk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GarreniaBotonOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GarreniaBotonOk.IconFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GarreniaBotonOk.IconForeFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GarreniaBotonOk.IconForePosition = New System.Drawing.Point(0, 0)
        Me.GarreniaBotonOk.IconForeText = ""
        Me.GarreniaBotonOk.IconText = ""
        Me.GarreniaBotonOk.Location = New System.Drawing.Point(811, 524)
        Me.GarreniaBotonOk.Name = "GarreniaBotonOk"
        Me.GarreniaBotonOk.PositionOfShadowX = 2
        Me.GarreniaBotonOk.PositionOfShadowY = 2
        Me.GarreniaBotonOk.Size = New System.Drawing.Size(80, 80)
        Me.GarreniaBotonOk.TabIndex = 196
        Me.GarreniaBotonOk.Text = ""
        Me.GarreniaBotonOk.UseVisualStyleBackColor = False
        '
        'GarreniaBotonFiltro
        '
        Me.GarreniaBotonFiltro.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.GarreniaBotonFiltro.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.GarreniaBotonFiltro.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.GarreniaBotonFiltro.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.GarreniaBotonFiltro.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.GarreniaBotonFiltro.FlatAppearance.BorderSize = 0
        Me.GarreniaBotonFiltro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GarreniaBotonFiltro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GarreniaBotonFiltro.IconFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GarreniaBotonFiltro.IconForeFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GarreniaBotonFiltro.IconForePosition = New System.Drawing.Point(0, 0)
        Me.GarreniaBotonFiltro.IconForeText = ""
        Me.GarreniaBotonFiltro.IconText = ""
        Me.GarreniaBotonFiltro.Location = New System.Drawing.Point(14, 524)
        Me.GarreniaBotonFiltro.Name = "GarreniaBotonFiltro"
        Me.GarreniaBotonFiltro.PositionOfShadowX = 2
        Me.GarreniaBotonFiltro.PositionOfShadowY = 2
        Me.GarreniaBotonFiltro.Size = New System.Drawing.Size(80, 80)
        Me.GarreniaBotonFiltro.TabIndex = 195
        Me.GarreniaBotonFiltro.Text = ""
        Me.GarreniaBotonFiltro.UseVisualStyleBackColor = False
        Me.GarreniaBotonFiltro.Visible = False
        '
        'GarreniaTextBoxGrupo
        '
        Me.GarreniaTextBoxGrupo.Description = ""
        Me.GarreniaTextBoxGrupo.DescSpace = 150
        Me.GarreniaTextBoxGrupo.IconAction = ""
        Me.GarreniaTextBoxGrupo.IconFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GarreniaTextBoxGrupo.IconkeyBoard = ""
        Me.GarreniaTextBoxGrupo.IconKeyClose = ""
        Me.GarreniaTextBoxGrupo.IconKeyDelete = ""
        Me.GarreniaTextBoxGrupo.IconKeyDeleteAll = ""
        Me.GarreniaTextBoxGrupo.IconKeyMayus = ""
        Me.GarreniaTextBoxGrupo.Icono = ""
        Me.GarreniaTextBoxGrupo.KeyBoardShowOnClick = False
        Me.GarreniaTextBoxGrupo.KeyBoardSize = 50
        Me.GarreniaTextBoxGrupo.Location = New System.Drawing.Point(14, 478)
        Me.GarreniaTextBoxGrupo.MaxLength = 50
        Me.GarreniaTextBoxGrupo.Name = "GarreniaTextBoxGrupo"
        Me.GarreniaTextBoxGrupo.Size = New System.Drawing.Size(974, 25)
        Me.GarreniaTextBoxGrupo.TabIndex = 14
        '
        'GarreniaTextBoxTelf2
        '
        Me.GarreniaTextBoxTelf2.Description = ""
        Me.GarreniaTextBoxTelf2.DescSpace = 150
        Me.GarreniaTextBoxTelf2.IconAction = ""
        Me.GarreniaTextBoxTelf2.IconFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GarreniaTextBoxTelf2.IconkeyBoard = ""
        Me.GarreniaTextBoxTelf2.IconKeyClose = ""
        Me.GarreniaTextBoxTelf2.IconKeyDelete = ""
        Me.GarreniaTextBoxTelf2.IconKeyDeleteAll = ""
        Me.GarreniaTextBoxTelf2.IconKeyMayus = ""
        Me.GarreniaTextBoxTelf2.Icono = ""
        Me.GarreniaTextBoxTelf2.KeyBoardShowOnClick = False
        Me.GarreniaTextBoxTelf2.KeyBoardSize = 50
        Me.GarreniaTextBoxTelf2.Location = New System.Drawing.Point(504, 225)
        Me.GarreniaTextBoxTelf2.MaxLength = 20
        Me.GarreniaTextBoxTelf2.Name = "GarreniaTextBoxTelf2"
        Me.GarreniaTextBoxTelf2.Size = New System.Drawing.Size(484, 25)
        Me.GarreniaTextBoxTelf2.TabIndex = 13
        '
        'GarreniaTextBoxCP
        '
        Me.GarreniaTextBoxCP.Description = ""
        Me.GarreniaTextBoxCP.DescSpace = 150
        Me.GarreniaTextBoxCP.IconAction = ""
        Me.GarreniaTextBoxCP.IconFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GarreniaTextBoxCP.IconkeyBoard = ""
        Me.GarreniaTextBoxCP.IconKeyClose = ""
        Me.GarreniaTextBoxCP.IconKeyDelete = ""
        Me.GarreniaTextBoxCP.IconKeyDeleteAll = ""
        Me.GarreniaTextBoxCP.IconKeyMayus = ""
        Me.GarreniaTextBoxCP.Icono = ""
        Me.GarreniaTextBoxCP.KeyBoardShowOnClick = False
        Me.GarreniaTextBoxCP.KeyBoardSize = 50
        Me.GarreniaTextBoxCP.Location = New System.Drawing.Point(504, 188)
        Me.GarreniaTextBoxCP.MaxLength = 5
        Me.GarreniaTextBoxCP.Name = "GarreniaTextBoxCP"
        Me.GarreniaTextBoxCP.Size = New System.Drawing.Size(484, 25)
        Me.GarreniaTextBoxCP.TabIndex = 12
        '
        'GarreniaTextBoxt5
        '
        Me.GarreniaTextBoxt5.Description = ""
        Me.GarreniaTextBoxt5.DescSpace = 150
        Me.GarreniaTextBoxt5.IconAction = ""
        Me.GarreniaTextBoxt5.IconFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GarreniaTextBoxt5.IconkeyBoard = ""
        Me.GarreniaTextBoxt5.IconKeyClose = ""
        Me.GarreniaTextBoxt5.IconKeyDelete = ""
        Me.GarreniaTextBoxt5.IconKeyDeleteAll = ""
        Me.GarreniaTextBoxt5.IconKeyMayus = ""
        Me.GarreniaTextBoxt5.Icono = ""
        Me.GarreniaTextBoxt5.KeyBoardShowOnClick = False
        Me.GarreniaTextBoxt5.KeyBoardSize = 50
        Me.GarreniaTextBoxt5.Location = New System.Drawing.Point(14, 447)
        Me.GarreniaTextBoxt5.MaxLength = 50
        Me.GarreniaTextBoxt5.Name = "GarreniaTextBoxt5"
        Me.GarreniaTextBoxt5.Size = New System.Drawing.Size(974, 25)
        Me.GarreniaTextBoxt5.TabIndex = 11
        '
        'GarreniaTextBoxt4
        '
        Me.GarreniaTextBoxt4.Description = ""
        Me.GarreniaTextBoxt4.DescSpace = 150
        Me.GarreniaTextBoxt4.IconAction = ""
        Me.GarreniaTextBoxt4.IconFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GarreniaTextBoxt4.IconkeyBoard = ""
        Me.GarreniaTextBoxt4.IconKeyClose = ""
        Me.GarreniaTextBoxt4.IconKeyDelete = ""
        Me.GarreniaTextBoxt4.IconKeyDeleteAll = ""
        Me.GarreniaTextBoxt4.IconKeyMayus = ""
        Me.GarreniaTextBoxt4.Icono = ""
        Me.GarreniaTextBoxt4.KeyBoardShowOnClick = False
        Me.GarreniaTextBoxt4.KeyBoardSize = 50
        Me.GarreniaTextBoxt4.Location = New System.Drawing.Point(14, 410)
        Me.GarreniaTextBoxt4.MaxLength = 50
        Me.GarreniaTextBoxt4.Name = "GarreniaTextBoxt4"
        Me.GarreniaTextBoxt4.Size = New System.Drawing.Size(974, 25)
        Me.GarreniaTextBoxt4.TabIndex = 10
        '
        'GarreniaTextBoxt3
        '
        Me.GarreniaTextBoxt3.Description = ""
        Me.GarreniaTextBoxt3.DescSpace = 150
        Me.GarreniaTextBoxt3.IconAction = ""
        Me.GarreniaTextBoxt3.IconFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GarreniaTextBoxt3.IconkeyBoard = ""
        Me.GarreniaTextBoxt3.IconKeyClose = ""
        Me.GarreniaTextBoxt3.IconKeyDelete = ""
        Me.GarreniaTextBoxt3.IconKeyDeleteAll = ""
        Me.GarreniaTextBoxt3.IconKeyMayus = ""
        Me.GarreniaTextBoxt3.Icono = ""
        Me.GarreniaTextBoxt3.KeyBoardShowOnClick = False
        Me.GarreniaTextBoxt3.KeyBoardSize = 50
        Me.GarreniaTextBoxt3.Location = New System.Drawing.Point(14, 373)
        Me.GarreniaTextBoxt3.MaxLength = 0
        Me.GarreniaTextBoxt3.Name = "GarreniaTextBoxt3"
        Me.GarreniaTextBoxt3.Size = New System.Drawing.Size(974, 25)
        Me.GarreniaTextBoxt3.TabIndex = 9
        '
        'GarreniaTextBoxt2
        '
        Me.GarreniaTextBoxt2.Description = ""
        Me.GarreniaTextBoxt2.DescSpace = 150
        Me.GarreniaTextBoxt2.IconAction = ""
        Me.GarreniaTextBoxt2.IconFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GarreniaTextBoxt2.IconkeyBoard = ""
        Me.GarreniaTextBoxt2.IconKeyClose = ""
        Me.GarreniaTextBoxt2.IconKeyDelete = ""
        Me.GarreniaTextBoxt2.IconKeyDeleteAll = ""
        Me.GarreniaTextBoxt2.IconKeyMayus = ""
        Me.GarreniaTextBoxt2.Icono = ""
        Me.GarreniaTextBoxt2.KeyBoardShowOnClick = False
        Me.GarreniaTextBoxt2.KeyBoardSize = 50
        Me.GarreniaTextBoxt2.Location = New System.Drawing.Point(14, 336)
        Me.GarreniaTextBoxt2.MaxLength = 50
        Me.GarreniaTextBoxt2.Name = "GarreniaTextBoxt2"
        Me.GarreniaTextBoxt2.Size = New System.Drawing.Size(974, 25)
        Me.GarreniaTextBoxt2.TabIndex = 8
        '
        'GarreniaTextBoxt1
        '
        Me.GarreniaTextBoxt1.Description = ""
        Me.GarreniaTextBoxt1.DescSpace = 150
        Me.GarreniaTextBoxt1.IconAction = ""
        Me.GarreniaTextBoxt1.IconFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GarreniaTextBoxt1.IconkeyBoard = ""
        Me.GarreniaTextBoxt1.IconKeyClose = ""
        Me.GarreniaTextBoxt1.IconKeyDelete = ""
        Me.GarreniaTextBoxt1.IconKeyDeleteAll = ""
        Me.GarreniaTextBoxt1.IconKeyMayus = ""
        Me.GarreniaTextBoxt1.Icono = ""
        Me.GarreniaTextBoxt1.KeyBoardShowOnClick = False
        Me.GarreniaTextBoxt1.KeyBoardSize = 50
        Me.GarreniaTextBoxt1.Location = New System.Drawing.Point(14, 299)
        Me.GarreniaTextBoxt1.MaxLength = 50
        Me.GarreniaTextBoxt1.Name = "GarreniaTextBoxt1"
        Me.GarreniaTextBoxt1.Size = New System.Drawing.Size(974, 25)
        Me.GarreniaTextBoxt1.TabIndex = 7
        '
        'GarreniaTextBoxMail
        '
        Me.GarreniaTextBoxMail.Description = ""
        Me.GarreniaTextBoxMail.DescSpace = 150
        Me.GarreniaTextBoxMail.IconAction = ""
        Me.GarreniaTextBoxMail.IconFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GarreniaTextBoxMail.IconkeyBoard = ""
        Me.GarreniaTextBoxMail.IconKeyClose = ""
        Me.GarreniaTextBoxMail.IconKeyDelete = ""
        Me.GarreniaTextBoxMail.IconKeyDeleteAll = ""
        Me.GarreniaTextBoxMail.IconKeyMayus = ""
        Me.GarreniaTextBoxMail.Icono = ""
        Me.GarreniaTextBoxMail.KeyBoardShowOnClick = False
        Me.GarreniaTextBoxMail.KeyBoardSize = 50
        Me.GarreniaTextBoxMail.Location = New System.Drawing.Point(14, 262)
        Me.GarreniaTextBoxMail.MaxLength = 50
        Me.GarreniaTextBoxMail.Name = "GarreniaTextBoxMail"
        Me.GarreniaTextBoxMail.Size = New System.Drawing.Size(974, 25)
        Me.GarreniaTextBoxMail.TabIndex = 6
        '
        'GarreniaTextBoxTelf1
        '
        Me.GarreniaTextBoxTelf1.Description = ""
        Me.GarreniaTextBoxTelf1.DescSpace = 150
        Me.GarreniaTextBoxTelf1.IconAction = ""
        Me.GarreniaTextBoxTelf1.IconFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GarreniaTextBoxTelf1.IconkeyBoard = ""
        Me.GarreniaTextBoxTelf1.IconKeyClose = ""
        Me.GarreniaTextBoxTelf1.IconKeyDelete = ""
        Me.GarreniaTextBoxTelf1.IconKeyDeleteAll = ""
        Me.GarreniaTextBoxTelf1.IconKeyMayus = ""
        Me.GarreniaTextBoxTelf1.Icono = ""
        Me.GarreniaTextBoxTelf1.KeyBoardShowOnClick = False
        Me.GarreniaTextBoxTelf1.KeyBoardSize = 50
        Me.GarreniaTextBoxTelf1.Location = New System.Drawing.Point(14, 225)
        Me.GarreniaTextBoxTelf1.MaxLength = 20
        Me.GarreniaTextBoxTelf1.Name = "GarreniaTextBoxTelf1"
        Me.GarreniaTextBoxTelf1.Size = New System.Drawing.Size(484, 25)
        Me.GarreniaTextBoxTelf1.TabIndex = 5
        '
        'GarreniaTextBoxPoblacion
        '
        Me.GarreniaTextBoxPoblacion.Description = ""
        Me.GarreniaTextBoxPoblacion.DescSpace = 150
        Me.GarreniaTextBoxPoblacion.IconAction = ""
        Me.GarreniaTextBoxPoblacion.IconFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GarreniaTextBoxPoblacion.IconkeyBoard = ""
        Me.GarreniaTextBoxPoblacion.IconKeyClose = ""
        Me.GarreniaTextBoxPoblacion.IconKeyDelete = ""
        Me.GarreniaTextBoxPoblacion.IconKeyDeleteAll = ""
        Me.GarreniaTextBoxPoblacion.IconKeyMayus = ""
        Me.GarreniaTextBoxPoblacion.Icono = ""
        Me.GarreniaTextBoxPoblacion.KeyBoardShowOnClick = False
        Me.GarreniaTextBoxPoblacion.KeyBoardSize = 50
        Me.GarreniaTextBoxPoblacion.Location = New System.Drawing.Point(14, 188)
        Me.GarreniaTextBoxPoblacion.MaxLength = 50
        Me.GarreniaTextBoxPoblacion.Name = "GarreniaTextBoxPoblacion"
        Me.GarreniaTextBoxPoblacion.Size = New System.Drawing.Size(484, 25)
        Me.GarreniaTextBoxPoblacion.TabIndex = 4
        '
        'GarreniaTextBoxDireccion
        '
        Me.GarreniaTextBoxDireccion.Description = ""
        Me.GarreniaTextBoxDireccion.DescSpace = 150
        Me.GarreniaTextBoxDireccion.IconAction = ""
        Me.GarreniaTextBoxDireccion.IconFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GarreniaTextBoxDireccion.IconkeyBoard = ""
        Me.GarreniaTextBoxDireccion.IconKeyClose = ""
        Me.GarreniaTextBoxDireccion.IconKeyDelete = ""
        Me.GarreniaTextBoxDireccion.IconKeyDeleteAll = ""
        Me.GarreniaTextBoxDireccion.IconKeyMayus = ""
        Me.GarreniaTextBoxDireccion.Icono = ""
        Me.GarreniaTextBoxDireccion.KeyBoardShowOnClick = False
        Me.GarreniaTextBoxDireccion.KeyBoardSize = 50
        Me.GarreniaTextBoxDireccion.Location = New System.Drawing.Point(14, 151)
        Me.GarreniaTextBoxDireccion.MaxLength = 50
        Me.GarreniaTextBoxDireccion.Name = "GarreniaTextBoxDireccion"
        Me.GarreniaTextBoxDireccion.Size = New System.Drawing.Size(974, 25)
        Me.GarreniaTextBoxDireccion.TabIndex = 3
        '
        'GarreniaTextBoxNombre
        '
        Me.GarreniaTextBoxNombre.Description = ""
        Me.GarreniaTextBoxNombre.DescSpace = 150
        Me.GarreniaTextBoxNombre.IconAction = ""
        Me.GarreniaTextBoxNombre.IconFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GarreniaTextBoxNombre.IconkeyBoard = ""
        Me.GarreniaTextBoxNombre.IconKeyClose = ""
        Me.GarreniaTextBoxNombre.IconKeyDelete = ""
        Me.GarreniaTextBoxNombre.IconKeyDeleteAll = ""
        Me.GarreniaTextBoxNombre.IconKeyMayus = ""
        Me.GarreniaTextBoxNombre.Icono = ""
        Me.GarreniaTextBoxNombre.KeyBoardShowOnClick = False
        Me.GarreniaTextBoxNombre.KeyBoardSize = 50
        Me.GarreniaTextBoxNombre.Location = New System.Drawing.Point(14, 114)
        Me.GarreniaTextBoxNombre.MaxLength = 50
        Me.GarreniaTextBoxNombre.Name = "GarreniaTextBoxNombre"
        Me.GarreniaTextBoxNombre.Size = New System.Drawing.Size(974, 25)
        Me.GarreniaTextBoxNombre.TabIndex = 2
        '
        'GarreniaTextBoxNif
        '
        Me.GarreniaTextBoxNif.Description = ""
        Me.GarreniaTextBoxNif.DescSpace = 150
        Me.GarreniaTextBoxNif.IconAction = ""
        Me.GarreniaTextBoxNif.IconFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GarreniaTextBoxNif.IconkeyBoard = ""
        Me.GarreniaTextBoxNif.IconKeyClose = ""
        Me.GarreniaTextBoxNif.IconKeyDelete = ""
        Me.GarreniaTextBoxNif.IconKeyDeleteAll = ""
        Me.GarreniaTextBoxNif.IconKeyMayus = ""
        Me.GarreniaTextBoxNif.Icono = ""
        Me.GarreniaTextBoxNif.KeyBoardShowOnClick = False
        Me.GarreniaTextBoxNif.KeyBoardSize = 50
        Me.GarreniaTextBoxNif.Location = New System.Drawing.Point(504, 77)
        Me.GarreniaTextBoxNif.MaxLength = 25
        Me.GarreniaTextBoxNif.Name = "GarreniaTextBoxNif"
        Me.GarreniaTextBoxNif.Size = New System.Drawing.Size(484, 25)
        Me.GarreniaTextBoxNif.TabIndex = 1
        '
        'GarreniaTextBoxCodigo
        '
        Me.GarreniaTextBoxCodigo.Description = ""
        Me.GarreniaTextBoxCodigo.DescSpace = 150
        Me.GarreniaTextBoxCodigo.IconAction = ""
        Me.GarreniaTextBoxCodigo.IconFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GarreniaTextBoxCodigo.IconkeyBoard = ""
        Me.GarreniaTextBoxCodigo.IconKeyClose = ""
        Me.GarreniaTextBoxCodigo.IconKeyDelete = ""
        Me.GarreniaTextBoxCodigo.IconKeyDeleteAll = ""
        Me.GarreniaTextBoxCodigo.IconKeyMayus = ""
        Me.GarreniaTextBoxCodigo.Icono = ""
        Me.GarreniaTextBoxCodigo.KeyBoardShowOnClick = False
        Me.GarreniaTextBoxCodigo.KeyBoardSize = 50
        Me.GarreniaTextBoxCodigo.Location = New System.Drawing.Point(14, 77)
        Me.GarreniaTextBoxCodigo.MaxLength = 15
        Me.GarreniaTextBoxCodigo.Name = "GarreniaTextBoxCodigo"
        Me.GarreniaTextBoxCodigo.Size = New System.Drawing.Size(484, 25)
        Me.GarreniaTextBoxCodigo.TabIndex = 0
        '
        'FichaConductor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.Controls.Add(Me.GarreniaPanel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "FichaConductor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ficha Conductor"
        Me.GarreniaPanel1.ResumeLayout(False)
        Me.GarreniaPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lrelations As Label
    Friend WithEvents ltitulo As Label
    Friend WithEvents licon As Label
    Friend WithEvents GarreniaPanel1 As garreniaPanel
    Friend WithEvents GarreniaTextBoxGrupo As garreniaTextBox
    Friend WithEvents GarreniaTextBoxTelf2 As garreniaTextBox
    Friend WithEvents GarreniaTextBoxCP As garreniaTextBox
    Friend WithEvents GarreniaTextBoxt5 As garreniaTextBox
    Friend WithEvents GarreniaTextBoxt4 As garreniaTextBox
    Friend WithEvents GarreniaTextBoxt3 As garreniaTextBox
    Friend WithEvents GarreniaTextBoxt2 As garreniaTextBox
    Friend WithEvents GarreniaTextBoxt1 As garreniaTextBox
    Friend WithEvents GarreniaTextBoxMail As garreniaTextBox
    Friend WithEvents GarreniaTextBoxTelf1 As garreniaTextBox
    Friend WithEvents GarreniaTextBoxPoblacion As garreniaTextBox
    Friend WithEvents GarreniaTextBoxDireccion As garreniaTextBox
    Friend WithEvents GarreniaTextBoxNombre As garreniaTextBox
    Friend WithEvents GarreniaTextBoxNif As garreniaTextBox
    Friend WithEvents GarreniaTextBoxCodigo As garreniaTextBox
    Friend WithEvents GarreniaBotonCancel As garreniaBoton
    Friend WithEvents GarreniaBotonOk As garreniaBoton
    Friend WithEvents GarreniaBotonFiltro As garreniaBoton
End Class
