<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FichaProducto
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GarreniaPanel1 = New FenneRel.garreniaPanel()
        Me.etname = New FenneRel.garreniaTextBox()
        Me.ettax = New FenneRel.garreniaTextBox()
        Me.etprice = New FenneRel.garreniaTextBox()
        Me.etcode2 = New FenneRel.garreniaTextBox()
        Me.bsalir = New FenneRel.garreniaBoton()
        Me.bguardar = New FenneRel.garreniaBoton()
        Me.bfiltro = New FenneRel.garreniaBoton()
        Me.etean = New FenneRel.garreniaTextBox()
        Me.etfam = New FenneRel.garreniaTextBox()
        Me.lrelations = New System.Windows.Forms.Label()
        Me.etcodein = New FenneRel.garreniaTextBox()
        Me.et9 = New FenneRel.garreniaTextBox()
        Me.et8 = New FenneRel.garreniaTextBox()
        Me.et7 = New FenneRel.garreniaTextBox()
        Me.et6 = New FenneRel.garreniaTextBox()
        Me.et5 = New FenneRel.garreniaTextBox()
        Me.et4 = New FenneRel.garreniaTextBox()
        Me.et3 = New FenneRel.garreniaTextBox()
        Me.et2 = New FenneRel.garreniaTextBox()
        Me.etcodeext = New FenneRel.garreniaTextBox()
        Me.licon = New System.Windows.Forms.Label()
        Me.ltitulo = New System.Windows.Forms.Label()
        Me.et0 = New FenneRel.garreniaTextBox()
        Me.et1 = New FenneRel.garreniaTextBox()
        Me.GarreniaPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GarreniaPanel1
        '
        Me.GarreniaPanel1.BackColor = System.Drawing.Color.DimGray
        Me.GarreniaPanel1.Borde = 2
        Me.GarreniaPanel1.ColorBorde = System.Drawing.SystemColors.InactiveBorder
        Me.GarreniaPanel1.Controls.Add(Me.et1)
        Me.GarreniaPanel1.Controls.Add(Me.et0)
        Me.GarreniaPanel1.Controls.Add(Me.etname)
        Me.GarreniaPanel1.Controls.Add(Me.ettax)
        Me.GarreniaPanel1.Controls.Add(Me.etprice)
        Me.GarreniaPanel1.Controls.Add(Me.etcode2)
        Me.GarreniaPanel1.Controls.Add(Me.bsalir)
        Me.GarreniaPanel1.Controls.Add(Me.bguardar)
        Me.GarreniaPanel1.Controls.Add(Me.bfiltro)
        Me.GarreniaPanel1.Controls.Add(Me.etean)
        Me.GarreniaPanel1.Controls.Add(Me.etfam)
        Me.GarreniaPanel1.Controls.Add(Me.lrelations)
        Me.GarreniaPanel1.Controls.Add(Me.etcodein)
        Me.GarreniaPanel1.Controls.Add(Me.et9)
        Me.GarreniaPanel1.Controls.Add(Me.et8)
        Me.GarreniaPanel1.Controls.Add(Me.et7)
        Me.GarreniaPanel1.Controls.Add(Me.et6)
        Me.GarreniaPanel1.Controls.Add(Me.et5)
        Me.GarreniaPanel1.Controls.Add(Me.et4)
        Me.GarreniaPanel1.Controls.Add(Me.et3)
        Me.GarreniaPanel1.Controls.Add(Me.et2)
        Me.GarreniaPanel1.Controls.Add(Me.etcodeext)
        Me.GarreniaPanel1.Controls.Add(Me.licon)
        Me.GarreniaPanel1.Controls.Add(Me.ltitulo)
        Me.GarreniaPanel1.Location = New System.Drawing.Point(5, 9)
        Me.GarreniaPanel1.Name = "GarreniaPanel1"
        Me.GarreniaPanel1.Size = New System.Drawing.Size(1014, 747)
        Me.GarreniaPanel1.TabIndex = 202
        Me.GarreniaPanel1.Titulo = "]"
        '
        'etname
        '
        Me.etname.Description = "Descipción del tamaño"
        Me.etname.DescSpace = 150
        Me.etname.IconAction = " "
        Me.etname.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etname.IconkeyBoard = "#"
        Me.etname.IconKeyClose = ""
        Me.etname.IconKeyDelete = " "
        Me.etname.IconKeyDeleteAll = " "
        Me.etname.IconKeyMayus = ""
        Me.etname.Icono = "               "
        Me.etname.KeyBoardShowOnClick = False
        Me.etname.KeyBoardSize = 50
        Me.etname.Location = New System.Drawing.Point(29, 97)
        Me.etname.MaxLength = 0
        Me.etname.Name = "etname"
        Me.etname.SecretText = False
        Me.etname.Size = New System.Drawing.Size(956, 25)
        Me.etname.Sololectura = False
        Me.etname.SoloNumeros = False
        Me.etname.TabIndex = 223
        '
        'ettax
        '
        Me.ettax.Description = "Descipción del tamaño"
        Me.ettax.DescSpace = 150
        Me.ettax.IconAction = " "
        Me.ettax.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ettax.IconkeyBoard = "#"
        Me.ettax.IconKeyClose = ""
        Me.ettax.IconKeyDelete = " "
        Me.ettax.IconKeyDeleteAll = " "
        Me.ettax.IconKeyMayus = ""
        Me.ettax.Icono = "]"
        Me.ettax.KeyBoardShowOnClick = False
        Me.ettax.KeyBoardSize = 50
        Me.ettax.Location = New System.Drawing.Point(538, 519)
        Me.ettax.MaxLength = 50
        Me.ettax.Name = "ettax"
        Me.ettax.SecretText = False
        Me.ettax.Size = New System.Drawing.Size(448, 25)
        Me.ettax.Sololectura = False
        Me.ettax.SoloNumeros = False
        Me.ettax.TabIndex = 222
        '
        'etprice
        '
        Me.etprice.Description = "Descipción del tamaño"
        Me.etprice.DescSpace = 150
        Me.etprice.IconAction = " "
        Me.etprice.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etprice.IconkeyBoard = "#"
        Me.etprice.IconKeyClose = ""
        Me.etprice.IconKeyDelete = " "
        Me.etprice.IconKeyDeleteAll = " "
        Me.etprice.IconKeyMayus = ""
        Me.etprice.Icono = "]"
        Me.etprice.KeyBoardShowOnClick = False
        Me.etprice.KeyBoardSize = 50
        Me.etprice.Location = New System.Drawing.Point(538, 484)
        Me.etprice.MaxLength = 10
        Me.etprice.Name = "etprice"
        Me.etprice.SecretText = False
        Me.etprice.Size = New System.Drawing.Size(448, 25)
        Me.etprice.Sololectura = False
        Me.etprice.SoloNumeros = False
        Me.etprice.TabIndex = 221
        '
        'etcode2
        '
        Me.etcode2.Description = "Descipción del tamaño"
        Me.etcode2.DescSpace = 150
        Me.etcode2.IconAction = " "
        Me.etcode2.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etcode2.IconkeyBoard = "#"
        Me.etcode2.IconKeyClose = ""
        Me.etcode2.IconKeyDelete = " "
        Me.etcode2.IconKeyDeleteAll = " "
        Me.etcode2.IconKeyMayus = ""
        Me.etcode2.Icono = "               "
        Me.etcode2.KeyBoardShowOnClick = False
        Me.etcode2.KeyBoardSize = 50
        Me.etcode2.Location = New System.Drawing.Point(31, 64)
        Me.etcode2.MaxLength = 0
        Me.etcode2.Name = "etcode2"
        Me.etcode2.SecretText = False
        Me.etcode2.Size = New System.Drawing.Size(484, 25)
        Me.etcode2.Sololectura = False
        Me.etcode2.SoloNumeros = False
        Me.etcode2.TabIndex = 220
        '
        'bsalir
        '
        Me.bsalir.BackColor = System.Drawing.Color.Gray
        Me.bsalir.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.bsalir.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.bsalir.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.bsalir.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.bsalir.FlatAppearance.BorderSize = 0
        Me.bsalir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bsalir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bsalir.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bsalir.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bsalir.IconForePosition = New System.Drawing.Point(0, 0)
        Me.bsalir.IconForeText = "]"
        Me.bsalir.IconText = "]"
        Me.bsalir.Location = New System.Drawing.Point(906, 594)
        Me.bsalir.Name = "bsalir"
        Me.bsalir.PositionOfShadowX = 2
        Me.bsalir.PositionOfShadowY = 2
        Me.bsalir.Size = New System.Drawing.Size(80, 80)
        Me.bsalir.TabIndex = 219
        Me.bsalir.Text = "Salir"
        Me.bsalir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bsalir.UseVisualStyleBackColor = False
        '
        'bguardar
        '
        Me.bguardar.BackColor = System.Drawing.Color.Gray
        Me.bguardar.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.bguardar.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.bguardar.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.bguardar.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.bguardar.FlatAppearance.BorderSize = 0
        Me.bguardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bguardar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bguardar.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bguardar.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bguardar.IconForePosition = New System.Drawing.Point(0, 0)
        Me.bguardar.IconForeText = "]"
        Me.bguardar.IconText = "]"
        Me.bguardar.Location = New System.Drawing.Point(820, 594)
        Me.bguardar.Name = "bguardar"
        Me.bguardar.PositionOfShadowX = 2
        Me.bguardar.PositionOfShadowY = 2
        Me.bguardar.Size = New System.Drawing.Size(80, 80)
        Me.bguardar.TabIndex = 218
        Me.bguardar.Text = "Guardar"
        Me.bguardar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bguardar.UseVisualStyleBackColor = False
        '
        'bfiltro
        '
        Me.bfiltro.BackColor = System.Drawing.Color.Gray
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
        Me.bfiltro.IconForeText = "]"
        Me.bfiltro.IconText = "]"
        Me.bfiltro.Location = New System.Drawing.Point(31, 594)
        Me.bfiltro.Name = "bfiltro"
        Me.bfiltro.PositionOfShadowX = 2
        Me.bfiltro.PositionOfShadowY = 2
        Me.bfiltro.Size = New System.Drawing.Size(80, 80)
        Me.bfiltro.TabIndex = 217
        Me.bfiltro.Text = "Filtros"
        Me.bfiltro.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bfiltro.UseVisualStyleBackColor = False
        Me.bfiltro.Visible = False
        '
        'etean
        '
        Me.etean.Description = "Descipción del tamaño"
        Me.etean.DescSpace = 150
        Me.etean.IconAction = " "
        Me.etean.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etean.IconkeyBoard = "#"
        Me.etean.IconKeyClose = ""
        Me.etean.IconKeyDelete = " "
        Me.etean.IconKeyDeleteAll = " "
        Me.etean.IconKeyMayus = ""
        Me.etean.Icono = "]"
        Me.etean.KeyBoardShowOnClick = False
        Me.etean.KeyBoardSize = 50
        Me.etean.Location = New System.Drawing.Point(31, 554)
        Me.etean.MaxLength = 50
        Me.etean.Name = "etean"
        Me.etean.SecretText = False
        Me.etean.Size = New System.Drawing.Size(501, 25)
        Me.etean.Sololectura = False
        Me.etean.SoloNumeros = False
        Me.etean.TabIndex = 216
        '
        'etfam
        '
        Me.etfam.Description = "Descipción del tamaño"
        Me.etfam.DescSpace = 150
        Me.etfam.IconAction = " "
        Me.etfam.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etfam.IconkeyBoard = "#"
        Me.etfam.IconKeyClose = ""
        Me.etfam.IconKeyDelete = " "
        Me.etfam.IconKeyDeleteAll = " "
        Me.etfam.IconKeyMayus = ""
        Me.etfam.Icono = "]"
        Me.etfam.KeyBoardShowOnClick = False
        Me.etfam.KeyBoardSize = 50
        Me.etfam.Location = New System.Drawing.Point(31, 519)
        Me.etfam.MaxLength = 10
        Me.etfam.Name = "etfam"
        Me.etfam.SecretText = False
        Me.etfam.Size = New System.Drawing.Size(501, 25)
        Me.etfam.Sololectura = False
        Me.etfam.SoloNumeros = False
        Me.etfam.TabIndex = 215
        '
        'lrelations
        '
        Me.lrelations.AutoSize = True
        Me.lrelations.Location = New System.Drawing.Point(126, 594)
        Me.lrelations.Name = "lrelations"
        Me.lrelations.Size = New System.Drawing.Size(21, 20)
        Me.lrelations.TabIndex = 102
        Me.lrelations.Text = "Lb"
        Me.lrelations.Visible = False
        '
        'etcodein
        '
        Me.etcodein.Description = "Descipción del tamaño"
        Me.etcodein.DescSpace = 150
        Me.etcodein.IconAction = " "
        Me.etcodein.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etcodein.IconkeyBoard = "#"
        Me.etcodein.IconKeyClose = ""
        Me.etcodein.IconKeyDelete = " "
        Me.etcodein.IconKeyDeleteAll = " "
        Me.etcodein.IconKeyMayus = ""
        Me.etcodein.Icono = "]"
        Me.etcodein.KeyBoardShowOnClick = False
        Me.etcodein.KeyBoardSize = 50
        Me.etcodein.Location = New System.Drawing.Point(31, 484)
        Me.etcodein.MaxLength = 15
        Me.etcodein.Name = "etcodein"
        Me.etcodein.SecretText = False
        Me.etcodein.Size = New System.Drawing.Size(501, 25)
        Me.etcodein.Sololectura = False
        Me.etcodein.SoloNumeros = False
        Me.etcodein.TabIndex = 214
        '
        'et9
        '
        Me.et9.Description = "Descipción del tamaño"
        Me.et9.DescSpace = 150
        Me.et9.IconAction = " "
        Me.et9.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.et9.IconkeyBoard = "#"
        Me.et9.IconKeyClose = ""
        Me.et9.IconKeyDelete = " "
        Me.et9.IconKeyDeleteAll = " "
        Me.et9.IconKeyMayus = ""
        Me.et9.Icono = "]"
        Me.et9.KeyBoardShowOnClick = False
        Me.et9.KeyBoardSize = 50
        Me.et9.Location = New System.Drawing.Point(31, 449)
        Me.et9.MaxLength = 50
        Me.et9.Name = "et9"
        Me.et9.SecretText = False
        Me.et9.Size = New System.Drawing.Size(959, 25)
        Me.et9.Sololectura = False
        Me.et9.SoloNumeros = False
        Me.et9.TabIndex = 213
        '
        'et8
        '
        Me.et8.Description = "Descipción del tamaño"
        Me.et8.DescSpace = 150
        Me.et8.IconAction = " "
        Me.et8.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.et8.IconkeyBoard = "#"
        Me.et8.IconKeyClose = ""
        Me.et8.IconKeyDelete = " "
        Me.et8.IconKeyDeleteAll = " "
        Me.et8.IconKeyMayus = ""
        Me.et8.Icono = "]"
        Me.et8.KeyBoardShowOnClick = False
        Me.et8.KeyBoardSize = 50
        Me.et8.Location = New System.Drawing.Point(31, 414)
        Me.et8.MaxLength = 50
        Me.et8.Name = "et8"
        Me.et8.SecretText = False
        Me.et8.Size = New System.Drawing.Size(959, 25)
        Me.et8.Sololectura = False
        Me.et8.SoloNumeros = False
        Me.et8.TabIndex = 212
        '
        'et7
        '
        Me.et7.Description = "Descipción del tamaño"
        Me.et7.DescSpace = 150
        Me.et7.IconAction = " "
        Me.et7.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.et7.IconkeyBoard = "#"
        Me.et7.IconKeyClose = ""
        Me.et7.IconKeyDelete = " "
        Me.et7.IconKeyDeleteAll = " "
        Me.et7.IconKeyMayus = ""
        Me.et7.Icono = "]"
        Me.et7.KeyBoardShowOnClick = False
        Me.et7.KeyBoardSize = 50
        Me.et7.Location = New System.Drawing.Point(31, 379)
        Me.et7.MaxLength = 50
        Me.et7.Name = "et7"
        Me.et7.SecretText = False
        Me.et7.Size = New System.Drawing.Size(959, 25)
        Me.et7.Sololectura = False
        Me.et7.SoloNumeros = False
        Me.et7.TabIndex = 211
        '
        'et6
        '
        Me.et6.Description = "Descipción del tamaño"
        Me.et6.DescSpace = 150
        Me.et6.IconAction = " "
        Me.et6.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.et6.IconkeyBoard = "#"
        Me.et6.IconKeyClose = ""
        Me.et6.IconKeyDelete = " "
        Me.et6.IconKeyDeleteAll = " "
        Me.et6.IconKeyMayus = ""
        Me.et6.Icono = "]"
        Me.et6.KeyBoardShowOnClick = False
        Me.et6.KeyBoardSize = 50
        Me.et6.Location = New System.Drawing.Point(31, 344)
        Me.et6.MaxLength = 50
        Me.et6.Name = "et6"
        Me.et6.SecretText = False
        Me.et6.Size = New System.Drawing.Size(959, 25)
        Me.et6.Sololectura = False
        Me.et6.SoloNumeros = False
        Me.et6.TabIndex = 210
        '
        'et5
        '
        Me.et5.Description = "Descipción del tamaño"
        Me.et5.DescSpace = 150
        Me.et5.IconAction = " "
        Me.et5.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.et5.IconkeyBoard = "#"
        Me.et5.IconKeyClose = ""
        Me.et5.IconKeyDelete = " "
        Me.et5.IconKeyDeleteAll = " "
        Me.et5.IconKeyMayus = ""
        Me.et5.Icono = "]"
        Me.et5.KeyBoardShowOnClick = False
        Me.et5.KeyBoardSize = 50
        Me.et5.Location = New System.Drawing.Point(31, 309)
        Me.et5.MaxLength = 50
        Me.et5.Name = "et5"
        Me.et5.SecretText = False
        Me.et5.Size = New System.Drawing.Size(959, 25)
        Me.et5.Sololectura = False
        Me.et5.SoloNumeros = False
        Me.et5.TabIndex = 209
        '
        'et4
        '
        Me.et4.Description = "Descipción del tamaño"
        Me.et4.DescSpace = 150
        Me.et4.IconAction = " "
        Me.et4.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.et4.IconkeyBoard = "#"
        Me.et4.IconKeyClose = ""
        Me.et4.IconKeyDelete = " "
        Me.et4.IconKeyDeleteAll = " "
        Me.et4.IconKeyMayus = ""
        Me.et4.Icono = "]"
        Me.et4.KeyBoardShowOnClick = False
        Me.et4.KeyBoardSize = 50
        Me.et4.Location = New System.Drawing.Point(31, 274)
        Me.et4.MaxLength = 50
        Me.et4.Name = "et4"
        Me.et4.SecretText = False
        Me.et4.Size = New System.Drawing.Size(959, 25)
        Me.et4.Sololectura = False
        Me.et4.SoloNumeros = False
        Me.et4.TabIndex = 208
        '
        'et3
        '
        Me.et3.Description = "Descipción del tamaño"
        Me.et3.DescSpace = 150
        Me.et3.IconAction = " "
        Me.et3.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.et3.IconkeyBoard = "#"
        Me.et3.IconKeyClose = ""
        Me.et3.IconKeyDelete = " "
        Me.et3.IconKeyDeleteAll = " "
        Me.et3.IconKeyMayus = ""
        Me.et3.Icono = "]"
        Me.et3.KeyBoardShowOnClick = False
        Me.et3.KeyBoardSize = 50
        Me.et3.Location = New System.Drawing.Point(31, 239)
        Me.et3.MaxLength = 50
        Me.et3.Name = "et3"
        Me.et3.SecretText = False
        Me.et3.Size = New System.Drawing.Size(959, 25)
        Me.et3.Sololectura = False
        Me.et3.SoloNumeros = False
        Me.et3.TabIndex = 207
        '
        'et2
        '
        Me.et2.Description = "Descipción del tamaño"
        Me.et2.DescSpace = 150
        Me.et2.IconAction = " "
        Me.et2.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.et2.IconkeyBoard = "#"
        Me.et2.IconKeyClose = ""
        Me.et2.IconKeyDelete = " "
        Me.et2.IconKeyDeleteAll = " "
        Me.et2.IconKeyMayus = ""
        Me.et2.Icono = "]"
        Me.et2.KeyBoardShowOnClick = False
        Me.et2.KeyBoardSize = 50
        Me.et2.Location = New System.Drawing.Point(31, 202)
        Me.et2.MaxLength = 50
        Me.et2.Name = "et2"
        Me.et2.SecretText = False
        Me.et2.Size = New System.Drawing.Size(959, 25)
        Me.et2.Sololectura = False
        Me.et2.SoloNumeros = False
        Me.et2.TabIndex = 206
        '
        'etcodeext
        '
        Me.etcodeext.Description = "Descipción del tamaño"
        Me.etcodeext.DescSpace = 150
        Me.etcodeext.IconAction = " "
        Me.etcodeext.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etcodeext.IconkeyBoard = "#"
        Me.etcodeext.IconKeyClose = ""
        Me.etcodeext.IconKeyDelete = " "
        Me.etcodeext.IconKeyDeleteAll = " "
        Me.etcodeext.IconKeyMayus = ""
        Me.etcodeext.Icono = "]"
        Me.etcodeext.KeyBoardShowOnClick = False
        Me.etcodeext.KeyBoardSize = 50
        Me.etcodeext.Location = New System.Drawing.Point(538, 64)
        Me.etcodeext.MaxLength = 0
        Me.etcodeext.Name = "etcodeext"
        Me.etcodeext.SecretText = False
        Me.etcodeext.Size = New System.Drawing.Size(452, 25)
        Me.etcodeext.Sololectura = False
        Me.etcodeext.SoloNumeros = False
        Me.etcodeext.TabIndex = 202
        '
        'licon
        '
        Me.licon.AutoSize = True
        Me.licon.Font = New System.Drawing.Font("BPWI Font", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.licon.Location = New System.Drawing.Point(25, 16)
        Me.licon.Name = "licon"
        Me.licon.Size = New System.Drawing.Size(47, 32)
        Me.licon.TabIndex = 200
        Me.licon.Text = "C"
        Me.licon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ltitulo
        '
        Me.ltitulo.AutoSize = True
        Me.ltitulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.ltitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ltitulo.ForeColor = System.Drawing.Color.White
        Me.ltitulo.Location = New System.Drawing.Point(97, 16)
        Me.ltitulo.Margin = New System.Windows.Forms.Padding(22, 23, 22, 23)
        Me.ltitulo.Name = "ltitulo"
        Me.ltitulo.Size = New System.Drawing.Size(162, 37)
        Me.ltitulo.TabIndex = 69
        Me.ltitulo.Text = "Cliente Ficha"
        Me.ltitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'et0
        '
        Me.et0.Description = "Descipción del tamaño"
        Me.et0.DescSpace = 150
        Me.et0.IconAction = " "
        Me.et0.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.et0.IconkeyBoard = "#"
        Me.et0.IconKeyClose = ""
        Me.et0.IconKeyDelete = " "
        Me.et0.IconKeyDeleteAll = " "
        Me.et0.IconKeyMayus = ""
        Me.et0.Icono = "               "
        Me.et0.KeyBoardShowOnClick = False
        Me.et0.KeyBoardSize = 50
        Me.et0.Location = New System.Drawing.Point(29, 132)
        Me.et0.MaxLength = 0
        Me.et0.Name = "et0"
        Me.et0.SecretText = False
        Me.et0.Size = New System.Drawing.Size(956, 25)
        Me.et0.Sololectura = False
        Me.et0.SoloNumeros = False
        Me.et0.TabIndex = 224
        '
        'et1
        '
        Me.et1.Description = "Descipción del tamaño"
        Me.et1.DescSpace = 150
        Me.et1.IconAction = " "
        Me.et1.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.et1.IconkeyBoard = "#"
        Me.et1.IconKeyClose = ""
        Me.et1.IconKeyDelete = " "
        Me.et1.IconKeyDeleteAll = " "
        Me.et1.IconKeyMayus = ""
        Me.et1.Icono = "               "
        Me.et1.KeyBoardShowOnClick = False
        Me.et1.KeyBoardSize = 50
        Me.et1.Location = New System.Drawing.Point(29, 167)
        Me.et1.MaxLength = 0
        Me.et1.Name = "et1"
        Me.et1.SecretText = False
        Me.et1.Size = New System.Drawing.Size(956, 25)
        Me.et1.Sololectura = False
        Me.et1.SoloNumeros = False
        Me.et1.TabIndex = 225
        '
        'FichaProducto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.Controls.Add(Me.GarreniaPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "FichaProducto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestión de Productos"
        Me.GarreniaPanel1.ResumeLayout(False)
        Me.GarreniaPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lrelations As Label
    Friend WithEvents ltitulo As Label
    Friend WithEvents licon As Label
    Friend WithEvents GarreniaPanel1 As garreniaPanel
    Friend WithEvents etean As garreniaTextBox
    Friend WithEvents etfam As garreniaTextBox
    Friend WithEvents etcodein As garreniaTextBox
    Friend WithEvents et9 As garreniaTextBox
    Friend WithEvents et8 As garreniaTextBox
    Friend WithEvents et7 As garreniaTextBox
    Friend WithEvents et6 As garreniaTextBox
    Friend WithEvents et5 As garreniaTextBox
    Friend WithEvents et4 As garreniaTextBox
    Friend WithEvents et3 As garreniaTextBox
    Friend WithEvents et2 As garreniaTextBox
    Friend WithEvents etcodeext As garreniaTextBox
    Friend WithEvents bsalir As garreniaBoton
    Friend WithEvents bguardar As garreniaBoton
    Friend WithEvents bfiltro As garreniaBoton
    Friend WithEvents etcode2 As garreniaTextBox
    Friend WithEvents ettax As garreniaTextBox
    Friend WithEvents etprice As garreniaTextBox
    Friend WithEvents etname As garreniaTextBox
    Friend WithEvents et1 As garreniaTextBox
    Friend WithEvents et0 As garreniaTextBox
End Class
