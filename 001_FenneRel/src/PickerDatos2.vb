' Declares the controls and per-instance state of a Windows Forms dialog, along with its
' constructor and disposal. The constructor runs the field initializers first and then
' InitializeComponent. Dispose releases the designer's component container before the base form
' frees its own resources.
Imports MySql.Data.MySqlClient
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class PickerDatos2
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in the partial class bind to these controls' events, and
    ''' assigning a new instance to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents lneto As Label
    Friend WithEvents DateTimePickerFecha2 As DateTimePicker
    Friend WithEvents DateTimePickerFecha1 As DateTimePicker
    Friend WithEvents flpIndices As FlowLayoutPanel
    Friend WithEvents ltitulo As Label
    Friend WithEvents dg As DataGridView
    Friend WithEvents GarreniaPanel1 As garreniaPanel
    Friend WithEvents tbruto As garreniaTextBox
    Friend WithEvents ttara As garreniaTextBox
    Friend WithEvents tmanual As garreniaTextBox
    Friend WithEvents tcontenedor As garreniaTextBox
    Friend WithEvents tremolque As garreniaTextBox
    Friend WithEvents tvehiculo As garreniaTextBox
    Friend WithEvents tmatri As garreniaTextBox
    Friend WithEvents tlibre3 As garreniaTextBox
    Friend WithEvents tlibre2 As garreniaTextBox
    Friend WithEvents tlibre1 As garreniaTextBox
    Friend WithEvents tlibre0 As garreniaTextBox
    Friend WithEvents tnotas2 As garreniaTextBox
    Friend WithEvents tnotas1 As garreniaTextBox
    Friend WithEvents tlibre4 As garreniaTextBox
    Friend WithEvents cbtipopesada As garreniaCombo
    Friend WithEvents pfechas As Panel
    Friend WithEvents tlpTaras As TableLayoutPanel
    Friend WithEvents ttarjeta As garreniaTextBox
    Friend WithEvents cbtipo As garreniaCombo
    Friend WithEvents CheckBoxBloquearPorMatricula As garreniaSwitch
    Friend WithEvents chbusatara As garreniaSwitch
    Friend WithEvents CheckBoxBloquearPorFecha As garreniaSwitch
    Friend WithEvents tpma As garreniaTextBox
    Friend WithEvents pEdicion As garreniaPanel
    Friend WithEvents epBusqueda As garreniaPanel
    Friend WithEvents tbtseek As garreniaTextBox
    Friend WithEvents cbtoseek As garreniaCombo
    Friend WithEvents bexit As garreniaBoton
    Friend WithEvents bsave As garreniaTextBox
    Friend WithEvents pbsetdate2 As garreniaBoton
    Friend WithEvents pbsetdate1 As garreniaBoton

    Dim pxOper As Boolean = False
    Dim myDB As myDB = Nothing
    Public _dr As DataRowView = Nothing
    ''' <summary>
    ''' Evaluated once per form instance during construction, so this string and Homologar hold the
    ''' values returned when the form was created.
    ''' </summary>
    Dim BBDD As String = Cadenas.Textos.BaseDatos()
    Public _esEdicion As Boolean = False
    Public _funcionalidad As Integer = 0
    Dim tipop As String
    Public lreg As New List(Of String)
    Public EsHomologada As Boolean = False
    Dim Homologar As String = Cadenas.Textos.Homologar()
    Dim _ptjTara As Double = 0.0
    Dim _ptjPma As Double = 0.0
    Dim columnas_permitidas() As Integer = {1, 2, 3, 4, 5, 7, 9, 10, 12, 13, 14, 15, 19, 20}
    ''' <summary>
    ''' Created by its own initializer rather than by the designer, so the worker and any
    ''' Handles-bound events exist as soon as the form is constructed.
    ''' </summary>
    Friend WithEvents bgwOnMemHomo As New BackgroundWorker
    Dim esanulables As Boolean = False
    Dim loadedHomo As Integer = 0
    Dim loadedCL As Boolean = False

    Public Sub New()

        ' Field initializers have already run by this point, so myDB is Nothing and the Boolean
        ' flags are False while InitializeComponent executes.
        Me.InitializeComponent()

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' disposing is False on the finalizer path, where managed objects must not be touched,
            ' and components stays Nothing unless something assigned it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is still disposed if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
