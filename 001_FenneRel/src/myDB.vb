Imports System.IO
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.ComponentModel

''' <summary>
''' Holds the whole configured database: a list of tabla objects, each with its own BindingSource,
''' plus export definitions, all read from a line-based config file in the constructor. Each table's
''' DataRowChange is forwarded as onDataRowCurrentChange, so one handler on this object hears every
''' table. A relation string can be built, read back and replayed: it records positioning, filters
''' and five free-text IO slots, and is applied again through relationSetRelations.
''' </summary>
Public Class myDB

    ''' <summary>
    ''' Shared, so one value serves every myDB instance and the Shared utilDateToStr, which
    ''' CheckValueFormat and getDefaultValues in every tabla call for dates. Each tabla also copies
    ''' the flag when it is built, so later changes through setIsAcces reach date formatting but not
    ''' the connection choice of tables that already exist.
    ''' </summary>
    Private Shared bAcces As Boolean = False
    ''' <summary>
    ''' In this class, the MySQL branch of comprobarSiBaseExiste opens a connection with
    ''' sPathBaseDatos, and the Access branch uses sCadenaConexion as the Jet data source.
    ''' </summary>
    Private sPathBaseDatos As String
    Private sCadenaConexion As String = ""
    Public Event onDataRowCurrentChange(snombre As String, pos As Integer)
    ''' <summary>
    ''' Order follows the "@" lines of the config file. Every integer table index used by this class
    ''' and by exportacion is a position in this list.
    ''' </summary>
    Public tablas As New List(Of tabla)
    Public listados As New List(Of exportacion)
    Public Errorconexion As Boolean = False

    ''' <summary>
    ''' Kept parallel to listacolumnasHuman: entry n of each list describes the same relation step,
    ''' and every add or remove touches both lists together.
    ''' </summary>
    Private listacolumnas As New List(Of String)
    Private listacolumnasHuman As New List(Of String)
    ''' <summary>
    ''' Stores IO slot 0, read by getCurrentValue(-1, 0). Slots 1 to 5 live in textos, at indexes 0
    ''' to 4.
    ''' </summary>
    Private stextoIO As Object = ""
    ''' <summary>
    ''' Needs five elements, because relationSetRelations writes indexes 0 to 4 and getCurrentValue
    ''' reads textos(scol - 1) for scol 1 to 5.
    ''' </summary>
    Private textos As String() = {"", "", "", "", ""}

    Sub New()
    End Sub

    ''' <summary>
    ''' Reads the config file from the application folder in code page 1252, one directive per line,
    ''' picked by its first character. Then it overlays descriptions, default clauses and grid
    ''' widths from the XML file. Any exception is rethrown as a new Exception whose message is the
    ''' text of the last line read, so a bad directive can be found in the file.
    ''' </summary>
    Sub New(sfileconfig As String)
        Dim linea As String = String.Empty
        Try
            Dim encoding As System.Text.Encoding = System.Text.Encoding.GetEncoding(1252)
            Dim sr As New StreamReader(My.Application.Info.DirectoryPath & "\" & sfileconfig, encoding)
            ' Index of the table that later "+" and "-" column lines attach to. It stays -1 until
            ' a table exists, so a column line before any "@" line makes Item(-1) throw.
            Dim index As Integer = -1
            While Not sr.EndOfStream
                linea = sr.ReadLine
                Select Case Left(linea, 1)
                    Case "["
                        ' A header containing "ACCESS" sets the flag to False, and any other "["
                        ' header sets it to True. The flag then decides which string field the
                        ' next "#" line fills and is also passed to every table built afterwards.
                        If linea.Contains("ACCESS") Then
                            bAcces = False
                        Else
                            bAcces = True
                        End If
                    Case "#"
                        ' With the flag True, the rest of the line becomes sCadenaConexion, the
                        ' Jet data source used by comprobarSiBaseExiste. With it False, the line
                        ' becomes sPathBaseDatos, the MySQL connection string.
                        If bAcces Then
                            sCadenaConexion = linea.Substring(1)
                            index = tablas.Count - 1
                        Else
                            sPathBaseDatos = linea.Substring(1)
                            bAcces = False
                        End If
                    Case "@"
                        ' The strings are passed by position, so sPathBaseDatos fills tabla's
                        ' sCadenaConexion parameter and sCadenaConexion fills spathBaseD. This
                        ' matches how each class uses them: tabla opens MySQL with its
                        ' sCadenaConexion and Access with its spathBaseDatos. Each table gets the
                        ' values current at this line.
                        Dim tablan As tabla = New tabla(linea, bAcces, sPathBaseDatos, sCadenaConexion)
                        AddHandler tablan.DataRowChange, AddressOf DataRowChange
                        tablas.Add(tablan)
                        index = tablas.Count - 1
                    Case "+"
                        ' "+" adds an ordinary column and "-" adds one flagged autonumerica, which
                        ' setCommandInsert leaves out. Column order here fixes every column index
                        ' used later, including the positional values arrays and the XML overlay.
                        tablas.Item(index).colunnas.Add(New tabla.colunna(linea))
                    Case "-"
                        tablas.Item(index).colunnas.Add(New tabla.colunna(linea, True))
                    Case "$"
                        ' An export resolves its table index against tablas right away, so a "$"
                        ' line must come after the "@" line of the table it names.
                        listados.Add(New exportacion(linea, tablas))
                End Select
            End While
            sr.Close()

            ' The XML name carries myLogic.prefijoConfig in front and is read from the application
            ' folder. A missing file is simply skipped, because loadBdfromXML returns False.
            Dim fichero = My.Application.Info.DirectoryPath & "\" & myLogic.prefijoConfig & "basedInfo.xml"
            loadBdfromXML(fichero)

        Catch ex As Exception
            Throw New Exception(linea)
        End Try
    End Sub

    Public Sub setIsAcces(ByVal isAc As Boolean)
        bAcces = isAc
    End Sub

    ''' <summary>
    ''' Returns an Integer status code. A MySQL open failure other than an unreachable host gives 3.
    ''' Otherwise the result is 1 when the first cell of the query result equals nameBDaComprobar,
    ''' and 0 when it does not. The Access branch and a caught exception fall off the end, which in
    ''' VB gives the default 0. Example: with nameBDaComprobar left empty and the host unreachable,
    ''' every fill fails quietly, nameBD stays "", and the result is 1.
    ''' </summary>
    Public Function comprobarSiBaseExiste(Optional ByVal CadenaSelect As String = "", Optional ByVal crearDataTable As Boolean = True, Optional ByVal nameBDaComprobar As String = "") As Integer
        Errorconexion = False

        Try
            If bAcces Then
                Dim cnnCadConexion = "Provider=Microsoft.jet.OLEDB.4.0;Data Source=" & sCadenaConexion
                Dim cnnConex As OleDbConnection
                Dim dsDatos As DataSet
                Dim dAdaptador As OleDbDataAdapter
                Dim cOleDbcommandbuilder As OleDbCommandBuilder
                cnnConex = New OleDbConnection(cnnCadConexion)
                cnnConex.Open()
                dsDatos = New DataSet()
                dAdaptador = New OleDbDataAdapter(CadenaSelect, cnnConex)
                cOleDbcommandbuilder = New OleDbCommandBuilder(dAdaptador)
                cOleDbcommandbuilder.QuotePrefix = "["
                cOleDbcommandbuilder.QuoteSuffix = "]"
                dAdaptador.MissingSchemaAction = MissingSchemaAction.AddWithKey
                ' The query is filled into a named DataSet table and then, when crearDataTable is
                ' set, run again into a standalone DataTable. Neither result is returned in the
                ' Access branch.
                dAdaptador.Fill(dsDatos, "consulta")
                If crearDataTable Then
                    Dim temtable As New DataTable
                    dAdaptador.Fill(temtable)
                End If
            Else
                ' False is converted to the Integer 0 by the function's return type.
                If CadenaSelect = "" Then Return False

                Dim mysqlConexion As MySqlConnection = Nothing

                Try
                    mysqlConexion = New MySqlConnection(sPathBaseDatos)
                Catch ex As Exception

                End Try
                Try
                    mysqlConexion.Open()
                Catch ex As Exception
                    ' Err.Description carries the message of the exception just caught. Only the
                    ' unreachable-host message jumps on to the fill code; every other open failure
                    ' returns 3.
                    If Err.Description.Contains("Unable to connect to any of the specified MySQL hosts") Then
                        GoTo seguimos
                    Else
                        Return 3
                    End If
                End Try

