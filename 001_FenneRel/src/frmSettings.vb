<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one detaches its Handles
    ''' methods from the old instance and attaches them to the new one. Setting a field to Nothing
    ''' drops those handlers. Friend lets other code in the assembly reach the controls directly.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The suffixes run from 0 to 13 but are not declared in numeric order, since cbme10 and cbme13
    ''' come after cbme0. Any loop or mapping by number must go by the name, not by declaration
    ''' order.
    ''' </summary>
    Friend WithEvents cbme12 As System.Windows.Forms.ComboBox
    Friend WithEvents etiContenedores As System.Windows.Forms.Label
    Friend WithEvents cbme11 As System.Windows.Forms.ComboBox
    Friend WithEvents etiRemolques As System.Windows.Forms.Label
    Friend WithEvents cbme9 As System.Windows.Forms.ComboBox
    Friend WithEvents etiLibres As System.Windows.Forms.Label
    Friend WithEvents cbme8 As System.Windows.Forms.ComboBox
    Friend WithEvents etiDestino As System.Windows.Forms.Label
    Friend WithEvents cbme7 As System.Windows.Forms.ComboBox
    Friend WithEvents etiOrigen As System.Windows.Forms.Label
    Friend WithEvents cbme6 As System.Windows.Forms.ComboBox
    Friend WithEvents etiConductor As System.Windows.Forms.Label
    Friend WithEvents cbme5 As System.Windows.Forms.ComboBox
    Friend WithEvents etiTransportista As System.Windows.Forms.Label
    Friend WithEvents cbme4 As System.Windows.Forms.ComboBox
    Friend WithEvents etiProducto As System.Windows.Forms.Label
    Friend WithEvents cbme3 As System.Windows.Forms.ComboBox
    Friend WithEvents etiCliProv As System.Windows.Forms.Label
    Friend WithEvents cbme2 As System.Windows.Forms.ComboBox
    Friend WithEvents etiTipoPesada As System.Windows.Forms.Label
    Friend WithEvents cbme1 As System.Windows.Forms.ComboBox
    Friend WithEvents etiEmpresas As System.Windows.Forms.Label
    Friend WithEvents cbme0 As System.Windows.Forms.ComboBox
    Friend WithEvents etiUsuario As System.Windows.Forms.Label
    Friend WithEvents cbme10 As System.Windows.Forms.ComboBox
    Friend WithEvents etiMatriculas As System.Windows.Forms.Label
    Friend WithEvents cbme13 As System.Windows.Forms.ComboBox
    Friend WithEvents etiFiltros As System.Windows.Forms.Label
    Friend WithEvents ch11 As System.Windows.Forms.CheckBox
    Friend WithEvents ch10 As System.Windows.Forms.CheckBox
    Friend WithEvents ch9 As System.Windows.Forms.CheckBox
    Friend WithEvents ch8 As System.Windows.Forms.CheckBox
    Friend WithEvents ch7 As System.Windows.Forms.CheckBox
    Friend WithEvents ch6 As System.Windows.Forms.CheckBox
    Friend WithEvents ch5 As System.Windows.Forms.CheckBox
    Friend WithEvents ch4 As System.Windows.Forms.CheckBox
    Friend WithEvents ch3 As System.Windows.Forms.CheckBox
    Friend WithEvents ch2 As System.Windows.Forms.CheckBox
    Friend WithEvents ch1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents etiCampo As System.Windows.Forms.Label
    Friend WithEvents etiEditableDesdePerfil As System.Windows.Forms.Label
    Friend WithEvents etiVisiblePesaje As System.Windows.Forms.Label
    Friend WithEvents chgen1 As System.Windows.Forms.CheckBox
    Friend WithEvents tgen1 As System.Windows.Forms.TextBox
    Friend WithEvents etiPuertoChat As System.Windows.Forms.Label
    Friend WithEvents chgen2 As System.Windows.Forms.CheckBox
    Friend WithEvents tgen2 As System.Windows.Forms.TextBox
    Friend WithEvents etiIpServidor As System.Windows.Forms.Label
    Friend WithEvents tgen3 As System.Windows.Forms.TextBox
    Friend WithEvents etiTiempoRefresVisiocam As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents etiVisioCam As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents etiChat As System.Windows.Forms.Label
    Friend WithEvents tgen4 As System.Windows.Forms.TextBox
    Friend WithEvents etiRutaFotos As System.Windows.Forms.Label
    Friend WithEvents chgen3 As System.Windows.Forms.CheckBox
    Friend WithEvents tgen6 As System.Windows.Forms.TextBox
    Friend WithEvents etiAlturaMinCaracter As System.Windows.Forms.Label
    Friend WithEvents tgen5 As System.Windows.Forms.TextBox
    Friend WithEvents etiPorcLectValiido As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents etiLectorMatri As System.Windows.Forms.Label
    Friend WithEvents chgen4 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents chLogVpar As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Radio buttons that share a parent container uncheck each other automatically, so within one
    ''' container at most one of rb1 to rb11 is checked at a time.
    ''' </summary>
    Friend WithEvents rb11 As System.Windows.Forms.RadioButton
    Friend WithEvents rb10 As System.Windows.Forms.RadioButton
    Friend WithEvents rb9 As System.Windows.Forms.RadioButton
    Friend WithEvents rb8 As System.Windows.Forms.RadioButton
    Friend WithEvents rb7 As System.Windows.Forms.RadioButton
    Friend WithEvents rb6 As System.Windows.Forms.RadioButton
    Friend WithEvents rb5 As System.Windows.Forms.RadioButton
    Friend WithEvents rb4 As System.Windows.Forms.RadioButton
    Friend WithEvents rb3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb1 As System.Windows.Forms.RadioButton
    Friend WithEvents etiInicial As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents etiSelecIdioma As System.Windows.Forms.Label
    Friend WithEvents cbxIdioma As System.Windows.Forms.ComboBox
    Friend WithEvents acCbActivado As System.Windows.Forms.CheckBox
    Friend WithEvents cbeliminartkt As System.Windows.Forms.ComboBox
    Friend WithEvents chgen5 As System.Windows.Forms.CheckBox
    Friend WithEvents chgen6 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents tmformat As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents tmprintername As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ctablas As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tgamusinosNombre As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chgen7 As System.Windows.Forms.CheckBox
    Friend WithEvents cbcomparacion As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cbsaveposreg1 As System.Windows.Forms.ComboBox
    Friend WithEvents cbsaveposreg0 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tmunmemoformat As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tmunmemoname As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cmailDriver As System.Windows.Forms.CheckBox
    Friend WithEvents cmailCarrier As System.Windows.Forms.CheckBox
    Friend WithEvents cmailCustomer As System.Windows.Forms.CheckBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents cmailssl As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Text is a String, so the port only becomes a number once it is parsed, and empty or
    ''' non-numeric input has to be handled wherever it is read.
    ''' </summary>
    Friend WithEvents tmailport As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents tmailhost As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents tmailpass As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents tmailmail As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents tstylescale As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents tstylegrid As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents cbstyle As System.Windows.Forms.ComboBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents licon As System.Windows.Forms.Label
    Friend WithEvents ltitulo As System.Windows.Forms.Label
    Friend WithEvents IlerBoton1 As garreniaBoton
    Friend WithEvents bCancel As garreniaBoton
    Friend WithEvents IlerPanel1 As garreniaPanel
    Friend WithEvents IlerBoton2 As garreniaBoton
    Friend WithEvents btmanual As garreniaBoton
    Friend WithEvents IlerBoton6 As garreniaBoton
    Friend WithEvents IlerBoton5 As garreniaBoton
    Friend WithEvents IlerBoton4 As garreniaBoton
    Friend WithEvents IlerBoton3 As garreniaBoton
    ''' <summary>
    ''' There are twelve per-field check boxes here, against eleven ch1 to ch11 above and fourteen
    ''' cbme combos, so these sets cannot be paired one-to-one by index.
    ''' </summary>
    Friend WithEvents chv1pContenedor As System.Windows.Forms.CheckBox
    Friend WithEvents chv1pRemolque As System.Windows.Forms.CheckBox
    Friend WithEvents chv1pLibre As System.Windows.Forms.CheckBox
    Friend WithEvents chv1pDestino As System.Windows.Forms.CheckBox
    Friend WithEvents chv1pOrigen As System.Windows.Forms.CheckBox
    Friend WithEvents chv1pConductor As System.Windows.Forms.CheckBox
    Friend WithEvents chv1pTransportista As System.Windows.Forms.CheckBox
    Friend WithEvents chv1pProducto As System.Windows.Forms.CheckBox
    Friend WithEvents chv1pCliente As System.Windows.Forms.CheckBox
    Friend WithEvents chv1pTipo As System.Windows.Forms.CheckBox
    Friend WithEvents chv1pEmpresa As System.Windows.Forms.CheckBox
    Friend WithEvents chv1pUsuario As System.Windows.Forms.CheckBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents icColorTresalte As garreniaBoton
    Friend WithEvents icColorTnormal As garreniaBoton
    Friend WithEvents icColorResalte As garreniaBoton
    Friend WithEvents icColorSuperficie As garreniaBoton
    Friend WithEvents icColorProfundo As garreniaBoton
    Friend WithEvents IlerBoton8 As garreniaBoton
    Friend WithEvents chgen23 As System.Windows.Forms.CheckBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents cbgeneral24 As System.Windows.Forms.CheckBox
    Friend WithEvents tbbyemsg As System.Windows.Forms.TextBox
    Friend WithEvents deltbyemessage As garreniaBoton
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ToolTip is a component, not a control, so it sits in no Controls collection. The text
    ''' shown for each control is attached through the ToolTip's SetToolTip, not through a property
    ''' of the control itself.
    ''' </summary>
    Friend WithEvents tthelp As System.Windows.Forms.ToolTip
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents cbalternativereprint As System.Windows.Forms.CheckBox
    Friend WithEvents tstyleTextSizeBig As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents tstyleTextSizeNormal As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents tstyleTextSizeSmall As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents cautofileout1p As System.Windows.Forms.CheckBox
    Friend WithEvents cautofilein As System.Windows.Forms.CheckBox
    Friend WithEvents cbautoPDF As System.Windows.Forms.CheckBox
    Friend WithEvents cautofileout2p As System.Windows.Forms.CheckBox
    Friend WithEvents chistoricoforzarinsert As System.Windows.Forms.CheckBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents cpesajesinalta As System.Windows.Forms.CheckBox
    Friend WithEvents cbioOUTname As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal, and setting it outside Minimum..Maximum throws
    ''' ArgumentOutOfRangeException. A stored hour or minute therefore has to be range-checked or
    ''' clamped before it is loaded here.
    ''' </summary>
    Friend WithEvents tExportMinute As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents tExportHour As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents ibelection1p As garreniaSwitch
    Friend WithEvents guidemodecbScaleIndex As System.Windows.Forms.ComboBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents guidemodedeltable As garreniaBoton
    Friend WithEvents guidemodelist As System.Windows.Forms.ListBox
    Friend WithEvents guidemodecbTablas As System.Windows.Forms.ComboBox
    Friend WithEvents guidemodeaddtabla As garreniaBoton
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents GuideModeBotW As System.Windows.Forms.TextBox
    Friend WithEvents guidemodeBotH As System.Windows.Forms.TextBox
    Friend WithEvents guidemodeisSino As garreniaSwitch
    Friend WithEvents ibelection1pconfim As garreniaSwitch
    Friend WithEvents tgen36 As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents tgen8 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tgen7 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ibelectionAutoPrint As garreniaSwitch
    Friend WithEvents ibpriorizecards As garreniaSwitch
    Friend WithEvents ibtareis1p As garreniaSwitch
    Friend WithEvents ibcbpesadavisible As garreniaSwitch
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents cbcompany As System.Windows.Forms.ComboBox
    Friend WithEvents switchTactil As garreniaSwitch
    Friend WithEvents switchDarkMode As garreniaSwitch
    ''' <summary>
    ''' From here on some types are written without their namespace, which needs
    ''' System.Windows.Forms imported for this file or the project. The earlier fields spell the
    ''' namespace out, and both forms name the same types.
    ''' </summary>
    Friend WithEvents TabPage10 As TabPage
    Friend WithEvents Label34 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label30 As Label
    ''' <summary>
    ''' The free-field controls come in sets numbered 0 to 9: text, cell, table, required switch and
    ''' visible switch. SWcampoLibreVisible0 is declared apart from its set, which changes nothing
    ''' at run time because declaration order does not affect layout or tab order.
    ''' </summary>
    Friend WithEvents SWcampoLibreVisible0 As garreniaSwitch
    Friend WithEvents tcampolibre9 As garreniaTextBox
    Friend WithEvents tcampolibre8 As garreniaTextBox
    Friend WithEvents tcampolibre7 As garreniaTextBox
    Friend WithEvents tcampolibre6 As garreniaTextBox
    Friend WithEvents tcampolibre5 As garreniaTextBox
    Friend WithEvents tcampolibre4 As garreniaTextBox
    Friend WithEvents tcampolibre3 As garreniaTextBox
    Friend WithEvents tcampolibre2 As garreniaTextBox
    Friend WithEvents tcampolibre1 As garreniaTextBox
    Friend WithEvents tcampolibre0 As garreniaTextBox
    Friend WithEvents SWcampoLibreObligatorio9 As garreniaSwitch
    Friend WithEvents SWcampoLibreObligatorio8 As garreniaSwitch
    Friend WithEvents SWcampoLibreObligatorio7 As garreniaSwitch
    Friend WithEvents SWcampoLibreObligatorio6 As garreniaSwitch
    Friend WithEvents SWcampoLibreObligatorio5 As garreniaSwitch
    Friend WithEvents SWcampoLibreObligatorio4 As garreniaSwitch
    Friend WithEvents SWcampoLibreObligatorio3 As garreniaSwitch
    Friend WithEvents SWcampoLibreObligatorio2 As garreniaSwitch
    Friend WithEvents SWcampoLibreObligatorio1 As garreniaSwitch
    Friend WithEvents SWcampoLibreObligatorio0 As garreniaSwitch
    Friend WithEvents SWcampoLibreVisible9 As garreniaSwitch
    Friend WithEvents SWcampoLibreVisible8 As garreniaSwitch
    Friend WithEvents SWcampoLibreVisible7 As garreniaSwitch
    Friend WithEvents SWcampoLibreVisible6 As garreniaSwitch
    Friend WithEvents SWcampoLibreVisible5 As garreniaSwitch
    Friend WithEvents SWcampoLibreVisible4 As garreniaSwitch
    Friend WithEvents SWcampoLibreVisible3 As garreniaSwitch
    Friend WithEvents SWcampoLibreVisible2 As garreniaSwitch
    Friend WithEvents SWcampoLibreVisible1 As garreniaSwitch
    Friend WithEvents tcampolibrecelda9 As garreniaTextBox
    Friend WithEvents tcampolibrecelda8 As garreniaTextBox
    Friend WithEvents tcampolibrecelda7 As garreniaTextBox
    Friend WithEvents tcampolibrecelda6 As garreniaTextBox
    Friend WithEvents tcampolibrecelda5 As garreniaTextBox
    Friend WithEvents tcampolibrecelda4 As garreniaTextBox
    Friend WithEvents tcampolibrecelda3 As garreniaTextBox
    Friend WithEvents tcampolibrecelda2 As garreniaTextBox
    Friend WithEvents tcampolibrecelda1 As garreniaTextBox
    Friend WithEvents tcampolibrecelda0 As garreniaTextBox
    Friend WithEvents tcampolibretabla9 As garreniaTextBox
    Friend WithEvents tcampolibretabla8 As garreniaTextBox
    Friend WithEvents tcampolibretabla7 As garreniaTextBox
    Friend WithEvents tcampolibretabla6 As garreniaTextBox
    Friend WithEvents tcampolibretabla5 As garreniaTextBox
    Friend WithEvents tcampolibretabla4 As garreniaTextBox
    Friend WithEvents tcampolibretabla3 As garreniaTextBox
    Friend WithEvents tcampolibretabla2 As garreniaTextBox
    Friend WithEvents tcampolibretabla1 As garreniaTextBox
    Friend WithEvents tcampolibretabla0 As garreniaTextBox
    Friend WithEvents Label67 As Label
    Friend WithEvents lExportListados As System.Windows.Forms.ListBox
    Friend WithEvents lExportAuto As Label
    Friend WithEvents swExportAuto As garreniaSwitch
    Friend WithEvents cbautoexportlistados As garreniaCombo
    Friend WithEvents bautoexportsave As garreniaBoton
    Friend WithEvents bautoexportdel As garreniaBoton
    Friend WithEvents bautoexportadd As garreniaBoton

    ''' <summary>
    ''' This field is Private and not WithEvents, so no Handles clause can bind to it, and it is
    ''' Nothing until assigned.
    ''' </summary>
    Private configPrograma As ClsFSConfigPRG
    ''' <summary>
    ''' Both names take the type after As, so each is a List(Of garreniaSwitch). The declaration
    ''' creates no list, so each stays Nothing until a new one is assigned, and any use before that
    ''' throws NullReferenceException.
    ''' </summary>
    Private lstSwitches1, lstSwitches2 As List(Of garreniaSwitch)
    ''' <summary>
    ''' As above, all three are List(Of garreniaTextBox) and start as Nothing. Their element type
    ''' matches the numbered free-field text boxes, but nothing here fills them.
    ''' </summary>
    Private lstTextBoxes1, lstTextBoxes2, lstTextBoxes3 As List(Of garreniaTextBox)

End Class
