' Builds weighing reports from table 16 of a myDB instance, filtered by a date range and a
' user-built list of field filters, and shows them as embedded RDLC reports in ReportViewer1. Load
' reads the language, opens the database, loads translations and maps each translated field name
' in cbxTablas to an "index|filter" code in ht. Choosing a field opens frmPick2 through
' cargarFiltro. btnAddFilter then appends a clause code and value to lclausu and lvalues, a row to
' lbx and, for some fields, a report parameter. Each menu item calls CargarListado, which
' remembers its arguments so btnFiltrar can rerun the last report.
Imports System.IO
Imports Microsoft.Reporting.WinForms
Imports System.Xml.Linq

Public Class frmListados
    ''' <summary>
    ''' Language folder name read from idioma.txt; CargarTraducciones builds its file path from it,
    ''' so it must be set before translations load.
    ''' </summary>
    Public idioma As String
    Public indexf As Integer = 0
    ''' <summary>
    ''' Database wrapper created in Load. tablas(16) supplies report rows, and the other indexes
    ''' back the filter pickers.
    ''' </summary>
    Public base As myDB
    ''' <summary>
    ''' Log writer; the close button writes through it before the form closes.
    ''' </summary>
    Private clLog As classLogs = New classLogs
    Public nameStyl As String
    ''' <summary>
    ''' Mouse position inside the pressed control when a drag starts; MouseMove moves the form by
    ''' the difference from it.
    ''' </summary>
    Private x, y As Integer
    Private mover As Boolean
    Public G_Titulo As String
    Public G_ReportEmbeddedResource As String

    ''' <summary>
    ''' Arguments of the last CargarListado call, kept so btnFiltrar can repeat it. Until a report
    ''' has been chosen they are Nothing, Nothing and 0.
    ''' </summary>
    Dim tempTitulo As String
    Dim tempReportEmbeddedResource As String
    Private tempTip As Integer = 0
    ''' <summary>
    ''' Maps a translated field name to an "index|filter" code. For example, the Cliente entry
    ''' "3|10:1" gives table index 3 and picker filter "10:1". The text of that filter from position
    ''' 3 ("1") separates clients from suppliers ("10:2").
    ''' </summary>
    Dim ht As Hashtable = New Hashtable
    ''' <summary>
    ''' Report parameters, rebuilt from scratch on each CargarListado run.
    ''' </summary>
    Dim Parametro As List(Of ReportParameter) = New List(Of ReportParameter)
    ''' <summary>
    ''' Clause codes and their values, one pair per lbx row and in the same order; CargarListado
    ''' hands both to the table fill.
    ''' </summary>
    Dim lclausu As List(Of Integer) = New List(Of Integer)
    Dim lvalues As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Report-parameter name/value pairs, parallel to each other. Only the filter types that set a
    ''' parameter in btnAddFilter_Click add to them.
    ''' </summary>
    Dim lparaName As List(Of String) = New List(Of String)
    Dim lparaValue As List(Of String) = New List(Of String)
    Public traducciones As New Dictionary(Of String, String)
    ''' <summary>
    ''' Maps a translation key to its text for the current language. CargarTraducciones fills it and
    ''' ObtenerTraduccion reads it.
    ''' </summary>
    Private diccionario As Dictionary(Of String, String) = New Dictionary(Of String, String)


    Private Sub frmListados_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            ' Styling runs first so that the Tag colours of the current palette are applied to the
            ' form's top-level controls.
            Module1.stilo.setMaterial(True)
            Module1.stilo.pintaYColorea(Me)

            ' Start at midnight and end at 23:59:59 of today, so the default range covers the
            ' whole day. The string is converted to a Date using the current culture.
            dtp_Ini.Value = Date.Now.ToShortDateString & " 00:00:00"
            dtp_Final.Value = Date.Now.ToShortDateString & " 23:59:59"

            ' Order matters: the language must be known before the database and the translation
            ' file are opened. Translations must be loaded before any ObtenerTraduccion call
            ' below, or every lookup returns Nothing.
            idioma = loadIdiomaFromFile()
            ' The database file is opened from the executable's folder, with the language passed
            ' along.
            base = New myDB(My.Application.Info.DirectoryPath & "\dbSystem.dll", Me.idioma)
            CargarTraducciones("frmListados.xml")
            Me.cargarTextosEnForm()

            ' Icon buttons show a glyph from the icon font, which getFontIcon takes from the
            ' second family of stilo's private collection.
            With Me.btnAddFilter
                .IconText = ChrW(&HE147)
                .Text = ""
                .TextAlign = ContentAlignment.BottomCenter
                .IconFont = stilo.getFontIcon("big")
            End With
            With Me.btnBorrarItemFiltro
                .IconText = ChrW(&HE15D)
                .Text = ""
                .TextAlign = ContentAlignment.MiddleCenter
                .IconFont = stilo.getFontIcon("big")
            End With
            With Me.borrarFiltro
                .IconText = ChrW(&HEB32)
                .Text = ""
                .TextAlign = ContentAlignment.BottomCenter
                .IconFont = stilo.getFontIcon("big")
            End With
            With btnFiltrar
                .IconText = ChrW(&HEF4F)
                ' Overrides the "Filtro" text that cargarTextosEnForm gave btnFiltrar a few steps
                ' earlier.
                .Text = Me.ObtenerTraduccion("Filtrar")
                .TextAlign = ContentAlignment.BottomCenter
                .IconFont = stilo.getFontIcon("super")
            End With

            With cbxTablas
                .Description = ""
                .IconChar = ChrW(&HE8B6)
                .DescSpace = 30
                .Refresh()
            End With
            With txtAfiltrar
                .Description = ""
                .DescSpace = 0
                .IconAction = ""
                .Icono = ChrW(&HF51A)
                .Icono = ""
                .Refresh()
            End With

            ReportViewer1.RefreshReport()

            ' The combo entries and the ht keys use the same translated strings, so the text the
            ' user picks can be looked up in ht. Cliente and Proveedor both map to index 3 and
            ' differ only in their filter suffix.
            Dim tablasNames = New List(Of String)
            tablasNames.Add(ObtenerTraduccion("Usuario"))
            tablasNames.Add(ObtenerTraduccion("TipoPesada"))
            tablasNames.Add(ObtenerTraduccion("Producto"))
            tablasNames.Add(ObtenerTraduccion("Cliente")) '3
            tablasNames.Add(ObtenerTraduccion("Proveedor")) '3
            tablasNames.Add(ObtenerTraduccion("Transportista"))
            tablasNames.Add(ObtenerTraduccion("Conductor"))
            tablasNames.Add(ObtenerTraduccion("Matricula"))
            tablasNames.Add(ObtenerTraduccion("Empresa"))
            tablasNames.Add(ObtenerTraduccion("Origen"))
            tablasNames.Add(ObtenerTraduccion("Remolque"))
            tablasNames.Add(ObtenerTraduccion("Destino"))
            tablasNames.Add(ObtenerTraduccion("TextoLibre1"))
            tablasNames.Add(ObtenerTraduccion("TextoLibre2"))
            tablasNames.Add(ObtenerTraduccion("NTiquet"))

            ' Hashtable.Add throws if a key is Nothing or repeated. A missing translation, or two
            ' fields translated the same, therefore stops the rest of Load and shows mensaje_1
            ' with the error.
            ht.Add(ObtenerTraduccion("Usuario"), "0")
            ht.Add(ObtenerTraduccion("TipoPesada"), "1")
            ht.Add(ObtenerTraduccion("Producto"), "2")
            ht.Add(ObtenerTraduccion("Cliente"), "3|10:1")
            ht.Add(ObtenerTraduccion("Proveedor"), "3|10:2")
            ht.Add(ObtenerTraduccion("Transportista"), "4")
            ht.Add(ObtenerTraduccion("Conductor"), "5")
            ht.Add(ObtenerTraduccion("Matricula"), "6")
            ht.Add(ObtenerTraduccion("Empresa"), "7")
            ht.Add(ObtenerTraduccion("Origen"), "9")
            ht.Add(ObtenerTraduccion("Remolque"), "10")
            ht.Add(ObtenerTraduccion("Destino"), "12")
            ' 100 to 102 are not table indexes. They mark typed-in filters (two free texts and the
            ' ticket number) that are handled without a picker.
            ht.Add(ObtenerTraduccion("TextoLibre1"), "100")
            ht.Add(ObtenerTraduccion("TextoLibre2"), "101")
            ht.Add(ObtenerTraduccion("NTiquet"), "102")

            For Each name As String In tablasNames
                Me.cbxTablas.Item.Add(name)
            Next
            ' No field starts selected, so no picker opens until the user chooses one.
            Me.cbxTablas.SelectedIndex = -1

            ReportViewer1.RefreshReport()

        Catch ex As Exception
            MessageBox.Show(ObtenerTraduccion("mensaje_1") + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Toggle: a maximized or minimized window returns to normal, and a normal one is maximized.
    ''' </summary>
    Private Sub etiTitulo_DoubleClick(sender As Object, e As EventArgs) Handles etiTitulo.DoubleClick
        Select Case Me.WindowState
            Case FormWindowState.Maximized
                Me.WindowState = FormWindowState.Normal
            Case FormWindowState.Minimized
                Me.WindowState = FormWindowState.Normal
            Case FormWindowState.Normal
                Me.WindowState = FormWindowState.Maximized
        End Select
    End Sub
    ''' <summary>
    ''' Drag support for the window. The form, the header panel and the title share these three
    ''' handlers.
    ''' </summary>
    Private Sub Form1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
     Me.MouseDown, PanelCabecera.MouseDown, etiTitulo.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            mover = True
            x = e.X
            y = e.Y
            Cursor = Cursors.NoMove2D
        End If
    End Sub

    Private Sub Form1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
     Me.MouseMove, PanelCabecera.MouseMove, etiTitulo.MouseMove
        If mover Then
            ' e.X and e.Y stay relative to the dragged control, which moves with the form, so the
            ' difference from the saved offset is the distance the mouse travelled.
            Me.Location = New Point(Me.Left + (e.X - x), Me.Top + (e.Y - y))
        End If
    End Sub

    Private Sub Form1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
   Me.MouseUp, PanelCabecera.MouseUp, etiTitulo.MouseUp
        ' Releasing the button over any of these controls ends the drag and restores the cursor.
        mover = False
        Cursor = Cursors.Default
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Try
            ' Logs the exit first; any error from logging or closing is discarded.
            clLog.WriteLog(" SALGO DEL Historicos  **")

            Me.Close()
        Catch ex As Exception
        End Try


    End Sub


    Private Sub btnMaximizar_Click(sender As Object, e As EventArgs) Handles btnMaximizar.Click
        Select Case Me.WindowState
            Case FormWindowState.Maximized
                Me.WindowState = FormWindowState.Normal
            Case FormWindowState.Minimized
                Me.WindowState = FormWindowState.Normal
            Case FormWindowState.Normal
                Me.WindowState = FormWindowState.Maximized
        End Select
    End Sub

    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Fills table 16 for the chosen report type, swaps the viewer to the given embedded report,
    ''' sends the filter and caption parameters, then binds the table under the dataset name the
    ''' report expects. tip 0 uses the standard fill and tip 1 the aggregate query. Any other tip
    ''' skips the fill, so the table keeps whatever it last held.
    ''' </summary>
    Private Sub CargarListado(ByVal Titulo As String, ByVal ReportEmbeddedResource As String, ByVal tip As Integer)

        ' The picker values go to strings and back through CDate, using the current culture both
        ' ways, before base.utilDateToStr formats them for the query. The raw strings are also
        ' sent to the report as FechaDesde and FechaHasta.
        Dim fechaIni As String = dtp_Ini.Value
        Dim fechaFin As String = dtp_Final.Value
        Dim stFechaini As String = base.utilDateToStr(CDate(fechaIni))
        Dim stFechaFin As String = base.utilDateToStr(CDate(fechaFin))
        Dim Vclausu() As Integer = lclausu.ToArray()
        Dim Vvalues() As String = lvalues.ToArray()


        Select Case tip
            Case 0
                ' Both branches pass 3 first, then the two formatted dates, then the clause and
                ' value arrays in lbx order.
                base.tablas(16).FillBindingSourceBetweenAnd(3, stFechaini, stFechaFin, lclausu.ToArray(), lvalues.ToArray())
            Case 1
                ' Aggregate query with totals split by tipocli. For example, tipocli 1 rows with
                ' neto 100 and 200 plus one tipocli 2 row with neto 50 give SUMAENTRADA 300,
                ' SUMASALIDA 50, CONTADORENTRADA 2 and CONTADORSALIDA 1. "cliente,producto" is
                ' passed as the last argument.
                base.tablas(16).NewFillBindingSourceBetweenAnd("SELECT *, COUNT(matricula) As contador, 
                   SUM(CASE WHEN tipocli=1 THEN neto ELSE 0 END) As  SUMAENTRADA,
                   SUM(CASE WHEN tipocli=2 THEN neto ELSE 0 END) As  SUMASALIDA,
                   SUM(CASE WHEN tipocli=1 THEN 1 ELSE 0 END) As  CONTADORENTRADA,
                   SUM(CASE WHEN tipocli=2 THEN 1 ELSE 0 END) As  CONTADORSALIDA
                   From bd_fennerel.tsegundapesada", 3, stFechaini, stFechaFin, lclausu.ToArray(), lvalues.ToArray(), "cliente,producto")

        End Select

        ' Read after the fill so the report gets the rows just loaded.
        Dim taula1 As DataTable = base.tablas(16).getCurrentTable()

        tempTitulo = Titulo
        tempReportEmbeddedResource = ReportEmbeddedResource
        tempTip = tip
        ' Reset drops the previous report definition before the new embedded resource is set.
        ' Clearing DataSources keeps only the one source added below.
        Me.ReportViewer1.Reset()
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = ReportEmbeddedResource
        Me.ReportViewer1.LocalReport.DataSources.Clear()

        '###########################################################################

        Dim ReportDataSource1 As ReportDataSource

        '###########################################################################
        Parametro.Clear()

        ' Filter parameters go first, one per lparaName entry with its matching lparaValue. The
        ' fixed ones follow: title, dates and translated column captions, so the report headings
        ' follow the chosen language.
        If lparaName.Count > 0 Then
            For index As Integer = 0 To lparaName.Count - 1

                Parametro.Add(New ReportParameter(lparaName(index), lparaValue(index)))
            Next
        End If

        Parametro.Add(New ReportParameter("Titulo", Titulo))
        Parametro.Add(New ReportParameter("FechaDesde", fechaIni))
        Parametro.Add(New ReportParameter("FechaHasta", fechaFin))
        Parametro.Add(New ReportParameter("tFechaIni", Me.ObtenerTraduccion("tFechaIni")))
        Parametro.Add(New ReportParameter("tFechaFin", Me.ObtenerTraduccion("tFechaFin")))
        Parametro.Add(New ReportParameter("tFecha2", Me.ObtenerTraduccion("tFecha2")))
        Parametro.Add(New ReportParameter("tFecha1", Me.ObtenerTraduccion("tFecha1")))
        Parametro.Add(New ReportParameter("tTara", Me.ObtenerTraduccion("tTara")))
        Parametro.Add(New ReportParameter("tBruto", Me.ObtenerTraduccion("tBruto")))
        Parametro.Add(New ReportParameter("tNeto", Me.ObtenerTraduccion("tNeto")))
        Parametro.Add(New ReportParameter("tMatricula", Me.ObtenerTraduccion("tMatricula")))
        Parametro.Add(New ReportParameter("tProducto", Me.ObtenerTraduccion("tProducto")))
        Parametro.Add(New ReportParameter("tCliente", Me.ObtenerTraduccion("tCliente")))
        Parametro.Add(New ReportParameter("tTransportista", Me.ObtenerTraduccion("tTransportista")))
        Parametro.Add(New ReportParameter("tTipoPesada", Me.ObtenerTraduccion("tTipoPesada")))
        Parametro.Add(New ReportParameter("tTotal", Me.ObtenerTraduccion("tTotal")))
        Parametro.Add(New ReportParameter("tConductor", Me.ObtenerTraduccion("tConductor")))
        Parametro.Add(New ReportParameter("tCodProd", Me.ObtenerTraduccion("tCodProd")))
        Parametro.Add(New ReportParameter("tCodCli", Me.ObtenerTraduccion("tCodCli")))
        Parametro.Add(New ReportParameter("tCodProv", Me.ObtenerTraduccion("tCodProv")))
        Parametro.Add(New ReportParameter("tCodTrans", Me.ObtenerTraduccion("tCodTrans")))
        Parametro.Add(New ReportParameter("tCodCond", Me.ObtenerTraduccion("tCodCond")))
        Parametro.Add(New ReportParameter("tNtiquet", Me.ObtenerTraduccion("tNtiquet")))
        Parametro.Add(New ReportParameter("tEmpresa", Me.ObtenerTraduccion("tEmpresa")))
        Parametro.Add(New ReportParameter("tObra", Me.ObtenerTraduccion("tObra")))
        Parametro.Add(New ReportParameter("tDestino", Me.ObtenerTraduccion("tDestino")))
        Parametro.Add(New ReportParameter("tMemHom1P", Me.ObtenerTraduccion("tMemHom1P")))
        Parametro.Add(New ReportParameter("tMemHom2P", Me.ObtenerTraduccion("tMemHom2P")))



        Try
            ' LocalReport.SetParameters rejects names the report does not declare. The error is
            ' shown, and the data is still bound and displayed afterwards.
            ReportViewer1.LocalReport.SetParameters(Parametro)
        Catch ex As Exception
            MsgBox(Me.ObtenerTraduccion("Error") & ex.Message.ToString)
        End Try

        ReportDataSource1 = New ReportDataSource("tsegundapesada", taula1)


        ' The data source name must match the dataset name in the .rdlc: DataSet1 for the standard
        ' reports, DataSet2 for the aggregate one. Other tip values keep the name tsegundapesada.
        Select Case tip
            Case 0
                ReportDataSource1.Name = "DataSet1"
            Case 1
                ReportDataSource1.Name = "DataSet2"
        End Select

        ReportDataSource1.Value = taula1

        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)

        Me.ReportViewer1.RefreshReport()

    End Sub


    ''' <summary>
    ''' Each menu handler builds a translated title and passes the report's embedded resource name;
    ''' tip 0 selects the standard fill.
    ''' </summary>
    Private Sub ClienteProductoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles menuClienteProducto.Click
        CargarListado(ObtenerTraduccion("Listados") + " " + ObtenerTraduccion("Cliente") + "/" + ObtenerTraduccion("Producto"), "ListadosFenneRel.rpt_ClienteProd.rdlc", 0)
    End Sub

    Private Sub ClienteProducto2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClienteProducto2ToolStripMenuItem.Click
        CargarListado(ObtenerTraduccion("Listados") + " " + ObtenerTraduccion("Cliente") + "/" + ObtenerTraduccion("Producto") + "2", "ListadosFenneRel.rpt_ClienteProd2.rdlc", 0)
    End Sub

    Private Sub menuClienteMatricula_Click(sender As Object, e As EventArgs) Handles menuClienteMatricula.Click
        CargarListado(ObtenerTraduccion("Listados") + " " + ObtenerTraduccion("Cliente") + "/" + ObtenerTraduccion("Matricula"), "ListadosFenneRel.rpt_ClienteMatricula.rdlc", 0)
    End Sub

    Private Sub menuClienteTransportista_Click(sender As Object, e As EventArgs) Handles menuClienteTransportista.Click
        CargarListado(ObtenerTraduccion("Listados") + " " + ObtenerTraduccion("Cliente") + "/" + ObtenerTraduccion("Transportista"), "ListadosFenneRel.rpt_ClienteTransp.rdlc", 0)
    End Sub

    Private Sub ClienteProductoObraToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles menuClienteProductoObra.Click
        CargarListado(ObtenerTraduccion("Listados") + " " + ObtenerTraduccion("Cliente") + "/" + ObtenerTraduccion("Producto") + " (Nota1)", "ListadosFenneRel.rpt_ClienteProd_Nota1.rdlc", 0)
    End Sub

    Private Sub ClienteProductoNewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClienteProductoNewToolStripMenuItem.Click
        ' The only report using tip 1, the aggregate query with entry and exit totals bound as
        ' DataSet2.
        CargarListado(ObtenerTraduccion("Listados") + " " + ObtenerTraduccion("Cliente") + "/" + ObtenerTraduccion("Producto") + " (New)", "ListadosFenneRel.rpt_ClienteProd_New.rdlc", 1)
    End Sub

    Private Sub TransportistaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles menuTransportista.Click
        CargarListado(ObtenerTraduccion("Listados") + " " + ObtenerTraduccion("Transportista"), "ListadosFenneRel.rpt_Transportista.rdlc", 0)
    End Sub

    Private Sub menuTransportistaProducto_Click(sender As Object, e As EventArgs) Handles menuTransportistaProducto.Click
        CargarListado(ObtenerTraduccion("Listados") + " " + ObtenerTraduccion("Transportista") + "/" + ObtenerTraduccion("Producto"), "ListadosFenneRel.rpt_TransportistaProd.rdlc", 0)
    End Sub

    Private Sub TransportistaClienteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles menuTransportistaCliente.Click
        CargarListado(ObtenerTraduccion("Listados") + " " + ObtenerTraduccion("Transportista") + "/" + ObtenerTraduccion("Cliente"), "ListadosFenneRel.rpt_TransportistaCliente.rdlc", 0)
    End Sub

    Private Sub TransportistaMatriculaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles menuTransportistaMatricula.Click
        CargarListado(ObtenerTraduccion("Listados") + " " + ObtenerTraduccion("Transportista") + "/" + ObtenerTraduccion("Matricula"), "ListadosFenneRel.rpt_TransportistaMatricula.rdlc", 0)
    End Sub

    Private Sub menuMatrIcula_Click(sender As Object, e As EventArgs) Handles menuMatrIcula.Click
        CargarListado(ObtenerTraduccion("Listados") + " " + ObtenerTraduccion("Matricula"), "ListadosFenneRel.rpt_Matricula.rdlc", 0)
    End Sub

    Private Sub menuMatriculaProducto_Click(sender As Object, e As EventArgs) Handles menuMatriculaProducto.Click
        CargarListado(ObtenerTraduccion("Listados") + " " + ObtenerTraduccion("Matricula") + "/" + ObtenerTraduccion("Producto"), "ListadosFenneRel.rpt_MatriculaProducto.rdlc", 0)
    End Sub

    Private Sub menuMatriculaCliente_Click(sender As Object, e As EventArgs) Handles menuMatriculaCliente.Click
        CargarListado(ObtenerTraduccion("Listados") + " " + ObtenerTraduccion("Matricula") + "/" + ObtenerTraduccion("Cliente"), "ListadosFenneRel.rpt_MatriculaCliente.rdlc", 0)
    End Sub

    Private Sub menuMatriculaProveedor_Click(sender As Object, e As EventArgs) Handles menuMatriculaProveedor.Click
        CargarListado(ObtenerTraduccion("Listados") + " " + ObtenerTraduccion("Matricula") + "/" + ObtenerTraduccion("Proveedor"), "ListadosFenneRel.rpt_MatriculaProveedor.rdlc", 0)
    End Sub

    Private Sub ProductoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles menuProducto.Click
        CargarListado(ObtenerTraduccion("Listados") + " " + ObtenerTraduccion("Producto"), "ListadosFenneRel.rpt_Producto.rdlc", 0)
    End Sub

    Private Sub menuProductoMatricula_Click(sender As Object, e As EventArgs) Handles menuProductoMatricula.Click
        CargarListado(ObtenerTraduccion("Listados") + " " + ObtenerTraduccion("Producto") + "/" + ObtenerTraduccion("Matricula"), "ListadosFenneRel.rpt_ProductoMatricula.rdlc", 0)
    End Sub

    Private Sub menuProductoCliente_Click(sender As Object, e As EventArgs) Handles menuProductoCliente.Click
        CargarListado(ObtenerTraduccion("Listados") + " " + ObtenerTraduccion("Producto") + "/" + ObtenerTraduccion("Cliente"), "ListadosFenneRel.rpt_ProductoCliente.rdlc", 0)
    End Sub

    Private Sub menuProductoTransportista_Click(sender As Object, e As EventArgs) Handles menuProductoTransportista.Click
        CargarListado(ObtenerTraduccion("Listados") + " " + ObtenerTraduccion("Producto") + "/" + ObtenerTraduccion("Transportista"), "ListadosFenneRel.rpt_ProductoTransportista.rdlc", 0)
    End Sub

    Private Sub ProductoProveedorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles menuProductoProveedor.Click
        CargarListado(ObtenerTraduccion("Listados") + " " + ObtenerTraduccion("Producto") + "/" + ObtenerTraduccion("Proveedor"), "ListadosFenneRel.rpt_ProductoProveedor.rdlc", 0)
    End Sub

    Private Sub ProveedorProductoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles menuProveedorProducto.Click
        CargarListado(ObtenerTraduccion("Listados") + " " + ObtenerTraduccion("Proveedor") + "/" + ObtenerTraduccion("Producto"), "ListadosFenneRel.rpt_ProveedorProd.rdlc", 0)
    End Sub

    Private Sub ProveedorMatriculaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles menuProveedorMatricula.Click
        CargarListado(ObtenerTraduccion("Listados") + " " + ObtenerTraduccion("Proveedor") + "/" + ObtenerTraduccion("Matricula"), "ListadosFenneRel.rpt_ProveedorMatricula.rdlc", 0)
    End Sub

    Private Sub ProveedorTransportistaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles menuProveedorTransportista.Click
        CargarListado(ObtenerTraduccion("Listados") + " " + ObtenerTraduccion("Proveedor") + "/" + ObtenerTraduccion("Transportista"), "ListadosFenneRel.rpt_ProveedorTransportista.rdlc", 0)
    End Sub

    Private Sub PorOrigenProductoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles menuPorOrigenProducto.Click
        CargarListado(ObtenerTraduccion("Listados") + " " + ObtenerTraduccion("Origen") + "/" + ObtenerTraduccion("Producto"), "ListadosFenneRel.rpt_OrigenProducto.rdlc", 0)
    End Sub

    Private Sub OrigenMatriculaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OrigenMatriculaToolStripMenuItem.Click
        CargarListado(ObtenerTraduccion("Listados") + " " + ObtenerTraduccion("Origen") + "/" + ObtenerTraduccion("Matricula"), "ListadosFenneRel.rpt_OrigenMatricula.rdlc", 0)
    End Sub


    Private Sub menuPorTipoPesada_Click(sender As Object, e As EventArgs) Handles menuPorTipoPesada.Click
        CargarListado(ObtenerTraduccion("Listados") + " " + ObtenerTraduccion("TipoPesada"), "ListadosFenneRel.rpt_TipoPesada.rdlc", 0)
    End Sub

    Private Sub menuPorTipoCliente_Click(sender As Object, e As EventArgs) Handles menuPorTipoCliente.Click
        CargarListado(ObtenerTraduccion("Listados") + " " + ObtenerTraduccion("TipoPesada") + "/" + ObtenerTraduccion("Cliente"), "ListadosFenneRel.rpt_TipoCliente.rdlc", 0)
    End Sub

    Private Sub menuPorTipoProveedor_Click(sender As Object, e As EventArgs) Handles menuPorTipoProveedor.Click
        CargarListado(ObtenerTraduccion("Listados") + " " + ObtenerTraduccion("TipoPesada") + "/" + ObtenerTraduccion("Proveedor"), "ListadosFenneRel.rpt_TipoProveedor.rdlc", 0)
    End Sub

    Private Sub menuPorTipoTransportista_Click(sender As Object, e As EventArgs) Handles menuPorTipoTransportista.Click
        CargarListado(ObtenerTraduccion("Listados") + " " + ObtenerTraduccion("TipoPesada") + "/" + ObtenerTraduccion("Transportista"), "ListadosFenneRel.rpt_TipoTransportista.rdlc", 0)
    End Sub

    Private Sub menuPorTipoProducto_Click(sender As Object, e As EventArgs) Handles menuPorTipoProducto.Click
        CargarListado(ObtenerTraduccion("Listados") + " " + ObtenerTraduccion("TipoPesada") + "/" + ObtenerTraduccion("Producto"), "ListadosFenneRel.rpt_TipoProducto.rdlc", 0)
    End Sub


    Private Sub menuPorDestinoProducto_Click(sender As Object, e As EventArgs) Handles menuPorDestinoProducto.Click
        CargarListado(ObtenerTraduccion("Listados") + " " + ObtenerTraduccion("Destino") + "/" + ObtenerTraduccion("Producto"), "ListadosFenneRel.rpt_DestinoProducto.rdlc", 0)
    End Sub
    Private Sub DestinoMatriculaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DestinoMatriculaToolStripMenuItem.Click
        CargarListado(ObtenerTraduccion("Listados") + " " + ObtenerTraduccion("Destino") + "/" + ObtenerTraduccion("Matricula"), "ListadosFenneRel.rpt_DestinoMatricula.rdlc", 0)
    End Sub

    Private Sub DiaClienteproductoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DiaClienteproductoToolStripMenuItem.Click
        CargarListado(ObtenerTraduccion("Listados") + " Dia/" + ObtenerTraduccion("Cliente") + "/" + ObtenerTraduccion("Producto"), "ListadosFenneRel.rpt_DiaCliente1.rdlc", 0)
    End Sub

    Private Sub DiaProductoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DiaProductoToolStripMenuItem.Click
        CargarListado(ObtenerTraduccion("Listados") + " Dia/" + ObtenerTraduccion("Producto"), "ListadosFenneRel.rpt_DiaProducto.rdlc", 0)
    End Sub

    'Gráficos
    Private Sub PorProductoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles menuGR_PorProductoBHorizont.Click
        ' Chart reports use the same standard fill; only the RDLC layout and the title differ.
        CargarListado(ObtenerTraduccion("GraficoPorProducto"), "ListadosFenneRel.rpt_GF_ProductoBarrasVertical.rdlc", 0)
    End Sub

    Private Sub PorProductoBarrasHorizontalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles menuGR_PorProductoBvertical.Click
        CargarListado(ObtenerTraduccion("GraficoPorProducto"), "ListadosFenneRel.rpt_GF_ProductoBarrasHorizontal.rdlc", 0)
    End Sub

    Private Sub PorPoroductoCircularToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles menuGR_PorProductoCircular.Click
        CargarListado(ObtenerTraduccion("GraficoPorProducto"), "ListadosFenneRel.rpt_GF_ProductoCircular.rdlc", 0)
    End Sub

    Private Sub PorProductoPlanoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles menuGR_PorProductoPlano.Click
        CargarListado(ObtenerTraduccion("GraficoPorProducto"), "ListadosFenneRel.rpt_GF_ProductoBarrasH_plano.rdlc", 0)
    End Sub

    Private Sub GraficoPorProductoTransportista_Click(sender As Object, e As EventArgs) Handles menuGRPorProductoTransportista.Click
        CargarListado(ObtenerTraduccion("GraficoPorProducto") + " / " + ObtenerTraduccion("Transportista"), "ListadosFenneRel.rpt_GF_ProductoBVerticalTrans.rdlc", 0)
    End Sub

    Private Sub GraficoPorProductoCliente2D_Click(sender As Object, e As EventArgs) Handles menuGR_PorProductoCliente2d.Click
        CargarListado(ObtenerTraduccion("GraficoPorProducto") + " / " + ObtenerTraduccion("Cliente"), "ListadosFenneRel.rpt_GF_ProductoBarVCliente.rdlc", 0)
    End Sub

    Private Sub PorProductoCliente3DToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles menuGR_PorProductoCliente3d.Click
        CargarListado(ObtenerTraduccion("GraficoPorProducto") + " / " + ObtenerTraduccion("Cliente"), "ListadosFenneRel.rpt_GF_ProductoBarVCliente3D.rdlc", 0)
    End Sub


    'MemoriasHomologadas
    Private Sub menuClienteProductoHom_Click(sender As Object, e As EventArgs) Handles menuClienteProductoHom.Click
        CargarListado(ObtenerTraduccion("Listados") + " " + ObtenerTraduccion("Cliente") + "/" + ObtenerTraduccion("Producto"), "ListadosFenneRel.rpt_ClienteProdmemHom.rdlc", 0)
    End Sub
    Private Sub ListadoMemoriaHomologadaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ListadoMemoriaHomologadaToolStripMenuItem.Click
        ' "Memoria Homologada" in this title is fixed text and is not translated.
        CargarListado(ObtenerTraduccion("Listados") + " Memoria Homologada", "ListadosFenneRel.rpt_MemoriaHomologada.rdlc", 0)
    End Sub

    ''' <summary>
    ''' Reruns the last chosen report with the current dates and filters. Before any menu item has
    ''' been used, it passes Nothing as title and resource.
    ''' </summary>
    Private Sub btnFiltrar_Click(sender As Object, e As EventArgs) Handles btnFiltrar.Click
        CargarListado(tempTitulo, tempReportEmbeddedResource, tempTip)
    End Sub

    ''' <summary>
    ''' A key missing from the translation file yields Nothing, which leaves that text empty. In
    ''' joined captions such as Cliente/Producto, only the parts that were found appear around the
    ''' separator.
    ''' </summary>
    Private Sub cargarTextosEnForm()
        Me.etiTitulo.Text = ObtenerTraduccion("Listados")
        Me.LabelFecha_Inicial.Text = ObtenerTraduccion("tFechaIni")
        Me.LabelFecha_Final.Text = ObtenerTraduccion("tFechaFin")
        Me.etiSelecionarCampo.Text = ObtenerTraduccion("SeleccionarCampo")
        Me.etiCabBasculas.Text = ObtenerTraduccion("Filtro")
        Me.btnFiltrar.Text = ObtenerTraduccion("Filtro")
        Me.lbFiltroSeleccionado.Text = ObtenerTraduccion("FiltroCargado")
        'Menus
        Me.menuListados.Text = ObtenerTraduccion("Listados")
        Me.menuPorMatrícula.Text = ObtenerTraduccion("PorMatricula")
        Me.menuMatrIcula.Text = ObtenerTraduccion("Matricula")
        Me.menuMatriculaProducto.Text = ObtenerTraduccion("Matricula") + "/" + ObtenerTraduccion("Producto")
        Me.menuMatriculaCliente.Text = ObtenerTraduccion("Matricula") + "/" + ObtenerTraduccion("Cliente")
        Me.menuPorCliente.Text = ObtenerTraduccion("PorCliente")
        Me.menuClienteMatricula.Text = ObtenerTraduccion("Cliente") + "/" + ObtenerTraduccion("Matricula")
        Me.menuClienteProducto.Text = ObtenerTraduccion("Cliente") + "/" + ObtenerTraduccion("Producto")
        Me.menuClienteTransportista.Text = ObtenerTraduccion("Cliente") + "/" + ObtenerTraduccion("Transportista")
        Me.menuMatriculaProveedor.Text = ObtenerTraduccion("Matricula") + "/" + ObtenerTraduccion("Proveedor")
        Me.menuClienteProductoObra.Text = ObtenerTraduccion("Cliente") + "/" + ObtenerTraduccion("Producto") + "(" + ObtenerTraduccion("Nota1") + ")"
        Me.menuPorProducto.Text = ObtenerTraduccion("PorProducto")
        Me.menuProducto.Text = ObtenerTraduccion("Producto")
        Me.menuProductoMatricula.Text = ObtenerTraduccion("Producto") + "/" + ObtenerTraduccion("Matricula")
        Me.menuProductoCliente.Text = ObtenerTraduccion("Producto") + "/" + ObtenerTraduccion("Cliente")
        Me.menuProductoTransportista.Text = ObtenerTraduccion("Producto") + "/" + ObtenerTraduccion("Transportista")
        Me.menuProductoProveedor.Text = ObtenerTraduccion("Producto") + "/" + ObtenerTraduccion("Proveedor")
        Me.menuPorProveedor.Text = ObtenerTraduccion("PorProveedor")
        Me.menuProveedorMatricula.Text = ObtenerTraduccion("Proveedor") + "/" + ObtenerTraduccion("Matricula")
        Me.menuProveedorProducto.Text = ObtenerTraduccion("Proveedor") + "/" + ObtenerTraduccion("Producto")
        Me.menuProveedorTransportista.Text = ObtenerTraduccion("Proveedor") + "/" + ObtenerTraduccion("Transportista")
        Me.menuPorTransportista.Text = ObtenerTraduccion("PorTransportista")
        Me.menuTransportista.Text = ObtenerTraduccion("Transportista")
        Me.menuTransportistaMatricula.Text = ObtenerTraduccion("Transportista") + "/" + ObtenerTraduccion("Matricula")
        Me.menuTransportistaProducto.Text = ObtenerTraduccion("Transportista") + "/" + ObtenerTraduccion("Producto")
        Me.menuTransportistaCliente.Text = ObtenerTraduccion("Transportista") + "/" + ObtenerTraduccion("Cliente")
        Me.menuPorOrigen.Text = ObtenerTraduccion("Origen")
        Me.menuPorOrigenProducto.Text = ObtenerTraduccion("Origen") + "/" + ObtenerTraduccion("Producto")
        Me.menuListadosMemHom.Text = ObtenerTraduccion("menuListadosMemHom")
        Me.menuClienteProductoHom.Text = ObtenerTraduccion("menuClienteProductoHom")
        ListadoMemoriaHomologadaToolStripMenuItem.Text = ObtenerTraduccion("ListadoMemoriaHomologadaToolStripMenuItem")
        Me.PorDestinoToolStripMenuItem.Text = ObtenerTraduccion("PorDestinoToolStripMenuItem")
        Me.menuPorDestinoProducto.Text = ObtenerTraduccion("Destino") + "/" + ObtenerTraduccion("Producto")
        Me.DestinoMatriculaToolStripMenuItem.Text = ObtenerTraduccion("Destino") + "/" + ObtenerTraduccion("Matricula")
        Me.menuPorTipo.Text = ObtenerTraduccion("menuPorTipo")
        Me.menuPorTipoPesada.Text = ObtenerTraduccion("tipo")
        Me.menuPorTipoCliente.Text = ObtenerTraduccion("tipo") + "/" + ObtenerTraduccion("Cliente")
        Me.menuPorTipoProveedor.Text = ObtenerTraduccion("tipo") + "/" + ObtenerTraduccion("Proveedor")
        Me.menuPorTipoTransportista.Text = ObtenerTraduccion("tipo") + "/" + ObtenerTraduccion("Transportista")
        Me.menuPorTipoProducto.Text = ObtenerTraduccion("tipo") + "/" + ObtenerTraduccion("Producto")
        Me.PorDiaToolStripMenuItem.Text = ObtenerTraduccion("PorDia")
        Me.DiaClienteproductoToolStripMenuItem.Text = ObtenerTraduccion("Dia") + "/" + ObtenerTraduccion("Cliente") + "/" + ObtenerTraduccion("Producto")
        Me.DiaProductoToolStripMenuItem.Text = ObtenerTraduccion("Dia") + "/" + ObtenerTraduccion("Productos")
        Me.menuGR_PorProductoBHorizont.Text = ObtenerTraduccion("GraficoPorProducto") + " " + ObtenerTraduccion("BarrasHorizontales")
        Me.menuGR_PorProductoBvertical.Text = ObtenerTraduccion("GraficoPorProducto") + " " + ObtenerTraduccion("Barras Verticales")
        Me.menuGR_PorProductoCircular.Text = ObtenerTraduccion("GraficoPorProducto") + " " + ObtenerTraduccion("Circular")
        Me.menuGRPorProductoTransportista.Text = ObtenerTraduccion("GraficoPorProducto") + " / " + ObtenerTraduccion("Transportista")
        Me.menuGR_PorProductoPlano.Text = ObtenerTraduccion("GraficoPorProducto") + " 2D "
        Me.menuGR_PorProductoCliente2d.Text = ObtenerTraduccion("GraficoPorProducto") + " / " + ObtenerTraduccion("Cliente") + " 2D "
        Me.menuGR_PorProductoCliente3d.Text = ObtenerTraduccion("GraficoPorProducto") + " / " + ObtenerTraduccion("Cliente") + " 3D "
        Me.menuGrafico.Text = ObtenerTraduccion("Grafico")

    End Sub

    ''' <summary>
    ''' Turns the current picker or typed value into one filter. cbxTablas.Text must be one of the
    ''' ht keys added in Load, since its code decides the clause. For picked fields, the stored
    ''' value comes from the current row of that table's binding source, which frmPick2 shares
    ''' through base. txtAfiltrar only supplies the caption and the parameter text.
    ''' </summary>
    Private Sub btnAddFilter_Click(sender As Object, e As EventArgs) Handles btnAddFilter.Click


        If String.IsNullOrEmpty(cbxTablas.Text) = False Then
            Dim valor As String = ht(cbxTablas.Text).ToString()
            ' For example, "3|10:1" splits into "3" and "10:1"; codes without "|" give a
            ' one-element array.
            Dim x() As String = valor.Split("|")
            Dim index As Integer = Integer.Parse(x(0))
            Dim tip As String = "0"

            Select Case index

                ' Usuario, and indexes 8, 11 and 13, add no filter.
                Case 0

                Case 1 ' TipoPesada

                    lclausu.Add(23)
                    ' Column 0 of the current row is stored here; Matricula and Remolque below
                    ' store column 1 instead.
                    lvalues.Add(base.tablas(index).BindingSourceMy.Current(0))
                    lbx.Items.Add(ObtenerTraduccion("TipoPesada") + ": " + txtAfiltrar.Text)
                    lparaName.Add("TipoPesada")
                    lparaValue.Add(txtAfiltrar.Text)

                Case 2 ' Producto

                    lclausu.Add(5)
                    lvalues.Add(base.tablas(index).BindingSourceMy.Current(0))
                    lbx.Items.Add(ObtenerTraduccion("Producto") + ": " + txtAfiltrar.Text)
                    lparaName.Add("Producto")
                    lparaValue.Add(txtAfiltrar.Text)

                Case 3
                    ' From "10:1" or "10:2", the text from position 3 is "1" for clients or "2"
                    ' for suppliers. Both use clause 7 and parameter name Cliente; only the lbx
                    ' caption differs.
                    tip = x(1).Substring(3)
                    If tip = "1" Then

                        lclausu.Add(7) ' Clientes
                        lvalues.Add(base.tablas(index).BindingSourceMy.Current(0))
                        lbx.Items.Add(ObtenerTraduccion("Cliente") + ": " + txtAfiltrar.Text)
                        lparaName.Add("Cliente")
                        lparaValue.Add(txtAfiltrar.Text)

                    End If
                    If tip = "2" Then

                        lclausu.Add(7) ' Proveedor
                        lvalues.Add(base.tablas(index).BindingSourceMy.Current(0))
                        lbx.Items.Add(ObtenerTraduccion("Proveedor") + ": " + txtAfiltrar.Text)
                        lparaName.Add("Cliente")
                        lparaValue.Add(txtAfiltrar.Text)
                    End If

                Case 4 '	Transportista

                    lclausu.Add(11)
                    lvalues.Add(base.tablas(index).BindingSourceMy.Current(0))
                    lbx.Items.Add(ObtenerTraduccion("Transportista") + ": " + txtAfiltrar.Text)
                    lparaName.Add("Transportista")
                    lparaValue.Add(txtAfiltrar.Text)

                Case 5 ' Conductor

                    lclausu.Add(13)
                    lvalues.Add(base.tablas(index).BindingSourceMy.Current(0))
                    lbx.Items.Add(ObtenerTraduccion("Conductor") + ": " + txtAfiltrar.Text)
                    lparaName.Add("Conductor")
                    lparaValue.Add(txtAfiltrar.Text)

                Case 6 ' Matricula

                    lclausu.Add(1)
                    lvalues.Add(base.tablas(index).BindingSourceMy.Current(1))
                    lbx.Items.Add(ObtenerTraduccion("Matricula") + ": " + txtAfiltrar.Text)
                    lparaName.Add("Matricula")
                    lparaValue.Add(txtAfiltrar.Text)

                Case 7  ' Empresa

                    lclausu.Add(29)
                    lvalues.Add(base.tablas(index).BindingSourceMy.Current(0))
                    lbx.Items.Add(ObtenerTraduccion("Empresa") + ": " + txtAfiltrar.Text)
                    lparaName.Add("Empresa")
                    lparaValue.Add(txtAfiltrar.Text)

                Case 8

                Case 9 ' Origen
                    ' Origen, Remolque and Destino add a clause and a value but no report
                    ' parameter, so the parameter lists can be shorter than lclausu.
                    lclausu.Add(17)
                    lvalues.Add(base.tablas(index).BindingSourceMy.Current(0))
                    lbx.Items.Add(ObtenerTraduccion("Origen") + ": " + txtAfiltrar.Text)


                Case 10 ' Remolque

                    ' Part 001 writes the trailer's description into matremolque (column 19).
                    lclausu.Add(19)
                    lvalues.Add(base.tablas(index).BindingSourceMy.Current(1))
                    lbx.Items.Add(ObtenerTraduccion("Remolque") + ": " + txtAfiltrar.Text)


                Case 11

                Case 12 ' Destino

                    lclausu.Add(40)
                    lvalues.Add(base.tablas(index).BindingSourceMy.Current(0))
                    lbx.Items.Add(ObtenerTraduccion("Destino") + ": " + txtAfiltrar.Text)

                Case 13
                Case 100 'Textolibre1

                    ' Typed filters store the text box contents directly, so an empty box adds an
                    ' empty value.
                    lclausu.Add(21)
                    lvalues.Add(txtAfiltrar.Text)
                    lbx.Items.Add(ObtenerTraduccion("TextoLibre1") + ": " + txtAfiltrar.Text)

                Case 101 'Textolibre2

                    lclausu.Add(22)
                    lvalues.Add(txtAfiltrar.Text)
                    lbx.Items.Add(ObtenerTraduccion("TextoLibre2") + ": " + txtAfiltrar.Text)

                Case 102 'NumTIquet

                    lclausu.Add(38)
                    lvalues.Add(txtAfiltrar.Text)
                    lbx.Items.Add(ObtenerTraduccion("NTiquet") + ": " + txtAfiltrar.Text)


            End Select

        End If


    End Sub

    ''' <summary>
    ''' Free-text and ticket fields are typed by the user, so the box is cleared and focused. Every
    ''' other field opens the picker with its ht code.
    ''' </summary>
    Private Sub cbxTablas_SelectedIndexChanged(sender As Object) Handles cbxTablas.OnSelectedindexChanged
        If Me.cbxTablas.SelectedIndex >= 0 Then
            Select Case Me.cbxTablas.Text
                Case ObtenerTraduccion("NTiquet")
                    Me.txtAfiltrar.Text = ""
                    Me.txtAfiltrar.Focus()
                Case ObtenerTraduccion("TextoLibre1")
                    Me.txtAfiltrar.Text = ""
                    Me.txtAfiltrar.Focus()
                Case ObtenerTraduccion("TextoLibre2")
                    Me.txtAfiltrar.Text = ""
                    Me.txtAfiltrar.Focus()
                Case Else

                    ' ht returns Nothing for an unknown key; the resulting error inside
                    ' cargarFiltro is caught there and shown.
                    cargarFiltro(ht(cbxTablas.Text))
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Configures the shared frmPick2 instance with filter, title, table index and database, and
    ''' shows it modally. On OK, it asks the picked table to copy its current values into
    ''' txtAfiltrar.
    ''' </summary>
    Private Sub cargarFiltro(ByVal valor As String)
        Try
            Dim x() As String = valor.ToString().Split("|")
            Dim index As Integer = Integer.Parse(x(0))
            Dim br As Boolean = False
            Dim tip As String = "0"

            With frmPick2
                ' The part after "|" becomes the picker's filter, for example "10:1" for clients.
                ' Codes without one set the filter to Nothing, so nothing is left over from the
                ' previous field.
                If x.Count > 1 Then .filtro = x(1) Else .filtro = Nothing

                Select Case index

                    Case 1 ' Tipo de Pesada
                        .titulo = "BUSCAR TIPO PESADA"
                    Case 2 ' Productos
                        .titulo = "BUSCAR PRODUCTO"
                    Case 3
                        ' For tip "1", the title becomes BUSCAR CLIENTE and the second test is
                        ' skipped. For "2", only BUSCAR PROVEEDOR is set. For "0", both tests run
                        ' and the title ends on PROVEEDOR.
                        tip = x(1).Substring(3)
                        If tip <> "2" Then .titulo = "BUSCAR CLIENTE" ' Clientes
                        If tip <> "1" Then .titulo = "BUSCAR PROVEEDOR" ' Proveedores
                    Case 4 ' Transportista
                        .titulo = "BUSCAR TRANSPORTISTA"
                    Case 5 ' Conductor
                        .titulo = "BUSCAR CONDUCTOR"
                    Case 6 ' Matricula
                        .titulo = "BUSCAR MATRICULAS"
                    Case 7 ' Empresa
                        .titulo = "BUSCAR EMPRESA"
                    Case 9 ' Origen
                        .titulo = "BUSCAR ORIGEN"
                    Case 10 ' Remolque
                        .titulo = "BUSCAR REMOLQUE"
                    Case 12 ' Destino
                        .titulo = "BUSCAR DESTINO"
                End Select
                ' frmPick2 is the form's default instance and is reused between calls, so every
                ' setting is written again on each call.
                .indexf = index
                .base = base
            End With

            ' Any result other than OK leaves txtAfiltrar and the table untouched.
            If frmPick2.ShowDialog() = DialogResult.OK Then br = True

            If br Then

                ' Parallel lists for getCurrentValuesToObjects: each control is paired with the
                ' number at the same position. Every slot names txtAfiltrar, so all listed values
                ' target that one box.
                Dim ctrls As New List(Of System.Windows.Forms.Control)
                Dim tocarcbx As New List(Of Integer)

                ctrls.Clear()
                tocarcbx.Clear()
                Select Case index

                    Case 1 ' Tipo de Pesada
                        ctrls.Add(Me.txtAfiltrar)
                        ctrls.Add(Me.txtAfiltrar)
                        tocarcbx.Add(0)
                        tocarcbx.Add(1)
                    Case 2 ' Productos
                        ctrls.Add(Me.txtAfiltrar)
                        ctrls.Add(Me.txtAfiltrar)
                        tocarcbx.Add(0)
                        tocarcbx.Add(1)
                    Case 3
                        ' With tip "0" both blocks run, and four pairs are passed.
                        If tip = "1" Or tip = "0" Then
                            ctrls.Add(Me.txtAfiltrar)
                            ctrls.Add(Me.txtAfiltrar)
                            tocarcbx.Add(0)
                            tocarcbx.Add(1)
                        End If

                        If tip = "2" Or tip = "0" Then
                            ctrls.Add(Me.txtAfiltrar)
                            ctrls.Add(Me.txtAfiltrar)
                            tocarcbx.Add(0)
                            tocarcbx.Add(1)
                        End If
                    Case 4 ' Transportista
                        ctrls.Add(Me.txtAfiltrar)
                        ctrls.Add(Me.txtAfiltrar)
                        tocarcbx.Add(0)
                        tocarcbx.Add(1)
                    Case 5 ' Conductor
                        ctrls.Add(Me.txtAfiltrar)
                        ctrls.Add(Me.txtAfiltrar)
                        tocarcbx.Add(0)
                        tocarcbx.Add(1)
                    Case 6 ' Matricula
                        ctrls.Add(Me.txtAfiltrar)
                        ctrls.Add(Me.txtAfiltrar)
                        tocarcbx.Add(0)
                        tocarcbx.Add(1)
                    Case 7 ' Empresa
                        ctrls.Add(Me.txtAfiltrar)
                        ctrls.Add(Me.txtAfiltrar)
                        tocarcbx.Add(0)
                        tocarcbx.Add(1)
                    Case 9 ' Origen
                        ctrls.Add(Me.txtAfiltrar)
                        ctrls.Add(Me.txtAfiltrar)
                        tocarcbx.Add(0)
                        tocarcbx.Add(1)
                    ' Remolque and Destino pass 1 in every slot instead of 0 then 1.
                    Case 10 ' Remolque
                        ctrls.Add(Me.txtAfiltrar)
                        ctrls.Add(Me.txtAfiltrar)
                        tocarcbx.Add(1)
                        tocarcbx.Add(1)
                    Case 12 ' Destino
                        ctrls.Add(Me.txtAfiltrar)
                        ctrls.Add(Me.txtAfiltrar)
                        ctrls.Add(Me.txtAfiltrar)
                        tocarcbx.Add(1)
                        tocarcbx.Add(1)
                        tocarcbx.Add(1)
                End Select

                base.tablas(index).getCurrentValuesToObjects(ctrls.ToArray, tocarcbx.ToArray)

            End If

        Catch ex As Exception
            MessageBox.Show("Ocurrió un error: " + ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Clears every filter list together so lclausu, lvalues, the parameter lists and lbx stay
    ''' aligned. The dates and the selected field are kept.
    ''' </summary>
    Private Sub borrarFiltro_Click(sender As Object, e As EventArgs) Handles borrarFiltro.Click

        lclausu.Clear()
        lvalues.Clear()
        Me.txtAfiltrar.Text = ""
        Me.lbx.Items.Clear()
        Me.Parametro.Clear()
        Me.lparaName.Clear()
        Me.lparaValue.Clear()

    End Sub


    ''' <summary>
    ''' Uses the selected lbx row as the index into the filter lists, which are filled in the same
    ''' order. The origin, trailer, destination and typed filters (clauses 17, 19, 40, 21, 22, 38)
    ''' add no report parameter, so a row's parameter is counted over the rows before it that do.
    ''' </summary>
    Private Sub btnBorrarItemFiltro_Click(sender As Object, e As EventArgs) Handles btnBorrarItemFiltro.Click
        If Me.lbx.SelectedIndex >= 0 Then
            Dim sinParametro As Integer() = {17, 19, 40, 21, 22, 38}
            If Not sinParametro.Contains(Me.lclausu(Me.lbx.SelectedIndex)) Then
                ' Example: lclausu {5, 17, 11} with row 2 selected. The rows before it are 5 and
                ' 17, and only 5 has a parameter, so lparaName(1) and lparaValue(1) are removed.
                Dim ip As Integer = Me.lclausu.Take(Me.lbx.SelectedIndex).Count(Function(c) Not sinParametro.Contains(c))
                Me.lparaName.RemoveAt(ip)
                Me.lparaValue.RemoveAt(ip)
            End If
            ' The parameter removal does not change the lbx selection, so the same row index still
            ' points at the matching clause and value.
            Me.lclausu.RemoveAt(Me.lbx.SelectedIndex)
            Me.lvalues.RemoveAt(Me.lbx.SelectedIndex)


            Me.lbx.Items.RemoveAt(Me.lbx.SelectedIndex)
        End If

    End Sub


    ''' <summary>
    ''' Reads the file sfile from the language folder under idiomas beside the executable. Each
    ''' Texto element's Key attribute maps to its text, and a repeated key keeps the last text. A
    ''' missing file leaves the dictionary as it was, and the same dictionary instance is returned
    ''' either way.
    ''' </summary>
    Public Function CargarTraducciones(ByVal sfile As String) As Dictionary(Of String, String)

        Dim filename As String = ""

        Dim programDirectory As String = My.Application.Info.DirectoryPath + "\idiomas\"
        Dim path As String = programDirectory + "\" + Me.idioma + "\" + sfile

        If File.Exists(path) Then

            Dim xmlDoc As XElement = XElement.Load(path)

            For Each elemento As XElement In xmlDoc.Elements("Texto")
                ' A Texto element without a Key attribute throws here; Load's handler catches it.
                Dim key As String = elemento.Attribute("Key").Value
                Dim valor As String = elemento.Value
                diccionario.Item(key) = valor
            Next
            Return diccionario
        Else
            Return diccionario
        End If
    End Function

    ''' <summary>
    ''' Translates only the form's direct children; nested controls are not visited.
    ''' </summary>
    Public Sub AplicarTraducciones(ByVal frm As Form)
        For Each control As Control In frm.Controls
            TraducirControl(control)
        Next

    End Sub
    ''' <summary>
    ''' Looks up by control Name; only Labels, Buttons, TextBoxes and ComboBoxes have their text
    ''' changed.
    ''' </summary>
    Public Sub TraducirControl(ByVal c As Control)

        If diccionario.ContainsKey(c.Name) Then
            If TypeOf c Is Label OrElse TypeOf c Is Button OrElse TypeOf c Is TextBox OrElse TypeOf c Is ComboBox Then
                c.Text = ObtenerTraduccion(c.Name)
            End If
        Else

        End If
    End Sub
    ''' <summary>
    ''' A missing key returns Nothing rather than the key itself, so callers show an empty text.
    ''' </summary>
    Public Function ObtenerTraduccion(ByVal clave As String) As String
        If (diccionario.ContainsKey(clave)) Then
            Return diccionario.Item(clave)
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Reads the first line of idioma.txt and also stores it in idioma. A file that cannot be
    ''' opened gives an empty string, while an empty file makes ReadLine return Nothing.
    ''' </summary>
    Public Function loadIdiomaFromFile() As String
        Dim lector As StreamReader
        Try
            lector = New StreamReader(My.Application.Info.DirectoryPath & "\idioma.txt")
            idioma = lector.ReadLine()
            lector.Close()
            Return idioma
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' A second handler for the same event, with an empty body.
    ''' </summary>
    Private Sub cbxTablas_SelectedIndexChanged(sender As garreniaCombo) Handles cbxTablas.OnSelectedindexChanged

    End Sub
    Private Sub etiTitulo_Click(sender As Object, e As EventArgs) Handles etiTitulo.Click

    End Sub
End Class
