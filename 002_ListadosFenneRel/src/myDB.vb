Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.Xml
Imports System.Xml.Linq
Imports System.IO
Imports System.Text


''' <summary>
''' Loads a database description from a configuration file: which backend to use (an Access file
''' through OleDb or a MySQL server), the tables with their typed columns, and export definitions.
''' It then overlays display labels and grid widths from a per-language XML file. Each tabla builds
''' SQL text from its column metadata, runs it on a fresh connection and binds the result to its own
''' BindingSource; myDB relays every table's row-change event outward as onDataRowCurrentChange. The
''' backend flag, file path and connection string are Shared, so every myDB and every tabla in the
''' process uses whichever backend the most recently read configuration selected. The language XML
''' is matched to the tables by position, so it must list tables and columns in the same order as
''' the configuration file.
''' </summary>
Public Class myDB

    ''' <summary>
    ''' Shared across all instances and read by every tabla when it connects; True sends SQL to the
    ''' OleDb/Jet path, False to MySQL.
    ''' </summary>
    Private Shared isACCES As Boolean = True

    'SI ES ACCEDD ES EL PATH DE LA BASE DE DADOS
    Public Shared pathBaseD As String = ""

    ''' <summary>
    ''' MySQL connection string, taken from the "{" line when the backend flag is False; unused on
    ''' the Access path.
    ''' </summary>
    Private Shared CadenaConexion As String

    ''' <summary>
    ''' Tables in configuration-file order; the integer indexes used by whereIs, loadAllBindings,
    ''' getCurrentValue and exportacion all refer to positions in this list.
    ''' </summary>
    Public tablas As New List(Of tabla)
    ''' <summary>
    ''' Export definitions from "E" lines, each bound to a table already present in tablas when its
    ''' line was read.
    ''' </summary>
    Public listados As New List(Of exportacion)

    Public idioma As String

    ''' <summary>
    ''' Each line's first character selects its meaning: "!" picks the backend, "{" gives the Access
    ''' file path or MySQL connection string, "&gt;" starts a table, "@" and "A" add a plain or
    ''' autonumeric column to the latest table, "E" adds an export. Empty lines and any other first
    ''' character are ignored. Any failure, including a column line before the first table (index
    ''' -1), is rethrown as an exception whose message is the last line read.
    ''' </summary>
    Public Sub New(sfileconfig As String, idioma As String)
        Dim line As String = String.Empty
        Try
            Using mystreamreader As New StreamReader(sfileconfig, System.Text.Encoding.Default)
            Dim iTabla As Integer = -1
            While mystreamreader.EndOfStream = False
                line = mystreamreader.ReadLine()
                ' Empty lines map to "", which matches no case, so blank lines are skipped.
                Select Case If(line.Length > 0, line.Substring(0, 1), "")
                    Case "!"
                        ' Any "!" line containing "SQL" selects MySQL; every other "!" line
                        ' selects Access, so the last "!" line before a "{" line decides how that
                        ' "{" line is read.
                        If line.Contains("SQL") Then
                            isACCES = False
                        Else
                            isACCES = True
                        End If

                    Case "{"
                        If isACCES Then
                            pathBaseD = line.Substring(1)
                            ' Keeps iTabla on the latest table; with no tables yet this is -1.
                            iTabla = tablas.Count - 1
                        Else
                            CadenaConexion = line.Substring(1)
                            isACCES = False
                        End If

                    Case ">"
                        Dim tab As New tabla(line)
                        ' Every table's row-change event is routed through tablaobj_DataRowChange
                        ' so the application can listen on myDB alone.
                        AddHandler tab.DataRowChange, AddressOf tablaobj_DataRowChange
                        tablas.Add(tab)
                        iTabla = tablas.Count - 1
                    Case "@"
                        ' Columns attach to the most recent ">" table; their order here is the
                        ' column index used everywhere else, including the grid row layout and the
                        ' XML overlay.
                        tablas(iTabla).colunnas.Add(New tabla.colunna(line))
                    Case "A"
                        tablas(iTabla).colunnas.Add(New tabla.colunna(line, True))
                    Case "E"
                        ' The export receives the tables read so far, so an "E" line must come
                        ' after the table it names.
                        listados.Add(New exportacion(line, tablas))

                End Select
            End While
            End Using


            ' Language labels come from idiomas\<language>\bd.xml under the application folder; a
            ' missing file is skipped because loadBdfromXML returns False without throwing.
            Dim file As String = My.Application.Info.DirectoryPath & "\idiomas\" & idioma & "\bd.xml"
            loadBdfromXML(file)
        Catch ex As Exception
            Throw New Exception(line)
        End Try
    End Sub
    ''' <summary>
    ''' Returns table descriptions in list order, so index i in the result is index i in tablas.
    ''' </summary>
    Public Function getTablasList() As String()
        Dim Nom As New List(Of String)
        Nom.Clear()
        For Each a In tablas
            Nom.Add(a.descriptivo)
        Next
        Return Nom.ToArray
    End Function
    ''' <summary>
    ''' Reloads every table with its full contents; tabla.FillBindingSource catches its own errors,
    ''' so one failing table does not stop the rest.
    ''' </summary>
    Public Sub resetAllTables()
        Try
            For Each a As tabla In tablas
                a.FillBindingSource()
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Raised with the table name and its new BindingSource position whenever any table reloads,
    ''' filters or moves.
    ''' </summary>
    Event onDataRowCurrentChange(ByVal snombre As String, pos As Integer)
    Private Sub tablaobj_DataRowChange(ByVal stnombre As String, ByVal pos As Integer)
        RaiseEvent onDataRowCurrentChange(stnombre, pos)
    End Sub
    ''' <summary>
    ''' Gives a date literal ready to drop into SQL text: for Access it is wrapped in # in
    ''' month/day/year form with the time dropped, and for MySQL it is quoted in year-month-day form
    ''' with hours, minutes and seconds kept. The delimiters are included because the string-typed
    ''' range filters insert their bounds unquoted.
    ''' </summary>
    Public Function utilDateToStr(ByVal svalue As Date) As String
        Dim res As String
        If isACCES Then
            res = "#" & Format(svalue, "MM/dd/yyyy") & "#"
        Else
            res = "'" & Format(svalue, "yyyy-MM-dd HH:mm:ss") & "'"
        End If
        Return res
    End Function


    ''' <summary>
    ''' Parallel arrays: for each i, table stabla(i) is positioned on the first loaded row whose
    ''' column sclausule(i) equals svalue(i). No query is run, and both other arrays must be at
    ''' least as long as stabla.
    ''' </summary>
    Public Sub whereIs(ByVal stabla As Integer(), ByVal sclausule As Integer(), ByVal svalue As String())
        For i = 0 To stabla.Count - 1
            tablas(stabla(i)).whereIs(stabla(i), sclausule(i), svalue(i))
        Next
    End Sub
    ''' <summary>
    ''' Runs SELECT * on every table in order and rebinds each one.
    ''' </summary>
    Public Sub loadAllBindings()
        For i = 0 To tablas.Count - 1
            tablas(i).FillBindingSource()
        Next
    End Sub
    ''' <summary>
    ''' Reloads only the table at index sond.
    ''' </summary>
    Public Sub loadAllBindings(ByVal sond As Integer)
        tablas(sond).FillBindingSource()
    End Sub
    ''' <summary>
    ''' Reloads the tables at each listed index, in the order given.
    ''' </summary>
    Public Sub loadAllBindings(ByVal sond As Integer())
        For Each a In sond
            tablas(a).FillBindingSource()
        Next
    End Sub
    ''' <summary>
    ''' Text of column scol in the current row of table stabla; an invalid index or a missing
    ''' current row yields "".
    ''' </summary>
    Public Function getCurrentValue(ByVal stabla As Integer, ByVal scol As Integer) As String
        Try
            Return tablas(stabla).getCurrentValue(scol)
        Catch ex As Exception

        End Try

        Return ""
    End Function

    ''' <summary>
    ''' Overlays labels from the language XML onto the already parsed tables. The i-th &lt;table&gt;
    ''' element updates tablas(i), and its j-th &lt;col&gt; updates that table's column j, so the
    ''' XML is matched by position and not by name. It returns False if the file is missing or on
    ''' the first error, such as more elements than tables or columns, or a missing attribute.
    ''' Changes made before the error remain.
    ''' </summary>
    Public Function loadBdfromXML(ByVal sfile As String) As Boolean

        Try
            If File.Exists(sfile) = False Then Return False
            Dim root As XElement = XElement.Load(sfile)
            Dim i As Integer = 0
            Dim j As Integer
            For Each book As XElement In root.Elements("table")
                tablas(i).descriptivo = book.Attribute("desc").Value
                ' seekindex is text; assigning it to the Integer field converts it and throws if
                ' it is not numeric, which ends the load with False.
                tablas(i).indiceDefecto = book.Attribute("seekindex").Value
                j = 0
                For Each pers As XElement In book.Elements("col")
                    tablas(i).colunnas(j).descriptivo = pers.Attribute("col_desc").Value
                    ' size_width becomes the grid width used by ArreglarElGrid, where 0 or less
                    ' hides the column.
                    tablas(i).colunnas(j).withGrid = pers.Attribute("size_width").Value
                    j += 1
                Next
                i += 1
            Next
            Return True

        Catch ex As Exception
        End Try
        Return False

    End Function


    ''' <summary>
    ''' Writes the current labels, default index and grid widths in the same layout that
    ''' loadBdfromXML reads, so the output can serve as a starting language file. It is saved as
    ''' bd.xml in the current working directory, not under idiomas, and the comment node is fixed
    ''' text whatever the loaded language.
    ''' </summary>
    Public Sub saveDBinXML()
        Dim doc = <bd/>
        doc.Add(New XComment("idioma_ES"))
        For Each a In tablas
            Dim nTable = <table/>
            nTable.Add(New XAttribute("desc", a.descriptivo))
            nTable.Add(New XAttribute("seekindex", a.indiceDefecto))
            For Each b In a.colunnas
                Dim nCol = <col/>
                nCol.Add(New XAttribute("col_desc", b.descriptivo))
                nCol.Add(New XAttribute("size_width", b.withGrid))
                nTable.Add(nCol)
            Next
            doc.Add(nTable)
        Next

        ' Guarda el documento XML en el archivo especificado
        doc.Save("bd.xml")
        MessageBox.Show("Archivo XML generado correctamente.", "Éxito", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' One configured table: its name, display label, ordered columns and default index, plus the
    ''' connection objects of both backends. The shared flag decides which set is used. Queries are
    ''' rebuilt from column metadata each time, and each load replaces dbDtaTable and rebinds
    ''' BindingSourceMy to it.
    ''' </summary>
    Public Class tabla

        Public nombre As String
        Public descriptivo As String

        Public colunnas As List(Of colunna) = New List(Of colunna)

        Public indiceDefecto As Integer

        ''' <summary>
        ''' MySQL objects: SQLcnnConex serves ejecutarOrden, while SQLdbConnection and the adapter
        ''' serve Conectar; cerrarConexion closes both.
        ''' </summary>
        Friend SQLcnnConex As MySqlConnection
        Friend SQLcomand As MySqlCommand
        Friend SQLdtrDatos As MySqlDataReader
        Friend SQLdbConnection As MySqlConnection
        Friend SQLdbDataAdapter As MySqlDataAdapter
        Friend SQLcommandBuilder As MySqlCommandBuilder

        'SI NO ES MYSQL
        Public ACCEScnnConex As OleDbConnection
        Public ACCEScomand As OleDbCommand
        Friend ACCESdbConnection As OleDbConnection
        Friend ACCESdbDataAdapter As OleDbDataAdapter
        Friend ACCEScommandBuilder As OleDbCommandBuilder


        ''' <summary>
        ''' Holds the latest query result and is the DataSource of BindingSourceMy after every Fill*
        ''' call; dbDataset receives the same query and is read by the MAX and counter lookups.
        ''' </summary>
        Friend dbDtaTable As DataTable
        Friend dbDataset As DataSet
        Public BindingSourceMy As New BindingSource

        Event DataRowChange(stnombre As String, pos As Integer)

        ''' <summary>
        ''' Current row cached after each reload or filter; it is not refreshed by the buttonMover*
        ''' navigation methods.
        ''' </summary>
        Friend drv As DataRowView


        ''' <summary>
        ''' Parses "&gt;name;label;…;defaultIndex"; the third field is skipped, and a missing or
        ''' non-numeric fourth field leaves the default index at 0. Fewer than two fields throws,
        ''' which the myDB constructor reports with the offending line.
        ''' </summary>
        Public Sub New(sline As String)
            sline = sline.Substring(1)
            Dim sorts As String() = sline.Split(";")
            nombre = sorts(0)
            descriptivo = sorts(1)
            Try
                indiceDefecto = sorts(3)
            Catch ex As Exception
                indiceDefecto = 0
            End Try

        End Sub

        ''' <summary>
        ''' Lists only the non-autonumeric columns, but values is indexed by column position, so it
        ''' needs one entry per column, including autonumeric ones, whose entries are ignored. For
        ''' example, with columns id (autonumeric int), code (str) and price (dbl) and values {"",
        ''' "x1", "3,5"}, the order is INSERT INTO t(code,price) VALUES ('x1',3.5). The trailing
        ''' comma is removed with LastIndexOf, so a table whose columns are all autonumeric makes
        ''' Substring throw.
        ''' </summary>
        Public Function setCommandInsert(ByVal values As String()) As Boolean
            Dim sorder As String = "INSERT INTO " & nombre & "("
            For Each a As colunna In colunnas
                If a.autonumerica = False Then sorder &= a.nombre & ","
            Next
            sorder = sorder.Substring(0, sorder.LastIndexOf(","))
            sorder &= ") VALUES ("
            For i = 0 To colunnas.Count - 1
                If colunnas.ElementAt(i).autonumerica = False Then sorder &= comillas(values.ElementAt(i), colunnas(i).tipo) & ","
            Next
            sorder = sorder.Substring(0, sorder.LastIndexOf(","))
            sorder &= ")"
            Return ejecutarOrden(sorder)
        End Function
        ''' <summary>
        ''' Assigns every column, autonumeric ones included, from values and matches the row on
        ''' column wherecol using that same array's entry. For example, columns id (int) and code
        ''' (str), values {"7", "x1"} and wherecol 0 give UPDATE t SET id=7,code='x1' WHERE id=7.
        ''' </summary>
        Public Function setCommandUpdate(ByVal values As String(), ByVal wherecol As Integer) As Boolean
            Dim sorder As String = "UPDATE " & nombre & " SET "
            For i = 0 To colunnas.Count - 1
                sorder &= colunnas(i).nombre & "=" & comillas(values.ElementAt(i), colunnas(i).tipo) & ","
            Next
            sorder = sorder.Substring(0, sorder.LastIndexOf(","))
            sorder &= " WHERE " & colunnas(wherecol).nombre & "=" & comillas(values(wherecol), colunnas(wherecol).tipo)
            Return ejecutarOrden(sorder)
        End Function

        ''' <summary>
        ''' Resolves the key column by its database name; an unknown name returns False without
        ''' running anything.
        ''' </summary>
        Public Function setCommandUpdate(ByVal values As String(), ByVal wherecolstring As String) As Boolean
            Dim idcol As Integer = getNunColum(wherecolstring)
            If idcol >= 0 Then
                Return setCommandUpdate(values, idcol)
            End If
            Return False
        End Function

        ''' <summary>
        ''' Deletes every row whose column wherecol equals svalue, formatted for that column's type.
        ''' </summary>
        Public Function setCommandDelete(ByVal svalue As String, ByVal wherecol As Integer) As Boolean
            Dim sorder As String = "DELETE FROM " & nombre & " WHERE "
            sorder &= colunnas(wherecol).nombre & "=" & comillas(svalue, colunnas(wherecol).tipo)
            Return ejecutarOrden(sorder)
        End Function
        ''' <summary>
        ''' Name-based form; returns False when no column has that name.
        ''' </summary>
        Public Function setCommandDelete(ByVal svalue As String, ByVal wherecolname As String) As Boolean
            Dim idcol As Integer = getNunColum(wherecolname)
            If idcol >= 0 Then
                Return setCommandDelete(svalue, idcol)
            End If
            Return (False)
        End Function

        ''' <summary>
        ''' Next value for a counter column: MAX+1. With MAX 41 it returns 42. An empty table yields
        ''' a null MAX, whose conversion to String throws; that error and any query failure return
        ''' 1. The Integer result is turned into text and back to Integer by the Return.
        ''' </summary>
        Public Function getMaxValue(ByVal colindex As Integer) As Integer
            Try
                Dim sOrden As String = ""
                sOrden = "SELECT MAX(" & colunnas(colindex).nombre & ") AS ULTIMO FROM " & Me.nombre
                Conectar(sOrden)
                ' Reads from dbDataset, which Conectar fills with the same query as dbDtaTable.
                Dim ultimo As String = dbDataset.Tables(0).Rows(0).Item("ULTIMO")
                Try
                    cerrarConexion()
                Catch ex As Exception

                End Try
                getMaxValue = Int32.Parse(ultimo) + 1
                Return getMaxValue.ToString
            Catch ex As Exception

            End Try
            Return 1
        End Function
        ''' <summary>
        ''' Same as the index form, but the column name goes into the SQL unchanged, so it need not
        ''' be one of the configured columns.
        ''' </summary>
        Public Function getMaxValue(ByVal colname As String) As Integer
            Try
                Dim sOrden As String = ""
                sOrden = "SELECT MAX(" & colname & ") AS ULTIMO FROM " & Me.nombre
                Conectar(sOrden)
                Dim ultimo As String = dbDataset.Tables(0).Rows(0).Item("ULTIMO")
                Try
                    cerrarConexion()
                Catch ex As Exception

                End Try
                getMaxValue = Int32.Parse(ultimo) + 1
                Return getMaxValue.ToString
            Catch ex As Exception

            End Try
            Return (1)
        End Function

        ''' <summary>
        ''' Writes a counter value into the tempresas table whatever this table's own name is. The
        ''' statement is run through Conectar's data adapter and not through ejecutarOrden. It
        ''' returns False on any failure.
        ''' </summary>
        Public Function updateContador(cont As Integer, idEmpresa As Integer) As Boolean
            Try
                Dim sOrden As String = ""
                sOrden = "UPDATE tempresas SET contador= " & cont & " WHERE ID=" & idEmpresa
                Conectar(sOrden)
                cerrarConexion()

                Return True
            Catch ex As Exception

            End Try
            Return False
        End Function

        ''' <summary>
        ''' Returns the stored counter plus one for the given company id. On any failure, including
        ''' no matching row, execution falls past the Try and the function returns Integer's default
        ''' of 0.
        ''' </summary>
        Public Function getContadorEmpresa(idEmpresa As Integer) As Integer
            Try
                Dim sOrden As String = ""
                sOrden = "SELECT contador FROM tempresas WHERE id=" & idEmpresa
                Conectar(sOrden)
                Dim ultimo As String = dbDataset.Tables(0).Rows(0).Item(0)
                Try
                    cerrarConexion()
                Catch ex As Exception

                End Try
                getContadorEmpresa = Int32.Parse(ultimo) + 1
                Return getContadorEmpresa.ToString
            Catch ex As Exception

            End Try
        End Function
        ''' <summary>
        ''' MAX+1 of column colindex restricted to rows where column clausule matches value.
        ''' String-like types use LIKE with the value's apostrophes doubled but no wildcards, so it
        ''' is an exact pattern; other types compare with = and the raw value. No matching rows or
        ''' an error gives 1.
        ''' </summary>
        Public Function getMaxValueWhere(ByVal colindex As Integer, clausule As Integer, ByVal value As String) As Integer
            Try
                Dim sOrden As String = ""
                If colunnas(clausule).tipo.Contains("str") Then
                    sOrden = "SELECT MAX(" & colunnas(colindex).nombre & ") AS ULTIMO FROM " & Me.nombre & " WHERE " & colunnas(clausule).nombre & " LIKE '" & value.Replace("'", "''") & "'"

                Else
                    sOrden = "SELECT MAX(" & colunnas(colindex).nombre & ") AS ULTIMO FROM " & Me.nombre & " WHERE " & colunnas(clausule).nombre & " = " & value

                End If
                Conectar(sOrden)
                Dim ultimo As String = dbDataset.Tables(0).Rows(0).Item("ULTIMO")
                Try
                    cerrarConexion()
                Catch ex As Exception

                End Try
                getMaxValueWhere = Int32.Parse(ultimo) + 1
                Return getMaxValueWhere.ToString
            Catch ex As Exception

            End Try
            Return 1
        End Function
        ''' <summary>
        ''' Closes whatever Conectar opened; on the Access path it also disposes the connection. If
        ''' Conectar never ran, the Access connection is Nothing and this throws, which is why
        ''' callers wrap it in Try.
        ''' </summary>
        Private Sub cerrarConexion()
            If isACCES Then
                ACCESdbConnection.Close()
                ACCESdbConnection.Dispose()
            Else
                If SQLcnnConex IsNot Nothing Then SQLcnnConex.Close()
                If SQLdbConnection IsNot Nothing Then SQLdbConnection.Close()

            End If
        End Sub

        ''' <summary>
        ''' Loads the whole table, binds it, selects the first row and announces the position.
        ''' Position is -1 when the result is empty. Errors are swallowed, leaving the previous
        ''' binding in place, and the connection is closed again in Finally in case the failure
        ''' happened before the first close.
        ''' </summary>
        Public Sub FillBindingSource()
            Try
                Dim s As String = ""
                s = "SELECT * FROM " & nombre
                Conectar(s)
                BindingSourceMy.DataSource = dbDtaTable
                cerrarConexion()
                BindingSourceMy.MoveFirst()
                drv = BindingSourceMy.Current
                RaiseEvent DataRowChange(Me.nombre, BindingSourceMy.Position)
            Catch ex As Exception

            Finally
                Try
                    cerrarConexion()
                Catch ex As Exception

                End Try
            End Try
        End Sub
        ''' <summary>
        ''' Same flow as FillBindingSource, but with a complete SQL statement from the caller;
        ''' exportacion uses it for exports that have a custom query.
        ''' </summary>
        Public Sub FillbyOrden(ByVal s As String)
            Try
                Conectar(s)
                BindingSourceMy.DataSource = dbDtaTable
                cerrarConexion()
                BindingSourceMy.MoveFirst()
                drv = BindingSourceMy.Current
                RaiseEvent DataRowChange(Me.nombre, BindingSourceMy.Position)
            Catch ex As Exception

            End Try
        End Sub

        ''' <summary>
        ''' Filter text comes from Where: str columns match any value containing the text (LIKE
        ''' %value%), int and dbl columns need equality, and any other type gives no WHERE, so the
        ''' whole table loads.
        ''' </summary>
        Public Sub FillBindingSource(ByVal clauseindex As Integer, ByVal value As String)
            Try
                Dim s As String = ""
                s = "SELECT * FROM " & nombre & Where(clauseindex, value)
                Conectar(s)
                BindingSourceMy.DataSource = dbDtaTable
                cerrarConexion()
                BindingSourceMy.MoveFirst()
                drv = BindingSourceMy.Current
                RaiseEvent DataRowChange(Me.nombre, BindingSourceMy.Position)
            Catch ex As Exception

            End Try
        End Sub

        ''' <summary>
        ''' clauseindex holds column indexes as text and is converted to integers for lookup. The
        ''' first clause opens the WHERE: an exact LIKE for str and = for every other type. Each
        ''' later clause is appended by addAnd, which adds nothing for types other than int, dbl and
        ''' str. With empty arrays the query text stays empty.
        ''' </summary>
        Public Sub FillBindingSource(ByVal clauseindex As String(), ByVal value As String())
            Try
                Dim s As String = ""

                For i = 0 To clauseindex.Count - 1
                    If i = 0 Then
                        If colunnas(clauseindex(i)).tipo = "str" Then
                            s = "SELECT * FROM " & nombre & " WHERE " & colunnas(clauseindex(i)).nombre & "  LIKE '" & value.ElementAt(i).Replace("'", "''") & "'"
                        Else
                            s = "SELECT * FROM " & nombre & " WHERE " & colunnas(clauseindex(i)).nombre & " = " & value.ElementAt(i)
                        End If

                    Else
                        s = s & addAnd(Int32.Parse(clauseindex(i)), value(i))
                    End If
                Next

                Conectar(s)
                BindingSourceMy.DataSource = dbDtaTable
                cerrarConexion()
                BindingSourceMy.MoveFirst()
                drv = BindingSourceMy.Current
                RaiseEvent DataRowChange(Me.nombre, BindingSourceMy.Position)
            Catch ex As Exception

            End Try
        End Sub
        ''' <summary>
        ''' Loads rows that match the value exactly (LIKE without wildcards for str, = otherwise),
        ''' then tries to place the cursor on the row whose column equals value in the loaded data;
        ''' if Find throws, the first row is used.
        ''' </summary>
        Public Sub FindBindingSource(ByVal clauseindex As Integer, ByVal value As String)
            Try
                Dim s As String = ""
                If colunnas(clauseindex).tipo = "str" Then
                    s = "SELECT * FROM " & nombre & " WHERE " & colunnas(clauseindex).nombre & "  LIKE '" & value.Replace("'", "''") & "'"
                Else
                    s = "SELECT * FROM " & nombre & " WHERE " & colunnas(clauseindex).nombre & " = " & value
                End If
                Conectar(s)
                BindingSourceMy.DataSource = dbDtaTable
                cerrarConexion()
                Try
                    BindingSourceMy.Position = BindingSourceMy.Find(colunnas(clauseindex).nombre, value)
                Catch ex As Exception
                    BindingSourceMy.MoveFirst()
                End Try

                drv = BindingSourceMy.Current
                RaiseEvent DataRowChange(Me.nombre, BindingSourceMy.Position)
            Catch ex As Exception

            End Try
        End Sub

        ''' <summary>
        ''' Selects only the configured columns between two bounds. int and dbl use inclusive &gt;=
        ''' and &lt;=. str, which includes columns declared dat, uses BETWEEN with the bounds
        ''' inserted as given, so they must already carry their delimiters, as utilDateToStr's
        ''' output does.
        ''' </summary>
        Public Sub FillBindingSourceBetween(ByVal clauseindex As Integer, ByVal valuemin As String, ByVal valuemax As String)
            Try
                Dim s As String = ""
                s = "SELECT " & asterisco() & " FROM " & nombre & whereBetweend(clauseindex, valuemin, valuemax)
                Conectar(s)
                BindingSourceMy.DataSource = dbDtaTable
                cerrarConexion()
                BindingSourceMy.MoveFirst()
                drv = BindingSourceMy.Current
                RaiseEvent DataRowChange(Me.nombre, BindingSourceMy.Position)
            Catch ex As Exception

            End Try
        End Sub

        ''' <summary>
        ''' Range on one column plus equality or LIKE on each extra column; with no extra columns it
        ''' delegates to FillBindingSourceBetween, so the SQL never ends in an empty AND.
        ''' </summary>
        Public Sub FillBindingSourceBetweenAnd(ByVal clauseindex As Integer, ByVal valuemin As String, ByVal valuemax As String, ByVal clausesindex As Integer(), ByVal values As String())
            Try
                Dim s As String = ""
                If clausesindex.Length = 0 Then
                    FillBindingSourceBetween(clauseindex, valuemin, valuemax)
                    Return
                End If
                s = "SELECT " & asterisco() & " FROM " & nombre & whereBetweendAnd(clauseindex, valuemin, valuemax, clausesindex, values)
                Conectar(s)
                BindingSourceMy.DataSource = dbDtaTable
                cerrarConexion()
                BindingSourceMy.MoveFirst()
                drv = BindingSourceMy.Current
                RaiseEvent DataRowChange(Me.nombre, BindingSourceMy.Position)
            Catch ex As Exception

            End Try
        End Sub
        ''' <summary>
        ''' Range on one column plus a single extra condition on clauseindex2.
        ''' </summary>
        Public Sub FillBindingSourceBetweenAnd(ByVal clauseindex As Integer, ByVal valuemin As String, ByVal valuemax As String, ByVal clauseindex2 As Integer, ByVal value2 As String)
            Try
                Dim s As String = ""
                s = "SELECT " & asterisco() & " FROM " & nombre & whereBetweendAnd(clauseindex, valuemin, valuemax, clauseindex2, value2)
                Conectar(s)
                BindingSourceMy.DataSource = dbDtaTable
                cerrarConexion()
                BindingSourceMy.MoveFirst()
                drv = BindingSourceMy.Current
                RaiseEvent DataRowChange(Me.nombre, BindingSourceMy.Position)
            Catch ex As Exception

            End Try
        End Sub

        ''' <summary>
        ''' Positions on the first already loaded row whose column clauseindex equals value, without
        ''' querying. It returns that position, or -1 after moving to the first row when there is no
        ''' match or an error; indTab is not used.
        ''' </summary>
        Public Function whereIs(ByVal indTab As Integer, ByVal clauseindex As Integer, ByVal value As String) As Integer
            Try

                Dim pos As Integer = BindingSourceMy.Find(colunnas(clauseindex).nombre, value)
                If pos >= 0 Then
                    BindingSourceMy.Position = pos
                Else
                    BindingSourceMy.MoveFirst()
                End If
                Return pos
            Catch ex As Exception
                BindingSourceMy.MoveFirst()
            End Try
            Return -1
        End Function
        ''' <summary>
        ''' Builds the select list from the configured columns: for id and code the loop makes ",
        ''' id, code", and Mid from position 2 drops the leading comma, leaving " id, code".
        ''' </summary>
        Private Function asterisco() As String
            Dim fromcampos As String = ""
            For Each a In colunnas
                fromcampos &= ", " & a.nombre
            Next
            fromcampos = Mid(fromcampos, 2)
            Return fromcampos
        End Function


#Region "Util para hacer cosas.."

        ''' <summary>
        ''' Saves one edited cell: it copies the current row's values by column index, replaces
        ''' entry icol and updates the row matched on column 0, so column 0 must identify the row. A
        ''' null cell cannot convert to String, and the method returns False.
        ''' </summary>
        Public Function saveCurrentReg(ByVal icol As Integer, ByVal newvalue As String) As Boolean
            Try
                Dim lval As New List(Of String)
                Dim drw As DataRowView = BindingSourceMy.Current
                lval.Clear()
                For i = 0 To colunnas.Count - 1
                    ' Values go in as stored, without doubling apostrophes, before comillas quotes
                    ' them.
                    lval.Add(drw(i))
                Next
                lval(icol) = newvalue
                Return setCommandUpdate(lval.ToArray, 0)
            Catch ex As Exception

            End Try
            Return (False)
        End Function
        ''' <summary>
        ''' Returns the same DataTable instance the BindingSource is bound to, so edits to it show
        ''' in bound controls.
        ''' </summary>
        Public Function getCurrentTable() As DataTable
            Return dbDtaTable
        End Function
        ''' <summary>
        ''' Current row's values by column name, in column order; an error stops the loop and the
        ''' partial list is returned.
        ''' </summary>
        Public Function getListFromCurrentRow() As List(Of String)
            Dim a As New List(Of String)
            Try
                For Each b In colunnas
                    a.Add(BindingSourceMy.Current(b.nombre))
                Next
            Catch ex As Exception
            End Try
            Return a
        End Function
        ''' <summary>
        ''' Assumes grid column i shows configured column i; it applies the width, right-aligns the
        ''' cells and hides columns whose width is 0 or less. A grid with fewer columns stops early
        ''' without error.
        ''' </summary>
        Public Sub ArreglarElGrid(ByVal dg As DataGridView)
            Try
                For i = 0 To colunnas.Count - 1
                    dg.Columns(i).Width = colunnas(i).withGrid
                    dg.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    If colunnas(i).withGrid > 0 Then
                        dg.Columns(i).Visible = True
                    Else
                        dg.Columns(i).Visible = False
                    End If
                Next
            Catch ex As Exception

            End Try
        End Sub
        ''' <summary>
        ''' The same index selects both the control and the column, so sObject(k) receives column k;
        ''' the control array must be laid out by column position.
        ''' </summary>
        Public Sub getCurrentValuesToObjects(ByVal sObject As System.Windows.Forms.Control(), ByVal sColIndex As Integer())
            Try
                Dim drw As DataRowView = BindingSourceMy.Current
                For Each a In sColIndex
                    sObject(a).Text = drw(a).ToString
                Next
            Catch ex As Exception

            End Try
        End Sub
        ''' <summary>
        ''' "" when there is no current row or the index is out of range.
        ''' </summary>
        Public Function getCurrentValue(ByVal scol As Integer) As String
            Try
                Dim drw As DataRowView = BindingSourceMy.Current
                Return drw(scol).ToString
            Catch ex As Exception
                Return ""
            End Try

        End Function
#End Region

#Region "Filtros"
        ''' <summary>
        ''' Applies a DataView filter expression to the rows already loaded, without a query: str
        ''' columns match values containing the text and other types use =. Each call replaces any
        ''' earlier filter instead of combining with it.
        ''' </summary>
        Public Sub FilterBindingSourceAdd(ByVal clauseindex As Integer, ByVal value As String)
            Try
                Dim s As String = ""
                If colunnas(clauseindex).tipo = "str" Then
                    s = colunnas(clauseindex).nombre & " LIKE '%" & value.Replace("'", "''") & "%'"
                Else
                    s = colunnas(clauseindex).nombre & " = " & value
                End If
                BindingSourceMy.Filter = s
                BindingSourceMy.MoveFirst()
                drv = BindingSourceMy.Current
                RaiseEvent DataRowChange(Me.nombre, BindingSourceMy.Position)
            Catch ex As Exception

            End Try
        End Sub
        ''' <summary>
        ''' Shows all loaded rows again and returns to the first.
        ''' </summary>
        Public Sub FilterBindingSourceRemove()
            Try

                BindingSourceMy.RemoveFilter()
                BindingSourceMy.MoveFirst()
                drv = BindingSourceMy.Current
                RaiseEvent DataRowChange(Me.nombre, BindingSourceMy.Position)
            Catch ex As Exception

            End Try
        End Sub

#End Region

#Region "SQL"

        ''' <summary>
        ''' Shared WHERE builder for the single-value load; a type outside int, dbl and str returns
        ''' Nothing, which concatenates as an empty string.
        ''' </summary>
        Private Function [Where](clauseindex As Integer, ByVal value As String) As String
            Select Case colunnas(clauseindex).tipo
                Case "int"
                    Return " WHERE " & colunnas(clauseindex).nombre & " = " & value
                Case "dbl"
                    Return " WHERE " & colunnas(clauseindex).nombre & " = " & value
                Case "str"
                    Return " WHERE " & colunnas(clauseindex).nombre & " LIKE '%" & value.Replace("'", "''") & "%'"
            End Select
            Return Nothing
        End Function
        ''' <summary>
        ''' Single-column range clause; str bounds are inserted unquoted after BETWEEN.
        ''' </summary>
        Private Function whereBetweend(ByVal clauseindex As Integer, ByVal valuemin As String, ByVal valuemax As String) As String
            Select Case colunnas(clauseindex).tipo
                Case "int"
                    Return " WHERE " & colunnas(clauseindex).nombre & " >= " & valuemin & " AND " & colunnas(clauseindex).nombre & " <= " & valuemax
                Case "dbl"
                    Return " WHERE " & colunnas(clauseindex).nombre & " >= " & valuemin & " AND " & colunnas(clauseindex).nombre & " <= " & valuemax
                Case "str"
                    Return " WHERE " & colunnas(clauseindex).nombre & " Between " & valuemin & " AND " & valuemax
            End Select
            Return Nothing
        End Function
        ''' <summary>
        ''' One " AND ( … )" per index, in order. For example, indexes {2, 3} on an int column qty
        ''' and a str column code with values {"5", "a'b"} give " AND ( qty = 5) AND ( code LIKE
        ''' 'a''b')". Types outside int, dbl and str add nothing.
        ''' </summary>
        Private Function addAnd(ByVal clauseindex As Integer(), ByVal value As String()) As String
            Dim s As String = ""
            For i = 0 To clauseindex.Count - 1
                Select Case colunnas(clauseindex(i)).tipo
                    Case "int"
                        s &= " AND ( " & colunnas(clauseindex(i)).nombre & " = " & value(i) & ")"
                    Case "dbl"
                        s &= " AND ( " & colunnas(clauseindex(i)).nombre & " = " & value(i) & ")"
                    Case "str"
                        s &= " AND ( " & colunnas(clauseindex(i)).nombre & " LIKE '" & value(i).Replace("'", "''") & "')"
                End Select
            Next
            Return s
        End Function


        ''' <summary>
        ''' Single-condition form used for the second and later clauses of the multi-column
        ''' FillBindingSource.
        ''' </summary>
        Private Function addAnd(ByVal clauseindex As Integer, ByVal value As String) As String
            Dim s As String = ""
            Select Case colunnas(clauseindex).tipo
                Case "int"
                    s &= " AND ( " & colunnas(clauseindex).nombre & " = " & value & ")"
                Case "dbl"
                    s &= " AND ( " & colunnas(clauseindex).nombre & " = " & value & ")"
                Case "str"
                    s &= " AND ( " & colunnas(clauseindex).nombre & " LIKE '" & value.Replace("'", "''") & "')"
            End Select
            Return s
        End Function

        ''' <summary>
        ''' The first column's type picks the range form (&gt;= and &lt;= for numbers, BETWEEN for
        ''' str) and the second column's type picks = or an exact LIKE. Any type outside int, dbl
        ''' and str on either side leaves the inner Select and ends at Return Nothing.
        ''' </summary>
        Private Function whereBetweendAnd(ByVal clauseindex As Integer, ByVal valuemin As String, ByVal valuemax As String, ByVal clauseindex2 As Integer, ByVal value2 As String) As String
            Select Case colunnas(clauseindex).tipo
                Case "int"
                    Select Case colunnas(clauseindex2).tipo
                        Case "int"
                            Return " WHERE ((" & colunnas(clauseindex).nombre & " >= " & valuemin & " AND " & colunnas(clauseindex).nombre & " <= " & valuemax & ") AND (" & colunnas(clauseindex2).nombre & " = " & value2 & "))"
                        Case "dbl"
                            Return " WHERE ((" & colunnas(clauseindex).nombre & " >= " & valuemin & " AND " & colunnas(clauseindex).nombre & " <= " & valuemax & ") AND (" & colunnas(clauseindex2).nombre & " = " & value2 & "))"
                        Case "str"
                            Return " WHERE ((" & colunnas(clauseindex).nombre & " >= " & valuemin & " AND " & colunnas(clauseindex).nombre & " <= " & valuemax & ") AND (" & colunnas(clauseindex2).nombre & " LIKE '" & value2.Replace("'", "''") & "' ))"
                    End Select
                Case "dbl"
                    Select Case colunnas(clauseindex2).tipo
                        Case "int"
                            Return " WHERE ((" & colunnas(clauseindex).nombre & " >= " & valuemin & " AND " & colunnas(clauseindex).nombre & " <= " & valuemax & ") AND (" & colunnas(clauseindex2).nombre & " = " & value2 & "))"
                        Case "dbl"
                            Return " WHERE ((" & colunnas(clauseindex).nombre & " >= " & valuemin & " AND " & colunnas(clauseindex).nombre & " <= " & valuemax & ") AND (" & colunnas(clauseindex2).nombre & " = " & value2 & "))"
                        Case "str"
                            Return " WHERE ((" & colunnas(clauseindex).nombre & " >= " & valuemin & " AND " & colunnas(clauseindex).nombre & " <= " & valuemax & ") AND (" & colunnas(clauseindex2).nombre & " LIKE '" & value2.Replace("'", "''") & "' ))"
                    End Select
                Case "str"
                    Select Case colunnas(clauseindex2).tipo
                        Case "int"
                            Return " WHERE ((" & colunnas(clauseindex).nombre & " Between " & valuemin & " AND " & valuemax & ") AND (" & colunnas(clauseindex2).nombre & " = " & value2 & "))"
                        Case "dbl"
                            Return " WHERE ((" & colunnas(clauseindex).nombre & " Between " & valuemin & " AND " & valuemax & ") AND (" & colunnas(clauseindex2).nombre & " = " & value2 & "))"
                        Case "str"
                            Return " WHERE ((" & colunnas(clauseindex).nombre & " Between " & valuemin & " AND " & valuemax & ") AND (" & colunnas(clauseindex2).nombre & " LIKE '" & value2.Replace("'", "''") & "' ))"
                    End Select
            End Select
            Return Nothing
        End Function
        ''' <summary>
        ''' Wraps the range and all addAnd clauses in one pair of parentheses, for example " WHERE
        ''' ((qty &gt;= 1 AND qty &lt;= 9)  AND ( code LIKE 'x'))".
        ''' </summary>
        Private Function whereBetweendAnd(ByVal clauseindex As Integer, ByVal valuemin As String, ByVal valuemax As String, ByVal clausesindex As Integer(), ByVal values As String()) As String
            Select Case colunnas(clauseindex).tipo
                Case "int"
                    Return " WHERE ((" & colunnas(clauseindex).nombre & " >= " & valuemin & " AND " & colunnas(clauseindex).nombre & " <= " & valuemax & ") " & addAnd(clausesindex, values) & ")"
                Case "dbl"
                    Return " WHERE ((" & colunnas(clauseindex).nombre & " >= " & valuemin & " AND " & colunnas(clauseindex).nombre & " <= " & valuemax & ") " & addAnd(clausesindex, values) & ")"
                Case "str"
                    Return " WHERE ((" & colunnas(clauseindex).nombre & " Between " & valuemin & " AND " & valuemax & ") " & addAnd(clausesindex, values) & ")"
            End Select
            Return Nothing
        End Function
        ''' <summary>
        ''' Formats one value for SQL text: int and bln go in as given, dbl has decimal commas
        ''' turned into points, and str is wrapped in single quotes without escaping, so callers
        ''' double apostrophes first, as buttonSave does. Any other type yields Nothing, which
        ''' concatenates as empty text.
        ''' </summary>
        Private Function comillas(ByVal value As String, ByVal stipo As String) As String
            Select Case stipo
                Case "int"
                    Return value

                Case "dbl"
                    Return value.Replace(",", ".")
                Case "str"
                    Return "'" & value & "'"
                Case "bln"

                    Return value

            End Select
            Return Nothing

        End Function

        ''' <summary>
        ''' Index of the first column whose database name equals sname, or -1.
        ''' </summary>
        Private Function getNunColum(ByVal sname As String) As Integer
            For i = 0 To colunnas.Count - 1
                If colunnas(i).nombre = sname Then
                    Return i
                End If
            Next
            Return -1
        End Function

        ''' <summary>
        ''' Runs a statement that returns no rows on a new connection and closes it in Finally.
        ''' Failures in Open or in execution propagate to the caller, so it returns True or throws
        ''' and never returns False.
        ''' </summary>
        Public Function ejecutarOrden(ByVal orden As String) As Boolean
            If isACCES Then
                Dim scnn As String
                scnn = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & myDB.pathBaseD
                ACCEScnnConex = New OleDbConnection(scnn)
                ACCEScnnConex.Open()
                Try
                    ACCEScomand = New OleDbCommand(orden, ACCEScnnConex)
                    ACCEScomand.ExecuteNonQuery()
                Finally
                    ACCEScnnConex.Close()
                End Try
                Return True

            Else
                SQLcnnConex = New MySqlConnection(myDB.CadenaConexion)
                SQLcnnConex.Open()
                Try
                    SQLcomand = New MySqlCommand(orden, SQLcnnConex)
                    SQLcomand.ExecuteNonQuery()
                Finally
                    SQLcnnConex.Close()
                End Try
                Return True

            End If
        End Function

        ''' <summary>
        ''' Opens the backend connection and runs CadenaSelect twice: once into dbDataset under the
        ''' table's name and, unless crearDataTable is False, again into a new dbDtaTable.
        ''' AddWithKey brings key information from the database. The connection stays open for
        ''' cerrarConexion. On MySQL an empty query returns at once and leaves the previous results
        ''' in place. A failure of the first fill is shown in a message box, and the second fill
        ''' still runs.
        ''' </summary>
        Friend Sub Conectar(Optional CadenaSelect As String = "", Optional crearDataTable As Boolean = True)
            If isACCES Then
                Dim scnn As String
                scnn = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & myDB.pathBaseD
                ACCESdbConnection = New OleDbConnection(scnn)
                ACCESdbConnection.Open()
                dbDataset = New DataSet
                ACCESdbDataAdapter = New OleDbDataAdapter(CadenaSelect, ACCESdbConnection)
                ACCEScommandBuilder = New OleDbCommandBuilder(ACCESdbDataAdapter)
                ' Brackets are the identifier quotes used by the Jet provider for any commands the
                ' builder generates.
                ACCEScommandBuilder.QuotePrefix = "["
                ACCEScommandBuilder.QuoteSuffix = "]"
                ACCESdbDataAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
                ACCESdbDataAdapter.Fill(dbDataset, Me.nombre)
                If crearDataTable Then
                    dbDtaTable = New DataTable()
                    ACCESdbDataAdapter.Fill(dbDtaTable)
                End If

            Else
                If CadenaSelect = "" Then Return
                Try
                    SQLdbConnection = New MySqlConnection(myDB.CadenaConexion)

                Catch ex As Exception

                End Try

                SQLdbConnection.Open()
                dbDataset = New DataSet
                SQLdbDataAdapter = New MySqlDataAdapter(CadenaSelect, SQLdbConnection)
                SQLcommandBuilder = New MySqlCommandBuilder(SQLdbDataAdapter)
                SQLdbDataAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
                Try
                    SQLdbDataAdapter.Fill(dbDataset, Me.nombre)
                Catch ex As Exception
                    MessageBox.Show("Error en Fill*:" & vbCrLf & ex.Message)
                End Try
                If crearDataTable Then
                    dbDtaTable = New DataTable()
                    SQLdbDataAdapter.Fill(dbDtaTable)
                End If
            End If

        End Sub

#End Region


#Region "exportar/importar"


        ''' <summary>
        ''' Column metadata parsed from an "@" or "A" line: database name, label, type (int, dbl,
        ''' str or bln), grid width, maximum length and visibility flag.
        ''' </summary>
        Public Class colunna
            Public nombre As String
            Public descriptivo As String
            Public tipo As String

            ''' <summary>
            ''' Defaults used until the constructor overwrites them from the configuration line.
            ''' </summary>
            Public withGrid As Integer = 100
            Public maxLen As Integer = 0
            Public campoVisible As Integer = 1

            Public autonumerica As Boolean = False

            Public Sub New(sline As String)
                Me.New(sline, False)
            End Sub
            Public Sub New(ByVal sline As String, ByVal autonum As Boolean)
                sline = sline.Substring(1)
                Dim sorts As String() = sline.Split(";")
                nombre = sorts(0)
                descriptivo = sorts(1)
                If sorts(2) = "dat" Then sorts(2) = "str"
                tipo = sorts(2)
                autonumerica = autonum
                withGrid = sorts(3)
                maxLen = sorts(4)
                campoVisible = sorts(5)
            End Sub
        End Class

#End Region
        ''' <summary>
        ''' Returns the column labels, not the database names; exportacion relies on this for its
        ''' clause name.
        ''' </summary>
        Public Function getColNames() As List(Of String)
            Dim a As New List(Of String)
            a.Clear()
            For Each b In colunnas
                a.Add(b.descriptivo)
            Next
            Return a
        End Function
        ''' <summary>
        ''' Maximum lengths per column, in column order, as read from the configuration.
        ''' </summary>
        Public Function getColMaxLen() As List(Of Integer)
            Dim a As New List(Of Integer)
            a.Clear()
            For Each b In colunnas
                a.Add(b.maxLen)
            Next
            Return a
        End Function
        ''' <summary>
        ''' Visibility flags per column, in column order.
        ''' </summary>
        Public Function getColCamposVisibles() As List(Of Integer)
            Dim a As New List(Of Integer)
            a.Clear()
            For Each b In colunnas
                a.Add(b.campoVisible)
            Next
            Return a
        End Function
        ''' <summary>
        ''' One "label : value" line per column for the current row; with no current row the lookup
        ''' fails and the exception reaches the caller.
        ''' </summary>
        Public Function getToolTipToShow() As String
            Dim s As String = ""
            For Each a In colunnas
                s &= a.descriptivo & " : " & BindingSourceMy.Current(a.nombre) & vbCrLf
            Next
            Return s
        End Function

        ''' <summary>
        ''' Two-column view of the current row, one row per configured column, with the labels in a
        ''' read-only first column and the values in the second. The headers are one and two spaces
        ''' because DataTable column names must differ. This layout is what buttonSave(DataGridView)
        ''' reads back.
        ''' </summary>
        Public Function getCurrentRowAsTable() As DataTable
            Dim dt As New DataTable
            dt.Clear()
            dt.Columns.Add(" ")
            dt.Columns(0).ReadOnly = True
            dt.Columns.Add("  ")
            Dim drw As DataRowView = BindingSourceMy.Current
            For i = 0 To colunnas.Count - 1
                dt.Rows.Add(colunnas.Item(i).descriptivo, drw.Item(i))
            Next
            Return dt
        End Function
        ''' <summary>
        ''' Each move raises DataRowChange so listeners see the new position; BindingSource keeps
        ''' the position within the existing rows.
        ''' </summary>
        Public Sub buttonMoverFirts()
            BindingSourceMy.MoveFirst()
            RaiseEvent DataRowChange(Me.nombre, BindingSourceMy.Position)
        End Sub
        Public Sub buttonMoverLast()
            BindingSourceMy.MoveLast()
            RaiseEvent DataRowChange(Me.nombre, BindingSourceMy.Position)
        End Sub
        Public Sub buttonMoverNext()
            BindingSourceMy.MoveNext()
            RaiseEvent DataRowChange(Me.nombre, BindingSourceMy.Position)
        End Sub
        Public Sub buttonMoverPrevius()
            BindingSourceMy.MovePrevious()
            RaiseEvent DataRowChange(Me.nombre, BindingSourceMy.Position)
        End Sub
        Public Sub buttonMoverTo(ByVal pos As Integer)
            BindingSourceMy.Position = pos
            RaiseEvent DataRowChange(Me.nombre, BindingSourceMy.Position)
        End Sub

        ''' <summary>
        ''' Same layout as getCurrentRowAsTable but with empty values, for entering a new record.
        ''' </summary>
        Public Function getCurrentRowAsTableEnty() As DataTable
            Dim dt As New DataTable
            dt.Clear()
            dt.Columns.Add(" ")
            dt.Columns(0).ReadOnly = True
            dt.Columns.Add("  ")
            Dim drw As DataRowView = BindingSourceMy.Current
            For i = 0 To colunnas.Count - 1
                dt.Rows.Add(colunnas.Item(i).descriptivo, "")
            Next
            Return dt
        End Function
        ''' <summary>
        ''' Deletes by the current row's value in column clauseIndex, which removes every row
        ''' sharing that value, then reloads the full table.
        ''' </summary>
        Public Sub buttonDelete(ByVal clauseIndex As Integer)
            Dim drw As DataRowView = BindingSourceMy.Current
            setCommandDelete(CStr(drw.Item(clauseIndex)), clauseIndex)
            FillBindingSource()
            BindingSourceMy.MoveFirst()
            RaiseEvent DataRowChange(Me.nombre, BindingSourceMy.Position)
        End Sub
        ''' <summary>
        ''' Same as above, but with a row chosen by the caller instead of the current one.
        ''' </summary>
        Public Sub buttonDelete(ByVal clauseIndex As Integer, ByVal dr As DataRowView)
            setCommandDelete(CStr(dr.Item(clauseIndex)), clauseIndex)
            FillBindingSource()
            BindingSourceMy.MoveFirst()
            RaiseEvent DataRowChange(Me.nombre, BindingSourceMy.Position)
        End Sub

        ''' <summary>
        ''' Reads an edit grid laid out as getCurrentRowAsTable: row i holds column i's value in
        ''' cell 1. Each cell is checked against its column type and invalid cells get an error
        ''' text. Only when all pass does it look up the key value among the rows already loaded,
        ''' updating on a match and inserting otherwise, then reload the table. A key outside the
        ''' loaded rows is therefore inserted.
        ''' </summary>
        Public Sub buttonSave(ByVal dg As DataGridView, ByVal clauseIndex As Integer)
            Dim salvar As Boolean = True
            Dim s As String = Nothing
            Dim valores As New List(Of String)
            For i = 0 To colunnas.Count - 1
                If dataOk(dg.Rows(i).Cells(1).Value, i) = True Then
                    dg.Rows(i).Cells(1).ErrorText = Nothing
                Else
                    dg.Rows(i).Cells(1).ErrorText = "No coincide el tipo de datos de esta celda con el tipo de datos requerido"
                    salvar = False
                End If
                ' Apostrophes are doubled here because comillas quotes str values without escaping
                ' them.
                valores.Add(CStr(dg.Rows(i).Cells(1).Value & "").Replace("'", "''"))
            Next
            If salvar Then
                Dim pos As Integer = BindingSourceMy.Find(colunnas(clauseIndex).nombre, dg.Rows(clauseIndex).Cells(1).Value)
                If pos >= 0 Then
                    setCommandUpdate(valores.ToArray, clauseIndex)
                Else
                    setCommandInsert(valores.ToArray)
                End If
                FillBindingSource()
            End If
        End Sub
        ''' <summary>
        ''' Writes the rows currently shown by the BindingSource, with any filter applied, to
        ''' "&lt;label&gt;.csv" in the working directory. The first line is the header of labels,
        ''' and every field, the last included, ends with ";". Values are not quoted. It returns
        ''' False on any error.
        ''' </summary>
        Public Function buttonExport() As Boolean
            Try
                Dim sname As String = Me.descriptivo & ".csv"
                Using e As New System.IO.StreamWriter(sname, False, System.Text.Encoding.Default)
                Dim line As String = ""
                For Each a In colunnas
                    line &= a.descriptivo & ";"
                Next
                e.WriteLine(line)

                For Each drw As DataRowView In BindingSourceMy
                    line = ""
                    For Each a In colunnas
                        line &= drw(a.nombre) & ";"
                    Next
                    e.WriteLine(line)
                Next
                End Using

                Return True
            Catch ex As Exception

            End Try
            Return False
        End Function
        ''' <summary>
        ''' Reads the file buttonExport writes, skipping its header, and saves each non-empty line
        ''' with column 0 as the key. A line with fewer fields than columns throws, so the import
        ''' stops there with False and the lines before it stay saved. The empty entry produced by
        ''' the trailing ";" is never read.
        ''' </summary>
        Public Function buttonImport() As Boolean
            Try
                Using myfile As New StreamReader(Me.descriptivo & ".csv", System.Text.Encoding.Default)
                Dim line As String = ""
                myfile.ReadLine()
                While myfile.EndOfStream = False
                    Dim lpab As New List(Of String)
                    lpab.Clear()
                    line = myfile.ReadLine()
                    If Not String.IsNullOrEmpty(line) Then
                        lpab.AddRange(line.Split(";"c))
                        buttonSave(lpab, 0)
                    End If

                End While
                End Using

                Return True
            Catch ex As Exception

            End Try
            Return False
        End Function

        ''' <summary>
        ''' Indexes of the entries in dg that do not parse as their column's type.
        ''' </summary>
        Public Function comprobarDatos(ByVal dg As List(Of String)) As List(Of Integer)
            Dim result As New List(Of Integer)
            For i = 0 To colunnas.Count - 1
                If dataOk(dg(i), i) = False Then result.Add(i)
            Next
            Return result
        End Function

        ''' <summary>
        ''' Values must follow column order. Invalid int, dbl and bln entries are replaced with "0"
        ''' in the caller's list, while any other invalid type blocks the save. The table is
        ''' reloaded in full before the key lookup so the match covers every row, then the update or
        ''' insert runs and the table is reloaded again. The result is that of the update or insert;
        ''' an error there propagates to the caller.
        ''' </summary>
        Public Function buttonSave(ByVal dg As List(Of String), ByVal clauseIndex As Integer) As Boolean
            Dim salvar As Boolean = True
            Dim s As String = Nothing
            For i = 0 To colunnas.Count - 1
                If dataOk(dg(i), i) = False Then
                    Select Case colunnas(i).tipo
                        Case "int"
                            dg(i) = 0
                        Case "dbl"
                            dg(i) = 0
                        Case "bln"
                            dg(i) = 0
                        Case Else
                            salvar = False

                    End Select

                End If
                ' Values are joined with ";" and split again for the SQL builders, so a value
                ' containing ";" would become two entries and shift later columns.
                s &= dg(i).Replace("'", "''") & ";"
            Next
            If salvar Then
                FillBindingSource()
                Dim pos As Integer = BindingSourceMy.Find(colunnas(clauseIndex).nombre, dg(clauseIndex))
                If pos >= 0 Then
                    salvar = setCommandUpdate(s.Split(";"c), clauseIndex)
                Else
                    salvar = setCommandInsert(s.Split(";"c))
                End If
                FillBindingSource()

            End If
            Return salvar
        End Function
        ''' <summary>
        ''' Same validation and replacement as buttonSave, but it always inserts and never reloads
        ''' the table.
        ''' </summary>
        Public Function buttonSaveInsert(ByVal dg As List(Of String), ByVal clauseIndex As Integer) As Boolean
            Dim salvar As Boolean = True
            Dim s As String = Nothing
            For i = 0 To colunnas.Count - 1
                If dataOk(dg(i), i) = False Then
                    Select Case colunnas(i).tipo
                        Case "int"
                            dg(i) = 0
                        Case "dbl"
                            dg(i) = 0
                        Case "bln"
                            dg(i) = 0
                        Case Else
                            salvar = False

                    End Select

                End If
                s &= dg(i).Replace("'", "''") & ";"
            Next
            ' Drops the final ";" so the split yields exactly one entry per column.
            s = s.Substring(0, s.Length - 1)
            If salvar Then
                salvar = setCommandInsert(s.Split(";"c))
            End If
            Return salvar
        End Function

        ''' <summary>
        ''' Checks that dato parses as its column's type: str always passes, while int, dbl and bln
        ''' must parse under the current culture. "True" and "False" are first turned into 1 and 0
        ''' so checkbox text passes as bln. Unknown types and parse errors give False.
        ''' </summary>
        Private Function dataOk(ByVal dato As String, ByVal position As Integer) As Boolean
            Try
                If dato = "True" Then dato = 1
                If dato = "False" Then dato = 0
                Select Case colunnas(position).tipo
                    Case "int"
                        Int32.Parse(dato)
                        Return True
                    Case "dbl"
                        Double.Parse(dato)
                        Return True
                    Case "str"
                        Return True
                    Case "bln"
                        Int32.Parse(dato)
                        Return True
                End Select
            Catch ex As Exception
            End Try
            Return False
        End Function

        ''' <summary>
        ''' Like FillBindingSourceBetweenAnd, but the caller supplies the start of the query, such
        ''' as a SELECT list with aggregates, and may append a GROUP BY clause.
        ''' </summary>
        Public Sub NewFillBindingSourceBetweenAnd(ByVal snew As String, ByVal clauseindex As Integer, ByVal valuemin As String, ByVal valuemax As String, ByVal clausesindex As Integer(), ByVal values As String(), ByVal grupby As String)
            Try
                Dim s As String = ""
                If clausesindex.Length = 0 Then
                    NewFillBindingSourceBetween(snew, clauseindex, valuemin, valuemax, grupby)
                    Return
                End If
                s = snew & whereBetweendAnd(clauseindex, valuemin, valuemax, clausesindex, values)
                If Not String.IsNullOrEmpty(grupby) Then s &= " GROUP BY " & grupby
                Conectar(s)
                BindingSourceMy.DataSource = dbDtaTable
                cerrarConexion()
                BindingSourceMy.MoveFirst()
                drv = BindingSourceMy.Current
                RaiseEvent DataRowChange(Me.nombre, BindingSourceMy.Position)
            Catch ex As Exception

            End Try
        End Sub
        ''' <summary>
        ''' Single-range form of the caller-supplied query, with an optional GROUP BY.
        ''' </summary>
        Public Sub NewFillBindingSourceBetween(ByVal snew As String, ByVal clauseindex As Integer, ByVal valuemin As String, ByVal valuemax As String, ByVal grupby As String)
            Try
                Dim s As String = ""
                s = snew & whereBetweend(clauseindex, valuemin, valuemax)
                If Not String.IsNullOrEmpty(grupby) Then s &= " GROUP BY " & grupby
                Conectar(s)
                BindingSourceMy.DataSource = dbDtaTable
                cerrarConexion()
                BindingSourceMy.MoveFirst()
                drv = BindingSourceMy.Current
                RaiseEvent DataRowChange(Me.nombre, BindingSourceMy.Position)
            Catch ex As Exception

            End Try
        End Sub

    End Class

    ''' <summary>
    ''' One export from an "E;name;table;column;fields[;query]" configuration line. Exportar loads
    ''' the rows of the chosen table that match a value, then writes the listed field indexes of
    ''' every row to "&lt;name&gt;.csv".
    ''' </summary>
    Public Class exportacion
        Public tindice As Integer = 0
        Public nombreExportacion As String
        Public nombreClausula As String
        Public indiceClausula As Integer

        ''' <summary>
        ''' Column indexes, as text, of the fields written to each line of the export.
        ''' </summary>
        Public campos As String()

        Private fillByOrder As Boolean = False
        Private orden As String
        Private te As tabla

        ''' <summary>
        ''' The first field is the "E" marker and is skipped. Exactly six fields turn on the custom
        ''' query in the sixth field. The table index must refer to a table defined earlier in the
        ''' configuration. nombreClausula takes the label at that time, so a later language overlay
        ''' does not change it.
        ''' </summary>
        Public Sub New(s As String, t As List(Of myDB.tabla))
            Dim spl As String() = s.Split(";")
            If spl.Count = 6 Then
                fillByOrder = True
            Else
                fillByOrder = False
            End If
            Me.nombreExportacion = spl(1)
            Me.tindice = Int32.Parse(spl(2))
            Me.nombreClausula = t(tindice).getColNames()(Int32.Parse(spl(3)))
            Me.indiceClausula = Int32.Parse(spl(3))
            campos = spl(4).Split(",")
            te = t.Item(tindice)
            If fillByOrder Then
                orden = spl(5)
            End If

        End Sub

        ''' <summary>
        ''' With a custom query, every "#" in it is replaced by svalue with apostrophes doubled.
        ''' Otherwise the clause column is filtered, as a substring match for str. The Fill methods
        ''' swallow their own errors, so a failed query exports whatever rows were bound before.
        ''' Lines are written without a header, each field followed by ";". It returns True once all
        ''' rows are written and False on any error.
        ''' </summary>
        Public Function Exportar(ByVal svalue As String) As Boolean
            Try
                If fillByOrder Then
                    te.FillbyOrden(orden.Replace("#", svalue.Replace("'", "''")))
                Else
                    te.FillBindingSource(Me.indiceClausula, svalue)
                End If
                Dim e As New System.IO.StreamWriter(Me.nombreExportacion & ".csv", False, System.Text.Encoding.Default)
                Try
                    For Each drw As DataRowView In te.BindingSourceMy
                        Dim line As String = ""
                        For Each a In campos
                            line &= drw(Int32.Parse(a)) & ";"
                        Next
                        e.WriteLine(line)
                    Next
                    Return True
                Catch ex As Exception
                Finally
                    ' Closes the file on success and on failure, so the export file is never left
                    ' open.
                    e.Close()

                End Try
            Catch ex As Exception
            End Try
            Return False
        End Function

    End Class

End Class
