<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FichaTransportista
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
        Me.GarreniaPanel1 = New FenneRel.garreniaPanel()
        Me.bexit = New FenneRel.garreniaBoton()
        Me.bok = New FenneRel.garreniaBoton()
        Me.bfiltro = New FenneRel.garreniaBoton()
        Me.lIcon = New System.Windows.Forms.Label()
        Me.lTitulo = New System.Windows.Forms.Label()
        Me.tGrupo = New FenneRel.garreniaTextBox()
        Me.tTelf2 = New FenneRel.garreniaTextBox()
        Me.tCP = New FenneRel.garreniaTextBox()
        Me.tt5 = New FenneRel.garreniaTextBox()
        Me.lrelaciones = New System.Windows.Forms.Label()
        Me.tt4 = New FenneRel.garreniaTextBox()
        Me.tt3 = New FenneRel.garreniaTextBox()
        Me.tt2 = New FenneRel.garreniaTextBox()
        Me.tt1 = New FenneRel.garreniaTextBox()
        Me.tMail = New FenneRel.garreniaTextBox()
        Me.tTelf1 = New FenneRel.garreniaTextBox()
        Me.tPoblacion = New FenneRel.garreniaTextBox()
        Me.tDireccion = New FenneRel.garreniaTextBox()
        Me.tNombre = New FenneRel.garreniaTextBox()
        Me.tNif = New FenneRel.garreniaTextBox()
        Me.tCodigo = New FenneRel.garreniaTextBox()
        Me.GarreniaPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GarreniaPanel1
        '
        Me.GarreniaPanel1.Borde = 2
        Me.GarreniaPanel1.ColorBorde = System.Drawing.SystemColors.InactiveBorder
        Me.GarreniaPanel1.Controls.Add(Me.bexit)
        Me.GarreniaPanel1.Controls.Add(Me.bok)
        Me.GarreniaPanel1.Controls.Add(Me.bfiltro)
        Me.GarreniaPanel1.Controls.Add(Me.lIcon)
        Me.GarreniaPanel1.Controls.Add(Me.lTitulo)
        Me.GarreniaPanel1.Controls.Add(Me.tGrupo)
        Me.GarreniaPanel1.Controls.Add(Me.tTelf2)
        Me.GarreniaPanel1.Controls.Add(Me.tCP)
        Me.GarreniaPanel1.Controls.Add(Me.tt5)
        Me.GarreniaPanel1.Controls.Add(Me.lrelaciones)
        Me.GarreniaPanel1.Controls.Add(Me.tt4)
        Me.GarreniaPanel1.Controls.Add(Me.tt3)
        Me.GarreniaPanel1.Controls.Add(Me.tt2)
        Me.GarreniaPanel1.Controls.Add(Me.tt1)
        Me.GarreniaPanel1.Controls.Add(Me.tMail)
        Me.GarreniaPanel1.Controls.Add(Me.tTelf1)
        Me.GarreniaPanel1.Controls.Add(Me.tPoblacion)
        Me.GarreniaPanel1.Controls.Add(Me.tDireccion)
        Me.GarreniaPanel1.Controls.Add(Me.tNombre)
        Me.GarreniaPanel1.Controls.Add(Me.tNif)
        Me.GarreniaPanel1.Controls.Add(Me.tCodigo)
        Me.GarreniaPanel1.Location = New System.Drawing.Point(12, 7)
        Me.GarreniaPanel1.Name = "GarreniaPanel1"
        Me.GarreniaPanel1.Size = New System.Drawing.Size(1000, 749)
        Me.GarreniaPanel1.TabIndex = 202
        Me.GarreniaPanel1.Titulo = ""
        '
        'bexit
        '
        Me.bexit.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.bexit.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.bexit.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.bexit.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.bexit.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.bexit.FlatAppearance.BorderSize = 0
        Me.bexit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bexit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bexit.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bexit.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bexit.IconForePosition = New System.Drawing.Point(0, 0)
        Me.bexit.IconForeText = ""
        Me.bexit.IconText = ""
        Me.bexit.Location = New System.Drawing.Point(908, 524)
        Me.bexit.Name = "bCancel"
        Me.bexit.PositionOfShadowX = 2
        Me.bexit.PositionOfShadowY = 2
        Me.bexit.Size = New System.Drawing.Size(80, 80)
        Me.bexit.TabIndex = 197
        Me.bexit.Text = "garreniaBoton1"
        Me.bexit.UseVisualStyleBackColor = False
        '
        'bok
        '
        Me.bok.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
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
        Me.bok.Location = New System.Drawing.Point(822, 524)
        Me.bok.Name = "bok"
        Me.bok.PositionOfShadowX = 2
        Me.bok.PositionOfShadowY = 2
        Me.bok.Size = New System.Drawing.Size(80, 80)
        Me.bok.TabIndex = 196
        Me.bok.Text = "garreniaBoton1"
        Me.bok.UseVisualStyleBackColor = False
        '
        'bfiltro
        '
        Me.bfiltro.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.bfiltro.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.bfiltro.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.bfiltro.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.bfiltro.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.bfiltro.FlatAppearance.BorderSize = 0
        Me.bfiltro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bfiltro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bfiltro.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bfiltro.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bfiltro.IconForePosition = New System.Drawing.Point(0, 0)
        Me.bfiltro.IconForeText = ""
        Me.bfiltro.IconText = ""
        Me.bfiltro.Location = New System.Drawing.Point(14, 524)
        Me.bfiltro.Name = "bfiltro"
        Me.bfiltro.PositionOfShadowX = 2
        Me.bfiltro.PositionOfShadowY = 2
        Me.bfiltro.Size = New System.Drawing.Size(80, 80)
        Me.bfiltro.TabIndex = 195
        Me.bfiltro.Text = "garreniaBoton1"
        Me.bfiltro.UseVisualStyleBackColor = False
        Me.bfiltro.Visible = False
        '
        'lIcon
        '
        Me.lIcon.Font = New System.Drawing.Font("EntidadesServiciosBP", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lIcon.Location = New System.Drawing.Point(18, 14)
        Me.lIcon.Name = "lIcon"
        Me.lIcon.Size = New System.Drawing.Size(63, 44)
        Me.lIcon.TabIndex = 193
        Me.lIcon.Text = ""
        Me.lIcon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lTitulo
        '
        Me.lTitulo.AutoSize = True
        Me.lTitulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.lTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTitulo.ForeColor = System.Drawing.Color.White
        Me.lTitulo.Location = New System.Drawing.Point(106, 14)
        Me.lTitulo.Margin = New System.Windows.Forms.Padding(22, 23, 22, 23)
        Me.lTitulo.Name = "lTitulo"
        Me.lTitulo.Size = New System.Drawing.Size(285, 37)
        Me.lTitulo.TabIndex = 139
        Me.lTitulo.Text = "ÚNICO FORZADO"
        Me.lTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tGrupo
        '
        Me.tGrupo.Description = "Grupo"
        Me.tGrupo.DescSpace = 150
        Me.tGrupo.IconAction = ""
        Me.tGrupo.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tGrupo.IconkeyBoard = ""
        Me.tGrupo.IconKeyClose = ""
        Me.tGrupo.IconKeyDelete = ""
        Me.tGrupo.IconKeyDeleteAll = ""
        Me.tGrupo.IconKeyMayus = ""
        Me.tGrupo.Icono = ""
        Me.tGrupo.KeyBoardShowOnClick = False
        Me.tGrupo.KeyBoardSize = 50
        Me.tGrupo.Location = New System.Drawing.Point(14, 478)
        Me.tGrupo.MaxLength = 50
        Me.tGrupo.Name = "tGrupo"
        Me.tGrupo.Size = New System.Drawing.Size(974, 25)
        Me.tGrupo.TabIndex = 14
        '
        'tTelf2
        '
        Me.tTelf2.Description = "Segundo Teléfono"
        Me.tTelf2.DescSpace = 150
        Me.tTelf2.IconAction = ""
        Me.tTelf2.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tTelf2.IconkeyBoard = ""
        Me.tTelf2.IconKeyClose = ""
        Me.tTelf2.IconKeyDelete = ""
        Me.tTelf2.IconKeyDeleteAll = ""
        Me.tTelf2.IconKeyMayus = ""
        Me.tTelf2.Icono = ""
        Me.tTelf2.KeyBoardShowOnClick = False
        Me.tTelf2.KeyBoardSize = 50
        Me.tTelf2.Location = New System.Drawing.Point(504, 225)
        Me.tTelf2.MaxLength = 20
        Me.tTelf2.Name = "tTelf2"
        Me.tTelf2.Size = New System.Drawing.Size(484, 25)
        Me.tTelf2.TabIndex = 13
        '
        'tCP
        '
        Me.tCP.Description = "Código Postal"
        Me.tCP.DescSpace = 150
        Me.tCP.IconAction = ""
        Me.tCP.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tCP.IconkeyBoard = ""
        Me.tCP.IconKeyClose = ""
        Me.tCP.IconKeyDelete = ""
        Me.tCP.IconKeyDeleteAll = ""
        Me.tCP.IconKeyMayus = ""
        Me.tCP.Icono = ""
        Me.tCP.KeyBoardShowOnClick = False
        Me.tCP.KeyBoardSize = 50
        Me.tCP.Location = New System.Drawing.Point(504, 188)
        Me.tCP.MaxLength = 5
        Me.tCP.Name = "tCP"
        Me.tCP.Size = New System.Drawing.Size(484, 25)
        Me.tCP.TabIndex = 12
        '
        'tt5
        '
        Me.tt5.Description = "Dirección Fiscal"
        Me.tt5.DescSpace = 150
        Me.tt5.IconAction = ""
        Me.tt5.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tt5.IconkeyBoard = ""
        Me.tt5.IconKeyClose = ""
        Me.tt5.IconKeyDelete = ""
        Me.tt5.IconKeyDeleteAll = ""
        Me.tt5.IconKeyMayus = ""
        Me.tt5.Icono = ""
        Me.tt5.KeyBoardShowOnClick = False
        Me.tt5.KeyBoardSize = 50
        Me.tt5.Location = New System.Drawing.Point(14, 447)
        Me.tt5.MaxLength = 50
        Me.tt5.Name = "tt5"
        Me.tt5.Size = New System.Drawing.Size(974, 25)
        Me.tt5.TabIndex = 11
        '
        'lrelaciones
        '
        Me.lrelaciones.AutoSize = True
        Me.lrelaciones.Location = New System.Drawing.Point(163, 524)
        Me.lrelaciones.Name = "lrelaciones"
        Me.lrelaciones.Size = New System.Drawing.Size(21, 20)
        Me.lrelaciones.TabIndex = 170
        Me.lrelaciones.Text = "  "
        Me.lrelaciones.Visible = False
        '
        'tt4
        '
        Me.tt4.Description = "Página WEB"
        Me.tt4.DescSpace = 150
        Me.tt4.IconAction = ""
        Me.tt4.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tt4.IconkeyBoard = ""
        Me.tt4.IconKeyClose = ""
        Me.tt4.IconKeyDelete = ""
        Me.tt4.IconKeyDeleteAll = ""
        Me.tt4.IconKeyMayus = ""
        Me.tt4.Icono = ""
        Me.tt4.KeyBoardShowOnClick = False
        Me.tt4.KeyBoardSize = 50
        Me.tt4.Location = New System.Drawing.Point(14, 410)
        Me.tt4.MaxLength = 50
        Me.tt4.Name = "tt4"
        Me.tt4.Size = New System.Drawing.Size(974, 25)
        Me.tt4.TabIndex = 10
        '
        'tt3
        '
        Me.tt3.Description = "Facebook"
        Me.tt3.DescSpace = 150
        Me.tt3.IconAction = ""
        Me.tt3.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tt3.IconkeyBoard = ""
        Me.tt3.IconKeyClose = ""
        Me.tt3.IconKeyDelete = ""
        Me.tt3.IconKeyDeleteAll = ""
        Me.tt3.IconKeyMayus = ""
        Me.tt3.Icono = ""
        Me.tt3.KeyBoardShowOnClick = False
        Me.tt3.KeyBoardSize = 50
        Me.tt3.Location = New System.Drawing.Point(14, 373)
        Me.tt3.MaxLength = 0
        Me.tt3.Name = "tt3"
        Me.tt3.Size = New System.Drawing.Size(974, 25)
        Me.tt3.TabIndex = 9
        '
        'tt2
        '
        Me.tt2.Description = "Instagram"
        Me.tt2.DescSpace = 150
        Me.tt2.IconAction = ""
        Me.tt2.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tt2.IconkeyBoard = ""
        Me.tt2.IconKeyClose = ""
        Me.tt2.IconKeyDelete = ""
        Me.tt2.IconKeyDeleteAll = ""
        Me.tt2.IconKeyMayus = ""
        Me.tt2.Icono = ""
        Me.tt2.KeyBoardShowOnClick = False
        Me.tt2.KeyBoardSize = 50
        Me.tt2.Location = New System.Drawing.Point(14, 336)
        Me.tt2.MaxLength = 50
        Me.tt2.Name = "tt2"
        Me.tt2.Size = New System.Drawing.Size(974, 25)
        Me.tt2.TabIndex = 8
        '
        'tt1
        '
        Me.tt1.Description = "Twitter"
        Me.tt1.DescSpace = 150
        Me.tt1.IconAction = ""
        Me.tt1.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tt1.IconkeyBoard = ""
        Me.tt1.IconKeyClose = ""
        Me.tt1.IconKeyDelete = ""
        Me.tt1.IconKeyDeleteAll = ""
        Me.tt1.IconKeyMayus = ""
        Me.tt1.Icono = ""
        Me.tt1.KeyBoardShowOnClick = False
        Me.tt1.KeyBoardSize = 50
        Me.tt1.Location = New System.Drawing.Point(14, 299)
        Me.tt1.MaxLength = 50
        Me.tt1.Name = "tt1"
        Me.tt1.Size = New System.Drawing.Size(974, 25)
        Me.tt1.TabIndex = 7
        '
        'tMail
        '
        Me.tMail.Description = "Correo Electrónico"
        Me.tMail.DescSpace = 150
        Me.tMail.IconAction = ""
        Me.tMail.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tMail.IconkeyBoard = ""
        Me.tMail.IconKeyClose = ""
        Me.tMail.IconKeyDelete = ""
        Me.tMail.IconKeyDeleteAll = ""
        Me.tMail.IconKeyMayus = ""
        Me.tMail.Icono = ""
        Me.tMail.KeyBoardShowOnClick = False
        Me.tMail.KeyBoardSize = 50
        Me.tMail.Location = New System.Drawing.Point(14, 262)
        Me.tMail.MaxLength = 50
        Me.tMail.Name = "tMail"
        Me.tMail.Size = New System.Drawing.Size(974, 25)
        Me.tMail.TabIndex = 6
        '
        'tTelf1
        '
        Me.tTelf1.Description = "Primer Teléfono"
        Me.tTelf1.DescSpace = 150
        Me.tTelf1.IconAction = ""
        Me.tTelf1.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tTelf1.IconkeyBoard = ""
        Me.tTelf1.IconKeyClose = ""
        Me.tTelf1.IconKeyDelete = ""
        Me.tTelf1.IconKeyDeleteAll = ""
        Me.tTelf1.IconKeyMayus = ""
        Me.tTelf1.Icono = ""
        Me.tTelf1.KeyBoardShowOnClick = False
        Me.tTelf1.KeyBoardSize = 50
        Me.tTelf1.Location = New System.Drawing.Point(14, 225)
        Me.tTelf1.MaxLength = 20
        Me.tTelf1.Name = "tTelf1"
        Me.tTelf1.Size = New System.Drawing.Size(484, 25)
        Me.tTelf1.TabIndex = 5
        '
        'tPoblacion
        '
        Me.tPoblacion.Description = "Población"
        Me.tPoblacion.DescSpace = 150
        Me.tPoblacion.IconAction = ""
        Me.tPoblacion.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tPoblacion.IconkeyBoard = ""
        Me.tPoblacion.IconKeyClose = ""
        Me.tPoblacion.IconKeyDelete = ""
        Me.tPoblacion.IconKeyDeleteAll = ""
        Me.tPoblacion.IconKeyMayus = ""
        Me.tPoblacion.Icono = ""
        Me.tPoblacion.KeyBoardShowOnClick = False
        Me.tPoblacion.KeyBoardSize = 50
        Me.tPoblacion.Location = New System.Drawing.Point(14, 188)
        Me.tPoblacion.MaxLength = 50
        Me.tPoblacion.Name = "tPoblacion"
        Me.tPoblacion.Size = New System.Drawing.Size(484, 25)
        Me.tPoblacion.TabIndex = 4
        '
        'tDireccion
        '
        Me.tDireccion.Description = "Dirección Postal"
        Me.tDireccion.DescSpace = 150
        Me.tDireccion.IconAction = ""
        Me.tDireccion.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tDireccion.IconkeyBoard = ""
        Me.tDireccion.IconKeyClose = ""
        Me.tDireccion.IconKeyDelete = ""
        Me.tDireccion.IconKeyDeleteAll = ""
        Me.tDireccion.IconKeyMayus = ""
        Me.tDireccion.Icono = ""
        Me.tDireccion.KeyBoardShowOnClick = False
        Me.tDireccion.KeyBoardSize = 50
        Me.tDireccion.Location = New System.Drawing.Point(14, 151)
        Me.tDireccion.MaxLength = 50
        Me.tDireccion.Name = "tDireccion"
        Me.tDireccion.Size = New System.Drawing.Size(974, 25)
        Me.tDireccion.TabIndex = 3
        '
        'tNombre
        '
        Me.tNombre.Description = "Nombre Comercial"
        Me.tNombre.DescSpace = 150
        Me.tNombre.IconAction = ""
        Me.tNombre.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tNombre.IconkeyBoard = ""
        Me.tNombre.IconKeyClose = ""
        Me.tNombre.IconKeyDelete = ""
        Me.tNombre.IconKeyDeleteAll = ""
        Me.tNombre.IconKeyMayus = ""
        Me.tNombre.Icono = ""
        Me.tNombre.KeyBoardShowOnClick = False
        Me.tNombre.KeyBoardSize = 50
        Me.tNombre.Location = New System.Drawing.Point(14, 114)
        Me.tNombre.MaxLength = 50
        Me.tNombre.Name = "tNombre"
        Me.tNombre.Size = New System.Drawing.Size(974, 25)
        Me.tNombre.TabIndex = 2
        '
        'tNif
        '
        Me.tNif.Description = "Razón Social"
        Me.tNif.DescSpace = 150
        Me.tNif.IconAction = ""
        Me.tNif.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tNif.IconkeyBoard = ""
        Me.tNif.IconKeyClose = ""
        Me.tNif.IconKeyDelete = ""
        Me.tNif.IconKeyDeleteAll = ""
        Me.tNif.IconKeyMayus = ""
        Me.tNif.Icono = ""
        Me.tNif.KeyBoardShowOnClick = False
        Me.tNif.KeyBoardSize = 50
        Me.tNif.Location = New System.Drawing.Point(504, 77)
        Me.tNif.MaxLength = 25
        Me.tNif.Name = "tNif"
        Me.tNif.Size = New System.Drawing.Size(484, 25)
        Me.tNif.TabIndex = 1
        '
        'tCodigo
        '
        Me.tCodigo.Description = "Código"
        Me.tCodigo.DescSpace = 150
        Me.tCodigo.IconAction = ""
        Me.tCodigo.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tCodigo.IconkeyBoard = ""
        Me.tCodigo.IconKeyClose = ""
        Me.tCodigo.IconKeyDelete = ""
        Me.tCodigo.IconKeyDeleteAll = ""
        Me.tCodigo.IconKeyMayus = ""
        Me.tCodigo.Icono = ""
        Me.tCodigo.KeyBoardShowOnClick = False
        Me.tCodigo.KeyBoardSize = 50
        Me.tCodigo.Location = New System.Drawing.Point(14, 77)
        Me.tCodigo.MaxLength = 15
        Me.tCodigo.Name = "tCodigo"
        Me.tCodigo.Size = New System.Drawing.Size(484, 25)
        Me.tCodigo.TabIndex = 0
        '
        'FichaTransportista
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.Controls.Add(Me.GarreniaPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "FichaTransportista"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ver"
        Me.GarreniaPanel1.ResumeLayout(False)
        Me.GarreniaPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GarreniaPanel1 As garreniaPanel
    Friend WithEvents bexit As garreniaBoton
    Friend WithEvents bok As garreniaBoton
    Friend WithEvents bfiltro As garreniaBoton
    Friend WithEvents lIcon As Label
    Friend WithEvents lTitulo As Label
    Friend WithEvents tGrupo As garreniaTextBox
    Friend WithEvents tTelf2 As garreniaTextBox
    Friend WithEvents tCP As garreniaTextBox
    Friend WithEvents tt5 As garreniaTextBox
    Friend WithEvents lrelaciones As Label
    Friend WithEvents tt4 As garreniaTextBox
    Friend WithEvents tt3 As garreniaTextBox
    Friend WithEvents tt2 As garreniaTextBox
    Friend WithEvents tt1 As garreniaTextBox
    Friend WithEvents tMail As garreniaTextBox
    Friend WithEvents tTelf1 As garreniaTextBox
    Friend WithEvents tPoblacion As garreniaTextBox
    Friend WithEvents tDireccion As garreniaTextBox
    Friend WithEvents tNombre As garreniaTextBox
    Friend WithEvents tNif As garreniaTextBox
    Friend WithEvents tCodigo As garreniaTextBox
End Class
