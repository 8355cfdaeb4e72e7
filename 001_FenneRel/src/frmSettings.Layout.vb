''' <summary>
''' The weighbridge settings window: the plainest layout of the controls in frmSettings.vb and of
''' the ones the code of frmSettings.Options.vb and frmSettings.ColorsAndFields.vb uses besides, one tab page a group
''' in a flowing list, the accept and cancel buttons below. The handlers of .4 and .5 have no
''' Handles clauses: they are wired here.
''' </summary>
Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtOpcion9 As TextBox
    Friend WithEvents txtOpcion10 As TextBox
    Friend WithEvents NumericOpcion1 As garreniaSwitch
    Friend WithEvents NumericUpDownOpcion As NumericUpDown
    Friend WithEvents chkOpcion1 As CheckBox
    Friend WithEvents swImpresion1 As garreniaSwitch
    Friend WithEvents txtImpresion1 As TextBox
    Friend WithEvents txtImpresion2 As TextBox
    Friend WithEvents cbImpresion1 As ComboBox
    Friend WithEvents rbDrv As RadioButton
    Friend WithEvents rbTab As RadioButton
    Friend WithEvents rbErr As RadioButton
    Friend WithEvents Label56 As Label
    Friend WithEvents Label83 As Label
    Friend WithEvents rbConnectAuto As RadioButton
    Friend WithEvents GroupBox29 As GroupBox
    Friend WithEvents cbMode As ComboBox
    Friend WithEvents tbAutoPrint As CheckBox
    Friend WithEvents tbAutoClosePrint As CheckBox
    Friend WithEvents txtAddTable As TextBox
    Friend WithEvents txtFieldsAddTable As TextBox
    Friend WithEvents HeaderTable1 As CheckBox
    Friend WithEvents labSQL As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents swMostrarAccionesAutomaticas As CheckBox
    Friend WithEvents bWebProductos As garreniaBoton
    Friend WithEvents swBorrarCliente As CheckBox
    Friend WithEvents Cmb_Etiquetas As ComboBox
    Friend WithEvents Cmb_Colores As ComboBox
    Friend WithEvents cmbReportesSQL As ComboBox
    Friend WithEvents lsReportesSQL As ListBox
    Friend WithEvents bAgregarReporteSQL As garreniaBoton
    Friend WithEvents bQuitarReporteSQL As garreniaBoton
    Friend WithEvents swPDF As garreniaSwitch
    Friend WithEvents swPRINT As garreniaSwitch
    Friend WithEvents bSearch As garreniaBoton
    Friend WithEvents bRestore As garreniaBoton
    Friend WithEvents bClearDatabase As garreniaBoton
    Friend WithEvents GuardarCamposLibres As garreniaBoton

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tthelp = New ToolTip(Me.components)
        Me.TabControl1 = New TabControl() With {.Name = "TabControl1"}
        Me.TabPage1 = New TabPage() With {.Name = "TabPage1"}
        Me.TabPage2 = New TabPage() With {.Name = "TabPage2"}
        Me.cbme12 = New ComboBox() With {.Name = "cbme12"}
        Me.etiContenedores = New Label() With {.Name = "etiContenedores"}
        Me.cbme11 = New ComboBox() With {.Name = "cbme11"}
        Me.etiRemolques = New Label() With {.Name = "etiRemolques"}
        Me.cbme9 = New ComboBox() With {.Name = "cbme9"}
        Me.etiLibres = New Label() With {.Name = "etiLibres"}
        Me.cbme8 = New ComboBox() With {.Name = "cbme8"}
        Me.etiDestino = New Label() With {.Name = "etiDestino"}
        Me.cbme7 = New ComboBox() With {.Name = "cbme7"}
        Me.etiOrigen = New Label() With {.Name = "etiOrigen"}
        Me.cbme6 = New ComboBox() With {.Name = "cbme6"}
        Me.etiConductor = New Label() With {.Name = "etiConductor"}
        Me.cbme5 = New ComboBox() With {.Name = "cbme5"}
        Me.etiTransportista = New Label() With {.Name = "etiTransportista"}
        Me.cbme4 = New ComboBox() With {.Name = "cbme4"}
        Me.etiProducto = New Label() With {.Name = "etiProducto"}
        Me.cbme3 = New ComboBox() With {.Name = "cbme3"}
        Me.etiCliProv = New Label() With {.Name = "etiCliProv"}
        Me.cbme2 = New ComboBox() With {.Name = "cbme2"}
        Me.etiTipoPesada = New Label() With {.Name = "etiTipoPesada"}
        Me.cbme1 = New ComboBox() With {.Name = "cbme1"}
        Me.etiEmpresas = New Label() With {.Name = "etiEmpresas"}
        Me.cbme0 = New ComboBox() With {.Name = "cbme0"}
        Me.etiUsuario = New Label() With {.Name = "etiUsuario"}
        Me.cbme10 = New ComboBox() With {.Name = "cbme10"}
        Me.etiMatriculas = New Label() With {.Name = "etiMatriculas"}
        Me.cbme13 = New ComboBox() With {.Name = "cbme13"}
        Me.etiFiltros = New Label() With {.Name = "etiFiltros"}
        Me.ch11 = New CheckBox() With {.Name = "ch11"}
        Me.ch10 = New CheckBox() With {.Name = "ch10"}
        Me.ch9 = New CheckBox() With {.Name = "ch9"}
        Me.ch8 = New CheckBox() With {.Name = "ch8"}
        Me.ch7 = New CheckBox() With {.Name = "ch7"}
        Me.ch6 = New CheckBox() With {.Name = "ch6"}
        Me.ch5 = New CheckBox() With {.Name = "ch5"}
        Me.ch4 = New CheckBox() With {.Name = "ch4"}
        Me.ch3 = New CheckBox() With {.Name = "ch3"}
        Me.ch2 = New CheckBox() With {.Name = "ch2"}
        Me.ch1 = New CheckBox() With {.Name = "ch1"}
        Me.Label18 = New Label() With {.Name = "Label18"}
        Me.etiCampo = New Label() With {.Name = "etiCampo"}
        Me.etiEditableDesdePerfil = New Label() With {.Name = "etiEditableDesdePerfil"}
        Me.etiVisiblePesaje = New Label() With {.Name = "etiVisiblePesaje"}
        Me.chgen1 = New CheckBox() With {.Name = "chgen1"}
        Me.tgen1 = New TextBox() With {.Name = "tgen1"}
        Me.etiPuertoChat = New Label() With {.Name = "etiPuertoChat"}
        Me.chgen2 = New CheckBox() With {.Name = "chgen2"}
        Me.tgen2 = New TextBox() With {.Name = "tgen2"}
        Me.etiIpServidor = New Label() With {.Name = "etiIpServidor"}
        Me.tgen3 = New TextBox() With {.Name = "tgen3"}
        Me.etiTiempoRefresVisiocam = New Label() With {.Name = "etiTiempoRefresVisiocam"}
        Me.Label24 = New Label() With {.Name = "Label24"}
        Me.etiVisioCam = New Label() With {.Name = "etiVisioCam"}
        Me.Label22 = New Label() With {.Name = "Label22"}
        Me.etiChat = New Label() With {.Name = "etiChat"}
        Me.tgen4 = New TextBox() With {.Name = "tgen4"}
        Me.etiRutaFotos = New Label() With {.Name = "etiRutaFotos"}
        Me.chgen3 = New CheckBox() With {.Name = "chgen3"}
        Me.tgen6 = New TextBox() With {.Name = "tgen6"}
        Me.etiAlturaMinCaracter = New Label() With {.Name = "etiAlturaMinCaracter"}
        Me.tgen5 = New TextBox() With {.Name = "tgen5"}
        Me.etiPorcLectValiido = New Label() With {.Name = "etiPorcLectValiido"}
        Me.Label26 = New Label() With {.Name = "Label26"}
        Me.etiLectorMatri = New Label() With {.Name = "etiLectorMatri"}
        Me.chgen4 = New CheckBox() With {.Name = "chgen4"}
        Me.TabPage3 = New TabPage() With {.Name = "TabPage3"}
        Me.Label31 = New Label() With {.Name = "Label31"}
        Me.chLogVpar = New CheckBox() With {.Name = "chLogVpar"}
        Me.rb11 = New RadioButton() With {.Name = "rb11"}
        Me.rb10 = New RadioButton() With {.Name = "rb10"}
        Me.rb9 = New RadioButton() With {.Name = "rb9"}
        Me.rb8 = New RadioButton() With {.Name = "rb8"}
        Me.rb7 = New RadioButton() With {.Name = "rb7"}
        Me.rb6 = New RadioButton() With {.Name = "rb6"}
        Me.rb5 = New RadioButton() With {.Name = "rb5"}
        Me.rb4 = New RadioButton() With {.Name = "rb4"}
        Me.rb3 = New RadioButton() With {.Name = "rb3"}
        Me.rb2 = New RadioButton() With {.Name = "rb2"}
        Me.rb1 = New RadioButton() With {.Name = "rb1"}
        Me.etiInicial = New Label() With {.Name = "etiInicial"}
        Me.TabPage4 = New TabPage() With {.Name = "TabPage4"}
        Me.etiSelecIdioma = New Label() With {.Name = "etiSelecIdioma"}
        Me.cbxIdioma = New ComboBox() With {.Name = "cbxIdioma"}
        Me.acCbActivado = New CheckBox() With {.Name = "acCbActivado"}
        Me.cbeliminartkt = New ComboBox() With {.Name = "cbeliminartkt"}
        Me.chgen5 = New CheckBox() With {.Name = "chgen5"}
        Me.chgen6 = New CheckBox() With {.Name = "chgen6"}
        Me.TabPage5 = New TabPage() With {.Name = "TabPage5"}
        Me.tmformat = New TextBox() With {.Name = "tmformat"}
        Me.Label33 = New Label() With {.Name = "Label33"}
        Me.tmprintername = New TextBox() With {.Name = "tmprintername"}
        Me.Label38 = New Label() With {.Name = "Label38"}
        Me.Label7 = New Label() With {.Name = "Label7"}
        Me.ctablas = New ComboBox() With {.Name = "ctablas"}
        Me.Label6 = New Label() With {.Name = "Label6"}
        Me.Label5 = New Label() With {.Name = "Label5"}
        Me.tgamusinosNombre = New TextBox() With {.Name = "tgamusinosNombre"}
        Me.Label3 = New Label() With {.Name = "Label3"}
        Me.Label4 = New Label() With {.Name = "Label4"}
        Me.chgen7 = New CheckBox() With {.Name = "chgen7"}
        Me.cbcomparacion = New ComboBox() With {.Name = "cbcomparacion"}
        Me.Label8 = New Label() With {.Name = "Label8"}
        Me.cbsaveposreg1 = New ComboBox() With {.Name = "cbsaveposreg1"}
        Me.cbsaveposreg0 = New ComboBox() With {.Name = "cbsaveposreg0"}
        Me.Label12 = New Label() With {.Name = "Label12"}
        Me.Label11 = New Label() With {.Name = "Label11"}
        Me.tmunmemoformat = New TextBox() With {.Name = "tmunmemoformat"}
        Me.Label9 = New Label() With {.Name = "Label9"}
        Me.tmunmemoname = New TextBox() With {.Name = "tmunmemoname"}
        Me.Label10 = New Label() With {.Name = "Label10"}
        Me.TabPage6 = New TabPage() With {.Name = "TabPage6"}
        Me.Label17 = New Label() With {.Name = "Label17"}
        Me.Label19 = New Label() With {.Name = "Label19"}
        Me.cmailDriver = New CheckBox() With {.Name = "cmailDriver"}
        Me.cmailCarrier = New CheckBox() With {.Name = "cmailCarrier"}
        Me.cmailCustomer = New CheckBox() With {.Name = "cmailCustomer"}
        Me.Label27 = New Label() With {.Name = "Label27"}
        Me.cmailssl = New CheckBox() With {.Name = "cmailssl"}
        Me.tmailport = New TextBox() With {.Name = "tmailport"}
        Me.Label25 = New Label() With {.Name = "Label25"}
        Me.tmailhost = New TextBox() With {.Name = "tmailhost"}
        Me.Label23 = New Label() With {.Name = "Label23"}
        Me.tmailpass = New TextBox() With {.Name = "tmailpass"}
        Me.Label21 = New Label() With {.Name = "Label21"}
        Me.tmailmail = New TextBox() With {.Name = "tmailmail"}
        Me.Label20 = New Label() With {.Name = "Label20"}
        Me.Label28 = New Label() With {.Name = "Label28"}
        Me.Label29 = New Label() With {.Name = "Label29"}
        Me.CheckBox1 = New CheckBox() With {.Name = "CheckBox1"}
        Me.TabPage7 = New TabPage() With {.Name = "TabPage7"}
        Me.tstylescale = New TextBox() With {.Name = "tstylescale"}
        Me.Label37 = New Label() With {.Name = "Label37"}
        Me.tstylegrid = New TextBox() With {.Name = "tstylegrid"}
        Me.Label36 = New Label() With {.Name = "Label36"}
        Me.cbstyle = New ComboBox() With {.Name = "cbstyle"}
        Me.Label35 = New Label() With {.Name = "Label35"}
        Me.licon = New Label() With {.Name = "licon"}
        Me.ltitulo = New Label() With {.Name = "ltitulo"}
        Me.IlerBoton1 = New garreniaBoton() With {.Name = "IlerBoton1"}
        Me.bCancel = New garreniaBoton() With {.Name = "bCancel"}
        Me.IlerPanel1 = New garreniaPanel() With {.Name = "IlerPanel1"}
        Me.IlerBoton2 = New garreniaBoton() With {.Name = "IlerBoton2"}
        Me.btmanual = New garreniaBoton() With {.Name = "btmanual"}
        Me.IlerBoton6 = New garreniaBoton() With {.Name = "IlerBoton6"}
        Me.IlerBoton5 = New garreniaBoton() With {.Name = "IlerBoton5"}
        Me.IlerBoton4 = New garreniaBoton() With {.Name = "IlerBoton4"}
        Me.IlerBoton3 = New garreniaBoton() With {.Name = "IlerBoton3"}
        Me.chv1pContenedor = New CheckBox() With {.Name = "chv1pContenedor"}
        Me.chv1pRemolque = New CheckBox() With {.Name = "chv1pRemolque"}
        Me.chv1pLibre = New CheckBox() With {.Name = "chv1pLibre"}
        Me.chv1pDestino = New CheckBox() With {.Name = "chv1pDestino"}
        Me.chv1pOrigen = New CheckBox() With {.Name = "chv1pOrigen"}
        Me.chv1pConductor = New CheckBox() With {.Name = "chv1pConductor"}
        Me.chv1pTransportista = New CheckBox() With {.Name = "chv1pTransportista"}
        Me.chv1pProducto = New CheckBox() With {.Name = "chv1pProducto"}
        Me.chv1pCliente = New CheckBox() With {.Name = "chv1pCliente"}
        Me.chv1pTipo = New CheckBox() With {.Name = "chv1pTipo"}
        Me.chv1pEmpresa = New CheckBox() With {.Name = "chv1pEmpresa"}
        Me.chv1pUsuario = New CheckBox() With {.Name = "chv1pUsuario"}
        Me.Label40 = New Label() With {.Name = "Label40"}
        Me.Label39 = New Label() With {.Name = "Label39"}
        Me.icColorTresalte = New garreniaBoton() With {.Name = "icColorTresalte"}
        Me.icColorTnormal = New garreniaBoton() With {.Name = "icColorTnormal"}
        Me.icColorResalte = New garreniaBoton() With {.Name = "icColorResalte"}
        Me.icColorSuperficie = New garreniaBoton() With {.Name = "icColorSuperficie"}
        Me.icColorProfundo = New garreniaBoton() With {.Name = "icColorProfundo"}
        Me.IlerBoton8 = New garreniaBoton() With {.Name = "IlerBoton8"}
        Me.chgen23 = New CheckBox() With {.Name = "chgen23"}
        Me.Label41 = New Label() With {.Name = "Label41"}
        Me.Label42 = New Label() With {.Name = "Label42"}
        Me.cbgeneral24 = New CheckBox() With {.Name = "cbgeneral24"}
        Me.tbbyemsg = New TextBox() With {.Name = "tbbyemsg"}
        Me.deltbyemessage = New garreniaBoton() With {.Name = "deltbyemessage"}
        Me.Label45 = New Label() With {.Name = "Label45"}
        Me.Label43 = New Label() With {.Name = "Label43"}
        Me.Label44 = New Label() With {.Name = "Label44"}
        Me.CheckBox2 = New CheckBox() With {.Name = "CheckBox2"}
        Me.cbalternativereprint = New CheckBox() With {.Name = "cbalternativereprint"}
        Me.tstyleTextSizeBig = New TextBox() With {.Name = "tstyleTextSizeBig"}
        Me.Label48 = New Label() With {.Name = "Label48"}
        Me.tstyleTextSizeNormal = New TextBox() With {.Name = "tstyleTextSizeNormal"}
        Me.Label47 = New Label() With {.Name = "Label47"}
        Me.tstyleTextSizeSmall = New TextBox() With {.Name = "tstyleTextSizeSmall"}
        Me.Label46 = New Label() With {.Name = "Label46"}
        Me.Label49 = New Label() With {.Name = "Label49"}
        Me.Label50 = New Label() With {.Name = "Label50"}
        Me.Label51 = New Label() With {.Name = "Label51"}
        Me.Label52 = New Label() With {.Name = "Label52"}
        Me.cautofileout1p = New CheckBox() With {.Name = "cautofileout1p"}
        Me.cautofilein = New CheckBox() With {.Name = "cautofilein"}
        Me.cbautoPDF = New CheckBox() With {.Name = "cbautoPDF"}
        Me.cautofileout2p = New CheckBox() With {.Name = "cautofileout2p"}
        Me.chistoricoforzarinsert = New CheckBox() With {.Name = "chistoricoforzarinsert"}
        Me.Label53 = New Label() With {.Name = "Label53"}
        Me.Label54 = New Label() With {.Name = "Label54"}
        Me.cpesajesinalta = New CheckBox() With {.Name = "cpesajesinalta"}
        Me.cbioOUTname = New ComboBox() With {.Name = "cbioOUTname"}
        Me.TabPage8 = New TabPage() With {.Name = "TabPage8"}
        Me.TabPage9 = New TabPage() With {.Name = "TabPage9"}
        Me.tExportMinute = New NumericUpDown() With {.Name = "tExportMinute"}
        Me.Label16 = New Label() With {.Name = "Label16"}
        Me.tExportHour = New NumericUpDown() With {.Name = "tExportHour"}
        Me.Label60 = New Label() With {.Name = "Label60"}
        Me.ibelection1p = New garreniaSwitch() With {.Name = "ibelection1p"}
        Me.guidemodecbScaleIndex = New ComboBox() With {.Name = "guidemodecbScaleIndex"}
        Me.Label64 = New Label() With {.Name = "Label64"}
        Me.guidemodedeltable = New garreniaBoton() With {.Name = "guidemodedeltable"}
        Me.guidemodelist = New ListBox() With {.Name = "guidemodelist"}
        Me.guidemodecbTablas = New ComboBox() With {.Name = "guidemodecbTablas"}
        Me.guidemodeaddtabla = New garreniaBoton() With {.Name = "guidemodeaddtabla"}
        Me.Label63 = New Label() With {.Name = "Label63"}
        Me.Label62 = New Label() With {.Name = "Label62"}
        Me.GuideModeBotW = New TextBox() With {.Name = "GuideModeBotW"}
        Me.guidemodeBotH = New TextBox() With {.Name = "guidemodeBotH"}
        Me.guidemodeisSino = New garreniaSwitch() With {.Name = "guidemodeisSino"}
        Me.ibelection1pconfim = New garreniaSwitch() With {.Name = "ibelection1pconfim"}
        Me.tgen36 = New TextBox() With {.Name = "tgen36"}
        Me.Label65 = New Label() With {.Name = "Label65"}
        Me.tgen8 = New TextBox() With {.Name = "tgen8"}
        Me.Label2 = New Label() With {.Name = "Label2"}
        Me.tgen7 = New TextBox() With {.Name = "tgen7"}
        Me.Label1 = New Label() With {.Name = "Label1"}
        Me.ibelectionAutoPrint = New garreniaSwitch() With {.Name = "ibelectionAutoPrint"}
        Me.ibpriorizecards = New garreniaSwitch() With {.Name = "ibpriorizecards"}
        Me.ibtareis1p = New garreniaSwitch() With {.Name = "ibtareis1p"}
        Me.ibcbpesadavisible = New garreniaSwitch() With {.Name = "ibcbpesadavisible"}
        Me.Label66 = New Label() With {.Name = "Label66"}
        Me.cbcompany = New ComboBox() With {.Name = "cbcompany"}
        Me.switchTactil = New garreniaSwitch() With {.Name = "switchTactil"}
        Me.switchDarkMode = New garreniaSwitch() With {.Name = "switchDarkMode"}
        Me.TabPage10 = New TabPage() With {.Name = "TabPage10"}
        Me.Label34 = New Label() With {.Name = "Label34"}
        Me.Label32 = New Label() With {.Name = "Label32"}
        Me.Label30 = New Label() With {.Name = "Label30"}
        Me.SWcampoLibreVisible0 = New garreniaSwitch() With {.Name = "SWcampoLibreVisible0"}
        Me.tcampolibre9 = New garreniaTextBox() With {.Name = "tcampolibre9"}
        Me.tcampolibre8 = New garreniaTextBox() With {.Name = "tcampolibre8"}
        Me.tcampolibre7 = New garreniaTextBox() With {.Name = "tcampolibre7"}
        Me.tcampolibre6 = New garreniaTextBox() With {.Name = "tcampolibre6"}
        Me.tcampolibre5 = New garreniaTextBox() With {.Name = "tcampolibre5"}
        Me.tcampolibre4 = New garreniaTextBox() With {.Name = "tcampolibre4"}
        Me.tcampolibre3 = New garreniaTextBox() With {.Name = "tcampolibre3"}
        Me.tcampolibre2 = New garreniaTextBox() With {.Name = "tcampolibre2"}
        Me.tcampolibre1 = New garreniaTextBox() With {.Name = "tcampolibre1"}
        Me.tcampolibre0 = New garreniaTextBox() With {.Name = "tcampolibre0"}
        Me.SWcampoLibreObligatorio9 = New garreniaSwitch() With {.Name = "SWcampoLibreObligatorio9"}
        Me.SWcampoLibreObligatorio8 = New garreniaSwitch() With {.Name = "SWcampoLibreObligatorio8"}
        Me.SWcampoLibreObligatorio7 = New garreniaSwitch() With {.Name = "SWcampoLibreObligatorio7"}
        Me.SWcampoLibreObligatorio6 = New garreniaSwitch() With {.Name = "SWcampoLibreObligatorio6"}
        Me.SWcampoLibreObligatorio5 = New garreniaSwitch() With {.Name = "SWcampoLibreObligatorio5"}
        Me.SWcampoLibreObligatorio4 = New garreniaSwitch() With {.Name = "SWcampoLibreObligatorio4"}
        Me.SWcampoLibreObligatorio3 = New garreniaSwitch() With {.Name = "SWcampoLibreObligatorio3"}
        Me.SWcampoLibreObligatorio2 = New garreniaSwitch() With {.Name = "SWcampoLibreObligatorio2"}
        Me.SWcampoLibreObligatorio1 = New garreniaSwitch() With {.Name = "SWcampoLibreObligatorio1"}
        Me.SWcampoLibreObligatorio0 = New garreniaSwitch() With {.Name = "SWcampoLibreObligatorio0"}
        Me.SWcampoLibreVisible9 = New garreniaSwitch() With {.Name = "SWcampoLibreVisible9"}
        Me.SWcampoLibreVisible8 = New garreniaSwitch() With {.Name = "SWcampoLibreVisible8"}
        Me.SWcampoLibreVisible7 = New garreniaSwitch() With {.Name = "SWcampoLibreVisible7"}
        Me.SWcampoLibreVisible6 = New garreniaSwitch() With {.Name = "SWcampoLibreVisible6"}
        Me.SWcampoLibreVisible5 = New garreniaSwitch() With {.Name = "SWcampoLibreVisible5"}
        Me.SWcampoLibreVisible4 = New garreniaSwitch() With {.Name = "SWcampoLibreVisible4"}
        Me.SWcampoLibreVisible3 = New garreniaSwitch() With {.Name = "SWcampoLibreVisible3"}
        Me.SWcampoLibreVisible2 = New garreniaSwitch() With {.Name = "SWcampoLibreVisible2"}
        Me.SWcampoLibreVisible1 = New garreniaSwitch() With {.Name = "SWcampoLibreVisible1"}
        Me.tcampolibrecelda9 = New garreniaTextBox() With {.Name = "tcampolibrecelda9"}
        Me.tcampolibrecelda8 = New garreniaTextBox() With {.Name = "tcampolibrecelda8"}
        Me.tcampolibrecelda7 = New garreniaTextBox() With {.Name = "tcampolibrecelda7"}
        Me.tcampolibrecelda6 = New garreniaTextBox() With {.Name = "tcampolibrecelda6"}
        Me.tcampolibrecelda5 = New garreniaTextBox() With {.Name = "tcampolibrecelda5"}
        Me.tcampolibrecelda4 = New garreniaTextBox() With {.Name = "tcampolibrecelda4"}
        Me.tcampolibrecelda3 = New garreniaTextBox() With {.Name = "tcampolibrecelda3"}
        Me.tcampolibrecelda2 = New garreniaTextBox() With {.Name = "tcampolibrecelda2"}
        Me.tcampolibrecelda1 = New garreniaTextBox() With {.Name = "tcampolibrecelda1"}
        Me.tcampolibrecelda0 = New garreniaTextBox() With {.Name = "tcampolibrecelda0"}
        Me.tcampolibretabla9 = New garreniaTextBox() With {.Name = "tcampolibretabla9"}
        Me.tcampolibretabla8 = New garreniaTextBox() With {.Name = "tcampolibretabla8"}
        Me.tcampolibretabla7 = New garreniaTextBox() With {.Name = "tcampolibretabla7"}
        Me.tcampolibretabla6 = New garreniaTextBox() With {.Name = "tcampolibretabla6"}
        Me.tcampolibretabla5 = New garreniaTextBox() With {.Name = "tcampolibretabla5"}
        Me.tcampolibretabla4 = New garreniaTextBox() With {.Name = "tcampolibretabla4"}
        Me.tcampolibretabla3 = New garreniaTextBox() With {.Name = "tcampolibretabla3"}
        Me.tcampolibretabla2 = New garreniaTextBox() With {.Name = "tcampolibretabla2"}
        Me.tcampolibretabla1 = New garreniaTextBox() With {.Name = "tcampolibretabla1"}
        Me.tcampolibretabla0 = New garreniaTextBox() With {.Name = "tcampolibretabla0"}
        Me.Label67 = New Label() With {.Name = "Label67"}
        Me.lExportListados = New ListBox() With {.Name = "lExportListados"}
        Me.lExportAuto = New Label() With {.Name = "lExportAuto"}
        Me.swExportAuto = New garreniaSwitch() With {.Name = "swExportAuto"}
        Me.cbautoexportlistados = New garreniaCombo() With {.Name = "cbautoexportlistados"}
        Me.bautoexportsave = New garreniaBoton() With {.Name = "bautoexportsave"}
        Me.bautoexportdel = New garreniaBoton() With {.Name = "bautoexportdel"}
        Me.bautoexportadd = New garreniaBoton() With {.Name = "bautoexportadd"}
        Me.txtOpcion9 = New TextBox() With {.Name = "txtOpcion9"}
        Me.txtOpcion10 = New TextBox() With {.Name = "txtOpcion10"}
        Me.NumericOpcion1 = New garreniaSwitch() With {.Name = "NumericOpcion1"}
        Me.NumericUpDownOpcion = New NumericUpDown() With {.Name = "NumericUpDownOpcion"}
        Me.chkOpcion1 = New CheckBox() With {.Name = "chkOpcion1"}
        Me.swImpresion1 = New garreniaSwitch() With {.Name = "swImpresion1"}
        Me.txtImpresion1 = New TextBox() With {.Name = "txtImpresion1"}
        Me.txtImpresion2 = New TextBox() With {.Name = "txtImpresion2"}
        Me.cbImpresion1 = New ComboBox() With {.Name = "cbImpresion1"}
        Me.rbDrv = New RadioButton() With {.Name = "rbDrv"}
        Me.rbTab = New RadioButton() With {.Name = "rbTab"}
        Me.rbErr = New RadioButton() With {.Name = "rbErr"}
        Me.Label56 = New Label() With {.Name = "Label56"}
        Me.Label83 = New Label() With {.Name = "Label83"}
        Me.rbConnectAuto = New RadioButton() With {.Name = "rbConnectAuto"}
        Me.GroupBox29 = New GroupBox() With {.Name = "GroupBox29"}
        Me.cbMode = New ComboBox() With {.Name = "cbMode"}
        Me.tbAutoPrint = New CheckBox() With {.Name = "tbAutoPrint"}
        Me.tbAutoClosePrint = New CheckBox() With {.Name = "tbAutoClosePrint"}
        Me.txtAddTable = New TextBox() With {.Name = "txtAddTable"}
        Me.txtFieldsAddTable = New TextBox() With {.Name = "txtFieldsAddTable"}
        Me.HeaderTable1 = New CheckBox() With {.Name = "HeaderTable1"}
        Me.labSQL = New Label() With {.Name = "labSQL"}
        Me.Label55 = New Label() With {.Name = "Label55"}
        Me.swMostrarAccionesAutomaticas = New CheckBox() With {.Name = "swMostrarAccionesAutomaticas"}
        Me.bWebProductos = New garreniaBoton() With {.Name = "bWebProductos"}
        Me.swBorrarCliente = New CheckBox() With {.Name = "swBorrarCliente"}
        Me.Cmb_Etiquetas = New ComboBox() With {.Name = "Cmb_Etiquetas"}
        Me.Cmb_Colores = New ComboBox() With {.Name = "Cmb_Colores"}
        Me.cmbReportesSQL = New ComboBox() With {.Name = "cmbReportesSQL"}
        Me.lsReportesSQL = New ListBox() With {.Name = "lsReportesSQL"}
        Me.bAgregarReporteSQL = New garreniaBoton() With {.Name = "bAgregarReporteSQL"}
        Me.bQuitarReporteSQL = New garreniaBoton() With {.Name = "bQuitarReporteSQL"}
        Me.swPDF = New garreniaSwitch() With {.Name = "swPDF"}
        Me.swPRINT = New garreniaSwitch() With {.Name = "swPRINT"}
        Me.bSearch = New garreniaBoton() With {.Name = "bSearch"}
        Me.bRestore = New garreniaBoton() With {.Name = "bRestore"}
        Me.bClearDatabase = New garreniaBoton() With {.Name = "bClearDatabase"}
        Me.GuardarCamposLibres = New garreniaBoton() With {.Name = "GuardarCamposLibres"}
        Me.TabControl1.Dock = DockStyle.Fill
        Me.TabControl1.TabPages.Add(Me.TabPage1)
        colocar(Me.TabPage1, {Me.cbme12, Me.etiContenedores, Me.cbme11, Me.etiRemolques, Me.cbme9, Me.etiLibres, Me.cbme8, Me.etiDestino, Me.cbme7, Me.etiOrigen, Me.cbme6, Me.etiConductor, Me.cbme5, Me.etiTransportista, Me.cbme4, Me.etiProducto, Me.cbme3, Me.etiCliProv, Me.cbme2, Me.etiTipoPesada, Me.cbme1, Me.etiEmpresas, Me.cbme0, Me.etiUsuario, Me.cbme10, Me.etiMatriculas, Me.cbme13, Me.etiFiltros, Me.ch11, Me.ch10, Me.ch9, Me.ch8, Me.ch7, Me.ch6, Me.ch5, Me.ch4, Me.ch3, Me.ch2, Me.ch1, Me.Label18, Me.etiCampo, Me.etiEditableDesdePerfil, Me.etiVisiblePesaje})
        Me.TabControl1.TabPages.Add(Me.TabPage2)
        colocar(Me.TabPage2, {Me.chgen1, Me.tgen1, Me.etiPuertoChat, Me.chgen2, Me.tgen2, Me.etiIpServidor, Me.tgen3, Me.etiTiempoRefresVisiocam, Me.Label24, Me.etiVisioCam, Me.Label22, Me.etiChat, Me.tgen4, Me.etiRutaFotos, Me.chgen3, Me.tgen6, Me.etiAlturaMinCaracter, Me.tgen5, Me.etiPorcLectValiido, Me.Label26, Me.etiLectorMatri, Me.chgen4})
        Me.TabControl1.TabPages.Add(Me.TabPage3)
        colocar(Me.TabPage3, {Me.Label31, Me.chLogVpar, Me.rb11, Me.rb10, Me.rb9, Me.rb8, Me.rb7, Me.rb6, Me.rb5, Me.rb4, Me.rb3, Me.rb2, Me.rb1, Me.etiInicial})
        Me.TabControl1.TabPages.Add(Me.TabPage4)
        colocar(Me.TabPage4, {Me.etiSelecIdioma, Me.cbxIdioma, Me.acCbActivado, Me.cbeliminartkt, Me.chgen5, Me.chgen6})
        Me.TabControl1.TabPages.Add(Me.TabPage5)
        colocar(Me.TabPage5, {Me.tmformat, Me.Label33, Me.tmprintername, Me.Label38, Me.Label7, Me.ctablas, Me.Label6, Me.Label5, Me.tgamusinosNombre, Me.Label3, Me.Label4, Me.chgen7, Me.cbcomparacion, Me.Label8, Me.cbsaveposreg1, Me.cbsaveposreg0, Me.Label12, Me.Label11, Me.tmunmemoformat, Me.Label9, Me.tmunmemoname, Me.Label10})
        Me.TabControl1.TabPages.Add(Me.TabPage6)
        colocar(Me.TabPage6, {Me.Label17, Me.Label19, Me.cmailDriver, Me.cmailCarrier, Me.cmailCustomer, Me.Label27, Me.cmailssl, Me.tmailport, Me.Label25, Me.tmailhost, Me.Label23, Me.tmailpass, Me.Label21, Me.tmailmail, Me.Label20, Me.Label28, Me.Label29, Me.CheckBox1})
        Me.TabControl1.TabPages.Add(Me.TabPage7)
        colocar(Me.TabPage7, {Me.tstylescale, Me.Label37, Me.tstylegrid, Me.Label36, Me.cbstyle, Me.Label35, Me.chv1pContenedor, Me.chv1pRemolque, Me.chv1pLibre, Me.chv1pDestino, Me.chv1pOrigen, Me.chv1pConductor, Me.chv1pTransportista, Me.chv1pProducto, Me.chv1pCliente, Me.chv1pTipo, Me.chv1pEmpresa, Me.chv1pUsuario, Me.Label40, Me.Label39, Me.icColorTresalte, Me.icColorTnormal, Me.icColorResalte, Me.icColorSuperficie, Me.icColorProfundo, Me.IlerBoton8, Me.chgen23, Me.Label41, Me.Label42, Me.cbgeneral24, Me.tbbyemsg, Me.deltbyemessage, Me.Label45, Me.Label43, Me.Label44, Me.CheckBox2, Me.cbalternativereprint, Me.tstyleTextSizeBig, Me.Label48, Me.tstyleTextSizeNormal, Me.Label47, Me.tstyleTextSizeSmall, Me.Label46, Me.Label49, Me.Label50, Me.Label51, Me.Label52, Me.cautofileout1p, Me.cautofilein, Me.cbautoPDF, Me.cautofileout2p, Me.chistoricoforzarinsert, Me.Label53, Me.Label54, Me.cpesajesinalta, Me.cbioOUTname})
        Me.TabControl1.TabPages.Add(Me.TabPage8)
        colocar(Me.TabPage8, {Me.tExportMinute, Me.Label16, Me.tExportHour, Me.Label60, Me.ibelection1p, Me.guidemodecbScaleIndex, Me.Label64, Me.guidemodedeltable, Me.guidemodelist, Me.guidemodecbTablas, Me.guidemodeaddtabla, Me.Label63, Me.Label62, Me.GuideModeBotW, Me.guidemodeBotH, Me.guidemodeisSino, Me.ibelection1pconfim, Me.tgen36, Me.Label65, Me.tgen8, Me.Label2, Me.tgen7, Me.Label1, Me.ibelectionAutoPrint, Me.ibpriorizecards, Me.ibtareis1p, Me.ibcbpesadavisible, Me.Label66, Me.cbcompany, Me.switchTactil, Me.switchDarkMode})
        Me.TabControl1.TabPages.Add(Me.TabPage9)
        colocar(Me.TabPage9, {Me.txtOpcion9, Me.txtOpcion10, Me.NumericOpcion1, Me.NumericUpDownOpcion, Me.chkOpcion1, Me.swImpresion1, Me.txtImpresion1, Me.txtImpresion2, Me.cbImpresion1, Me.rbDrv, Me.rbTab, Me.rbErr, Me.Label56, Me.Label83, Me.rbConnectAuto, Me.GroupBox29, Me.cbMode, Me.tbAutoPrint, Me.tbAutoClosePrint, Me.txtAddTable, Me.txtFieldsAddTable, Me.HeaderTable1, Me.labSQL, Me.Label55, Me.swMostrarAccionesAutomaticas, Me.bWebProductos, Me.swBorrarCliente, Me.Cmb_Etiquetas, Me.Cmb_Colores, Me.cmbReportesSQL, Me.lsReportesSQL, Me.bAgregarReporteSQL, Me.bQuitarReporteSQL, Me.swPDF, Me.swPRINT, Me.bSearch, Me.bRestore, Me.bClearDatabase, Me.GuardarCamposLibres})
        Me.TabControl1.TabPages.Add(Me.TabPage10)
        colocar(Me.TabPage10, {Me.Label34, Me.Label32, Me.Label30, Me.SWcampoLibreVisible0, Me.tcampolibre9, Me.tcampolibre8, Me.tcampolibre7, Me.tcampolibre6, Me.tcampolibre5, Me.tcampolibre4, Me.tcampolibre3, Me.tcampolibre2, Me.tcampolibre1, Me.tcampolibre0, Me.SWcampoLibreObligatorio9, Me.SWcampoLibreObligatorio8, Me.SWcampoLibreObligatorio7, Me.SWcampoLibreObligatorio6, Me.SWcampoLibreObligatorio5, Me.SWcampoLibreObligatorio4, Me.SWcampoLibreObligatorio3, Me.SWcampoLibreObligatorio2, Me.SWcampoLibreObligatorio1, Me.SWcampoLibreObligatorio0, Me.SWcampoLibreVisible9, Me.SWcampoLibreVisible8, Me.SWcampoLibreVisible7, Me.SWcampoLibreVisible6, Me.SWcampoLibreVisible5, Me.SWcampoLibreVisible4, Me.SWcampoLibreVisible3, Me.SWcampoLibreVisible2, Me.SWcampoLibreVisible1, Me.tcampolibrecelda9, Me.tcampolibrecelda8, Me.tcampolibrecelda7, Me.tcampolibrecelda6, Me.tcampolibrecelda5, Me.tcampolibrecelda4, Me.tcampolibrecelda3, Me.tcampolibrecelda2, Me.tcampolibrecelda1, Me.tcampolibrecelda0, Me.tcampolibretabla9, Me.tcampolibretabla8, Me.tcampolibretabla7, Me.tcampolibretabla6, Me.tcampolibretabla5, Me.tcampolibretabla4, Me.tcampolibretabla3, Me.tcampolibretabla2, Me.tcampolibretabla1, Me.tcampolibretabla0, Me.Label67, Me.lExportListados, Me.lExportAuto, Me.swExportAuto, Me.cbautoexportlistados, Me.bautoexportsave, Me.bautoexportdel, Me.bautoexportadd})
        Me.IlerPanel1.Dock = DockStyle.Bottom
        Me.IlerPanel1.Height = 90
        colocar(Me.IlerPanel1, {Me.licon, Me.ltitulo, Me.IlerBoton1, Me.bCancel, Me.IlerBoton2, Me.btmanual, Me.IlerBoton6, Me.IlerBoton5, Me.IlerBoton4, Me.IlerBoton3})
        Me.ClientSize = New Size(1000, 700)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.IlerPanel1)
        ' Handlers of frmSettings.Options.vb and frmSettings.ColorsAndFields.vb
        AddHandler Me.Load, AddressOf frmSettings_Load
        AddHandler Me.IlerBoton1.Click, AddressOf butAceptar_Click
        AddHandler Me.bCancel.Click, AddressOf butCancelar_Click
        Dim columnas As EventHandler() = {AddressOf NumerictextboxI2of51_ValueChanged, AddressOf NumerictextboxI2of52_ValueChanged, AddressOf NumerictextboxI2of53_ValueChanged, AddressOf NumerictextboxI2of54_ValueChanged, AddressOf NumerictextboxI2of55_ValueChanged, AddressOf NumerictextboxI2of56_ValueChanged, AddressOf NumerictextboxI2of57_ValueChanged, AddressOf NumerictextboxI2of58_ValueChanged, AddressOf NumerictextboxI2of59_ValueChanged, AddressOf NumerictextboxI2of510_ValueChanged, AddressOf NumerictextboxI2of511_ValueChanged, AddressOf NumerictextboxI2of512_ValueChanged, AddressOf NumerictextboxI2of513_ValueChanged, AddressOf NumerictextboxI2of514_ValueChanged}
        Dim combos As ComboBox() = {Me.cbme0, Me.cbme1, Me.cbme2, Me.cbme3, Me.cbme4, Me.cbme5, Me.cbme6, Me.cbme7, Me.cbme8, Me.cbme9, Me.cbme10, Me.cbme11, Me.cbme12, Me.cbme13}
        For i As Integer = 0 To 13 : AddHandler combos(i).SelectedIndexChanged, columnas(i) : Next
        Dim marcas As New List(Of KeyValuePair(Of CheckBox, EventHandler)) From {
            New KeyValuePair(Of CheckBox, EventHandler)(Me.ch1, AddressOf Opcion1_CheckedChanged), New KeyValuePair(Of CheckBox, EventHandler)(Me.ch2, AddressOf Opcion2_CheckedChanged),
            New KeyValuePair(Of CheckBox, EventHandler)(Me.ch3, AddressOf Opcion3_CheckedChanged), New KeyValuePair(Of CheckBox, EventHandler)(Me.ch4, AddressOf Opcion4_CheckedChanged),
            New KeyValuePair(Of CheckBox, EventHandler)(Me.ch5, AddressOf Opcion5_CheckedChanged), New KeyValuePair(Of CheckBox, EventHandler)(Me.ch6, AddressOf Opcion6_CheckedChanged),
            New KeyValuePair(Of CheckBox, EventHandler)(Me.ch7, AddressOf Opcion7_CheckedChanged), New KeyValuePair(Of CheckBox, EventHandler)(Me.ch8, AddressOf Opcion8_CheckedChanged),
            New KeyValuePair(Of CheckBox, EventHandler)(Me.ch9, AddressOf Opcion9_CheckedChanged), New KeyValuePair(Of CheckBox, EventHandler)(Me.ch10, AddressOf Opcion10_CheckedChanged),
            New KeyValuePair(Of CheckBox, EventHandler)(Me.ch11, AddressOf Opcion11_CheckedChanged),
            New KeyValuePair(Of CheckBox, EventHandler)(Me.chgen1, AddressOf OpcionProyecto1_CheckedChanged), New KeyValuePair(Of CheckBox, EventHandler)(Me.chgen2, AddressOf OpcionProyecto2_CheckedChanged),
            New KeyValuePair(Of CheckBox, EventHandler)(Me.chgen3, AddressOf OpcionProyecto3_CheckedChanged), New KeyValuePair(Of CheckBox, EventHandler)(Me.chgen4, AddressOf OpcionProyecto4_CheckedChanged),
            New KeyValuePair(Of CheckBox, EventHandler)(Me.chgen5, AddressOf OpcionProyecto5_CheckedChanged), New KeyValuePair(Of CheckBox, EventHandler)(Me.chgen6, AddressOf OpcionGeneral_CheckedChanged),
            New KeyValuePair(Of CheckBox, EventHandler)(Me.chv1pUsuario, AddressOf OpcionAvanzada1_CheckedChanged), New KeyValuePair(Of CheckBox, EventHandler)(Me.chv1pEmpresa, AddressOf OpcionAvanzada2_CheckedChanged),
            New KeyValuePair(Of CheckBox, EventHandler)(Me.chv1pTipo, AddressOf OpcionAvanzada3_CheckedChanged), New KeyValuePair(Of CheckBox, EventHandler)(Me.chv1pCliente, AddressOf OpcionAvanzada4_CheckedChanged),
            New KeyValuePair(Of CheckBox, EventHandler)(Me.chv1pProducto, AddressOf OpcionAvanzada5_CheckedChanged), New KeyValuePair(Of CheckBox, EventHandler)(Me.chv1pTransportista, AddressOf OpcionAvanzada6_CheckedChanged),
            New KeyValuePair(Of CheckBox, EventHandler)(Me.chv1pConductor, AddressOf OpcionAvanzada7_CheckedChanged), New KeyValuePair(Of CheckBox, EventHandler)(Me.chv1pOrigen, AddressOf OpcionAvanzada8_CheckedChanged),
            New KeyValuePair(Of CheckBox, EventHandler)(Me.chv1pDestino, AddressOf OpcionAvanzada9_CheckedChanged), New KeyValuePair(Of CheckBox, EventHandler)(Me.chv1pLibre, AddressOf OpcionAvanzada10_CheckedChanged),
            New KeyValuePair(Of CheckBox, EventHandler)(Me.chv1pRemolque, AddressOf OpcionAvanzada11_CheckedChanged), New KeyValuePair(Of CheckBox, EventHandler)(Me.chv1pContenedor, AddressOf OpcionAvanzada12_CheckedChanged),
            New KeyValuePair(Of CheckBox, EventHandler)(Me.cautofileout1p, AddressOf ActualizarOpcion1), New KeyValuePair(Of CheckBox, EventHandler)(Me.cautofilein, AddressOf ActualizarOpcion2),
            New KeyValuePair(Of CheckBox, EventHandler)(Me.cbautoPDF, AddressOf ActualizarOpcion3), New KeyValuePair(Of CheckBox, EventHandler)(Me.cautofileout2p, AddressOf ActualizarOpcion4),
            New KeyValuePair(Of CheckBox, EventHandler)(Me.chistoricoforzarinsert, AddressOf ActualizarOpcion5), New KeyValuePair(Of CheckBox, EventHandler)(Me.cpesajesinalta, AddressOf ActualizarOpcion6),
            New KeyValuePair(Of CheckBox, EventHandler)(Me.tbAutoPrint, AddressOf tbAutoPrint_CheckedChanged), New KeyValuePair(Of CheckBox, EventHandler)(Me.tbAutoClosePrint, AddressOf tbAutoClosePrint_CheckedChanged),
            New KeyValuePair(Of CheckBox, EventHandler)(Me.HeaderTable1, AddressOf HeaderTable1_CheckedChanged), New KeyValuePair(Of CheckBox, EventHandler)(Me.swMostrarAccionesAutomaticas, AddressOf swMostrarAccionesAutomaticas_CheckedChanged),
            New KeyValuePair(Of CheckBox, EventHandler)(Me.swBorrarCliente, AddressOf swBorrarCliente_CheckedChanged)}
        For Each m As KeyValuePair(Of CheckBox, EventHandler) In marcas : AddHandler m.Key.CheckedChanged, m.Value : Next
        For Each rb As RadioButton In {Me.rb1, Me.rb2, Me.rb3, Me.rb4, Me.rb5, Me.rb6, Me.rb7, Me.rb8, Me.rb9, Me.rb10, Me.rb11} : AddHandler rb.CheckedChanged, AddressOf rbModo_CheckedChanged : Next
        AddHandler Me.cbxIdioma.SelectedIndexChanged, AddressOf ComboTexto_SelectedIndexChanged
        AddHandler Me.cbMode.SelectedIndexChanged, AddressOf cbMode_SelectedIndexChanged
        AddHandler Me.ctablas.SelectedIndexChanged, AddressOf frmSettings_cbTableOrders_SelectedIndexChanged
        AddHandler Me.cbsaveposreg0.SelectedIndexChanged, AddressOf cbProjectField_SelectedIndexChanged
        AddHandler Me.cbsaveposreg1.SelectedIndexChanged, AddressOf cbKeyField_SelectedIndexChanged
        AddHandler Me.cbcomparacion.SelectedIndexChanged, AddressOf cbSecondField_SelectedIndexChanged
        AddHandler Me.cbstyle.SelectedIndexChanged, AddressOf cbThemeManager_SelectedIndexChanged
        AddHandler Me.Cmb_Etiquetas.SelectedIndexChanged, AddressOf Cmb_Etiquetas_SelectedIndexChanged
        AddHandler Me.Cmb_Colores.SelectedIndexChanged, AddressOf Cmb_Colores_SelectedIndexChanged
        AddHandler Me.Label51.Click, AddressOf Label51_Click
        AddHandler Me.Label52.Click, AddressOf Label52_Click
        AddHandler Me.Label54.Click, AddressOf Label54_Click
        AddHandler Me.Label55.Click, AddressOf Label55_Click
        AddHandler Me.Label48.Click, AddressOf Label48_Click
        AddHandler Me.labSQL.Click, AddressOf labSQL_Click
        AddHandler Me.icColorProfundo.Click, AddressOf t0_Click
        AddHandler Me.icColorSuperficie.Click, AddressOf t1_Click
        AddHandler Me.icColorResalte.Click, AddressOf t2_Click
        AddHandler Me.icColorTnormal.Click, AddressOf t3_Click
        AddHandler Me.icColorTresalte.Click, AddressOf t4_Click
        AddHandler Me.IlerBoton8.Click, AddressOf GuardarColores_Click
        AddHandler Me.bWebProductos.Click, AddressOf LimpiarWebProductos
        AddHandler Me.bautoexportsave.Click, AddressOf ActualizarReportesAutomaticos
        AddHandler Me.bautoexportadd.Click, AddressOf bAgregarReporteAutomatico_Click
        AddHandler Me.bautoexportdel.Click, AddressOf bQuitarReporteAutomatico_Click
        AddHandler Me.bAgregarReporteSQL.Click, AddressOf bAgregarReporteSQL_Click
        AddHandler Me.bQuitarReporteSQL.Click, AddressOf bQuitarReporteSQL_Click
        AddHandler Me.GuardarCamposLibres.Click, AddressOf GuardarCamposLibres_Click
    End Sub

    ''' <summary>
    ''' The captions last: the mode list takes translations that are found only under the real
    ''' values of hidden texts, and a missing one stops cargarOpcionGeneral there.
    ''' </summary>
    Private Sub frmSettings_Load(sender As Object, e As EventArgs)
        cargarValores()
        prepararControles()
        cargarCamposLibres()
        cargarOpcionGeneral()
    End Sub

    ''' <summary>
    ''' Shows the saved values in the controls that salvarOpcionGeneral reads back, so accepting
    ''' the window keeps what was not changed.
    ''' </summary>
    Private Sub cargarValores()
        On Error Resume Next
        With Globales.configuracionScript
            tgen1.Text = .puertoChat : tgen2.Text = .direccionChat : tgen3.Text = CStr(.anchoColumna) : tgen4.Text = .textoPie
            tgen5.Text = CStr(.altoFila) : tgen6.Text = CStr(.margen) : tgen7.Text = CStr(.VelocidadCuentaAtras) : tgen8.Text = CStr(.DistanciaEntreCuentas)
            txtOpcion9.Text = .rutaLogo : txtOpcion10.Text = CStr(.ListaScriptPosColumnaBoleraFixture)
            NumericOpcion1.ValueInteger = .ListaScriptDesplazamiento
            NumericUpDownOpcion.Value = .distanciaBockListaBoleras
            chkOpcion1.Checked = .listaScriptFirstBoleraFixture = 1
            ibelection1p.ValueBoolean = .ItemNlucExtensionOpenClose : ibelection1pconfim.ValueBoolean = .ItemNlucExtensionOpenCloseVertical
            ibelectionAutoPrint.ValueBoolean = .ItemNluzTableauExtension : ibpriorizecards.ValueBoolean = .ItemNlucTableauInvertido
            ibtareis1p.ValueBoolean = .MostrarSets : ibcbpesadavisible.ValueBoolean = .MostrarCuentaAtras
            switchTactil.ValueBoolean = .PosCuadrosX : switchDarkMode.ValueBoolean = .PosCuadrosY
            cbcompany.SelectedIndex = .ListaScriptMaximasBoleras
            ctablas.SelectedIndex = .itemNLuzDescanso
        End With
        tmprintername.Text = Globales.exportacion.Ruta : tmformat.Text = Globales.exportacion.RutaEquipos
        tmunmemoname.Text = Globales.exportacionTriples.Ruta : tmunmemoformat.Text = Globales.exportacionTriples.RutaEquipos
        With Globales.correo
            tmailmail.Text = .Usuario : tmailpass.Text = .Password : tmailhost.Text = .Host : tmailport.Text = CStr(.Puerto)
            cmailssl.Checked = .EnableSsl : cmailDriver.Checked = .EnviarAlFinalizar : cmailCarrier.Checked = .AdjuntarInforme : cmailCustomer.Checked = .EnviarCopia
        End With
        With Globales.ColorDefecto
            tstylegrid.Text = CStr(.AltoFilasDatagridView) : tstylescale.Text = CStr(.GrosorBorde) : tstyleTextSizeNormal.Text = CStr(.TamanoFuenteGeneral)
            tstyleTextSizeSmall.Text = CStr(.TamanoFuenteCambio) : tstyleTextSizeBig.Text = CStr(.TamanoFuenteGrande)
        End With
        With Globales.cuadrillas
            swImpresion1.ValueBoolean = .UsarCuadrillas : txtImpresion1.Text = CStr(.NumeroBoleras) : txtImpresion2.Text = CStr(.Minimo)
        End With
        tExportHour.Value = Globales.jornada.HoraInicio : tExportMinute.Value = Globales.jornada.MinutoInicio
        lExportListados.Items.AddRange(Globales.jornada.Canales.ToArray())
    End Sub

    ''' <summary>
    ''' What the settings file of Globales does not hold: the free fields.
    ''' </summary>
    Private Sub salvarConfig()
        aplicarCamposLibres()
    End Sub

    ''' <summary>
    ''' Lists the SQL reports chosen (their indexes in the report combo).
    ''' </summary>
    Private Sub listarReportesSQL()
        lsReportesSQL.Items.Clear()
        For Each i As Integer In Globales.cuadrillas.Boleras
            lsReportesSQL.Items.Add(i)
        Next
    End Sub
End Class
