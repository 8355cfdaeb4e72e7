' Partial Windows Forms class that declares the form's designer controls and the state fields its
' other parts share. Construction runs the field initializers first: the label lists, the edit
' database taken from the main form, and the background worker. After those, the constructor calls
' InitializeComponent to build the controls. Dispose releases the designer component container and
' then the base form. Because the controls and the worker are declared WithEvents, Handles clauses
' elsewhere in the class can bind to their events.
Imports System.Drawing.Drawing2D
Imports System.Windows
Imports System.Windows.Forms
Imports ChilkatV2 = Chilkat
Imports System.Math
Imports System.Runtime.CompilerServices
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmPickerDatos
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the container throws, so the
        ' form's own handle and resources are still released.
        Try
            ' When disposing is False the call comes from the finalizer, and other managed objects
            ' must not be touched then. components stays Nothing when no designer component needed
            ' the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a WithEvents field detaches the handlers from the old object and attaches them to
    ''' the new one, so these fields should not be replaced casually.
    ''' </summary>
    Friend WithEvents tldatos As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ltitulo As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pbSeek As System.Windows.Forms.PictureBox
    Friend WithEvents etiBuscarPor As System.Windows.Forms.Label
    Friend WithEvents cbtoseek As System.Windows.Forms.ComboBox
    Friend WithEvents tbtseek As System.Windows.Forms.TextBox
    Friend WithEvents dg As System.Windows.Forms.DataGridView
    Friend WithEvents tltab As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tnotas2 As System.Windows.Forms.TextBox
    Friend WithEvents tnotas1 As System.Windows.Forms.TextBox
    Friend WithEvents etiNotas As System.Windows.Forms.Label
    Friend WithEvents pedicion As System.Windows.Forms.Panel
    Friend WithEvents cbtipo As System.Windows.Forms.ComboBox
    Friend WithEvents chbusatara As System.Windows.Forms.CheckBox
    Friend WithEvents ttara As System.Windows.Forms.TextBox
    Friend WithEvents etiPMA As System.Windows.Forms.Label
    Friend WithEvents tpma As System.Windows.Forms.TextBox
    Friend WithEvents etiTara As System.Windows.Forms.Label
    Friend WithEvents ttarjeta As System.Windows.Forms.TextBox
    Friend WithEvents etiMatricula As System.Windows.Forms.Label
    Friend WithEvents etiTarjeta As System.Windows.Forms.Label
    Friend WithEvents tmatricula As System.Windows.Forms.TextBox
    Friend WithEvents pbcancel As System.Windows.Forms.PictureBox
    Friend WithEvents pbok As System.Windows.Forms.PictureBox
    Friend WithEvents lres11 As System.Windows.Forms.Label
    Friend WithEvents lres10 As System.Windows.Forms.Label
    Friend WithEvents lres9 As System.Windows.Forms.Label
    Friend WithEvents lres8 As System.Windows.Forms.Label
    Friend WithEvents lres7 As System.Windows.Forms.Label
    Friend WithEvents lres6 As System.Windows.Forms.Label
    Friend WithEvents lres5 As System.Windows.Forms.Label
    Friend WithEvents lres4 As System.Windows.Forms.Label
    Friend WithEvents lres3 As System.Windows.Forms.Label
    Friend WithEvents lres2 As System.Windows.Forms.Label
    Friend WithEvents lres1 As System.Windows.Forms.Label
    Friend WithEvents pbrelations As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pdatos As System.Windows.Forms.Panel
    Friend WithEvents etiNeto As System.Windows.Forms.Label
    Friend WithEvents tpeso2 As System.Windows.Forms.TextBox
    Friend WithEvents etiPeso2 As System.Windows.Forms.Label
    Friend WithEvents tpeso1 As System.Windows.Forms.TextBox
    Friend WithEvents etiPeso1 As System.Windows.Forms.Label
    Friend WithEvents tinfo As System.Windows.Forms.Label
    Friend WithEvents lpeso As System.Windows.Forms.Label
    Friend WithEvents bpillartarjeta As System.Windows.Forms.Button
    Friend WithEvents leditfecha2 As System.Windows.Forms.Label
    Friend WithEvents leditfecha1 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerFecha2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePickerFecha1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents CheckBoxBloquearPorFecha As System.Windows.Forms.CheckBox
    Friend WithEvents pbsetdate2 As System.Windows.Forms.PictureBox
    Friend WithEvents pbsetdate1 As System.Windows.Forms.PictureBox
    Friend WithEvents pbmodify As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBoxBloquearPorMatricula As System.Windows.Forms.CheckBox
    Friend WithEvents cbtipopesada As System.Windows.Forms.ComboBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents pdensidad As System.Windows.Forms.Panel
    Friend WithEvents bdensidadchange As garreniaBoton
    Friend WithEvents cbdensidad As System.Windows.Forms.ComboBox
    Friend WithEvents lresultado As System.Windows.Forms.Label
    Friend WithEvents lcubicaje As System.Windows.Forms.Label

    ''' <summary>
    ''' These public flags and the matricula string start as False and empty. A caller that sets
    ''' nothing before using the form gets these defaults.
    ''' </summary>
    Public esEdicion As Boolean = False
    Public esModificacion As Boolean = False
    Public matricula As String = String.Empty
    ''' <summary>
    ''' These three lists are created for each instance during construction, so code can add to them
    ''' without checking for Nothing.
    ''' </summary>
    Private sourceLabels As New List(Of Label)
    Private DestinationLabels As New List(Of Label)
    Private sourceLabelsIndex As New List(Of Integer)
    ''' <summary>
    ''' LabelScreenHeight gets no explicit initializer, but as an Integer field it still starts at
    ''' 0, the same as DestinationScreenHeight.
    ''' </summary>
    Private LabelScreenHeight As Integer
    Private DestinationScreenHeight As Integer = 0
    ''' <summary>
    ''' Field initializers run before the constructor body, so this reads the main form's edit
    ''' database when the form is built. Reading My.Forms.frmMain creates that default instance
    ''' if none exists yet. A later change to dbEdicion is not picked up here.
    ''' </summary>
    Private ndb As myDB = My.Forms.frmMain.dbEdicion
    ''' <summary>
    ''' EsHomologada and esReescritura are public and start False, so a caller can set them on the
    ''' instance.
    ''' </summary>
    Public EsHomologada As Boolean = False
    Public esReescritura As Boolean = False
    ''' <summary>
    ''' The peso1 and peso2 fields are Dim, which means Private at class level, and both start at 0.
    ''' </summary>
    Dim peso1 As Double = 0
    Dim peso2 As Double = 0
    ''' <summary>
    ''' dr starts as Nothing, so any code that reads it before a caller assigns a row must check for
    ''' Nothing first.
    ''' </summary>
    Public dr As DataRowView = Nothing

    ''' <summary>
    ''' lreg is created empty for each instance and is public, so callers can fill or read it
    ''' directly.
    ''' </summary>
    Public lreg As New List(Of String)
    Dim guiaposicion As Integer
    Dim cargandomostrarhomo As Boolean


    ''' <summary>
    ''' As a field initializer, the worker exists before InitializeComponent runs. WithEvents lets
    ''' its DoWork and completion events be bound through Handles clauses.
    ''' </summary>
    Private WithEvents bgwOnMemHomo As New System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Before this body runs, every field initializer has already executed, including the read of
    ''' the main form's database. The controls stay Nothing until InitializeComponent returns, so no
    ''' code may touch them before that.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
