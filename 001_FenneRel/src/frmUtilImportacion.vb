' Copies data from the tables of bd into tables of bd6, for the tables the user leaves checked in
' listTablas. Load opens both myDB objects, lists bd's tables (all checked), loads their bindings
' and applies a date filter to table 9. pbOk_Click copies the check states into checkeados and
' starts the BackgroundWorker. DoWork then walks the indexes in order, and each Select case maps
' one source table onto a fixed bd6 table through buttonSave, raw SQL or setCommandInsert. Text
' progress and the table bar both flow through ProgressChanged, and rejected rows end up in text
' files.
Imports System.ComponentModel
Imports System.IO


Public Class frmUtilImportacion
    ''' <summary>
    ''' Source database. The code relies on listTablas item k and bd.tablas(k) being the same table,
    ''' both when showing the grid and when exporting.
    ''' </summary>
    Dim bd As myDB = Nothing
    ''' <summary>
    ''' Destination database. Each Select case in DoWork writes to a hard-coded table index of bd6,
    ''' which is not always the source index.
    ''' </summary>
    Dim bd6 As myDB = Nothing
    ''' <summary>
    ''' WithEvents lets the DoWork, ProgressChanged and RunWorkerCompleted handlers below attach
    ''' through Handles clauses.
    ''' </summary>
    Private WithEvents exportador As New BackgroundWorker
    ''' <summary>
    ''' Holds one flag per listTablas item, filled on the UI thread just before the worker starts.
    ''' DoWork reads these flags instead of the control, and the loop length equals its count.
    ''' </summary>
    Dim checkeados As New List(Of Boolean)

    Public Sub New()

        ' Llamada necesaria para el Diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    Private Sub frmUtilImportacion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        modToast.estilo.pintaYColorea(Me) 'propiedades comunes

        Try
            ' If either constructor throws, the message box shows and the rest of Load is skipped,
            ' so the list is not refilled and no filter is set.
            bd6 = New myDB(My.Resources.dbBririnoV6Path)
            bd = New myDB(My.Resources.dbBririnoAdminPath)

            listTablas.Items.Clear()
            Dim lista() As String = bd.getTablasList()
            For Each tablaname As String In lista
                ' Every table starts checked, so by default a run exports all of them.
                listTablas.Items.Add(tablaname, True)
            Next
            ' Must run before the next line, which needs table 9's BindingSourceMy, and before any
            ' grid is bound.
            bd.loadAllBindings()
            ' The # marks delimit a date literal in the filter syntax, so only rows with mov_fecha
            ' on or after the picker's date stay visible. Case 9 of DoWork enumerates this same
            ' binding source, so this filter also decides which rows it migrates.
            bd.tablas(9).BindingSourceMy.Filter = "mov_fecha >= #" & myDB.utilDateToStr(DateTimePicker1.Value) & "#"


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub listTablas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listTablas.SelectedIndexChanged
        Try
            If listTablas.SelectedIndex >= 0 Then
                ' The grid shows the live binding source, including table 9's current filter. Any
                ' exception is swallowed and the grid keeps its old source.
                dgv.DataSource = bd.tablas(listTablas.SelectedIndex).BindingSourceMy
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles pbtabla.Click
    End Sub

    ' Handler for the Exit button.
    Private Sub ExitButton_Click(sender As Object, e As EventArgs) Handles pbExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. For each index it first moves the table bar, then runs the
    ''' matching case. The per-row Try lets one bad row be reported while the loop continues. The
    ''' per-case Try makes a table-level failure skip to the next index.
    ''' </summary>
    Private Sub exportador_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles exportador.DoWork
        ' Exportamos la informacion de cada tabla "checkeada"
        Dim values As List(Of String)
        Dim valuesDesc As List(Of String)
        ' A single space, used in case 9 as a filler value for positions that get no source data.
        Dim stringComaEnBlanco As String = " "

        Try
            values = New List(Of String)
            ' Collects the rejection messages from the cases. It is written to the trazaErroresIns
            ' file after all tables are done.
            valuesDesc = New List(Of String)  'valores descartados por errores varios

            valuesDesc.Clear()
            ' i selects both the check flag and, in most cases, the source table bd.tablas(i).
            ' Indexes above 9 match no case and do nothing.
            For i As Integer = 0 To checkeados.Count - 1 Step 1 'cada pasada del bucle empezamos con un check, ver al final del bloque
                ' i + 1 is never zero, so ProgressChanged always takes its bar branch here and
                ' sets the bar to the 1-based table number. With 10 tables, the bar reads 10 on
                ' the last pass, which matches the Maximum set in pbOk_Click.
                exportador.ReportProgress(i + 1, pbtabla)
                Select Case i
                    Case 0  'ARTICULOS
                        Try
                            If checkeados(0) Then
                                values.Clear()
                                ' values starts as the destination table's default list and is
                                ' reused for every row. Only positions 0–2 are overwritten per
                                ' row, so every other position keeps its default.
                                values.AddRange(bd6.tablas(0).getDefaultValues)
                                For Each f As DataRowView In bd.tablas(i).BindingSourceMy
                                    Try
                                        ' Concatenating with "" turns a DBNull field into an empty
                                        ' string instead of throwing.
                                        values(0) = "" & f(COL_FAM)
                                        values(1) = "" & f(COL_NOM)
                                        values(2) = "" & f(COL_NOMBRE)
                                        ' Each row is saved on its own. A throw here lands in the
                                        ' per-row Catch, and the loop moves on to the next row.
                                        bd6.tablas(0).buttonSave(values, 0, False)
                                        exportador.ReportProgress(0, values(0) & " - " & values(1))
                                    Catch exin As Exception
                                        ' The message uses values(0) and values(1) as they stand
                                        ' when the exception occurs, which can still be the
                                        ' previous row's values if the failure came before they
                                        ' were assigned.
                                        exportador.ReportProgress(0, "ERROR FILA " & values(0) & " - " & values(1))
                                        valuesDesc.Add("ERROR FILA " & values(0) & " - " & values(1))

                                    End Try

                                Next
                            End If

                        Catch ex As Exception
                        End Try
                    Case 1  'CLIENTES
                        Try
                            If checkeados(1) Then
                                values.Clear()
                                ' Source table 1 is written into bd6 table 2, not table 2 of the
                                ' same index.
                                values.AddRange(bd6.tablas(2).getDefaultValues)
                                For Each f As DataRowView In bd.tablas(i).BindingSourceMy
                                    Try
                                        ' DBNull.ToString gives an empty string, so a null code
                                        ' becomes "".
                                        values(0) = f(COL_COD_CLIENTE).ToString & ""
                                        values(1) = "" & f(COL_DESCRIPCION)
                                        bd6.tablas(2).buttonSave(values, 0, False)
                                        exportador.ReportProgress(0, values(0) & " - " & values(1))
                                    Catch exin As Exception
                                        exportador.ReportProgress(0, "ERROR FILA " & values(0) & " - " & values(1))
                                        valuesDesc.Add("FILA NO CLIENTE " & values(0) & " - " & values(1))
                                    End Try
                                Next
                            End If
                        Catch ex As Exception
                        End Try
                    Case 2  'DOCUMENTOS
                        Try
                            If checkeados(2) Then
                                values.Clear()
                                ' Source table 2 goes into bd6 table 3. Case 3 writes into the
                                ' same table with the same field layout.
                                values.AddRange(bd6.tablas(3).getDefaultValues)
                                For Each f As DataRowView In bd.tablas(i).BindingSourceMy
                                    Try
                                        values(0) = "" & f(COL_COD_CLIENTE)
                                        values(1) = "" & f(COL_NOM)
                                        values(3) = "" & f(COL_FECHA)
                                        values(5) = "" & f(COL_TIPO)
                                        values(11) = "" & f(COL_REF_DOC)
                                        values(12) = "" & f(COL_COD_ARTI)
                                        values(8) = "" & f(COL_DESCRIPCION_ARTI)
                                        values(6) = "" & f(COL_CANTIDAD)
                                        values(7) = "" & f(COL_PRECIO)
                                        values(2) = "" & f(COL_DIRECCION)
                                        values(9) = "" & f(COL_CIF)
                                        values(14) = "" & f(COL_CODPOST)
                                        values(15) = "" & f(COL_CIUDAD)
                                        ' Under late binding the integer is stored as the text
                                        ' "1". Case 3 stores "2" at this position, and that value
                                        ' alone tells apart the rows that came from the two source
                                        ' tables.
                                        values(10) = 1
                                        bd6.tablas(3).buttonSave(values, 0, False)
                                        exportador.ReportProgress(0, values(0) & " - " & values(1))
                                    Catch exin As Exception
                                        exportador.ReportProgress(0, "ERROR FILA " & values(0) & " - " & values(1))
                                        valuesDesc.Add("FILA NO DOCUMENTO " & values(0) & " - " & values(1))
                                    End Try
                                Next
                            End If
                        Catch ex As Exception
                        End Try
                    Case 3  'RECIBIDOS
                        Try
                            If checkeados(3) Then
                                values.Clear()
                                ' Same destination and same mapping as case 2, except for position
                                ' 10 below.
                                values.AddRange(bd6.tablas(3).getDefaultValues)
                                For Each f As DataRowView In bd.tablas(i).BindingSourceMy
                                    Try
                                        values(0) = "" & f(COL_COD_CLIENTE)
                                        values(1) = "" & f(COL_NOM)
                                        values(3) = "" & f(COL_FECHA)
                                        values(5) = "" & f(COL_TIPO)
                                        values(11) = "" & f(COL_REF_DOC)
                                        values(12) = "" & f(COL_COD_ARTI)
                                        values(8) = "" & f(COL_DESCRIPCION_ARTI)
                                        values(6) = "" & f(COL_CANTIDAD)
                                        values(7) = "" & f(COL_PRECIO)
                                        values(2) = "" & f(COL_DIRECCION)
                                        values(9) = "" & f(COL_CIF)
                                        values(14) = "" & f(COL_CODPOST)
                                        values(15) = "" & f(COL_CIUDAD)
                                        values(10) = 2
                                        bd6.tablas(3).buttonSave(values, 0, False)
                                        exportador.ReportProgress(0, values(0) & " - " & values(1))
                                    Catch exin As Exception
                                        exportador.ReportProgress(0, "ERROR FILA " & values(0) & " - " & values(1))
                                        valuesDesc.Add("FILA NO RECIBIDO " & values(0) & " - " & values(1))
                                    End Try
                                Next
                            End If
                        Catch ex As Exception
                        End Try
                    Case 4  'obras
                        Try
                            If checkeados(4) Then
                                values.Clear()
                                ' Source table 4 goes into bd6 table 5. Here the document
                                ' reference and the article code sit at positions 10 and 11, not
                                ' at 11 and 12 as in cases 2 and 3.
                                values.AddRange(bd6.tablas(5).getDefaultValues)
                                For Each f As DataRowView In bd.tablas(i).BindingSourceMy
                                    Try
                                        values(0) = "" & f(COL_COD_CLIENTE)
                                        values(1) = "" & f(COL_CODIGO_OBRA)
                                        values(3) = "" & f(COL_FECHA)
                                        values(5) = "" & f(COL_TIPO)
                                        values(10) = "" & f(COL_REF_DOC)
                                        values(11) = "" & f(COL_COD_ARTI)
                                        values(8) = "" & f(COL_DESCRIPCION_ARTI)
                                        values(6) = "" & f(COL_CANTIDAD)
                                        values(7) = "" & f(COL_PRECIO)
                                        values(2) = "" & f(COL_DIRECCION)
                                        bd6.tablas(5).buttonSave(values, 0, False)
                                        exportador.ReportProgress(0, values(0) & " - " & values(1))
                                    Catch exin As Exception
                                        exportador.ReportProgress(0, "ERROR FILA " & values(0) & " - " & values(1))
                                        valuesDesc.Add("FILA NO OBRA " & values(0) & " - " & values(1))
                                    End Try
                                Next
                            End If
                        Catch ex As Exception
                        End Try
                    Case 5  'proveedores
                        Try
                            If checkeados(5) Then
                                values.Clear()
                                ' Source table 5 goes into bd6 table 4, with yet another layout.
                                ' There is no article code, and the description sits at position
                                ' 10.
                                values.AddRange(bd6.tablas(4).getDefaultValues)
                                For Each f As DataRowView In bd.tablas(i).BindingSourceMy
                                    Try
                                        values(0) = "" & f(COL_COD_CLIENTE)
                                        values(1) = "" & f(COL_PROVEEDOR)
                                        values(3) = "" & f(COL_FECHA)
                                        values(5) = "" & f(COL_TIPO)
                                        values(9) = "" & f(COL_REF_DOC)
                                        values(10) = "" & f(COL_DESCRIPCION_ARTI)
                                        values(6) = "" & f(COL_CANTIDAD)
                                        values(7) = "" & f(COL_PRECIO)
                                        values(2) = "" & f(COL_DIRECCION)
                                        bd6.tablas(4).buttonSave(values, 0, False)
                                        exportador.ReportProgress(0, values(0) & " - " & values(1))
                                    Catch exin As Exception
                                        exportador.ReportProgress(0, "ERROR FILA " & values(0) & " - " & values(1))
                                        valuesDesc.Add("FILA NO PROVEEDOR " & values(0) & " - " & values(1))
                                    End Try
                                Next
                            End If
                        Catch ex As Exception
                        End Try
                    Case 6  'facturas sql directo
                        Try
                            If checkeados(6) Then
                                values.Clear()
                                values.AddRange(bd6.tablas(6).getDefaultValues)
                                For Each f As DataRowView In bd.tablas(i).BindingSourceMy
                                    Try
                                        ' Sets tipo_doc on the documentos_hdr row whose
                                        ' num_documento equals this row's COL_COD_CLIENTE value.
                                        ' Both values sit inside double-quoted literals and pass
                                        ' through escaparSql first, so a value such as 12"A is
                                        ' sent as 12""A.
                                        Dim sql As String = "update documentos_hdr set tipo_doc = """ & escaparSql(f(COL_TIPO_DOCUMENTO).ToString) & """ where num_documento = """ & escaparSql(f(COL_COD_CLIENTE)) & """ ;"
                                        bd6.tablas(6).ejecutarOrden(sql)
                                        exportador.ReportProgress(0, values(0) & " - " & values(1))
                                    Catch exin As Exception
                                        exportador.ReportProgress(0, "ERROR FILA " & values(0) & " - " & values(1))
                                        valuesDesc.Add("FILA NO DOCUMENTO HDR " & values(0) & " - " & values(1))
                                    End Try
                                Next
                            End If
                        Catch ex As Exception
                        End Try
                    Case 7  'composites delfin
                        Try
                            If checkeados(7) Then
                                ' Reads bd.tablas(7) directly. That is the same table i selects
                                ' here.
                                For Each f As DataRowView In bd.tablas(7).BindingSourceMy
                                    Try
                                        ' values is rebuilt per row with only three entries. They
                                        ' serve the progress and rejection messages, not the SQL.
                                        values.Clear()
                                        values.Add(f(COL_COD_FAM).ToString() & "") 'famila (delfin)
                                        values.Add(f(COL_COD_SUBFAM).ToString() & "") 'subfamila (delifin)
                                        values.Add(f(COL_COD_ARTICULO).ToString() & "") 'articulo servido
                                        Dim sql As String = ""
                                        ' The binding source is reloaded before every row, so Find
                                        ' sees the table's current contents. This costs one reload
                                        ' per source row.
                                        bd6.tablas(6).FillBindingSource()
                                        ' Find returns the index of the first item whose COL_COD
                                        ' equals the family code, or -1 when there is none, which
                                        ' decides the branch below.
                                        Dim i2 = bd6.tablas(6).BindingSourceMy.Find(COL_COD, f(COL_COD_FAM).ToString())
                                        ' The family code is known, so every PRE line of that
                                        ' family gets its family, subfamily and article
                                        ' overwritten.
                                        If i2 >= 0 Then
                                            sql = " UPDATE Documentos_Lin set codfamilia = """ & escaparSql(f(COL_COD_FAM).ToString()) & """," &
                                                                "codsubfamilia = """ & escaparSql(f(COL_COD_SUBFAM).ToString()) & """ ," &
                                                                "codarticulo = """ & escaparSql(f(COL_COD_ARTICULO).ToString()) & """ where codTipoDOc = ""PRE"" and CodFamilia = """ & escaparSql(f(COL_COD_FAM).ToString()) & """"
                                        Else
                                            ' The family code is not found, so the subfamily value
                                            ' is used as a num_documento. PRE lines whose article
                                            ' matches that header's codarticulo get a new family
                                            ' and article, and their subfamily is left as it was.
                                            sql = " UPDATE Documentos_Lin set codfamilia =  """ & escaparSql(f(COL_COD_FAM).ToString()) & """," &
                                                                "codarticulo = """ & escaparSql(f(COL_COD_ARTICULO).ToString()) & """ where codTipoDOc = ""PRE"" and CodArticulo = (SELECT codarticulo from documentos_hdr where num_documento = """ & escaparSql(f(COL_COD_SUBFAM).ToString()) & """)"
                                        End If

                                        bd6.tablas(6).ejecutarOrden(sql)
                                        exportador.ReportProgress(0, values(0) & " - " & values(1))
                                    Catch exin As Exception
                                        exportador.ReportProgress(0, "ERROR FILA " & values(0) & " - " & values(1))
                                        valuesDesc.Add("FILA NO DOCUMENTO HDR " & values(0) & " - " & values(1))
                                    End Try
                                Next
                            End If
                        Catch ex As Exception
                        End Try
                    Case 8  'composites tipologias
                        Try
                            If checkeados(8) Then
                                values.Clear()
                                ' Source table 8 goes into bd6 table 7. Position 0 is never set
                                ' per row, so progress and rejection messages show its default
                                ' value first.
                                values.AddRange(bd6.tablas(7).getDefaultValues)
                                For Each f As DataRowView In bd.tablas(i).BindingSourceMy
                                    Try
                                        values(1) = f(COL_TIPOLOGIA).ToString() & ""
                                        values(2) = "" & f(COL_COD_FACTURA)
                                        values(3) = "" & f(COL_SERIE)
                                        values(4) = "" & f(COL_HORAS)
                                        values(5) = "" & f(COL_UNIDADES)
                                        values(6) = "" & f(COL_EUROS)
                                        values(7) = "" & f(COL_IMPORTE)
                                        bd6.tablas(7).buttonSave(values, 0, False)
                                        exportador.ReportProgress(0, values(0) & " - " & values(1))
                                    Catch exin As Exception
                                        exportador.ReportProgress(0, "ERROR FILA " & values(0) & " - " & values(1))
                                        valuesDesc.Add("FILA NO DOCUMENTO HDR " & values(0) & " - " & values(1))
                                    End Try
                                Next
                            End If
                        Catch ex As Exception
                        End Try
                    Case 9  'INICIO DE HDC(migración) desdefecha
                        ' The writer is created before the Try and closed after it. The file is
                        ' therefore overwritten on every run, even when table 9 is unchecked. If
                        ' opening it throws, the outer Catch ends DoWork, and the remaining work
                        ' and the rejected-rows file are skipped.
                        Dim w As StreamWriter = New StreamWriter(My.Resources.dbHdCpath)
                        Try
                            If checkeados(9) Then
                                values.Clear()
                                ' The default list of bd6 table 16 is loaded, and then a leading
                                ' space is inserted at position 0. This shifts every default one
                                ' place right, so values(k) holds default k−1. Writing up to
                                ' position 57 needs at least 57 defaults, or each row throws into
                                ' the Catch below.
                                values.AddRange(bd6.tablas(16).getDefaultValues)
                                values.Insert(0, stringComaEnBlanco) 'empieza por coma,valores,deben ir por lineas 1000+fila+25todos al dato en blanco
                                For Each f As DataRowView In bd.tablas(i).BindingSourceMy
                                    Try
                                        ' Mid(…, 1, 15) keeps at most the first 15 characters. A
                                        ' 20-character code loses its last 5, and a shorter value
                                        ' passes unchanged.
                                        values(1) = Mid(f(COL_COD_FAM), 1, 15) & ""
                                        ' CDate throws on a null or unparsable date, so such a row
                                        ' goes to the Catch and is written to the file instead of
                                        ' being inserted.
                                        values(2) = Format(CDate(f(COL_FECHA_INICIO_PEDIDO)), vidaConfig.FORMATOFECHAESTANDAR) & ""
                                        values(3) = Format(CDate(f(COL_FECHA_FIN_PEDIDO)), vidaConfig.FORMATOFECHAESTANDAR) & ""
                                        values(4) = stringComaEnBlanco
                                        ' f_findColumnaBindigSuorce yields "" when the column
                                        ' cannot be read, so these fields tolerate a source
                                        ' without that column. The fields read directly with f(…)
                                        ' throw instead.
                                        values(5) = Mid(f_findColumnaBindigSuorce(f, COL_OBRA) & "", 1, 15) & ""
                                        values(6) = Mid(f_findColumnaBindigSuorce(f, COL_DESCRIPCION) & "", 1, 45) & ""
                                        values(7) = Mid(f_findColumnaBindigSuorce(f, COL_COD_CLIENTE) & "", 1, 15) & ""
                                        values(8) = Mid(f_findColumnaBindigSuorce(f, COL_NOM) & "", 1, 15) & ""
                                        values(9) = Mid(f_findColumnaBindigSuorce(f, COL_DIRECCION) & "", 1, 15) & ""
                                        values(10) = stringComaEnBlanco
                                        values(11) = Mid(f_findColumnaBindigSuorce(f, COL_PROVEEDOR) & "", 1, 15) & ""
                                        values(12) = Mid(f_findColumnaBindigSuorce(f, COL_REFERENCIA) & "", 1, 50) & ""
                                        values(13) = stringComaEnBlanco
                                        values(14) = Mid(f_findColumnaBindigSuorce(f, COL_CT) & "", 1, 50) & ""
                                        values(15) = Mid(f_findColumnaBindigSuorce(f, COL_GASTOS_GENERALES) & "", 1, 50) & ""
                                        values(16) = Mid(f_findColumnaBindigSuorce(f, COL_TIEMPOS_RESPUESTA) & "", 1, 50) & ""
                                        values(17) = Mid(f_findColumnaBindigSuorce(f, COL_IVA) & "", 1, 15) & ""
                                        values(18) = Mid(f_findColumnaBindigSuorce(f, COL_NOTAS) & "", 1, 50) & ""
                                        values(24) = "" & f(COL_FECHA_CALCULO)
                                        values(25) = "" & f(COL_FECHA_CURSO_COMPRA)
                                        values(26) = "" & f(COL_FECHA_FIN_COMPRA)
                                        values(27) = stringComaEnBlanco
                                        values(28) = stringComaEnBlanco
                                        values(31) = f_findColumnaBindigSuorce(f, COL_FECHA_MODIFICACION) & ""
                                        values(32) = f_findColumnaBindigSuorce(f, COL_IMPORTACION) & ""
                                        values(38) = Mid(f_findColumnaBindigSuorce(f, COL_CLASE) & "", 1, 10) & ""
                                        values(39) = Mid(f_findColumnaBindigSuorce(f, COL_CATEGORIA) & "", 1, 12) & ""
                                        values(40) = stringComaEnBlanco
                                        values(41) = Mid(f_findColumnaBindigSuorce(f, COL_PRESUPUESTO) & "", 1, 50) & ""
                                        values(42) = Mid(f_findColumnaBindigSuorce(f, COL_CONTROL) & "", 1, 10) & ""
                                        values(43) = Mid(f_findColumnaBindigSuorce(f, COL_INDICE_VARIACION) & "", 1, 10) & ""
                                        values(44) = stringComaEnBlanco
                                        values(45) = stringComaEnBlanco
                                        values(46) = stringComaEnBlanco
                                        values(47) = stringComaEnBlanco
                                        values(49) = stringComaEnBlanco
                                        values(50) = stringComaEnBlanco
                                        values(55) = stringComaEnBlanco
                                        values(56) = stringComaEnBlanco
                                        values(57) = stringComaEnBlanco
                                        bd6.setIsAcces(False)
                                        ' The list is passed as an array in position order, so
                                        ' index k of the array is values(k) as assembled above.
                                        bd6.tablas(16).setCommandInsert(values.ToArray)
                                        exportador.ReportProgress(0, values(0) & " - " & values(1))

                                    Catch exin As Exception
                                        ' A row that fails here is not added to valuesDesc.
                                        ' Instead, every value followed by
                                        ' ErrorStringInsertaxDeImportacionSQL is written as one
                                        ' line to w. For the values " ", "A", "B", the line reads
                                        ' space, separator, A, separator, B, separator, so it
                                        ' always ends with a separator.
                                        Dim seprar As String = String.Empty
                                        For Each item As String In values
                                            seprar += item & ErrorStringInsertaxDeImportacionSQL
                                        Next
                                        w.WriteLine(seprar)
                                    End Try
                                Next
                            End If
                        Catch ex As Exception
                            ' Reached only when the whole case fails, not for a single row. It
                            ' records the last values that were assembled.
                            exportador.ReportProgress(0, "ERROR FILA " & values(0) & " - " & values(1))
                            valuesDesc.Add("FILA NO DOCUMENTO HDR " & values(0) & " - " & values(1))
                        End Try
                        ' Runs whether or not the case's Try failed, so the lines written so far
                        ' are flushed to disk.
                        w.Close()

                End Select
            Next

            'escribimos el fichero de valores descartados
            Try
                ' The trace file is overwritten on each run and ends up holding only this run's
                ' rejections. A failure to write it is silently ignored.
                Dim writer As StreamWriter = New StreamWriter(My.Resources.trazaErroresIns)
                For Each linea As String In valuesDesc
                    writer.WriteLine(linea)
                Next
                writer.Close()
            Catch ex As Exception

            End Try

        Catch ex As Exception
            ' Any exception that escapes the per-case handlers ends DoWork here, which skips the
            ' remaining tables and the trace file.
            MessageBox.Show(ErroringeniosaImportacionSQL & ex.Message, cars.ERROR)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the named column's value as text. If reading or converting the item throws, the
    ''' exception is swallowed and the result stays "".
    ''' </summary>
    Private Function f_findColumnaBindigSuorce(c As DataRowView, v As String) As String
        Dim resultado As String = ""
        Try
            resultado = c.Item(v)
        Catch ex As Exception

        End Try
        Return resultado
    End Function

    ''' <summary>
    ''' Concatenating with "" turns Nothing into empty text. Each double quote is then doubled so
    ''' the value stays inside the double-quoted SQL literals built in cases 6 and 7, for example
    ''' ab"c becomes ab""c.
    ''' </summary>
    Private Function escaparSql(valor As Object) As String
        Dim texto As String = "" & valor
        Return texto.Replace("""", """""")
    End Function

    ''' <summary>
    ''' BackgroundWorker raises this on the form's thread, so the controls can be touched here. A
    ''' percentage of 0 carries text for linfo. Any other value carries the ProgressBar in UserState
    ''' and is used as a raw bar value, not as a percent, so ReportProgress(3, pbtabla) sets Value
    ''' to 3. A value above Maximum throws, and the exception is swallowed.
    ''' </summary>
    Private Sub exportador_ProgressChanged(ByVal sender As Object, ByVal e As ProgressChangedEventArgs) Handles exportador.ProgressChanged
        Try
            If e.ProgressPercentage = 0 Then
                linfo.Text = "" & e.UserState
            Else
                Dim pb As ProgressBar = e.UserState
                pb.Value = e.ProgressPercentage
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' DoWork catches its own exceptions, so this handler runs after every run, including one
    ''' stopped by the outer Catch, and always shows the same message.
    ''' </summary>
    Private Sub exportador_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles exportador.RunWorkerCompleted
        MsgBox(OpCorrectamente)
        Return
    End Sub

    ''' <summary>
    ''' The filter is reapplied only while table 9 is selected. Changing the date with another table
    ''' selected leaves table 9's filter as it was, and that older filter is the one case 9 exports.
    ''' </summary>
    Private Sub DateTimePicker1_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker1.ValueChanged
        Try
            If listTablas.SelectedIndex = 9 Then
                bd.tablas(9).BindingSourceMy.Filter = "mov_fecha >= #" & myDB.utilDateToStr(DateTimePicker1.Value) & "#"
                dgv.DataSource = bd.tablas(9).BindingSourceMy
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Locks the list and exit button for the run. RunWorkerCompleted does not re-enable them. A
    ''' click while the import runs does nothing.
    ''' </summary>
    Private Sub pbOk_Click(sender As Object, e As EventArgs) Handles pbOk.Click
        ' RunWorkerAsync throws if the worker is already busy, so a second start is blocked before
        ' any state is touched.
        If exportador.IsBusy Then Exit Sub
        listTablas.Enabled = False
        pbExit.Enabled = False

        ' The maximum equals the number of tables, so the 1-based table steps reported by DoWork
        ' fill the bar exactly on the last table.
        pbtabla.Maximum = bd.tablas.Count

        exportador.WorkerSupportsCancellation = True
        ' Must be True before the run starts, or every ReportProgress call in DoWork throws.
        exportador.WorkerReportsProgress = True

        ' The flags are rebuilt in list order on every run, so index k always belongs to
        ' listTablas item k and bd.tablas(k).
        checkeados.Clear()

        For i As Integer = 0 To listTablas.Items.Count - 1
            checkeados.Add(listTablas.GetItemChecked(i))
        Next
        exportador.RunWorkerAsync() 'lanzamos la exportación
    End Sub
End Class
