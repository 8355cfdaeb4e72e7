<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FichaEmpresa
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GarreniaPanel1 = New FenneRel.garreniaPanel()
        Me.etplant = New FenneRel.garreniaTextBox()
        Me.swajustar = New FenneRel.garreniaSwitch()
        Me.bexit = New FenneRel.garreniaBoton()
        Me.bsave = New FenneRel.garreniaBoton()
        Me.bfiltro = New FenneRel.garreniaBoton()
        Me.beditar = New FenneRel.garreniaBoton()
        Me.lrelations = New System.Windows.Forms.Label()
        Me.lntkt = New System.Windows.Forms.Label()
        Me.etruta = New FenneRel.garreniaTextBox()
        Me.ep5 = New FenneRel.garreniaTextBox()
        Me.etiNumTiquet = New System.Windows.Forms.Label()
        Me.ep4 = New FenneRel.garreniaTextBox()
        Me.ec5 = New FenneRel.garreniaTextBox()
        Me.pblogo = New System.Windows.Forms.PictureBox()
        Me.ec4 = New FenneRel.garreniaTextBox()
        Me.ep3 = New FenneRel.garreniaTextBox()
        Me.ep2 = New FenneRel.garreniaTextBox()
        Me.ec3 = New FenneRel.garreniaTextBox()
        Me.ec2 = New FenneRel.garreniaTextBox()
        Me.ep1 = New FenneRel.garreniaTextBox()
        Me.ec1 = New FenneRel.garreniaTextBox()
        Me.etname = New FenneRel.garreniaTextBox()
        Me.etcode = New FenneRel.garreniaTextBox()
        Me.licon = New System.Windows.Forms.Label()
        Me.ltitulo = New System.Windows.Forms.Label()
        Me.GarreniaPanel1.SuspendLayout()
        CType(Me.pblogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GarreniaPanel1
        '
        Me.GarreniaPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GarreniaPanel1.Borde = 2
        Me.GarreniaPanel1.ColorBorde = System.Drawing.SystemColors.InactiveBorder
        Me.GarreniaPanel1.Controls.Add(Me.etplant)
        Me.GarreniaPanel1.Controls.Add(Me.swajustar)
        Me.GarreniaPanel1.Controls.Add(Me.bexit)
        Me.GarreniaPanel1.Controls.Add(Me.bsave)
        Me.GarreniaPanel1.Controls.Add(Me.bfiltro)
        Me.GarreniaPanel1.Controls.Add(Me.beditar)
        Me.GarreniaPanel1.Controls.Add(Me.lrelations)
        Me.GarreniaPanel1.Controls.Add(Me.lntkt)
        Me.GarreniaPanel1.Controls.Add(Me.etruta)
        Me.GarreniaPanel1.Controls.Add(Me.ep5)
        Me.GarreniaPanel1.Controls.Add(Me.etiNumTiquet)
        Me.GarreniaPanel1.Controls.Add(Me.ep4)
        Me.GarreniaPanel1.Controls.Add(Me.ec5)
        Me.GarreniaPanel1.Controls.Add(Me.pblogo)
        Me.GarreniaPanel1.Controls.Add(Me.ec4)
        Me.GarreniaPanel1.Controls.Add(Me.ep3)
        Me.GarreniaPanel1.Controls.Add(Me.ep2)
        Me.GarreniaPanel1.Controls.Add(Me.ec3)
        Me.GarreniaPanel1.Controls.Add(Me.ec2)
        Me.GarreniaPanel1.Controls.Add(Me.ep1)
        Me.GarreniaPanel1.Controls.Add(Me.ec1)
        Me.GarreniaPanel1.Controls.Add(Me.etname)
        Me.GarreniaPanel1.Controls.Add(Me.etcode)
        Me.GarreniaPanel1.Controls.Add(Me.licon)
        Me.GarreniaPanel1.Controls.Add(Me.ltitulo)
        Me.GarreniaPanel1.Location = New System.Drawing.Point(8, 11)
        Me.GarreniaPanel1.Name = "GarreniaPanel1"
        Me.GarreniaPanel1.Size = New System.Drawing.Size(1012, 745)
        Me.GarreniaPanel1.TabIndex = 39
        Me.GarreniaPanel1.Titulo = ""
        '
        'etplant
        '
        Me.etplant.Description = "Numéro"
        Me.etplant.DescSpace = 150
        Me.etplant.IconAction = "clear"
        Me.etplant.IconFont = New System.Drawing.Font("bpIcon", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etplant.IconkeyBoard = "bpIcon"
        Me.etplant.IconKeyClose = ""
        Me.etplant.IconKeyDelete = "clear"
        Me.etplant.IconKeyDeleteAll = "clear"
        Me.etplant.IconKeyMayus = ""
        Me.etplant.Icono = ""
        Me.etplant.KeyBoardShowOnClick = False
        Me.etplant.KeyBoardSize = 50
        Me.etplant.Location = New System.Drawing.Point(515, 415)
        Me.etplant.MaxLength = 10
        Me.etplant.Name = "etplant"
        Me.etplant.Size = New System.Drawing.Size(474, 25)
        Me.etplant.Sololectura = False
        Me.etplant.SoloNumeros = False
        Me.etplant.TabIndex = 207
        '
        'swajustar
        '
        Me.swajustar.ColorNegative = System.Drawing.Color.Red
        Me.swajustar.ColorPositive = System.Drawing.Color.GreenYellow
        Me.swajustar.FontIcon = New System.Drawing.Font("bpIcon", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.swajustar.IconNegative = ""
        Me.swajustar.IconPositive = ""
        Me.swajustar.Location = New System.Drawing.Point(243, 415)
        Me.swajustar.Name = "swajustar"
        Me.swajustar.Size = New System.Drawing.Size(220, 26)
        Me.swajustar.TabIndex = 206
        Me.swajustar.TextNegative = ""
        Me.swajustar.TextPositive = ""
        Me.swajustar.ValueBoolean = False
        Me.swajustar.ValueInteger = 0
        '
        'bexit
        '
        Me.bexit.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.bexit.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.bexit.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.bexit.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.bexit.FlatAppearance.BorderSize = 0
        Me.bexit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bexit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bexit.IconFont = New System.Drawing.Font("bpIcon", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bexit.IconForeFont = New System.Drawing.Font("bpIcon", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bexit.IconForePosition = New System.Drawing.Point(0, 0)
        Me.bexit.IconForeText = ""
        Me.bexit.IconText = ""
        Me.bexit.Location = New System.Drawing.Point(909, 544)
        Me.bexit.Name = "bexit"
        Me.bexit.PositionOfShadowX = 2
        Me.bexit.PositionOfShadowY = 2
        Me.bexit.Size = New System.Drawing.Size(80, 80)
        Me.bexit.TabIndex = 205
        Me.bexit.Text = "Cerrar"
        Me.bexit.UseVisualStyleBackColor = True
        '
        'bsave
        '
        Me.bsave.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.bsave.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.bsave.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.bsave.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.bsave.FlatAppearance.BorderSize = 0
        Me.bsave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bsave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bsave.IconFont = New System.Drawing.Font("bpIcon", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bsave.IconForeFont = New System.Drawing.Font("bpIcon", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bsave.IconForePosition = New System.Drawing.Point(0, 0)
        Me.bsave.IconForeText = ""
        Me.bsave.IconText = ""
        Me.bsave.Location = New System.Drawing.Point(814, 544)
        Me.bsave.Name = "bsave"
        Me.bsave.PositionOfShadowX = 2
        Me.bsave.PositionOfShadowY = 2
        Me.bsave.Size = New System.Drawing.Size(80, 80)
        Me.bsave.TabIndex = 204
        Me.bsave.Text = "Cerrar"
        Me.bsave.UseVisualStyleBackColor = True
        '
        'bfiltro
        '
        Me.bfiltro.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.bfiltro.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.bfiltro.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.bfiltro.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.bfiltro.FlatAppearance.BorderSize = 0
        Me.bfiltro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bfiltro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bfiltro.IconFont = New System.Drawing.Font("bpIcon", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bfiltro.IconForeFont = New System.Drawing.Font("bpIcon", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bfiltro.IconForePosition = New System.Drawing.Point(0, 0)
        Me.bfiltro.IconForeText = ""
        Me.bfiltro.IconText = ""
        Me.bfiltro.Location = New System.Drawing.Point(306, 544)
        Me.bfiltro.Name = "bfiltro"
        Me.bfiltro.PositionOfShadowX = 2
        Me.bfiltro.PositionOfShadowY = 2
        Me.bfiltro.Size = New System.Drawing.Size(80, 80)
        Me.bfiltro.TabIndex = 203
        Me.bfiltro.Text = "Cerrar"
        Me.bfiltro.UseVisualStyleBackColor = True
        Me.bfiltro.Visible = False
        '
        'beditar
        '
        Me.beditar.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.beditar.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.beditar.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.beditar.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.beditar.FlatAppearance.BorderSize = 0
        Me.beditar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.beditar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.beditar.IconFont = New System.Drawing.Font("bpIcon", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.beditar.IconForeFont = New System.Drawing.Font("bpIcon", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.beditar.IconForePosition = New System.Drawing.Point(0, 0)
        Me.beditar.IconForeText = ""
        Me.beditar.IconText = ""
        Me.beditar.Location = New System.Drawing.Point(19, 544)
        Me.beditar.Name = "beditar"
        Me.beditar.PositionOfShadowX = 2
        Me.beditar.PositionOfShadowY = 2
        Me.beditar.Size = New System.Drawing.Size(80, 80)
        Me.beditar.TabIndex = 202
        Me.beditar.Text = "Cerrar"
        Me.beditar.UseVisualStyleBackColor = True
        '
        'lrelations
        '
        Me.lrelations.AutoSize = True
        Me.lrelations.Location = New System.Drawing.Point(405, 544)
        Me.lrelations.Name = "lrelations"
        Me.lrelations.Size = New System.Drawing.Size(21, 20)
        Me.lrelations.TabIndex = 33
        Me.lrelations.Text = "DC"
        Me.lrelations.Visible = False
        '
        'lntkt
        '
        Me.lntkt.Font = New System.Drawing.Font("bpIcon", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lntkt.Location = New System.Drawing.Point(100, 581)
        Me.lntkt.Name = "lntkt"
        Me.lntkt.Size = New System.Drawing.Size(131, 43)
        Me.lntkt.TabIndex = 45
        Me.lntkt.Text = "0"
        Me.lntkt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'etruta
        '
        Me.etruta.Description = "Dirección"
        Me.etruta.DescSpace = 150
        Me.etruta.IconAction = "clear"
        Me.etruta.IconFont = New System.Drawing.Font("bpIcon", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etruta.IconkeyBoard = "bpIcon"
        Me.etruta.IconKeyClose = ""
        Me.etruta.IconKeyDelete = "clear"
        Me.etruta.IconKeyDeleteAll = "clear"
        Me.etruta.IconKeyMayus = ""
        Me.etruta.Icono = ""
        Me.etruta.KeyBoardShowOnClick = False
        Me.etruta.KeyBoardSize = 50
        Me.etruta.Location = New System.Drawing.Point(247, 371)
        Me.etruta.MaxLength = 150
        Me.etruta.Name = "etruta"
        Me.etruta.Size = New System.Drawing.Size(744, 25)
        Me.etruta.Sololectura = False
        Me.etruta.SoloNumeros = False
        Me.etruta.TabIndex = 200
        '
        'ep5
        '
        Me.ep5.Description = "Dirección"
        Me.ep5.DescSpace = 150
        Me.ep5.IconAction = "clear"
        Me.ep5.IconFont = New System.Drawing.Font("bpIcon", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ep5.IconkeyBoard = "bpIcon"
        Me.ep5.IconKeyClose = ""
        Me.ep5.IconKeyDelete = "clear"
        Me.ep5.IconKeyDeleteAll = "clear"
        Me.ep5.IconKeyMayus = ""
        Me.ep5.Icono = ""
        Me.ep5.KeyBoardShowOnClick = False
        Me.ep5.KeyBoardSize = 50
        Me.ep5.Location = New System.Drawing.Point(515, 308)
        Me.ep5.MaxLength = 50
        Me.ep5.Name = "ep5"
        Me.ep5.Size = New System.Drawing.Size(474, 25)
        Me.ep5.Sololectura = False
        Me.ep5.SoloNumeros = False
        Me.ep5.TabIndex = 199
        '
        'etiNumTiquet
        '
        Me.etiNumTiquet.AutoSize = True
        Me.etiNumTiquet.Location = New System.Drawing.Point(105, 544)
        Me.etiNumTiquet.Name = "etiNumTiquet"
        Me.etiNumTiquet.Size = New System.Drawing.Size(131, 20)
        Me.etiNumTiquet.TabIndex = 42
        Me.etiNumTiquet.Text = "Nombre empresa"
        '
        'ep4
        '
        Me.ep4.Description = "Dirección"
        Me.ep4.DescSpace = 150
        Me.ep4.IconAction = "clear"
        Me.ep4.IconFont = New System.Drawing.Font("bpIcon", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ep4.IconkeyBoard = "bpIcon"
        Me.ep4.IconKeyClose = ""
        Me.ep4.IconKeyDelete = "clear"
        Me.ep4.IconKeyDeleteAll = "clear"
        Me.ep4.IconKeyMayus = ""
        Me.ep4.Icono = ""
        Me.ep4.KeyBoardShowOnClick = False
        Me.ep4.KeyBoardSize = 50
        Me.ep4.Location = New System.Drawing.Point(515, 267)
        Me.ep4.MaxLength = 50
        Me.ep4.Name = "ep4"
        Me.ep4.Size = New System.Drawing.Size(474, 25)
        Me.ep4.Sololectura = False
        Me.ep4.SoloNumeros = False
        Me.ep4.TabIndex = 199
        '
        'ec5
        '
        Me.ec5.Description = "Dirección"
        Me.ec5.DescSpace = 150
        Me.ec5.IconAction = "clear"
        Me.ec5.IconFont = New System.Drawing.Font("bpIcon", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ec5.IconkeyBoard = "bpIcon"
        Me.ec5.IconKeyClose = ""
        Me.ec5.IconKeyDelete = "clear"
        Me.ec5.IconKeyDeleteAll = "clear"
        Me.ec5.IconKeyMayus = ""
        Me.ec5.Icono = ""
        Me.ec5.KeyBoardShowOnClick = False
        Me.ec5.KeyBoardSize = 50
        Me.ec5.Location = New System.Drawing.Point(19, 308)
        Me.ec5.MaxLength = 70
        Me.ec5.Name = "ec5"
        Me.ec5.Size = New System.Drawing.Size(475, 25)
        Me.ec5.Sololectura = False
        Me.ec5.SoloNumeros = False
        Me.ec5.TabIndex = 198
        '
        'pblogo
        '
        Me.pblogo.BackColor = System.Drawing.Color.Transparent
        Me.pblogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pblogo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pblogo.Location = New System.Drawing.Point(21, 371)
        Me.pblogo.Name = "pblogo"
        Me.pblogo.Size = New System.Drawing.Size(205, 110)
        Me.pblogo.TabIndex = 36
        Me.pblogo.TabStop = False
        '
        'ec4
        '
        Me.ec4.Description = "Dirección"
        Me.ec4.DescSpace = 150
        Me.ec4.IconAction = "clear"
        Me.ec4.IconFont = New System.Drawing.Font("bpIcon", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ec4.IconkeyBoard = "bpIcon"
        Me.ec4.IconKeyClose = ""
        Me.ec4.IconKeyDelete = "clear"
        Me.ec4.IconKeyDeleteAll = "clear"
        Me.ec4.IconKeyMayus = ""
        Me.ec4.Icono = ""
        Me.ec4.KeyBoardShowOnClick = False
        Me.ec4.KeyBoardSize = 50
        Me.ec4.Location = New System.Drawing.Point(19, 267)
        Me.ec4.MaxLength = 70
        Me.ec4.Name = "ec4"
        Me.ec4.Size = New System.Drawing.Size(475, 25)
        Me.ec4.Sololectura = False
        Me.ec4.SoloNumeros = False
        Me.ec4.TabIndex = 198
        '
        'ep3
        '
        Me.ep3.Description = "Dirección"
        Me.ep3.DescSpace = 150
        Me.ep3.IconAction = "clear"
        Me.ep3.IconFont = New System.Drawing.Font("bpIcon", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ep3.IconkeyBoard = "bpIcon"
        Me.ep3.IconKeyClose = ""
        Me.ep3.IconKeyDelete = "clear"
        Me.ep3.IconKeyDeleteAll = "clear"
        Me.ep3.IconKeyMayus = ""
        Me.ep3.Icono = ""
        Me.ep3.KeyBoardShowOnClick = False
        Me.ep3.KeyBoardSize = 50
        Me.ep3.Location = New System.Drawing.Point(515, 226)
        Me.ep3.MaxLength = 50
        Me.ep3.Name = "ep3"
        Me.ep3.Size = New System.Drawing.Size(474, 25)
        Me.ep3.Sololectura = False
        Me.ep3.SoloNumeros = False
        Me.ep3.TabIndex = 199
        '
        'ep2
        '
        Me.ep2.Description = "Dirección"
        Me.ep2.DescSpace = 150
        Me.ep2.IconAction = "clear"
        Me.ep2.IconFont = New System.Drawing.Font("bpIcon", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ep2.IconkeyBoard = "bpIcon"
        Me.ep2.IconKeyClose = ""
        Me.ep2.IconKeyDelete = "clear"
        Me.ep2.IconKeyDeleteAll = "clear"
        Me.ep2.IconKeyMayus = ""
        Me.ep2.Icono = ""
        Me.ep2.KeyBoardShowOnClick = False
        Me.ep2.KeyBoardSize = 50
        Me.ep2.Location = New System.Drawing.Point(515, 185)
        Me.ep2.MaxLength = 50
        Me.ep2.Name = "ep2"
        Me.ep2.Size = New System.Drawing.Size(474, 25)
        Me.ep2.Sololectura = False
        Me.ep2.SoloNumeros = False
        Me.ep2.TabIndex = 199
        '
        'ec3
        '
        Me.ec3.Description = "Dirección"
        Me.ec3.DescSpace = 150
        Me.ec3.IconAction = "clear"
        Me.ec3.IconFont = New System.Drawing.Font("bpIcon", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ec3.IconkeyBoard = "bpIcon"
        Me.ec3.IconKeyClose = ""
        Me.ec3.IconKeyDelete = "clear"
        Me.ec3.IconKeyDeleteAll = "clear"
        Me.ec3.IconKeyMayus = ""
        Me.ec3.Icono = ""
        Me.ec3.KeyBoardShowOnClick = False
        Me.ec3.KeyBoardSize = 50
        Me.ec3.Location = New System.Drawing.Point(19, 226)
        Me.ec3.MaxLength = 70
        Me.ec3.Name = "ec3"
        Me.ec3.Size = New System.Drawing.Size(475, 25)
        Me.ec3.Sololectura = False
        Me.ec3.SoloNumeros = False
        Me.ec3.TabIndex = 198
        '
        'ec2
        '
        Me.ec2.Description = "Dirección"
        Me.ec2.DescSpace = 150
        Me.ec2.IconAction = "clear"
        Me.ec2.IconFont = New System.Drawing.Font("bpIcon", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ec2.IconkeyBoard = "bpIcon"
        Me.ec2.IconKeyClose = ""
        Me.ec2.IconKeyDelete = "clear"
        Me.ec2.IconKeyDeleteAll = "clear"
        Me.ec2.IconKeyMayus = ""
        Me.ec2.Icono = ""
        Me.ec2.KeyBoardShowOnClick = False
        Me.ec2.KeyBoardSize = 50
        Me.ec2.Location = New System.Drawing.Point(19, 185)
        Me.ec2.MaxLength = 70
        Me.ec2.Name = "ec2"
        Me.ec2.Size = New System.Drawing.Size(475, 25)
        Me.ec2.Sololectura = False
        Me.ec2.SoloNumeros = False
        Me.ec2.TabIndex = 198
        '
        'ep1
        '
        Me.ep1.Description = "Dirección"
        Me.ep1.DescSpace = 150
        Me.ep1.IconAction = "clear"
        Me.ep1.IconFont = New System.Drawing.Font("bpIcon", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ep1.IconkeyBoard = "bpIcon"
        Me.ep1.IconKeyClose = ""
        Me.ep1.IconKeyDelete = "clear"
        Me.ep1.IconKeyDeleteAll = "clear"
        Me.ep1.IconKeyMayus = ""
        Me.ep1.Icono = ""
        Me.ep1.KeyBoardShowOnClick = False
        Me.ep1.KeyBoardSize = 50
        Me.ep1.Location = New System.Drawing.Point(515, 144)
        Me.ep1.MaxLength = 50
        Me.ep1.Name = "ep1"
        Me.ep1.Size = New System.Drawing.Size(474, 25)
        Me.ep1.Sololectura = False
        Me.ep1.SoloNumeros = False
        Me.ep1.TabIndex = 197
        '
        'ec1
        '
        Me.ec1.Description = "Dirección"
        Me.ec1.DescSpace = 150
        Me.ec1.IconAction = "clear"
        Me.ec1.IconFont = New System.Drawing.Font("bpIcon", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ec1.IconkeyBoard = "bpIcon"
        Me.ec1.IconKeyClose = ""
        Me.ec1.IconKeyDelete = "clear"
        Me.ec1.IconKeyDeleteAll = "clear"
        Me.ec1.IconKeyMayus = ""
        Me.ec1.Icono = ""
        Me.ec1.KeyBoardShowOnClick = False
        Me.ec1.KeyBoardSize = 50
        Me.ec1.Location = New System.Drawing.Point(19, 144)
        Me.ec1.MaxLength = 70
        Me.ec1.Name = "ec1"
        Me.ec1.Size = New System.Drawing.Size(475, 25)
        Me.ec1.Sololectura = False
        Me.ec1.SoloNumeros = False
        Me.ec1.TabIndex = 196
        '
        'etname
        '
        Me.etname.Description = "Rectangular"
        Me.etname.DescSpace = 150
        Me.etname.IconAction = "clear"
        Me.etname.IconFont = New System.Drawing.Font("bpIcon", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etname.IconkeyBoard = "bpIcon"
        Me.etname.IconKeyClose = ""
        Me.etname.IconKeyDelete = "clear"
        Me.etname.IconKeyDeleteAll = "clear"
        Me.etname.IconKeyMayus = ""
        Me.etname.Icono = ""
        Me.etname.KeyBoardShowOnClick = False
        Me.etname.KeyBoardSize = 50
        Me.etname.Location = New System.Drawing.Point(392, 78)
        Me.etname.MaxLength = 50
        Me.etname.Name = "etname"
        Me.etname.Size = New System.Drawing.Size(600, 25)
        Me.etname.Sololectura = False
        Me.etname.SoloNumeros = False
        Me.etname.TabIndex = 195
        '
        'etcode
        '
        Me.etcode.Description = "Numéro"
        Me.etcode.DescSpace = 150
        Me.etcode.IconAction = "clear"
        Me.etcode.IconFont = New System.Drawing.Font("bpIcon", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etcode.IconkeyBoard = "bpIcon"
        Me.etcode.IconKeyClose = ""
        Me.etcode.IconKeyDelete = "clear"
        Me.etcode.IconKeyDeleteAll = "clear"
        Me.etcode.IconKeyMayus = ""
        Me.etcode.Icono = ""
        Me.etcode.KeyBoardShowOnClick = False
        Me.etcode.KeyBoardSize = 50
        Me.etcode.Location = New System.Drawing.Point(19, 78)
        Me.etcode.MaxLength = 0
        Me.etcode.Name = "etcode"
        Me.etcode.Size = New System.Drawing.Size(354, 25)
        Me.etcode.Sololectura = False
        Me.etcode.SoloNumeros = False
        Me.etcode.TabIndex = 194
        '
        'licon
        '
        Me.licon.AutoSize = True
        Me.licon.BackColor = System.Drawing.Color.Blue
        Me.licon.Font = New System.Drawing.Font("Material Design Icons", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.licon.Location = New System.Drawing.Point(15, 13)
        Me.licon.Name = "licon"
        Me.licon.Size = New System.Drawing.Size(47, 32)
        Me.licon.TabIndex = 193
        Me.licon.Text = "4"
        Me.licon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ltitulo
        '
        Me.ltitulo.AutoSize = True
        Me.ltitulo.BackColor = System.Drawing.Color.Blue
        Me.ltitulo.Font = New System.Drawing.Font("bpIcon", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ltitulo.ForeColor = System.Drawing.Color.White
        Me.ltitulo.Location = New System.Drawing.Point(100, 13)
        Me.ltitulo.Margin = New System.Windows.Forms.Padding(22, 23, 22, 23)
        Me.ltitulo.Name = "ltitulo"
        Me.ltitulo.Size = New System.Drawing.Size(145, 37)
        Me.ltitulo.TabIndex = 26
        Me.ltitulo.Text = "Ficha Empresa"
        Me.ltitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FichaEmpresa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.Controls.Add(Me.GarreniaPanel1)
        Me.Font = New System.Drawing.Font("bpIcon", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "FichaEmpresa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ficha Empresa"
        Me.GarreniaPanel1.ResumeLayout(False)
        Me.GarreniaPanel1.PerformLayout()
        CType(Me.pblogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lrelations As Label
    Friend WithEvents ltitulo As Label
    Friend WithEvents pblogo As PictureBox
    Friend WithEvents lntkt As Label
    Friend WithEvents etiNumTiquet As Label
    Friend WithEvents licon As Label
    Friend WithEvents GarreniaPanel1 As garreniaPanel
    Friend WithEvents bexit As garreniaBoton
    Friend WithEvents bsave As garreniaBoton
    Friend WithEvents bfiltro As garreniaBoton
    Friend WithEvents beditar As garreniaBoton
    Friend WithEvents etruta As garreniaTextBox
    Friend WithEvents ep5 As garreniaTextBox
    Friend WithEvents ep4 As garreniaTextBox
    Friend WithEvents ec5 As garreniaTextBox
    Friend WithEvents ec4 As garreniaTextBox
    Friend WithEvents ep3 As garreniaTextBox
    Friend WithEvents ep2 As garreniaTextBox
    Friend WithEvents ec3 As garreniaTextBox
    Friend WithEvents ec2 As garreniaTextBox
    Friend WithEvents ep1 As garreniaTextBox
    Friend WithEvents ec1 As garreniaTextBox
    Friend WithEvents etname As garreniaTextBox
    Friend WithEvents etcode As garreniaTextBox
    Friend WithEvents swajustar As garreniaSwitch
    Friend WithEvents etplant As garreniaTextBox
End Class