seguimos:
                Dim dsDatos As DataSet
                Dim dAdaptador As MySqlDataAdapter
                Dim cOleDbcommandbuilder As MySqlCommandBuilder

                dsDatos = New DataSet()
                dAdaptador = New MySqlDataAdapter(CadenaSelect, mysqlConexion)
                cOleDbcommandbuilder = New MySqlCommandBuilder(dAdaptador)

                Dim nameBD As String = ""
                dAdaptador.MissingSchemaAction = MissingSchemaAction.AddWithKey
                Try

                    dAdaptador.Fill(dsDatos, "consulta")

                Catch ex As Exception

                End Try
                Try
                    If crearDataTable Then
                        Dim temtable As New DataTable
                        dAdaptador.Fill(temtable)
                        ' Only cell (0,0) of the second fill is compared. An empty result throws
                        ' here, which leaves nameBD as "", so the comparison below then matches
                        ' only an empty nameBDaComprobar.
                        nameBD = temtable.Rows(0).Item(0).ToString
                    End If
                Catch ex As Exception

                End Try

                If nameBD = nameBDaComprobar Then Return 1

                Return 0

            End If

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Returns descriptive names in list order, so array index n is the table index that every
    ''' other method here expects.
    ''' </summary>
    Public Function getTablasList() As String()
        Dim result As New List(Of String)
        result.Clear()
        For Each tl As tabla In tablas
            result.Add(tl.descriptivo)
        Next
        Return result.ToArray
    End Function


    ''' <summary>
    ''' The Try wraps the whole loop, so an exception would skip the tables that come after it.
    ''' FillBindingSource catches its own errors and returns False, and this loop ignores that
    ''' result.
    ''' </summary>
    Public Sub resetAllTables()
        Try
            For Each tl As tabla In tablas
                tl.FillBindingSource()
            Next
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Forwards one table's row change, with that table's name and new position, to subscribers of
    ''' myDB.
    ''' </summary>
    Private Sub DataRowChange(stnombre As String, pos As Integer)
        RaiseEvent onDataRowCurrentChange(stnombre, pos)
    End Sub

    ''' <summary>
    ''' Formats a date as a query literal. In Access mode it is a month-first value wrapped in "#";
    ''' otherwise it is year-month-day. CheckValueFormat adds single quotes around either form.
    ''' </summary>
    Public Shared Function utilDateToStr(ByVal svalue As Date) As String
        If bAcces Then
            Return "#" & Format(svalue, "MM/dd/yyyy") & "#"
        Else
            Return Format(svalue, "yyyy-MM-dd")
        End If
    End Function
    ''' <summary>
    ''' Works on parallel arrays: for each n, table stabla(n) is positioned on the first row whose
    ''' column sclausule(n) equals svalue(n), or on its first row if no row matches. sclausule and
    ''' svalue need at least as many elements as stabla.
    ''' </summary>
    Public Sub whereIs(ByVal stabla As Int32(), ByVal sclausule As Integer(), ByVal svalue As String())
        For n As Integer = 0 To stabla.Count - 1
            tablas(stabla(n)).whereIs(stabla(n), sclausule(n), svalue(n))
        Next
    End Sub
    ''' <summary>
    ''' Reloads every table with all its rows. One failure does not stop the others; it only makes
    ''' the combined result False.
    ''' </summary>
    Public Function loadAllBindings() As Boolean
        Dim result As Boolean = True
        For n As Integer = 0 To tablas.Count - 1
            If Not tablas(n).FillBindingSource() Then result = False
        Next
        Return result
    End Function
    Public Function loadAllBindings(sond As Integer) As Boolean
        Return tablas(sond).FillBindingSource()
    End Function
    ''' <summary>
    ''' Each index has its own Try, so an out-of-range index is skipped without turning the result
    ''' False. Only a FillBindingSource that returns False does that.
    ''' </summary>
    Public Function loadAllBindings(sond As Integer()) As Boolean
        Dim result As Boolean = True
        For Each n In sond
            Try
                If Not tablas(n).FillBindingSource() Then result = False
            Catch ex As Exception

            End Try
        Next
        Return result
    End Function

    ''' <summary>
    ''' The existing filter is left in place, so the search runs over the filtered view of each
    ''' table. FindBindingSource handles its own errors by moving to the first row.
    ''' </summary>
    Public Sub setPosition(stabla As Int32(), scol As Integer(), svalue As String())
        For n As Integer = 0 To stabla.Count - 1
            Try
                tablas(stabla(n)).FindBindingSource(scol(n), svalue(n))
            Catch ex As Exception
                tablas(stabla(n)).BindingSourceMy.RemoveFilter()
                tablas(stabla(n)).BindingSourceMy.MoveFirst()
            End Try
        Next
    End Sub
    ''' <summary>
    ''' Clears the filter and goes to the first row by calling the BindingSource directly, so
    ''' tabla's DataRowChange, and therefore onDataRowCurrentChange, is not raised here.
    ''' </summary>
    Public Sub setPositionFirts(stabla As Int32())
        For n As Integer = 0 To stabla.Count - 1
            Try
                tablas(stabla(n)).BindingSourceMy.RemoveFilter()
                tablas(stabla(n)).BindingSourceMy.MoveFirst()
            Catch ex As Exception

            End Try
        Next
    End Sub
    Public Sub removeFilter(ByVal stabla As Int32())
        For n As Integer = 0 To stabla.Count - 1
            Try
                tablas(stabla(n)).BindingSourceMy.RemoveFilter()
            Catch ex As Exception

            End Try
        Next
    End Sub
    ''' <summary>
    ''' Table index -1 selects the IO text slots: column 0 is stextoIO and columns 1 to 5 are
    ''' textos(0) to textos(4). For example, getCurrentValue(-1, 3) returns textos(2). Any other
    ''' table index reads the current row of that table. A bad index or a missing current row
    ''' returns "".
    ''' </summary>
    Public Function getCurrentValue(ByVal stabla As Integer, scol As Integer) As String
        Try
            If stabla = -1 Then
                If scol = 0 Then
                    Return stextoIO
                Else
                    Return textos(scol - 1)
                End If
            Else
                Return tablas(stabla).getCurrentValue(scol)
            End If
        Catch ex As Exception

        End Try
        Return ""
    End Function
    Public Sub relationNew()
        listacolumnas.Clear()
        listacolumnasHuman.Clear()
    End Sub
    ''' <summary>
    ''' Records a positioning step. The machine form starts with "{" and separates fields with "}".
    ''' For example, table 2, column 1 and value A7 give "{filtro}2}1}A7". The readable form uses
    ''' the table's and the column's descriptive names. A value containing "{" or "}" would split
    ''' into extra fields when relationSetRelations reads it back.
    ''' </summary>
    Public Sub relationAddMovement(ByVal stable As Integer, ByVal scol As Integer, ByVal svalue As String)
        listacolumnas.Add("{filtro}" & stable & "}" & scol & "}" & svalue)
        listacolumnasHuman.Add("" & tablas.ElementAt(stable).descriptivo & " " & tablas.ElementAt(stable).getColNames.ElementAt(scol) & " = " & svalue)
    End Sub
    ''' <summary>
    ''' Same encoding as relationAddMovement, but tagged "filter". When the relation is replayed,
    ''' this becomes a BindingSource filter instead of just a position.
    ''' </summary>
    Public Sub relationAddFilter(ByVal stable As Integer, ByVal scol As Integer, ByVal svalue As String)
        listacolumnas.Add("{filter}" & stable & "}" & scol & "}" & svalue)
        listacolumnasHuman.Add("usar datos de " & tablas.ElementAt(stable).descriptivo & " " & tablas.ElementAt(stable).getColNames.ElementAt(scol) & " = " & svalue)
    End Sub
    ''' <summary>
    ''' Copies two cells of the chosen table's current row into a "{#}a}b" entry. A negative table
    ''' index adds nothing. A DBNull cell fails the String conversion, and the exception is
    ''' swallowed, so again nothing is added.
    ''' </summary>
    Public Sub relationAddDato(ByVal stable As Integer, ByVal pos0 As Integer, ByVal pos1 As Integer)
        Try
            If stable < 0 Then Return
            Dim dr As DataRowView = tablas.ElementAt(stable).BindingSourceMy.Current
            Dim dato0 As String = dr(pos0)
            Dim dato1 As String = dr(pos1)
            listacolumnas.Add("{#}" & dato0 & "}" & dato1)
            listacolumnasHuman.Add("dato {" & dato0 & "," & dato1 & "}")
        Catch ex As Exception

        End Try
    End Sub
    Public Sub relationAddDato(dato0 As String, dato1 As String)
        Try
            Dim dato12 As String = dato0
            Dim dato13 As String = dato1
            listacolumnas.Add("{#}" & dato12 & "}" & dato13)
            listacolumnasHuman.Add("dato {" & dato12 & "," & dato13 & "}")
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Removes the same position from both lists to keep them parallel. An out-of-range position
    ''' throws to the caller.
    ''' </summary>
    Public Sub relationRemoveAt(ByVal pos As Integer)
        listacolumnas.RemoveAt(pos)
        listacolumnasHuman.RemoveAt(pos)
    End Sub
    Public Function relationGetAllHumanRelation() As String()
        Return listacolumnasHuman.ToArray
    End Function
    ''' <summary>
    ''' Every entry, including the last, is followed by " y: ". For example, entries A and B give "A
    ''' y: B y: ". With no entries the text is "Ninguna Relación".
    ''' </summary>
    Public Function relationGetAllHumanRelationOnlyOneString() As String
        Dim result As String = String.Empty
        For Each rel As String In listacolumnasHuman
            result = result & rel & " y: "
        Next
        If String.IsNullOrEmpty(result) Then result = "Ninguna Relación"
        Return result
    End Function
    ''' <summary>
    ''' Entries are joined with no separator, because each one already starts with "{". An empty
    ''' list gives "".
    ''' </summary>
    Public Function relationGetAllMachineRelation() As String

        Dim result As String = String.Empty
        Try
            If Not listacolumnas.Count = 0 Then
                For Each rel As String In listacolumnas
                    result = result & rel
                Next
            End If
            If Not String.IsNullOrEmpty(result) Then
                Return result
            End If

        Catch ex As Exception

        End Try
        Return ""
    End Function


    ''' <summary>
    ''' Reads the relation string stored in column sproperty of the given row and returns the two
    ''' fields of its first "#" entry. For example, "{filtro}2}1}A7{#}X}Y" splits on "{" into "",
    ''' "filtro}2}1}A7" and "#}X}Y", so the result is {"X", "Y"}. A missing column, a null value or
    ''' no "#" entry gives {"", ""}.
    ''' </summary>
    Public Function relationGetSaveDataFromRelations(ByVal dr As DataRowView, ByVal sproperty As String) As String()
        Try
            Dim atext As String() = {"", ""}
            Dim sDato As String = dr(sproperty)
            Dim adatos As String() = sDato.Split("{")
            For Each sd As String In adatos
                If sd.StartsWith("#") Then
                    Dim adatoindividual As String() = sd.Split("}")
                    atext(0) = adatoindividual(1)
                    atext(1) = adatoindividual(2)
                    Return atext
                End If
            Next
        Catch ex As Exception

        End Try
        Return {"", ""}
    End Function
    ''' <summary>
    ''' The getter hands out the textos array itself, so a caller's writes to it change the IO slots
    ''' directly. A value set here must still have five elements for relationSetRelations to work.
    ''' </summary>
    Property TextoIO() As String()
        Get
            Return textos
        End Get
        Set(value As String())
            textos = value
        End Set
    End Property

    Public Sub setMatriIO(ByVal svalue As String)
        stextoIO = svalue
    End Sub
    ''' <summary>
    ''' Rebuilds the relation lists from a stored string and, when apply is true, also replays it on
    ''' the tables. An optional leading "@" is dropped. Both lists and textos are cleared first, but
    ''' stextoIO is not. A malformed number in an entry throws past the inner Try, so the entries
    ''' after it are not processed.
    ''' </summary>
    Public Sub relationSetRelations(sreg As String, apply As Boolean)
        Try
            If String.IsNullOrEmpty(sreg) Then Return
            If sreg.ElementAt(0) = "@" Then sreg = sreg.Substring(1)
            Dim aregs As String() = sreg.Split("{")
            listacolumnasHuman.Clear()
            listacolumnas.Clear()
            textos(0) = ""
            textos(1) = ""
            textos(2) = ""
            textos(3) = ""
            textos(4) = ""
            For Each st As String In aregs
                If Not String.IsNullOrEmpty(st) Then
                    Dim aRegfiltro As String() = st.Split("}")
                    ' A "#" entry is only recorded. Every other entry must carry a kind, a table
                    ' index, a column index and a value.
                    If aRegfiltro(0) = "#" Then
                        relationAddDato(aRegfiltro(1), aRegfiltro(2))
                    Else
                        Dim ntabla As Integer = Integer.Parse(aRegfiltro(1))
                        Dim ncol As Integer = Integer.Parse(aRegfiltro(2))
                        Dim svalue As String = aRegfiltro(3)
                        Try
                            If ntabla >= 0 Then
                                ' The table's filter is cleared before either kind of step. A
                                ' second step on the same table therefore replaces an earlier
                                ' filter rather than narrowing it.
                                tablas.Item(ntabla).BindingSourceMy.RemoveFilter()
                                Select Case aRegfiltro(0)
                                    Case "filtro"
                                        ' The string fields convert implicitly to the Integer
                                        ' parameters, and the step is recorded again in both
                                        ' lists.
                                        relationAddMovement(aRegfiltro(1), aRegfiltro(2), aRegfiltro(3))
                                        If apply Then

                                            Dim npos = tablas(ntabla).BindingSourceMy.Find(tablas(ntabla).colunnas(ncol).nombre, svalue)
                                            ' A match at row 0 falls into MoveFirst, which lands
                                            ' on that same row. A missing match, where Find gives
                                            ' -1, also goes to the first row.
                                            If npos > 0 Then
                                                tablas(ntabla).BindingSourceMy.Position = npos
                                            Else
                                                tablas(ntabla).BindingSourceMy.MoveFirst()
                                            End If
                                        End If
                                    Case "filter"
                                        relationAddFilter(aRegfiltro(1), aRegfiltro(2), aRegfiltro(3))
                                        If apply Then
                                            ' If the filter leaves no rows, it is removed again so
                                            ' the table is never left showing an empty view.
                                            tablas(ntabla).FilterBindingSourceAdd(ncol, svalue)
                                            If tablas(ntabla).BindingSourceMy.Count <= 0 Then
                                                tablas(ntabla).FilterBindingSourceRemove()
                                                tablas(ntabla).BindingSourceMy.MoveFirst()
                                            End If
                                        End If
                                End Select
                            Else
                                ' A negative table index addresses the IO slots: column 0 goes to
                                ' stextoIO and columns 1 to 5 go to textos. These steps are not
                                ' added back to the relation lists.
                                Select Case ncol
                                    Case 0
                                        stextoIO = svalue
                                    Case 1 To 5
                                        textos(ncol - 1) = svalue
                                End Select
                            End If
                        Catch ex As Exception

                        End Try

                    End If
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    Public Function utilidadDateToStr(ByVal svalue As Date) As String
        If bAcces Then
            Return "#" & Format(svalue, "MM/dd/yyyy") & "#"
        Else
            Return Format(svalue, "yyyy-MM-dd")
        End If
    End Function


    ''' <summary>
    ''' Overlays display data on tables that already exist, matching both tables and columns by
    ''' position in the order written in the file. A missing file gives False. A file with more
    ''' entries than tables or columns throws and returns False, but the values applied before that
    ''' point stay.
    ''' </summary>
    Public Function loadBdfromXML(ByVal sfile As String) As Boolean
        Try

            If Not File.Exists(sfile) Then Return False

            Dim doc As XElement = XElement.Load(sfile)
            Dim ntabla As Integer = 0
            For Each xel As XElement In doc.Elements("tabla")
                tablas.Item(ntabla).descriptivo = xel.Attribute("desc").Value
                tablas.Item(ntabla).indiceDefecto = CInt(xel.Attribute("defclause").Value)
                Dim ncol As Integer = 0
                For Each xe As XElement In xel.Elements("documento")
                    tablas.Item(ntabla).colunnas(ncol).descriptivo = xe.Attribute("desc").Value
                    tablas.Item(ntabla).colunnas(ncol).withGrid = CInt(xe.Attribute("width").Value)
                    ncol += 1
                Next
                ntabla += 1
            Next
            Return True
        Catch ex As Exception

        End Try
        Return False
    End Function

    ''' <summary>
    ''' Writes the overlay format that loadBdfromXML reads: one "tabla" element per table and one
    ''' "documento" element per column. The relative name "basedInfo.xml" resolves against the
    ''' process's current directory and has no prefijoConfig prefix, unlike the path the constructor
    ''' reads. It finishes with a message box, so it must run on the UI thread.
    ''' </summary>
    Public Sub saveDBinXML()
        Dim doc As New XElement("tablas")
        doc.Add(New XComment(" primer valor descriptivo secen valor ascendente y n° de columnas que indica"))
        For Each tl As tabla In tablas
            Dim xe As New XElement("tabla")
            xe.Add(New XAttribute("desc", tl.descriptivo))
            xe.Add(New XAttribute("defclause", tl.indiceDefecto))
            For Each col As tabla.colunna In tl.colunnas
                Dim xecol As New XElement("documento")
                xecol.Add(New XAttribute("desc", col.descriptivo))
                xecol.Add(New XAttribute("width", col.withGrid))
                xe.Add(xecol)
            Next
            doc.Add(xe)
        Next
        doc.Save("basedInfo.xml")
        MessageBox.Show("Escrito con éxito", "Escribiendo Base de Datos xml", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    ''' <summary>
    ''' One configured table. It builds SQL from its column definitions, loads query results into
    ''' dt, and exposes them through BindingSourceMy. Every load or move raises DataRowChange with
    ''' the table name and the new position. Each query opens a fresh connection that closeconex
    ''' must close afterwards.
    ''' </summary>
    Public Class tabla


        ''' <summary>
        ''' Copied from the constructor argument. True selects the Jet/Access path (spathBaseDatos)
        ''' and False selects MySQL (sCadenaConexion).
        ''' </summary>
        Private bAcces As Boolean
        Private sCadenaConexion As String
        Private spathBaseDatos As String
        Public Event DataRowChange(stnombre As String, pos As Integer)
        Public nombre As String
        Public descriptivo As String
        ''' <summary>
        ''' Column order defines every integer column index and the positional layout of every
        ''' values array that the command builders take.
        ''' </summary>
        Public colunnas As List(Of colunna)
        Public indiceDefecto As Integer
        Public idTabla As Integer
        Friend connectionMysql As MySqlConnection
        Friend comandoMysql As MySqlCommand
        Friend dread As MySqlDataReader
        Friend com_mysql_cnnConex As MySqlConnection
        Friend com_mysql_dAdaptador As MySqlDataAdapter
        Friend com_mysql_cOleDbcommandbuilder As MySqlCommandBuilder
        Public ACCEScnnConex As OleDbConnection
        Public ACCEScomand As OleDbCommand
        Friend cnnConex As OleDbConnection
        Friend dAdaptador As OleDbDataAdapter
        Friend cOleDbcommandbuilder As OleDbCommandBuilder
        ''' <summary>
        ''' Replaced by each openRowWithcommand call. The previous table stays bound to
        ''' BindingSourceMy until a Fill method rebinds it.
        ''' </summary>
        Friend dt As DataTable
        Friend ds As DataSet
        Public BindingSourceMy As BindingSource
        Friend drw As DataRowView
        Private stream As StreamReader

        ''' <summary>
        ''' Each tabla owns one worker, one progress form and one stream for the CSV import. They
        ''' are all created in the constructor and used by buttonImport and the worker handlers.
        ''' </summary>
        Private WithEvents bgwimport As BackgroundWorker
        Private bform As Form

        Public Sub New(ByVal sline As String, ByVal sAcces As Boolean, ByVal sCadenaConexion As String, ByVal spathBaseD As String)
            colunnas = New List(Of colunna)
            BindingSourceMy = New BindingSource
            stream = Nothing
            bgwimport = New BackgroundWorker
            bform = New Form

            bAcces = sAcces
            Me.sCadenaConexion = sCadenaConexion
            Me.spathBaseDatos = spathBaseD
            sline = sline.Substring(1)
            Dim saline As String() = sline.Split(";")
            nombre = saline(0)
            descriptivo = saline(1)
            idTabla = CInt(saline(2))
            Try
                indiceDefecto = CInt(saline(3))
            Catch ex As Exception
                indiceDefecto = 0
            End Try
        End Sub
        ''' <summary>
        ''' Builds the INSERT from the positional values array, skipping autonumeric columns in both
        ''' the column list and the values. For example, with columns id (autonumeric), nom
        ''' (varchar) and n (int) and values {"0","a","3,5"}, it builds "insert into t (nom,n)
        ''' values ('a',3.5)". The table needs at least one non-autonumeric column, since the
        ''' trailing-comma trim relies on finding a comma.
        ''' </summary>
        Public Function setCommandInsert(ByVal values As String()) As Boolean
            Dim command As String = "insert into " & nombre & " ("
            For Each col As colunna In colunnas
                If Not col.autonumerica Then
                    command = command & "" & col.nombre & ","
                End If
            Next
            command = command.Substring(0, command.LastIndexOf(","))
            command = command & ") values ("
            For n As Integer = 0 To colunnas.Count - 1
                If Not colunnas.ElementAt(n).autonumerica Then
                    command = command & "" & CheckValueFormat(values.ElementAt(n), colunnas.Item(n).tipo) & ","
                End If
            Next
            command = command.Substring(0, command.LastIndexOf(","))
            command = command & ")"
            Return ejecutarOrden(command)
        End Function
        ''' <summary>
        ''' Sets every column, including the key and autonumeric ones, from the positional values,
        ''' and matches rows on column wherecol using its own value. For example, values {"5","x"}
        ''' with wherecol 0 give "update t set id = 5,nom = 'x' Where id = 5".
        ''' </summary>
        Public Function setCommandUpdate(ByVal values As String(), ByVal wherecol As Integer) As Boolean
            Dim command As String = "update " & nombre & " set "
            For n As Integer = 0 To colunnas.Count - 1
                command = command & "" & colunnas.Item(n).nombre & " = " & CheckValueFormat(values.ElementAt(n), colunnas.Item(n).tipo) & ","
            Next
            command = command.Substring(0, command.LastIndexOf(","))
            command = command & " Where " & colunnas.Item(wherecol).nombre & " = " & CheckValueFormat(values(wherecol), colunnas.Item(wherecol).tipo)
            Return ejecutarOrden(command)
        End Function
        ''' <summary>
        ''' Looks the key column up by its database name. An unknown name returns False without
        ''' running anything.
        ''' </summary>
        Public Function setCommandUpdate(ByVal values As String(), ByVal wherecolstring As String) As Boolean
            Dim index As Integer = CheckNamesCol(wherecolstring)
            If index >= 0 Then
                Return setCommandUpdate(values, index)
            Else
                Return False
            End If
        End Function
        Public Function setCommandDelete(ByVal svalue As String, ByVal wherecol As Integer) As Boolean
            Dim commandoDelete As String = "delete from " & nombre & " Where "
            commandoDelete = commandoDelete & "" & colunnas.Item(wherecol).nombre & " = " & CheckValueFormat(svalue, colunnas.Item(wherecol).tipo)
            Return ejecutarOrden(commandoDelete)
        End Function
        Public Function setCommandDelete(ByVal svalue As String, ByVal wherecolname As String) As Boolean
            Dim index As Integer = CheckNamesCol(wherecolname)
            If index >= 0 Then
                Return setCommandDelete(svalue, index)
            Else
                Return False
            End If
        End Function

        ''' <summary>
        ''' Returns the column's maximum plus one. For example, a maximum of 41 gives 42. A DBNull
        ''' maximum, as on an empty table, fails the String conversion and gives 1; so does any
        ''' other failure.
        ''' </summary>
        Public Function getMaxValue(ByVal colindex As Integer) As Integer
            Try
                Dim ssql As String = ""
                ssql = "select max(" & colunnas.Item(colindex).nombre & ") as maxim from " & nombre

                openRowWithcommand(ssql, True)

                Dim maxim As String = ds.Tables.Item(0).Rows(0).Item("maxim")
                Try
                    'cerrar
                    closeconex()
                Catch ex As Exception
                End Try
                Return (Integer.Parse(maxim) + 1).ToString
            Catch ex As Exception
            End Try
            Return 1
        End Function

        ''' <summary>
        ''' Same as the index overload, but the name is inserted into the SQL text as given, so it
        ''' may also be an expression.
        ''' </summary>
        Public Function getMaxValue(ByVal colname As String) As Integer
            Try
                Dim ssql As String = ""
                ssql = "select max(" & colname & ") as maxim from " & nombre

                openRowWithcommand(ssql, True)

                Dim maxim As String = ds.Tables.Item(0).Rows(0).Item("maxim")
                Try
                    'cerrar
                    closeconex()
                Catch ex As Exception

                End Try
                Return (Integer.Parse(maxim) + 1).ToString
            Catch ex As Exception
            End Try
            Return 1
        End Function

        ''' <summary>
        ''' The UPDATE goes through openRowWithcommand, which runs the statement once to fill ds and
        ''' again to fill dt. Because the statement sets a fixed value, running it twice leaves the
        ''' same result.
        ''' </summary>
        Public Function updateContador(ByVal cont As Integer, idEmpresa As Integer) As Boolean
            Try
                Dim ssql As String = ""
                ssql = "update contador set valor = " & cont & " where idEmpresa = " & idEmpresa
                openRowWithcommand(ssql, True)
                closeconex()
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Returns the stored counter as it is, without the plus one that getMaxValue adds. No
        ''' matching row or any failure gives 0.
        ''' </summary>
        Public Function getContadorEmpresa(ByVal idEmpresa As Integer) As Integer
            Try
                Dim ssql As String = ""
                ssql = "select valor as maxim from contador where idEmpresa = " & idEmpresa
                openRowWithcommand(ssql, True)
                Dim maxim As String = ds.Tables.Item(0).Rows(0).Item(0)
                Try
                    'cerrar
                    closeconex()
                Catch ex As Exception
                End Try
                Return (Integer.Parse(maxim)).ToString
            Catch ex As Exception
            End Try
            Return 0
        End Function

        ''' <summary>
        ''' A clause column whose type contains "varchar" is compared with LIKE, with single quotes
        ''' doubled and no wildcard added, so only the exact text (or a pattern the caller writes)
        ''' matches. Any other type uses "=" with the raw value.
        ''' </summary>
        Public Function getMaxValueWhere(ByVal colindex As Integer, ByVal clausule As Integer, ByVal value As String) As Integer
            Try
                Dim ssql As String = ""
                If colunnas(clausule).tipo.Contains("varchar") Then
                    ssql = "select max(" & colunnas.Item(colindex).nombre & ") as maxim from " & nombre & " Where " & colunnas.Item(clausule).nombre & " like '" & Replace(value, "'", "''") & "'"
                Else
                    ssql = "select max(" & colunnas.Item(colindex).nombre & ") as maxim from " & nombre & " Where " & colunnas.Item(clausule).nombre & " = " & value
                End If
                openRowWithcommand(ssql, True)
                Dim maxim As String = ds.Tables.Item(0).Rows(0).Item("maxim")
                Try
                    'cerrar
                    closeconex()
                Catch ex As Exception
                End Try
                Return (Integer.Parse(maxim) + 1).ToString
            Catch ex As Exception
            End Try
            Return 1
        End Function

        ''' <summary>
        ''' Closes whatever connection openRowWithcommand or ejecutarOrden left open for the current
        ''' mode. In Access mode it expects cnnConex to have been opened by openRowWithcommand.
        ''' </summary>
        Private Sub closeconex()
            If bAcces Then
                cnnConex.Close()
                cnnConex.Dispose()
            Else
                If Not connectionMysql Is Nothing Then connectionMysql.Close()
                If Not com_mysql_cnnConex Is Nothing Then com_mysql_cnnConex.Close()
            End If
        End Sub

        ''' <summary>
        ''' Reloads all rows, binds the new dt, moves to the first row and raises DataRowChange. The
        ''' connection is closed before binding because dt is already filled and needs no
        ''' connection. Any failure returns False and leaves the old data bound.
        ''' </summary>
        Public Function FillBindingSource() As Boolean
            Try
                Try
                    Dim sorden As String = ""
                    sorden = "select * from " & nombre
                    openRowWithcommand(sorden, True)
                    closeconex()
                    BindingSourceMy.DataSource = dt
                    BindingSourceMy.MoveFirst()
                    drw = BindingSourceMy.Current
                    RaiseEvent DataRowChange(nombre, BindingSourceMy.Position)
                    Return True
                Catch ex As Exception
                    ' aquí va a entrar si hay un error
                End Try
            Finally

            End Try
            Return False
        End Function

        ''' <summary>
        ''' Same load sequence, but it runs any SQL text the caller supplies. exportacion uses it
        ''' for custom export statements.
        ''' </summary>
        Public Sub FillbyOrden(s As String)
            Try
                openRowWithcommand(s, True)
                BindingSourceMy.DataSource = dt
                closeconex()
                BindingSourceMy.MoveFirst()
                drw = BindingSourceMy.Current
                RaiseEvent DataRowChange(nombre, BindingSourceMy.Position)
            Catch ex As Exception
            End Try
        End Sub
        ''' <summary>
        ''' The WHERE comes from checkWhereMore, so a varchar column matches by prefix: for example,
        ''' "ab" becomes " Where col like 'ab%'". A type it does not handle yields Nothing, and the
        ''' query then loads every row.
        ''' </summary>
        Public Sub FillBindingSource(ByVal clauseindex As Integer, ByVal value As String)
            Try
                Dim orden As String = ""
                orden = "select * from " & nombre & checkWhereMore(clauseindex, value)
                openRowWithcommand(orden, True)
                BindingSourceMy.DataSource = dt
                closeconex()
                BindingSourceMy.MoveFirst()
                drw = BindingSourceMy.Current
                RaiseEvent DataRowChange(nombre, BindingSourceMy.Position)
            Catch ex As Exception
            End Try
        End Sub
        ''' <summary>
        ''' Both arrays are read in parallel, with clause indexes given as numeric strings. The
        ''' first clause matches varchar exactly, with no wildcard, while later clauses from
        ''' setWherelikeMore match varchar by prefix and end with ";". For example, two clauses give
        ''' "select * from t where a = 1 and b like 'x%';".
        ''' </summary>
        Public Sub FillBindingSource(ByVal clauseindex As String(), ByVal value As String())
            Try
                Dim orden As String = ""
                Dim n As Integer
                For n = 0 To clauseindex.Count - 1
                    If n = 0 Then
                        If colunnas.Item(CInt(clauseindex.ElementAt(n))).tipo = "varchar" Then
                            orden = "select * from " & nombre & " where " & colunnas.Item(CInt(clauseindex.ElementAt(n))).nombre & " like '" & Replace(value.ElementAt(n), "'", "''") & "'"
                        Else
                            orden = "select * from " & nombre & " where " & colunnas.Item(CInt(clauseindex.ElementAt(n))).nombre & " = " & value.ElementAt(n)
                        End If
                    Else
                        orden = orden & "" & setWherelikeMore(Integer.Parse(clauseindex(n)), value(n))
                    End If
                Next
                openRowWithcommand(orden, True)
                BindingSourceMy.DataSource = dt
                closeconex()
                BindingSourceMy.MoveFirst()
                drw = BindingSourceMy.Current
                RaiseEvent DataRowChange(nombre, BindingSourceMy.Position)
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' Moves to the first row where the named column equals value. If Find throws, for example
        ''' on a bad column index, it goes to the first row instead. The event is raised either way.
        ''' </summary>
        Public Sub FindBindingSource(ByVal clauseindex As Integer, ByVal value As String)
            Try
                Dim nsel As Integer
                Try
                    nsel = BindingSourceMy.Find(colunnas.Item(clauseindex).nombre, value)
                    BindingSourceMy.Position = nsel
                Catch ex As Exception
                    BindingSourceMy.MoveFirst()
                End Try
                drw = BindingSourceMy.Current
                RaiseEvent DataRowChange(nombre, BindingSourceMy.Position)
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' Selects only the configured columns. For lobNo and int the range is built with &gt;= and
        ''' &lt;=. For varchar it uses BETWEEN with the bounds inserted as given, so the caller
        ''' supplies the quotes, for example "'a'" and "'m'".
        ''' </summary>
        Public Sub FillBindingSourceBetween(ByVal clauseindex As Integer, ByVal valuemin As String, ByVal valuemax As String)
            Try
                Dim orden As String = ""
                orden = "select " & createCamps() & " from " & nombre & checkWhereBetween(clauseindex, valuemin, valuemax)
                openRowWithcommand(orden, True)
                BindingSourceMy.DataSource = dt
                closeconex()
                BindingSourceMy.MoveFirst()
                drw = BindingSourceMy.Current
                RaiseEvent DataRowChange(nombre, BindingSourceMy.Position)
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' An empty clause array delegates to the plain range load. Otherwise each extra clause
        ''' from checkWhereMore(Integer(), String()) is appended after the range.
        ''' </summary>
        Public Sub FillBindingSourceBetweenAnd(ByVal clauseindex As Integer, ByVal valuemin As String, ByVal valuemax As String, ByVal clausesindex As Integer(), ByVal values As String())
            Try
                Dim orden As String = ""
                If clausesindex.Length = 0 Then
                    FillBindingSourceBetween(clauseindex, valuemin, valuemax)
                    Return
                End If
                orden = "select " & createCamps() & " from " & nombre & checkWhereBetween(clauseindex, valuemin, valuemax, clausesindex, values)
                openRowWithcommand(orden, True)
                BindingSourceMy.DataSource = dt
                closeconex()
                BindingSourceMy.MoveFirst()
                drw = BindingSourceMy.Current
                RaiseEvent DataRowChange(nombre, BindingSourceMy.Position)
            Catch ex As Exception
            End Try
        End Sub
        ''' <summary>
        ''' Adds one more condition: "=" for numeric types, or a prefix LIKE for varchar. A type
        ''' pair that checkWhereBetween does not handle yields Nothing, and the query then loads
        ''' every row.
        ''' </summary>
        Public Sub FillBindingSourceBetweenAnd(ByVal clauseindex As Integer, ByVal valuemin As String, ByVal valuemax As String, ByVal clauseindex2 As Integer, ByVal value2 As String)
            Try
                Dim orden As String = ""
                orden = "select " & createCamps() & " from " & nombre & checkWhereBetween(clauseindex, valuemin, valuemax, clauseindex2, value2)
                openRowWithcommand(orden, True)
                BindingSourceMy.DataSource = dt
                closeconex()
                BindingSourceMy.MoveFirst()
                drw = BindingSourceMy.Current
                RaiseEvent DataRowChange(nombre, BindingSourceMy.Position)
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' Returns the matched position, or -1 when there is no match or Find throws. In both of
        ''' those cases the table is moved to its first row.
        ''' </summary>
        Public Function whereIs(ByVal indTab As Integer, ByVal clauseindex As Integer, ByVal value As String) As Integer
            Dim nsel As Integer
            Try
                nsel = BindingSourceMy.Find(colunnas(clauseindex).nombre, value)
                If nsel >= 0 Then
                    BindingSourceMy.Position = nsel
                Else
                    BindingSourceMy.MoveFirst()
                End If
                Return nsel
            Catch ex As Exception
                BindingSourceMy.MoveFirst()
                Return -1
            End Try
        End Function

        ''' <summary>
        ''' Joins the column names with ", " and then drops the first character. For example,
        ''' columns a and b give " a, b", with a harmless leading space.
        ''' </summary>
        Private Function createCamps() As String
            Dim resul As String = ""
            For Each col As colunna In colunnas
                resul = resul & ", " & col.nombre
            Next
            resul = Mid(resul, 2)
            Return resul
        End Function
        ''' <summary>
        ''' Copies the current row cell by cell, replaces column icol, and updates with column 0 as
        ''' the key. If icol is 0, the WHERE uses the new value rather than the stored one. A DBNull
        ''' cell fails CStr and returns False.
        ''' </summary>
        Public Function saveCurrentReg(ByVal icol As Integer, ByVal newvalue As String) As Boolean
            Try
                Dim newvalues As New List(Of String)
                Dim drw As DataRowView = BindingSourceMy.Current
                newvalues.Clear()
                For n As Integer = 0 To colunnas.Count - 1
                    newvalues.Add(CStr(drw(n)))
                Next
                newvalues(icol) = newvalue
                Return setCommandUpdate(newvalues.ToArray, 0)

            Catch ex As Exception
            End Try
            Return False
        End Function

        Public Function getCurrentTable() As DataTable
            Return dt
        End Function

        ''' <summary>
        ''' Reads cells by database column name. The first failure stops the loop, so a partial list
        ''' can come back.
        ''' </summary>
        Public Function getListFromCurrentRow() As List(Of String)
            Dim result As New List(Of String)
            Try
                For Each col As colunna In colunnas
                    result.Add(CStr(BindingSourceMy.Current(col.nombre)))
                Next
            Catch ex As Exception

            End Try
            Return result
        End Function
        ''' <summary>
        ''' Expects the grid's columns in the same order as colunnas. A width of zero or less hides
        ''' the column. A grid with fewer columns throws at the first missing one, leaving the rest
        ''' unchanged.
        ''' </summary>
        Public Sub ArreglarElGrid(ByVal dg As DataGridView)
            Try
                For n As Integer = 0 To colunnas.Count - 1
                    dg.Columns(n).HeaderText = colunnas(n).descriptivo
                    dg.Columns(n).Width = colunnas(n).withGrid
                    dg.Columns(n).HeaderText = colunnas(n).descriptivo
                    dg.Columns(n).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    If colunnas(n).withGrid > 0 Then
                        dg.Columns(n).Visible = True
                    Else
                        dg.Columns(n).Visible = False
                    End If
                Next
            Catch ex As Exception
            End Try
        End Sub

        Public Sub ArreglarElGrid(ByVal dg As DataGridView, ByVal sinDescriptivo As Boolean)
            Try
                For n As Integer = 0 To colunnas.Count - 1

                    dg.Columns(n).Width = colunnas(n).withGrid
                    dg.Columns(n).HeaderText = colunnas(n).descriptivo
                    dg.Columns(n).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    If colunnas(n).withGrid > 0 Then
                        dg.Columns(n).Visible = True
                    Else
                        dg.Columns(n).Visible = False
                    End If
                Next
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' The same index n selects both the control in sObject and the row cell, so the control
        ''' array must be laid out by column position.
        ''' </summary>
        Public Sub getCurrentValuesToObjects(ByVal sObject As System.Windows.Forms.Control(), ByVal sColIndex As Integer())
            Try
                Dim drow As DataRowView = BindingSourceMy.Current
                For Each n As Integer In sColIndex
                    sObject(n).Text = drow(n).ToString
                Next
            Catch ex As Exception

            End Try
        End Sub

        Public Function getCurrentValue(ByVal scol As Integer) As String
            Try
                Dim drow As DataRowView = BindingSourceMy.Current
                Return drow(scol).ToString()
            Catch ex As Exception

            End Try
            Return ""
        End Function

        Public Function getCurrentValue(ByVal scolname As String) As String
            Try
                Dim drow As DataRowView = BindingSourceMy.Current
                Return drow(scolname).ToString()
            Catch ex As Exception

            End Try
            Return ""
        End Function
        ''' <summary>
        ''' Sets the BindingSource filter, replacing any earlier one. The text is a DataView
        ''' row-filter expression evaluated on the loaded rows, not SQL sent to the server. Varchar
        ''' columns match by prefix with the value inserted unescaped; other types compare with "=".
        ''' </summary>
        Public Sub FilterBindingSourceAdd(ByVal clauseindex As Integer, ByVal value As String)
            Try
                Dim sFilter As String = ""
                If colunnas.Item(clauseindex).tipo = "varchar" Then
                    sFilter = colunnas.Item(clauseindex).nombre & " like '" & value & "%" & "'"
                Else
                    sFilter = colunnas.Item(clauseindex).nombre & " = " & value
                End If
                BindingSourceMy.Filter = sFilter
                BindingSourceMy.MoveFirst()
                drw = BindingSourceMy.Current
                RaiseEvent DataRowChange(nombre, BindingSourceMy.Position)
            Catch ex As Exception
            End Try
        End Sub

        Public Sub FilterBindingSourceRemove()
            Try
                BindingSourceMy.RemoveFilter()
                BindingSourceMy.MoveFirst()
                drw = BindingSourceMy.Current
                RaiseEvent DataRowChange(nombre, BindingSourceMy.Position)
            Catch ex As Exception

            End Try
        End Sub

        ''' <summary>
        ''' lobNo and int compare with "=" and the raw value. Varchar doubles single quotes and
        ''' appends "%" for a prefix match. Any other type returns Nothing.
        ''' </summary>
        Private Function checkWhereMore(ByVal clausule As Integer, ByVal value As String) As String
            Dim tipo As String = colunnas.Item(clausule).tipo
            Select Case tipo
                Case "lobNo"
                    Return " Where " & colunnas.Item(clausule).nombre & " = " & value
                Case "int"
                    Return " Where " & colunnas.Item(clausule).nombre & " = " & value
                Case "varchar"
                    Return " Where " & colunnas.Item(clausule).nombre & " like '" & Replace(value, "'", "''") & "%" & "'"
                Case Else
                    Return Nothing
            End Select
        End Function

        ''' <summary>
        ''' Numeric types build an inclusive &gt;= and &lt;= range. Varchar uses BETWEEN with the
        ''' bounds inserted unquoted.
        ''' </summary>
        Private Function checkWhereBetween(ByVal clausule As Integer, ByVal valuemin As String, ByVal valuemax As String) As String
            Dim tipo As String = colunnas.Item(clausule).tipo
            Select Case tipo
                Case "lobNo"
                    Return " where " & colunnas.Item(clausule).nombre & " >= " & valuemin & " and " & colunnas.Item(clausule).nombre & " <= " & valuemax
                Case "int"
                    Return " where " & colunnas.Item(clausule).nombre & " >= " & valuemin & " and " & colunnas.Item(clausule).nombre & " <= " & valuemax
                Case "varchar"
                    Return " where " & colunnas.Item(clausule).nombre & " between " & valuemin & " and " & valuemax
                Case Else
                    Return Nothing
            End Select
        End Function

        ''' <summary>
        ''' The outer Select picks the range form from the first column's type and the inner Select
        ''' picks the condition from the second column's type. Combinations it does not list reach
        ''' the final Return Nothing.
        ''' </summary>
        Private Function checkWhereBetween(ByVal clausule As Integer, ByVal valuemin As String, ByVal valuemax As String, ByVal clausule2 As Integer, ByVal value2 As String) As String

            Dim tipo As String = colunnas.Item(clausule).tipo
            Select Case tipo
                Case "lobNo"
                    Dim tipo2 As String = colunnas.Item(clausule2).tipo
                    Select Case tipo2
                        Case "lobNo"
                            Return " where " & colunnas.Item(clausule).nombre & " >= " & valuemin & " and " & colunnas.Item(clausule).nombre & " <= " & valuemax & " and " & colunnas.Item(clausule2).nombre & " = " & value2 & ""
                        Case "int"
                            Return " where " & colunnas.Item(clausule).nombre & " >= " & valuemin & " and " & colunnas.Item(clausule).nombre & " <= " & valuemax & " and " & colunnas.Item(clausule2).nombre & " = " & value2 & ""
                        Case "varchar"
                            Return " where " & colunnas.Item(clausule).nombre & " >= " & valuemin & " and " & colunnas.Item(clausule).nombre & " <= " & valuemax & " and " & colunnas.Item(clausule2).nombre & " like '" & value2 & "%" & "'"
                    End Select
                Case "int"
                    Dim tipo2 As String = colunnas.Item(clausule2).tipo
                    Select Case tipo2
                        Case "lobNo"
                            Return " where " & colunnas.Item(clausule).nombre & " >= " & valuemin & " and " & colunnas.Item(clausule).nombre & " <= " & valuemax & " and " & colunnas.Item(clausule2).nombre & " = " & value2 & ""
                        Case "int"
                            Return " where " & colunnas.Item(clausule).nombre & " >= " & valuemin & " and " & colunnas.Item(clausule).nombre & " <= " & valuemax & " and " & colunnas.Item(clausule2).nombre & " = " & value2 & ""
                        Case "varchar"
                            Return " where " & colunnas.Item(clausule).nombre & " >= " & valuemin & " and " & colunnas.Item(clausule).nombre & " <= " & valuemax & " and " & colunnas.Item(clausule2).nombre & " like '" & value2 & "%" & "'"
                    End Select
                Case "varchar"
                    Dim tipo2 As String = colunnas.Item(clausule2).tipo
                    Select Case tipo2
                        Case "lobNo"
                            Return " where " & colunnas.Item(clausule).nombre & " between " & valuemin & " and " & valuemax & " and " & colunnas.Item(clausule2).nombre & " = " & value2 & ""
                        Case "int"
                            Return " where " & colunnas.Item(clausule).nombre & " between " & valuemin & " and " & valuemax & " and " & colunnas.Item(clausule2).nombre & " = " & value2 & ""
                        Case "varchar"
                            Return " where " & colunnas.Item(clausule).nombre & " between " & valuemin & " and " & valuemax & " and " & colunnas.Item(clausule2).nombre & " like '" & value2 & "%" & "'"
                    End Select
            End Select
            Return Nothing
        End Function

        ''' <summary>
        ''' The extra clauses come from checkWhereMore(Integer(), String()), and a ";" is appended
        ''' at the end.
        ''' </summary>
        Private Function checkWhereBetween(ByVal clausule As Integer, ByVal valuemin As String, ByVal valuemax As String, ByVal claues2 As Integer(), ByVal values2 As String()) As String
            Dim tipo As String = colunnas.Item(clausule).tipo
            Select Case tipo
                Case "lobNo"
                    Return " where " & colunnas.Item(clausule).nombre & " >= " & valuemin & " and " & colunnas.Item(clausule).nombre & " <= " & valuemax & " " & checkWhereMore(claues2, values2) & ";"
                Case "int"
                    Return " where " & colunnas.Item(clausule).nombre & " >= " & valuemin & " and " & colunnas.Item(clausule).nombre & " <= " & valuemax & " " & checkWhereMore(claues2, values2) & ";"
                Case "varchar"
                    Return " where " & colunnas.Item(clausule).nombre & " between " & valuemin & " and " & valuemax & " " & checkWhereMore(claues2, values2) & ";"
                Case Else
                    Return Nothing
            End Select
        End Function

        ''' <summary>
        ''' Each clause adds " and col = value;" for numeric types, or an exact varchar LIKE with
        ''' doubled quotes. Clauses of other types are skipped.
        ''' </summary>
        Private Function checkWhereMore(ByVal clausules As Integer(), ByVal values As String()) As String
            Dim resul As String = ""
            For n As Integer = 0 To clausules.Count - 1
                Dim tipo As String = colunnas.Item(clausules(n)).tipo
                Select Case tipo
                    Case "lobNo"
                        resul = resul & " and " & colunnas.Item(clausules(n)).nombre & " = " & values(n) & ";"
                    Case "int"
                        resul = resul & " and " & colunnas.Item(clausules(n)).nombre & " = " & values(n) & ";"
                    Case "varchar"
                        resul = resul & " and " & colunnas.Item(clausules(n)).nombre & " like '" & values(n).Replace("'", "''") & "'" & ";"
                End Select
            Next
            Return resul
        End Function

        ''' <summary>
        ''' Used for the second and later clauses of FillBindingSource(String(), String()). Unlike
        ''' the first clause there, varchar matches by prefix.
        ''' </summary>
        Private Function setWherelikeMore(ByVal clausule As Integer, ByVal value As String) As String
            Dim resul As String = ""
            Dim tipo As String = colunnas.Item(clausule).tipo
            Select Case tipo
                Case "lobNo"
                    resul = resul & " and " & colunnas.Item(clausule).nombre & " = " & value & ";"
                Case "int"
                    resul = resul & " and " & colunnas.Item(clausule).nombre & " = " & value & ";"
                Case "varchar"
                    resul = resul & " and " & colunnas.Item(clausule).nombre & " like '" & value.Replace("'", "''") & "%" & "'" & ";"
            End Select
            Return resul
        End Function

        ''' <summary>
        ''' Turns a text value into a SQL literal according to the column type. For example, int
        ''' "3,5" becomes 3.5, and varchar a'b\c becomes 'a''b\\c', with backslashes doubled before
        ''' quotes. A date that cannot be parsed gives ''. An unknown type gives Nothing.
        ''' </summary>
        Private Function CheckValueFormat(ByVal svalue As String, ByVal stype As String) As String
            Dim scorstr As String
            Select Case stype
                Case "lobNo"
                    scorstr = svalue
                Case "int"
                    scorstr = svalue.Replace(",", ".")
                Case "varchar"
                    If String.IsNullOrEmpty(svalue) Then
                        scorstr = "''"
                    Else
                        svalue = svalue.Replace("\", "\\")
                        svalue = svalue.Replace("'", "''")
                        scorstr = "'" & svalue & "'"
                    End If
                Case "fecha"
                    Try
                        scorstr = "'" & myDB.utilDateToStr(CDate(svalue)) & "'"
                    Catch ex As Exception
                        scorstr = "''"
                    End Try
                Case "autoNumber"
                    scorstr = svalue
                Case Else
                    scorstr = Nothing
            End Select
            Return scorstr
        End Function
        ''' <summary>
        ''' Returns the position of the first column whose database name equals scol, or -1.
        ''' </summary>
        Private Function CheckNamesCol(ByVal scol As String) As Integer
            For n As Integer = 0 To colunnas.Count - 1
                If colunnas(n).nombre = scol Then Return n
            Next
            Return -1
        End Function
        ''' <summary>
        ''' Runs a non-query on a connection opened just for this call. On failure it writes the
        ''' statement and message to Globales.log, shows a message box, and returns False.
        ''' </summary>
        Public Function ejecutarOrden(ByVal orden As String) As Boolean
            Try

                If bAcces Then
                    Dim sCadenaConexion As String = "provider=microsoft.jet.oledb.4.0;data source=" & spathBaseDatos
                    ACCEScnnConex = New OleDbConnection(sCadenaConexion)
                    ACCEScnnConex.Open()
                    ACCEScomand = New OleDbCommand(orden, ACCEScnnConex)

                    ACCEScomand.ExecuteNonQuery()
                    ACCEScnnConex.Close()
                    Return True
                Else
                    connectionMysql = New MySqlConnection(sCadenaConexion)
                    connectionMysql.Open()
                    comandoMysql = New MySqlCommand(orden, connectionMysql)

                    comandoMysql.ExecuteNonQuery()
                    connectionMysql.Close()
                    Return True
                End If

            Catch ex As Exception
                Globales.log.addLogError("ObriVik", "Orden:" & orden & " falla con mensaje:" & ex.Message)
                MsgBox(ex.Message)
            End Try
            Return False
        End Function


        ''' <summary>
        ''' Returns the first row of the query result, or Nothing when there are no rows or the
        ''' query fails.
        ''' </summary>
        Public Function obtenerDataRowByOrden(ByVal orden As String) As DataRow
            Try
                openRowWithcommand(orden, True)
                closeconex()
                Return dt.Rows.Item(0)
            Catch ex As Exception
            End Try
            Return Nothing
        End Function

        ''' <summary>
        ''' Runs sql into ds, under a table named after this table, and, when createDt is set, a
        ''' second time into a fresh dt, so the statement executes twice. The connection is left
        ''' open for the caller to close with closeconex. In MySQL mode an empty sql returns at once
        ''' and keeps the old ds and dt.
        ''' </summary>
        Friend Sub openRowWithcommand(Optional ByVal sql As String = "", Optional ByVal createDt As Boolean = True)
            If bAcces Then
                Dim strCnxOLE As String
                Dim strSQL As String
                strSQL = sql
                strCnxOLE = "Provider=Microsoft.jet.OLEDB.4.0;Data Source=" & spathBaseDatos
                cnnConex = New OleDbConnection(strCnxOLE)
                cnnConex.Open()
                ds = New DataSet()
                dAdaptador = New OleDbDataAdapter(strSQL, cnnConex)
                cOleDbcommandbuilder = New OleDbCommandBuilder(dAdaptador)
                cOleDbcommandbuilder.QuotePrefix = "["
                cOleDbcommandbuilder.QuoteSuffix = "]"
                dAdaptador.MissingSchemaAction = MissingSchemaAction.AddWithKey
                dAdaptador.Fill(ds, nombre)
                If createDt Then
                    dt = New DataTable
                    dAdaptador.Fill(dt)
                End If
            Else

                If sql = "" Then Return

                Try
                    com_mysql_cnnConex = New MySqlConnection(sCadenaConexion)
                Catch ex As Exception

                End Try

                com_mysql_cnnConex.Open()

                ds = New DataSet
                com_mysql_dAdaptador = New MySqlDataAdapter(sql, com_mysql_cnnConex)
                com_mysql_cOleDbcommandbuilder = New MySqlCommandBuilder(com_mysql_dAdaptador)

                com_mysql_dAdaptador.MissingSchemaAction = MissingSchemaAction.AddWithKey
                Try
                    ' A failure here only shows a message. The second Fill below then usually
                    ' throws the same error to the caller.
                    com_mysql_dAdaptador.Fill(ds, nombre)
                Catch ex As Exception
                    MessageBox.Show("entra en el error " & ex.Message)
                End Try
                If createDt Then
                    dt = New DataTable
                    com_mysql_dAdaptador.Fill(dt)
                End If

            End If
        End Sub
        ''' <summary>
        ''' Returns descriptive names, not database names. The readable relation text and
        ''' exportacion.nombreClausula use these labels.
        ''' </summary>
        Public Function getColNames() As List(Of String)
            Dim result As New List(Of String)
            result.Clear()
            For Each col As colunna In colunnas
                result.Add(col.descriptivo)
            Next
            Return result
        End Function
        Public Function getColMaxLen() As List(Of Integer)
            Dim result As New List(Of Integer)
            result.Clear()
            For Each col As colunna In colunnas
                result.Add(col.maxLen)
            Next
            Return result
        End Function
        Public Function getColCamposVisibles() As List(Of Integer)
            Dim result As New List(Of Integer)
            result.Clear()
            For Each col As colunna In colunnas
                result.Add(col.campoVisible)
            Next
            Return result
        End Function

        ''' <summary>
        ''' One "description = value" line per column, each ending in a line feed. It needs a
        ''' current row.
        ''' </summary>
        Public Function getToolTipToShow() As String
            Dim result As String = ""
            For Each col As colunna In colunnas
                result = result & col.descriptivo & " = " & BindingSourceMy.Current(col.nombre) & vbLf
            Next
            Return result
        End Function

        ''' <summary>
        ''' Builds a two-column edit grid: row n holds column n's label (read-only) and its current
        ''' value. buttonSave(DataGridView) reads cell 1 of row n as column n, so this layout is
        ''' what it expects.
        ''' </summary>
        Public Function getCurrentRowAsTable() As DataTable
            Dim result As New DataTable
            result.Clear()
            result.Columns.Add("Campo")
            result.Columns(0).ReadOnly = True
            result.Columns.Add("Introducir Valor")
            Dim dr As DataRowView = BindingSourceMy.Current
            For n As Integer = 0 To colunnas.Count - 1
                result.Rows.Add(colunnas(n).descriptivo, dr(n))
            Next
            Return result
        End Function

        ''' <summary>
        ''' Each move raises DataRowChange, so myDB's onDataRowCurrentChange reports the new
        ''' position.
        ''' </summary>
        Public Sub buttonMoverFirts()
            BindingSourceMy.MoveFirst()
            RaiseEvent DataRowChange(nombre, BindingSourceMy.Position)
        End Sub

        Public Sub buttonMoverLast()
            BindingSourceMy.MoveLast()
            RaiseEvent DataRowChange(nombre, BindingSourceMy.Position)
        End Sub

        Public Sub buttonMoverNext()
            BindingSourceMy.MoveNext()
            RaiseEvent DataRowChange(nombre, BindingSourceMy.Position)
        End Sub

        Public Sub buttonMoverPrevius()
            BindingSourceMy.MovePrevious()
            RaiseEvent DataRowChange(nombre, BindingSourceMy.Position)
        End Sub

        Public Sub buttonMoverTo(ByVal pos As Integer)
            BindingSourceMy.Position = pos
            RaiseEvent DataRowChange(nombre, BindingSourceMy.Position)
        End Sub
        ''' <summary>
        ''' Same layout as getCurrentRowAsTable, with empty values, for entering a new record.
        ''' </summary>
        Public Function getCurrentRowAsTableEnty() As DataTable
            Dim result As New DataTable
            result.Clear()
            result.Columns.Add("Campo")
            result.Columns(0).ReadOnly = True
            result.Columns.Add("Introducir Valor")
            Dim dr As DataRowView = BindingSourceMy.Current
            For n As Integer = 0 To colunnas.Count - 1
                result.Rows.Add(colunnas(n).descriptivo, "")
            Next
            Return result
        End Function
        ''' <summary>
        ''' Deletes by the current row's value in the key column and then reloads. FillBindingSource
        ''' already raises DataRowChange, so listeners get it twice: once from the reload and once
        ''' here.
        ''' </summary>
        Public Sub buttonDelete(ByVal clauseIndex As Integer)
            Dim dr As DataRowView = BindingSourceMy.Current
            setCommandDelete(dr(clauseIndex), clauseIndex)
            FillBindingSource()
            BindingSourceMy.MoveFirst()
            RaiseEvent DataRowChange(nombre, BindingSourceMy.Position)
        End Sub

        Public Sub buttonDelete(ByVal clauseIndex As Integer, ByVal dr As DataRowView)
            setCommandDelete(dr(clauseIndex), clauseIndex)
            FillBindingSource()
            BindingSourceMy.MoveFirst()
            RaiseEvent DataRowChange(nombre, BindingSourceMy.Position)
        End Sub
        ''' <summary>
        ''' Checks every value cell with checkDato and marks the bad ones. Only when all are valid
        ''' does it look the key up in the current (possibly filtered) view, then update if found or
        ''' insert if not, and reload. Values are joined with ";", so a value containing ";" would
        ''' shift the later columns. The trailing ";" leaves an extra empty element that the
        ''' builders never read.
        ''' </summary>
        Public Sub buttonSave(ByVal dg As DataGridView, ByVal clauseIndex As Integer)
            Dim ok As Boolean = True
            Dim commando As String = Nothing
            For n As Integer = 0 To colunnas.Count - 1
                If checkDato(CStr(dg.Rows.Item(n).Cells.Item(1).Value), n) Then
                    dg.Rows(n).Cells(1).ErrorText = Nothing
                Else
                    dg.Rows(n).Cells(1).ErrorText = "No valid Value"
                    ok = False
                End If
                commando = commando & dg.Rows.Item(n).Cells.Item(1).Value & ";"
            Next
            If ok = True Then
                Dim itemp As Integer = BindingSourceMy.Find(colunnas(clauseIndex).nombre, dg.Rows.Item(clauseIndex).Cells.Item(1).Value)
                If itemp >= 0 Then
                    setCommandUpdate(commando.Split(";"), clauseIndex)
                Else
                    setCommandInsert(commando.Split(";"))
                End If
                FillBindingSource()
            End If
        End Sub

        ''' <summary>
        ''' Writes a header of descriptive names and then one line per row in the current view, with
        ''' ";" after every field. ".csv" is appended to the chosen name. The success message also
        ''' appears when the dialog is cancelled.
        ''' </summary>
        Public Function buttonExport() As Boolean
            Try
                Dim sdialog As New SaveFileDialog
                sdialog.Title = "Seleccione Fichero para Exportar Información: " & descriptivo
                If sdialog.ShowDialog = DialogResult.OK Then
                    Dim sw As New StreamWriter(sdialog.FileName & ".csv", False, System.Text.Encoding.Default)
                    Dim col As String = ""
                    For Each coln As myDB.tabla.colunna In colunnas
                        col = col & coln.descriptivo & ";"
                    Next
                    sw.WriteLine(col)
                    For Each dr As DataRowView In BindingSourceMy
                        col = ""
                        For Each coln As myDB.tabla.colunna In colunnas
                            col = col & dr(coln.nombre) & ";"
                        Next
                        sw.WriteLine(col)
                    Next
                    sw.Close()
                End If
                MsgBox("Escrito con éxito")
                Return True
            Catch ex As Exception
                MsgBox(ex.Message)
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Same CSV layout as the dialog version, written to sfile plus ".csv", with no dialog and
        ''' no success message.
        ''' </summary>
        Public Function buttonExport(ByVal sfile As String) As Boolean
            Try
                Dim sw As New StreamWriter(sfile & ".csv", False, System.Text.Encoding.Default)
                Dim col As String = ""
                For Each coln As myDB.tabla.colunna In colunnas
                    col = col & coln.descriptivo & ";"
                Next
                sw.WriteLine(col)
                For Each dr As DataRowView In BindingSourceMy
                    col = ""
                    For Each coln As myDB.tabla.colunna In colunnas
                        col = col & dr(coln.nombre) & ";"
                    Next
                    sw.WriteLine(col)
                Next
                sw.Close()
                Return True
            Catch ex As Exception
                MsgBox(ex.Message)
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Opens the chosen file in code page 1252, skips its header line, and starts the worker.
        ''' The file is read and saved on the worker after this method returns.
        ''' </summary>
        Public Function buttonImport() As Boolean
            Try
                Dim ldialog As New OpenFileDialog
                ldialog.Title = "Seleccione Fichero para Importar Información: " & descriptivo
                If ldialog.ShowDialog = DialogResult.OK Then
                    Dim encoding As System.Text.Encoding = System.Text.Encoding.GetEncoding(1252)
                    stream = New StreamReader(ldialog.FileName, encoding)
                    stream.ReadLine()
                    bgwimport.WorkerSupportsCancellation = True
                    bgwimport.WorkerReportsProgress = True
                    bgwimport.RunWorkerAsync()
                End If

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            Return False
        End Function

        ''' <summary>
        ''' Runs on the worker thread. Each non-empty line is split on ";" and saved with key column
        ''' 0, updating or inserting by that key. Empty lines are skipped but still counted. The
        ''' count shown is the data-row number after the header, starting at 0.
        ''' </summary>
        Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwimport.DoWork
            Try
                Dim count As Integer = 0
                bgwimport.ReportProgress(0, "")
                Do While Not stream.EndOfStream
                    Try
                        Dim ssave As String = ""
                        Dim acol As New List(Of String)
                        acol.Clear()
                        ssave = stream.ReadLine
                        bgwimport.ReportProgress(1, "Fila (" & count & "): " & ssave)
                        If Not String.IsNullOrEmpty(ssave) Then
                            acol.AddRange(ssave.Split(";"))
                            buttonSave(acol, 0, False)
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                    count += 1
                Loop
            Catch ex As Exception

            End Try

        End Sub

        ''' <summary>
        ''' Runs on the thread that started the worker. Progress 0 shows the form modally, and
        ''' ShowDialog's message loop keeps dispatching the later progress events, which update the
        ''' caption, until RunWorkerCompleted closes the form.
        ''' </summary>
        Private Sub backgroundworkerimport_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwimport.ProgressChanged
            Try
                If e.ProgressPercentage = 0 Then
                    bform.FormBorderStyle = FormBorderStyle.FixedToolWindow
                    bform.Size = New Size(800, 40)
                    bform.StartPosition = FormStartPosition.CenterScreen
                    bform.ShowDialog()
                    bform.Text = "Importando datos"
                Else
                    bform.Text = "Importando datos: " & e.UserState
                End If
            Catch ex As Exception

            End Try

        End Sub
        ''' <summary>
        ''' Closing the form ends the modal ShowDialog started by the progress handler. The import
        ''' stream is closed here.
        ''' </summary>
        Private Sub backgroundworkerimport_RunWOrkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwimport.RunWorkerCompleted
            Try
                bform.Text = "Importado datos"
                bform.Hide()
                bform.Close()
                bform.Dispose()
                stream.Close()
            Catch ex As Exception

            End Try
        End Sub

        ''' <summary>
        ''' Returns the positions of values that fail checkDato. The list needs at least one value
        ''' per column.
        ''' </summary>
        Public Function comprobarDatos(ByVal dg As List(Of String)) As List(Of Integer)
            Dim resul As New List(Of Integer)
            For n As Integer = 0 To colunnas.Count - 1
                If Not checkDato(dg.ElementAt(n), n) Then
                    resul.Add(n)
                End If
            Next
            Return resul
        End Function


        ''' <summary>
        ''' Invalid lobNo, int or autoNumber values are replaced with "0" in the caller's own list.
        ''' Any other invalid type blocks the save. forceUpdate updates without a lookup. Otherwise
        ''' it reloads and looks the key up: linFact tables insert even on a match when
        ''' uploadcfg.online is true, and every other table updates on a match and inserts
        ''' otherwise. The result is the command's success.
        ''' </summary>
        Public Function buttonSave(ByVal dg As List(Of String), ByVal clauseIndex As Integer, Optional forceUpdate As Boolean = False) As Boolean
            Dim ok As Boolean = True
            Dim commando As String = Nothing
            For n As Integer = 0 To colunnas.Count - 1
                If Not checkDato(dg.ElementAt(n), n) Then
                    Select Case colunnas.ElementAt(n).tipo
                        Case "lobNo"
                            dg.Item(n) = 0
                        Case "int"
                            dg.Item(n) = 0
                        Case "autoNumber"
                            dg.Item(n) = 0
                        Case Else
                            ok = False
                    End Select
                End If
                commando = commando & dg.ElementAt(n) & ";"
            Next
            If ok = True Then
                If forceUpdate Then
                    ok = setCommandUpdate(commando.Split(";"), clauseIndex)
                Else
                    FillBindingSource()
                    Dim itemp As Integer = BindingSourceMy.Find(colunnas(clauseIndex).nombre, dg(clauseIndex))
                    If itemp >= 0 Then
                        If nombre.Contains("linFact") Then
                            If uploadcfg.online Then
                                ok = setCommandInsert(commando.Split(";"))
                            Else
                                ok = setCommandUpdate(commando.Split(";"), clauseIndex)
                            End If
                        Else
                            ok = setCommandUpdate(commando.Split(";"), clauseIndex)
                        End If
                    Else
                        ok = setCommandInsert(commando.Split(";"))
                    End If
                    FillBindingSource()
                End If
            End If
            Return ok
        End Function

        ''' <summary>
        ''' Same validation and defaulting as buttonSave, but it always inserts. Single quotes are
        ''' doubled while the values are joined, and the trailing ";" is removed so the split gives
        ''' exactly one element per value.
        ''' </summary>
        Public Function buttonSaveInsert(ByVal dg As List(Of String), ByVal clauseIndex As Integer) As Boolean
            Dim ok As Boolean = True
            Dim commando As String = Nothing
            For n As Integer = 0 To colunnas.Count - 1
                If Not checkDato(dg.ElementAt(n), n) Then
                    Select Case colunnas.ElementAt(n).tipo
                        Case "lobNo"
                            dg.Item(n) = 0
                        Case "int"
                            dg.Item(n) = 0
                        Case "autoNumber"
                            dg.Item(n) = 0
                        Case Else
                            ok = False
                    End Select
                End If
                commando = commando & dg.ElementAt(n).Replace("'", "''") & ";"
            Next
            commando = commando.Substring(0, commando.Length - 1)

            If ok = True Then
                ok = setCommandInsert(commando.Split(";"))
            End If
            Return ok
        End Function
        ''' <summary>
        ''' "Sí" and "No" are first mapped to 1 and 0, so they pass numeric checks. lobNo and
        ''' autoNumber must parse as Integer, and int must parse as Double. varchar and fecha always
        ''' pass, and an unknown type always fails.
        ''' </summary>
        Private Function checkDato(ByVal value As String, ByVal colIndex As Integer) As Boolean
            Try
                If value = "Sí" Then value = 1
                If value = "No" Then value = 0
                Select Case colunnas.ElementAt(colIndex).tipo
                    Case "lobNo"
                        Integer.Parse(value)
                        Return True
                    Case "int"
                        Double.Parse(value)
                        Return True
                    Case "varchar"
                        Return True
                    Case "fecha"
                        Return True
                    Case "autoNumber"
                        Integer.Parse(value)
                        Return True
                End Select
            Catch ex As Exception
            End Try
            Return False
        End Function
        ''' <summary>
        ''' Concatenating with "" turns DBNull cells into empty strings.
        ''' </summary>
        Public Function getCurrentValues() As List(Of String)
            Dim result As New List(Of String)
            For Each col As myDB.tabla.colunna In colunnas
                result.Add("" & BindingSourceMy.Current(col.nombre))
            Next
            Return result
        End Function
        ''' <summary>
        ''' Gives one default per column in column order: "0" for numeric types, today's date
        ''' formatted for the current mode for fecha, and "" for everything else.
        ''' </summary>
        Public Function getDefaultValues() As List(Of String)
            Dim result As New List(Of String)
            For Each col As myDB.tabla.colunna In colunnas
                Select Case col.tipo
                    Case "lobNo"
                        result.Add("0")
                    Case "int"
                        result.Add("0")
                    Case "varchar"
                        result.Add("")
                    Case "fecha"
                        result.Add(utilDateToStr(Now))
                    Case "autoNumber"
                        result.Add("0")
                    Case Else
                        result.Add("")
                End Select
            Next
            Return result
        End Function


        ''' <summary>
        ''' One column definition parsed from a config line
        ''' "+name;description;type;width;maxLen;visible", where the first character is dropped. For
        ''' example, "+n;Cantidad;int;80;5;1" gives type int and grid width 80. The types the rest
        ''' of tabla recognises are lobNo, int, varchar, fecha and autoNumber.
        ''' </summary>
        Public Class colunna
            Public nombre As String
            Public descriptivo As String
            Public tipo As String
            Public withGrid As Integer = 100
            Public maxLen As Integer = 0
            Public campoVisible As Integer = 1
            Public autonumerica As Boolean = False
            Public Sub New(sline As String)
                Me.New(sline, False)
            End Sub

            ''' <summary>
            ''' autonum comes from the "-" directive. A missing or non-numeric width, maxLen or
            ''' visible field throws, and the myDB constructor reports it with the line text.
            ''' </summary>
            Public Sub New(ByVal sline As String, autonum As Boolean)
                sline = sline.Substring(1)
                Dim salinea As String() = sline.Split(";")
                nombre = salinea(0)
                descriptivo = salinea(1)
                tipo = salinea(2)
                autonumerica = autonum
                withGrid = CInt(salinea(3))
                maxLen = CInt(salinea(4))
                campoVisible = CInt(salinea(5))
            End Sub
        End Class


    End Class

    ''' <summary>
    ''' One export definition from a "$" config line. It loads rows of one table for a value and
    ''' writes the chosen columns to a CSV file named after the export.
    ''' </summary>
    Public Class exportacion
        Public tindice As Integer = 0
        Public nombreExportacion As String
        Public nombreClausula As String
        Public indiceClausula As Integer
        Public campos As String()
        Private bPersonalizada As Boolean = False
        Private ssentencia As String
        Private otable As tabla
        ''' <summary>
        ''' Fields split on ";" are: a(1) the export and file name, a(2) the table index, a(3) the
        ''' clause column index, a(4) comma-separated output column indexes, and a(5) a custom SQL
        ''' statement, used only when there are exactly six fields. a(0) is not read. For example,
        ''' "$x;ventas;2;0;0,3,4" is a standard export on table 2, filtered by column 0.
        ''' </summary>
        Sub New(s As String, t As List(Of tabla))
            Dim a As String() = s.Split(";")
            If a.Count = 6 Then
                bPersonalizada = True
            Else
                bPersonalizada = False
            End If
            nombreExportacion = a(1)
            tindice = Integer.Parse(a(2))
            nombreClausula = t(tindice).getColNames().Item(Integer.Parse(a(3)))
            indiceClausula = Integer.Parse(a(3))
            campos = a(4).Split(",")
            otable = t.Item(tindice)
            If bPersonalizada Then ssentencia = a(5)
        End Sub

        ''' <summary>
        ''' Reloads the target table, either with the standard clause or with the custom SQL where
        ''' every "@" is replaced by svalue. That also changes what the table's BindingSource shows.
        ''' It then writes the listed columns of each row, with no header, to the export name plus
        ''' ".csv" in the current directory. The Finally closes the file even after Return True.
        ''' </summary>
        Public Function Exportar(ByVal svalue As String) As Boolean
            Try
                If Not bPersonalizada Then
                    otable.FillBindingSource(indiceClausula, svalue)
                Else
                    otable.FillbyOrden(ssentencia.Replace("@", svalue))
                End If

                Dim sw As New StreamWriter(nombreExportacion & ".csv", False, System.Text.Encoding.Default)
                Try
                    For Each dr As DataRowView In otable.BindingSourceMy
                        Dim s As String = ""
                        For Each ccol As String In campos
                            s = s & dr.Item(Integer.Parse(ccol)) & ";"
                        Next
                        sw.WriteLine(s)
                    Next
                    Return True
                Catch ex As Exception

                Finally
                    sw.Close()
                End Try

            Catch ex As Exception

            End Try
            Return False
        End Function
    End Class
End Class
