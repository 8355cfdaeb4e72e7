''' <summary>
''' The weighbridge node editor: the plainest layout of the controls in frmNodeEditor.vb, the node
''' list on the left and the node's fields on the tab pages. The relay and printer pickers of
''' frmNodeEditor.Selection.vb have no Handles clauses: they are wired here.
''' </summary>
Partial Public Class frmNodeEditor
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lbNodes = New ListBox() With {.Name = "lbNodes"}
        Me.cam0password = New TextBox() With {.Name = "cam0password"}
        Me.etiPasswordCamVis = New Label() With {.Name = "etiPasswordCamVis"}
        Me.cam0user = New TextBox() With {.Name = "cam0user"}
        Me.etiUserCamVisioCam = New Label() With {.Name = "etiUserCamVisioCam"}
        Me.cam0source = New TextBox() With {.Name = "cam0source"}
        Me.etiSourceCamVisioCam = New Label() With {.Name = "etiSourceCamVisioCam"}
        Me.lectorpassword1 = New TextBox() With {.Name = "lectorpassword1"}
        Me.etiPasswordCamLecMatri = New Label() With {.Name = "etiPasswordCamLecMatri"}
        Me.lectorUser1 = New TextBox() With {.Name = "lectorUser1"}
        Me.etiUserCamLectorMatri = New Label() With {.Name = "etiUserCamLectorMatri"}
        Me.lectorSource1 = New TextBox() With {.Name = "lectorSource1"}
        Me.etiSourceCamLectorMatri = New Label() With {.Name = "etiSourceCamLectorMatri"}
        Me.etiHandskaking = New Label() With {.Name = "etiHandskaking"}
        Me.etiStopBits = New Label() With {.Name = "etiStopBits"}
        Me.etiDataBits = New Label() With {.Name = "etiDataBits"}
        Me.cbhandsha = New ComboBox() With {.Name = "cbhandsha"}
        Me.cbstopbits = New ComboBox() With {.Name = "cbstopbits"}
        Me.cbdatabits = New ComboBox() With {.Name = "cbdatabits"}
        Me.cbpariti = New ComboBox() With {.Name = "cbpariti"}
        Me.cbbirrate = New ComboBox() With {.Name = "cbbirrate"}
        Me.cbports = New ComboBox() With {.Name = "cbports"}
        Me.etiParity = New Label() With {.Name = "etiParity"}
        Me.etiBirrate = New Label() With {.Name = "etiBirrate"}
        Me.Label16 = New Label() With {.Name = "Label16"}
        Me.tport = New TextBox() With {.Name = "tport"}
        Me.Label11 = New Label() With {.Name = "Label11"}
        Me.tip = New TextBox() With {.Name = "tip"}
        Me.Label10 = New Label() With {.Name = "Label10"}
        Me.cbtipo = New ComboBox() With {.Name = "cbtipo"}
        Me.ttimeout = New TextBox() With {.Name = "ttimeout"}
        Me.Label32 = New Label() With {.Name = "Label32"}
        Me.tsleep = New TextBox() With {.Name = "tsleep"}
        Me.Label12 = New Label() With {.Name = "Label12"}
        Me.tab = New TabControl() With {.Name = "tab"}
        Me.t0 = New TabPage() With {.Name = "t0"}
        Me.t1 = New TabPage() With {.Name = "t1"}
        Me.t3 = New TabPage() With {.Name = "t3"}
        Me.twmin = New TextBox() With {.Name = "twmin"}
        Me.Label31 = New Label() With {.Name = "Label31"}
        Me.twmax = New TextBox() With {.Name = "twmax"}
        Me.Label30 = New Label() With {.Name = "Label30"}
        Me.t4 = New TabPage() With {.Name = "t4"}
        Me.t5 = New TabPage() With {.Name = "t5"}
        Me.tacopies = New TextBox() With {.Name = "tacopies"}
        Me.Label35 = New Label() With {.Name = "Label35"}
        Me.taprintername = New TextBox() With {.Name = "taprintername"}
        Me.Label36 = New Label() With {.Name = "Label36"}
        Me.tautoformat = New TextBox() With {.Name = "tautoformat"}
        Me.Label37 = New Label() With {.Name = "Label37"}
        Me.cbprinterpreimpr = New ComboBox() With {.Name = "cbprinterpreimpr"}
        Me.cbprinterask = New ComboBox() With {.Name = "cbprinterask"}
        Me.tmformat = New TextBox() With {.Name = "tmformat"}
        Me.Label33 = New Label() With {.Name = "Label33"}
        Me.tmcopies = New TextBox() With {.Name = "tmcopies"}
        Me.Label34 = New Label() With {.Name = "Label34"}
        Me.tmprintername = New TextBox() With {.Name = "tmprintername"}
        Me.Label38 = New Label() With {.Name = "Label38"}
        Me.tndeci = New TextBox() With {.Name = "tndeci"}
        Me.adfs = New Label() With {.Name = "adfs"}
        Me.eti9600 = New Label() With {.Name = "eti9600"}
        Me.etiTipo = New Label() With {.Name = "etiTipo"}
        Me.tw = New TabPage() With {.Name = "tw"}
        Me.etiCargarDatosEjem = New Label() With {.Name = "etiCargarDatosEjem"}
        Me.cbwiz = New ComboBox() With {.Name = "cbwiz"}
        Me.menuCamaras = New ContextMenuStrip(Me.components) With {.Name = "menuCamaras"}
        Me.CargarCadenaDeEjemploToolStripMenuItem = New ToolStripMenuItem() With {.Name = "CargarCadenaDeEjemploToolStripMenuItem"}
        Me.AxisToolStripMenuItem = New ToolStripMenuItem() With {.Name = "AxisToolStripMenuItem"}
        Me.DahuaToolStripMenuItem = New ToolStripMenuItem() With {.Name = "DahuaToolStripMenuItem"}
        Me.etiCargarStringEjemplCamaras = New Label() With {.Name = "etiCargarStringEjemplCamaras"}
        Me.Label1 = New Label() With {.Name = "Label1"}
        Me.lectorpassword2 = New TextBox() With {.Name = "lectorpassword2"}
        Me.lectorsource2 = New TextBox() With {.Name = "lectorsource2"}
        Me.Label2 = New Label() With {.Name = "Label2"}
        Me.lectorUser2 = New TextBox() With {.Name = "lectorUser2"}
        Me.Label3 = New Label() With {.Name = "Label3"}
        Me.tmformat1p = New TextBox() With {.Name = "tmformat1p"}
        Me.Label4 = New Label() With {.Name = "Label4"}
        Me.tautoformat1p = New TextBox() With {.Name = "tautoformat1p"}
        Me.Label5 = New Label() With {.Name = "Label5"}
        Me.pNodos = New garreniaPanel() With {.Name = "pNodos"}
        Me.pbNadd = New garreniaBoton() With {.Name = "pbNadd"}
        Me.pbNdel = New garreniaBoton() With {.Name = "pbNdel"}
        Me.bexit = New garreniaBoton() With {.Name = "bexit"}
        Me.pBasculasImpTitulo = New garreniaPanel() With {.Name = "pBasculasImpTitulo"}
        Me.pCamLectorMatriTitulo = New garreniaPanel() With {.Name = "pCamLectorMatriTitulo"}
        Me.pCamaraVisiocamTitulo = New garreniaPanel() With {.Name = "pCamaraVisiocamTitulo"}
        Me.IlerBoton1 = New garreniaBoton() With {.Name = "IlerBoton1"}
        Me.IlerBoton2 = New garreniaBoton() With {.Name = "IlerBoton2"}
        Me.IlerBoton3 = New garreniaBoton() With {.Name = "IlerBoton3"}
        Me.IlerBoton5 = New garreniaBoton() With {.Name = "IlerBoton5"}
        Me.IlerBoton4 = New garreniaBoton() With {.Name = "IlerBoton4"}
        Me.IlerBoton6 = New garreniaBoton() With {.Name = "IlerBoton6"}
        Me.IlerBoton9 = New garreniaBoton() With {.Name = "IlerBoton9"}
        Me.IlerBoton7 = New garreniaBoton() With {.Name = "IlerBoton7"}
        Me.IlerBoton8 = New garreniaBoton() With {.Name = "IlerBoton8"}
        Me.btCargar = New garreniaBoton() With {.Name = "btCargar"}
        Me.Label7 = New Label() With {.Name = "Label7"}
        Me.cbRelayMode = New ComboBox() With {.Name = "cbRelayMode"}
        Me.cbRelay = New ComboBox() With {.Name = "cbRelay"}
        Me.IlerBoton10 = New garreniaBoton() With {.Name = "IlerBoton10"}
        Me.Label6 = New Label() With {.Name = "Label6"}
        Me.cbBoard = New ComboBox() With {.Name = "cbBoard"}
        Me.IlerPanel1 = New garreniaPanel() With {.Name = "IlerPanel1"}
        Me.Label9 = New Label() With {.Name = "Label9"}
        Me.cbblockmode = New ComboBox() With {.Name = "cbblockmode"}
        Me.cbunblock = New ComboBox() With {.Name = "cbunblock"}
        Me.bdelblocks = New garreniaBoton() With {.Name = "bdelblocks"}
        Me.Label13 = New Label() With {.Name = "Label13"}
        Me.Label8 = New Label() With {.Name = "Label8"}
        Me.cbwaitproducto = New garreniaSwitch() With {.Name = "cbwaitproducto"}
        Me.cbmenhomo = New garreniaSwitch() With {.Name = "cbmenhomo"}
        Me.cbwaitselection = New garreniaSwitch() With {.Name = "cbwaitselection"}
        Me.chprint1p = New garreniaSwitch() With {.Name = "chprint1p"}
        Me.Label14 = New Label() With {.Name = "Label14"}
        Me.isenablesource2 = New garreniaSwitch() With {.Name = "isenablesource2"}
        Me.isenablesource1 = New garreniaSwitch() With {.Name = "isenablesource1"}
        Me.IlerSwitch2 = New garreniaSwitch() With {.Name = "IlerSwitch2"}
        Me.TableLayoutPanel1 = New TableLayoutPanel() With {.Name = "TableLayoutPanel1"}
        Me.t2 = New TabPage() With {.Name = "t2"}
        Me.task = New TextBox() With {.Name = "task"}
        Me.Label29 = New Label() With {.Name = "Label29"}
        Me.Label22 = New Label() With {.Name = "Label22"}
        Me.tlarall = New TextBox() With {.Name = "tlarall"}
        Me.Label23 = New Label() With {.Name = "Label23"}
        Me.Label28 = New Label() With {.Name = "Label28"}
        Me.tascstable = New TextBox() With {.Name = "tascstable"}
        Me.tlarw = New TextBox() With {.Name = "tlarw"}
        Me.Label21 = New Label() With {.Name = "Label21"}
        Me.tposw = New TextBox() With {.Name = "tposw"}
        Me.Label24 = New Label() With {.Name = "Label24"}
        Me.Label27 = New Label() With {.Name = "Label27"}
        Me.tposstable = New TextBox() With {.Name = "tposstable"}
        Me.tascendchar = New TextBox() With {.Name = "tascendchar"}
        Me.tascstart = New TextBox() With {.Name = "tascstart"}
        Me.Label26 = New Label() With {.Name = "Label26"}
        Me.tposstar = New TextBox() With {.Name = "tposstar"}
        Me.Label25 = New Label() With {.Name = "Label25"}
        Me.cbmodbusplat = New garreniaSwitch() With {.Name = "cbmodbusplat"}
        Me.IlerBoton9_2 = New garreniaBoton() With {.Name = "IlerBoton9_2"}
        Me.IlerBoton8_2 = New garreniaBoton() With {.Name = "IlerBoton8_2"}
        Me.tautoformat1p2 = New TextBox() With {.Name = "tautoformat1p2"}
        Me.tautoformat2 = New TextBox() With {.Name = "tautoformat2"}
        Me.IlerBoton7_2 = New garreniaBoton() With {.Name = "IlerBoton7_2"}
        Me.taprintername2 = New TextBox() With {.Name = "taprintername2"}
        Me.Label17 = New Label() With {.Name = "Label17"}
        Me.Label15 = New Label() With {.Name = "Label15"}
        Me.HikVisionToolStripMenuItem = New ToolStripMenuItem() With {.Name = "HikVisionToolStripMenuItem"}
        Me.menuCamaras.Items.AddRange({Me.CargarCadenaDeEjemploToolStripMenuItem, Me.AxisToolStripMenuItem, Me.DahuaToolStripMenuItem, Me.HikVisionToolStripMenuItem})
        Me.tab.Dock = DockStyle.Fill
        Me.tab.TabPages.Add(Me.t0)
        colocar(Me.t0, {Me.cam0password, Me.etiPasswordCamVis, Me.cam0user, Me.etiUserCamVisioCam, Me.cam0source, Me.etiSourceCamVisioCam, Me.lectorpassword1, Me.etiPasswordCamLecMatri, Me.lectorUser1, Me.etiUserCamLectorMatri, Me.lectorSource1, Me.etiSourceCamLectorMatri, Me.etiHandskaking, Me.etiStopBits, Me.etiDataBits, Me.cbhandsha, Me.cbstopbits, Me.cbdatabits, Me.cbpariti, Me.cbbirrate, Me.cbports, Me.etiParity, Me.etiBirrate, Me.Label16, Me.tport, Me.Label11, Me.tip, Me.Label10, Me.cbtipo, Me.ttimeout, Me.Label32, Me.tsleep, Me.Label12})
        Me.tab.TabPages.Add(Me.t1)
        Me.tab.TabPages.Add(Me.t3)
        colocar(Me.t3, {Me.twmin, Me.Label31, Me.twmax, Me.Label30})
        Me.tab.TabPages.Add(Me.t4)
        Me.tab.TabPages.Add(Me.t5)
        colocar(Me.t5, {Me.tacopies, Me.Label35, Me.taprintername, Me.Label36, Me.tautoformat, Me.Label37, Me.cbprinterpreimpr, Me.cbprinterask, Me.tmformat, Me.Label33, Me.tmcopies, Me.Label34, Me.tmprintername, Me.Label38, Me.tndeci, Me.adfs, Me.eti9600, Me.etiTipo})
        Me.tab.TabPages.Add(Me.tw)
        colocar(Me.tw, {Me.etiCargarDatosEjem, Me.cbwiz, Me.etiCargarStringEjemplCamaras, Me.Label1, Me.lectorpassword2, Me.lectorsource2, Me.Label2, Me.lectorUser2, Me.Label3, Me.tmformat1p, Me.Label4, Me.tautoformat1p, Me.Label5, Me.pBasculasImpTitulo, Me.pCamLectorMatriTitulo, Me.pCamaraVisiocamTitulo, Me.IlerBoton1, Me.IlerBoton2, Me.IlerBoton3, Me.IlerBoton5, Me.IlerBoton4, Me.IlerBoton6, Me.IlerBoton9, Me.IlerBoton7, Me.IlerBoton8, Me.btCargar, Me.Label7, Me.cbRelayMode, Me.cbRelay, Me.IlerBoton10, Me.Label6, Me.cbBoard, Me.IlerPanel1, Me.Label9, Me.cbblockmode, Me.cbunblock, Me.bdelblocks, Me.Label13, Me.Label8, Me.cbwaitproducto, Me.cbmenhomo, Me.cbwaitselection, Me.chprint1p, Me.Label14, Me.isenablesource2, Me.isenablesource1, Me.IlerSwitch2, Me.TableLayoutPanel1})
        Me.tab.TabPages.Add(Me.t2)
        colocar(Me.t2, {Me.task, Me.Label29, Me.Label22, Me.tlarall, Me.Label23, Me.Label28, Me.tascstable, Me.tlarw, Me.Label21, Me.tposw, Me.Label24, Me.Label27, Me.tposstable, Me.tascendchar, Me.tascstart, Me.Label26, Me.tposstar, Me.Label25, Me.cbmodbusplat, Me.IlerBoton9_2, Me.IlerBoton8_2, Me.tautoformat1p2, Me.tautoformat2, Me.IlerBoton7_2, Me.taprintername2, Me.Label17, Me.Label15})
        Me.pNodos.Dock = DockStyle.Left
        Me.pNodos.Width = 220
        colocar(Me.pNodos, {Me.lbNodes, Me.pbNadd, Me.pbNdel, Me.bexit})
        Me.ClientSize = New Size(1000, 700)
        Me.Controls.Add(Me.tab)
        Me.Controls.Add(Me.pNodos)
        ' Handlers of frmNodeEditor.Selection.vb
        AddHandler Me.Load, AddressOf frmNodeEditor_Load
        AddHandler Me.Load, AddressOf refr_Tmr
        AddHandler Me.cbBoard.SelectedIndexChanged, AddressOf sel_board
        AddHandler Me.bdelblocks.Click, AddressOf clear_add
        AddHandler Me.IlerBoton7.Click, AddressOf sel_printer
        AddHandler Me.IlerBoton8.Click, AddressOf sel_start_img
        AddHandler Me.IlerBoton9.Click, AddressOf sel_end_img
    End Sub

    ''' <summary>
    ''' The board picker lists the relay boards of the boards file, in their order (sel_board takes
    ''' its index as the board's position).
    ''' </summary>
    Private Sub frmNodeEditor_Load(sender As Object, e As EventArgs)
        cbBoard.Items.Clear()
        cbBoard.Items.AddRange(Globales.boards.getBoardsNameList())
    End Sub
End Class
