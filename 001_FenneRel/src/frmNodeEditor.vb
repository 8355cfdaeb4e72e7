' Declares, as fields of a Windows Forms window, the controls it is built from: a list box, text
' boxes, combo boxes, a tab control with its pages, a context menu strip with its items, a table
' layout panel, and custom panel, button and switch controls. None of these fields is assigned in
' the code shown, so each one holds Nothing until a control object is created and stored in it.
' The last field is a private list of string arrays that is declared but not created.
Imports Modbus
Imports Modbus.Data
Imports Modbus.Device
Imports System.Data.SqlClient
Imports CommonsClass.modbusGT
Imports System.Data.OleDb
Imports Newtonsoft.Json
Imports System.Net.Http.Headers

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmNodeEditor
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is Friend WithEvents. Friend lets any code in the same assembly reach
    ''' it. WithEvents lets a method with a Handles clause naming the field receive that control's
    ''' events. Storing a different control in the field later unhooks those handlers from the old
    ''' control and hooks them to the new one.
    ''' </summary>
    Friend WithEvents lbNodes As System.Windows.Forms.ListBox
    Friend WithEvents cam0password As System.Windows.Forms.TextBox
    Friend WithEvents etiPasswordCamVis As System.Windows.Forms.Label
    Friend WithEvents cam0user As System.Windows.Forms.TextBox
    Friend WithEvents etiUserCamVisioCam As System.Windows.Forms.Label
    Friend WithEvents cam0source As System.Windows.Forms.TextBox
    Friend WithEvents etiSourceCamVisioCam As System.Windows.Forms.Label
    Friend WithEvents lectorpassword1 As System.Windows.Forms.TextBox
    Friend WithEvents etiPasswordCamLecMatri As System.Windows.Forms.Label
    Friend WithEvents lectorUser1 As System.Windows.Forms.TextBox
    Friend WithEvents etiUserCamLectorMatri As System.Windows.Forms.Label
    Friend WithEvents lectorSource1 As System.Windows.Forms.TextBox
    Friend WithEvents etiSourceCamLectorMatri As System.Windows.Forms.Label
    Friend WithEvents etiHandskaking As System.Windows.Forms.Label
    Friend WithEvents etiStopBits As System.Windows.Forms.Label
    Friend WithEvents etiDataBits As System.Windows.Forms.Label
    ''' <summary>
    ''' These six combo boxes are plain ComboBox fields. Their item lists and the selected values
    ''' are not set in the code shown, so any code reading SelectedItem must allow for Nothing when
    ''' no choice has been made.
    ''' </summary>
    Friend WithEvents cbhandsha As System.Windows.Forms.ComboBox
    Friend WithEvents cbstopbits As System.Windows.Forms.ComboBox
    Friend WithEvents cbdatabits As System.Windows.Forms.ComboBox
    Friend WithEvents cbpariti As System.Windows.Forms.ComboBox
    Friend WithEvents cbbirrate As System.Windows.Forms.ComboBox
    Friend WithEvents cbports As System.Windows.Forms.ComboBox
    Friend WithEvents etiParity As System.Windows.Forms.Label
    Friend WithEvents etiBirrate As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents tport As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tip As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cbtipo As System.Windows.Forms.ComboBox
    Friend WithEvents ttimeout As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents tsleep As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' The pages t0, t1, t3, t4, t5, tw and, further down, t2 are separate TabPage fields. Their
    ''' order here has no effect on the order of the tabs, which follows the control's TabPages
    ''' collection.
    ''' </summary>
    Friend WithEvents tab As System.Windows.Forms.TabControl
    Friend WithEvents t0 As System.Windows.Forms.TabPage
    Friend WithEvents t1 As System.Windows.Forms.TabPage
    Friend WithEvents t3 As System.Windows.Forms.TabPage
    Friend WithEvents twmin As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents twmax As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents t4 As System.Windows.Forms.TabPage
    Friend WithEvents t5 As System.Windows.Forms.TabPage
    Friend WithEvents tacopies As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents taprintername As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents tautoformat As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents cbprinterpreimpr As System.Windows.Forms.ComboBox
    Friend WithEvents cbprinterask As System.Windows.Forms.ComboBox
    Friend WithEvents tmformat As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents tmcopies As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents tmprintername As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents tndeci As System.Windows.Forms.TextBox
    Friend WithEvents adfs As System.Windows.Forms.Label
    Friend WithEvents eti9600 As System.Windows.Forms.Label
    Friend WithEvents etiTipo As System.Windows.Forms.Label
    Friend WithEvents tw As TabPage
    Friend WithEvents etiCargarDatosEjem As Label
    Friend WithEvents cbwiz As ComboBox
    ''' <summary>
    ''' The menu items declared next, and the one declared at the end of the list, are separate
    ''' ToolStripMenuItem fields. Each only appears in this menu once it is added to the strip's
    ''' Items collection, and each raises its own Click event.
    ''' </summary>
    Friend WithEvents menuCamaras As ContextMenuStrip
    Friend WithEvents CargarCadenaDeEjemploToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AxisToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DahuaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents etiCargarStringEjemplCamaras As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents lectorpassword2 As TextBox
    Friend WithEvents lectorsource2 As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents lectorUser2 As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents tmformat1p As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents tautoformat1p As TextBox
    Friend WithEvents Label5 As Label
    ''' <summary>
    ''' garreniaPanel, garreniaBoton and garreniaSwitch are custom control types whose code is not
    ''' in this document. Any member used on them beyond what Control provides depends on their own
    ''' definitions.
    ''' </summary>
    Friend WithEvents pNodos As garreniaPanel
    Friend WithEvents pbNadd As garreniaBoton
    Friend WithEvents pbNdel As garreniaBoton
    Friend WithEvents bexit As garreniaBoton
    Friend WithEvents pBasculasImpTitulo As garreniaPanel
    Friend WithEvents pCamLectorMatriTitulo As garreniaPanel
    Friend WithEvents pCamaraVisiocamTitulo As garreniaPanel
    ''' <summary>
    ''' The numbered button names do not follow their declaration order. For example, 5 comes before
    ''' 4, and 9 comes before 7 and 8. The names also say nothing about what each button does. The
    ''' way to find a button's role is to look for the handler whose Handles clause names it.
    ''' </summary>
    Friend WithEvents IlerBoton1 As garreniaBoton
    Friend WithEvents IlerBoton2 As garreniaBoton
    Friend WithEvents IlerBoton3 As garreniaBoton
    Friend WithEvents IlerBoton5 As garreniaBoton
    Friend WithEvents IlerBoton4 As garreniaBoton
    Friend WithEvents IlerBoton6 As garreniaBoton
    Friend WithEvents IlerBoton9 As garreniaBoton
    Friend WithEvents IlerBoton7 As garreniaBoton
    Friend WithEvents IlerBoton8 As garreniaBoton
    Friend WithEvents btCargar As garreniaBoton
    Friend WithEvents Label7 As Label
    Friend WithEvents cbRelayMode As ComboBox
    Friend WithEvents cbRelay As ComboBox
    Friend WithEvents IlerBoton10 As garreniaBoton
    Friend WithEvents Label6 As Label
    Friend WithEvents cbBoard As ComboBox
    Friend WithEvents IlerPanel1 As garreniaPanel
    Friend WithEvents Label9 As Label
    Friend WithEvents cbblockmode As ComboBox
    Friend WithEvents cbunblock As ComboBox
    Friend WithEvents bdelblocks As garreniaBoton
    Friend WithEvents Label13 As Label
    Friend WithEvents Label8 As Label
    ''' <summary>
    ''' These switches are WithEvents fields like the rest. Any state-change event they raise
    ''' reaches a handler only through a Handles clause or an explicit AddHandler.
    ''' </summary>
    Friend WithEvents cbwaitproducto As garreniaSwitch
    Friend WithEvents cbmenhomo As garreniaSwitch
    Friend WithEvents cbwaitselection As garreniaSwitch
    Friend WithEvents chprint1p As garreniaSwitch
    Friend WithEvents Label14 As Label
    Friend WithEvents isenablesource2 As garreniaSwitch
    Friend WithEvents isenablesource1 As garreniaSwitch
    Friend WithEvents IlerSwitch2 As garreniaSwitch
    ''' <summary>
    ''' This TableLayoutPanel arranges its child controls in a grid of rows and columns. Moving a
    ''' control between cells changes where it appears, not how it behaves.
    ''' </summary>
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents t2 As TabPage
    Friend WithEvents task As TextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents tlarall As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents tascstable As TextBox
    Friend WithEvents tlarw As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents tposw As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents tposstable As TextBox
    Friend WithEvents tascendchar As TextBox
    Friend WithEvents tascstart As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents tposstar As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents cbmodbusplat As garreniaSwitch
    ''' <summary>
    ''' These three button fields and the two text boxes around them reuse earlier names with a "2"
    ''' or "_2" suffix. They are still distinct fields, so handlers and code written for the
    ''' unsuffixed names do not reach them.
    ''' </summary>
    Friend WithEvents IlerBoton9_2 As garreniaBoton
    Friend WithEvents IlerBoton8_2 As garreniaBoton
    Friend WithEvents tautoformat1p2 As TextBox
    Friend WithEvents tautoformat2 As TextBox
    Friend WithEvents IlerBoton7_2 As garreniaBoton
    Friend WithEvents taprintername2 As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents HikVisionToolStripMenuItem As ToolStripMenuItem

    ''' <summary>
    ''' A class-level Dim makes this a Private field. Because no New is applied to it here, it is
    ''' Nothing until a List(Of String()) is assigned, and calling Add or Count before that raises
    ''' NullReferenceException. Each element is its own String array, so rows can differ in length;
    ''' for example, one entry can hold two strings and the next can hold five.
    ''' </summary>
    Dim lista As List(Of String())

End Class
