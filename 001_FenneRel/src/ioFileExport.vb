' Keeps a column mapping for one of four fixed text files in the application folder and turns it
' into filter strings built from a data file. The constructor loads the file chosen by its type
' code (0 export fields, 1 export conditions, 2 export strings, 3 import). The first line fills
' IoPath and each later 'table;col;header' line fills IoCols, and createFile writes the same
' layout back. createCMD and processINfile then pair each IoCols entry, by position, with the
' fields of the second line of a given data file. IoCols must therefore be loaded or set before
' either of them is called, and its order must match that line.
Imports System.IO

''' <summary>
''' Clase para importar los archivos de importacion fija
''' </summary>
Public Class ioFileExport
    ' Folder and names of the four files, and the separators of a file line and of the relation
    ' command that myDB.relationSetRelations reads.
    Private Const gn_IoPath As String = "\"
    Private Const gn_IoExportFields As String = "ioExportFields.txt"
    Private Const gn_IoExportConds As String = "ioExportConds.txt"
    Private Const gn_IoExportStrings As String = "ioExportStrings.txt"
    Private Const gn_IoImportData As String = "ioImportData.txt"
    Private Const gn_IoSplistCVS As String = ";"
    Private Const gn_IoSplistCVSOrigen As String = "{filtro}"
    Private Const gn_IoSplistCVSfield As String = "}"
    Private Const gn_IoSplistCVEnd As String = ""
    ''' <summary>
    ''' Filled from the first line of the loaded file. createFile writes its sruta argument as that
    ''' first line, not this value.
    ''' </summary>
    Private _ioPath As String = ""
    ''' <summary>
    ''' Nombre del archivo
    ''' </summary>

    Public Property IoPath() As String
        Get
            Return Me._ioPath
        End Get
        Set(ByVal value As String)
            Me._ioPath = value
        End Set
    End Property

    ''' <summary>
    ''' Order matters, because createCMD and processINfile match entry i with field i of the data
    ''' file's second line.
    ''' </summary>
    Private _ioCols As New List(Of ioCol)
    ''' <summary>
    ''' Lista de objetos de campos
    ''' </summary>
    Public Property IoCols() As List(Of ioCol)
        Get
            Return Me._ioCols
        End Get
        Set(ByVal value As List(Of ioCol))
            Me._ioCols = value
        End Set
    End Property


    ''' <summary>
    ''' The Boolean result of loadFromFile is discarded. A missing file or a type outside 0–3
    ''' therefore leaves IoPath empty and IoCols empty, with no error raised.
    ''' </summary>
    Public Sub New(ByVal stype As Integer)
        Me.loadFromFile(stype)
    End Sub

    ''' <summary>
    ''' Crear archivo io Exportacion u importacion
    ''' </summary>
    ''' <param name="stipe">0 export campos - 1 export condicionales - 2 export String - 3 import</param>
    ''' <param name="sruta">Ruta a exportar con la configuración seleccionada</param>
    ''' <returns>True / False</returns>
    Public Function createFile(ByVal stipe As Integer, ByVal sruta As String) As Boolean
        Try
            ' The four files live in the application's own folder, and stipe picks which one. Any
            ' other value returns False without writing anything.
            Dim path As String = My.Application.Info.DirectoryPath & gn_IoPath

            Select Case stipe
                Case 0
                    path &= gn_IoExportFields
                Case 1
                    path &= gn_IoExportConds
                Case 2
                    path &= gn_IoExportStrings
                Case 3
                    path &= gn_IoImportData
                Case Else
                    Return False
            End Select

            ' StreamWriter(path) replaces any existing file, so the saved mapping is exactly the
            ' current IoCols. Each line is 'table;col;header': TableIndex 2, ColIndex 5 and Header
            ' Name give '2;5;Name', which ioCol(fromFileLine) parses back. A header containing ';'
            ' is cut at that character on reload.
            Dim sw As New StreamWriter(path)
            sw.WriteLine(sruta)
            For Each elem As ioCol In Me._ioCols
                sw.WriteLine(elem.TableIndex & gn_IoSplistCVS & elem.ColIndex & gn_IoSplistCVS & elem.Header)
            Next
            sw.Close()
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Cargar el archivo desde fichero
    ''' </summary>
    ''' <returns></returns>
    Public Function loadFromFile(ByVal stipe As Integer)
        ' Returns False for a bad type code, a missing file or any read error, and True otherwise.
        ' The value is an Object because no return type is declared.
        Try
            Dim path As String = My.Application.Info.DirectoryPath & gn_IoPath

            Select Case stipe
                Case 0
                    path &= gn_IoExportFields
                Case 1
                    path &= gn_IoExportConds
                Case 2
                    path &= gn_IoExportStrings
                Case 3
                    path &= gn_IoImportData
                Case Else
                    Return False
            End Select

            If Not File.Exists(path) Then
                Return False
            End If

            Dim sr As New StreamReader(path)
            Me._ioPath = sr.ReadLine()
            ' Clearing first makes a reload replace the list instead of appending to it. Every
            ' remaining line, blank ones included, becomes one ioCol.
            Me._ioCols.Clear()
            While Not sr.EndOfStream
                Me._ioCols.Add(New ioCol(sr.ReadLine))
            End While
            sr.Close()
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' obtener la cadena de orden de exportación
    ''' </summary>
    ''' <param name="sfile">nombre del archivo</param>
    ''' <returns></returns>
    Public Function createCMD(ByVal sfile As String) As String
        Dim result As String = String.Empty
        Try
            ' A missing file yields an empty string. Otherwise the first line is skipped and the
            ' second is split on ';' into the labels.
            If Not File.Exists(sfile) Then Return result
            Using sr As New StreamReader(sfile)
            sr.ReadLine()
            Dim lab As String() = sr.ReadLine().Split(";")
            For i = 0 To Me._ioCols.Count - 1
                ' Each column contributes {filtro}, its table index, }, its column index, } and
                ' the label at the same position, so column (2, 5) with label Name starts with
                ' {filtro}2}5}Name. If the line has fewer labels than IoCols, ElementAt throws,
                ' the Catch swallows it and the string built so far is returned.
                result &= gn_IoSplistCVSOrigen & Me._ioCols(i).TableIndex & gn_IoSplistCVSfield & Me._ioCols(i).ColIndex & gn_IoSplistCVSfield & lab.ElementAt(i) & gn_IoSplistCVEnd
            Next

            End Using
        Catch
        End Try
        Return result
    End Function

    ''' <summary>
    ''' obtener la cadena de orden de importación
    ''' </summary>
    ''' <param name="sfile">Nombre del archivo</param>
    ''' <returns></returns>
    Public Function processINfile(ByVal sfile As String) As String()
        ' Element 0 receives the label of the column marked TableIndex -1 and ColIndex 0, and the
        ' last such column wins. Element 1 accumulates the same {filtro}table}col}label pieces as
        ' createCMD for every other column. Both stay empty if the file is missing.
        Dim result() As String = {String.Empty, String.Empty}
        Try
            If Not File.Exists(sfile) Then Return result
            Using sr As New StreamReader(sfile)
            sr.ReadLine()
            Dim lab As String() = sr.ReadLine().Split(";")
            For i = 0 To Me._ioCols.Count - 1
                ' TableIndex -1 only comes from a file line or the TableIndex setter, because
                ' every ioCol constructor overwrites the -1 field initializer.
                If Me._ioCols(i).TableIndex = -1 And Me._ioCols(i).ColIndex = 0 Then
                    result(0) = lab.ElementAt(i)
                Else
                    result(1) &= gn_IoSplistCVSOrigen & Me._ioCols(i).TableIndex & gn_IoSplistCVSfield & Me._ioCols(i).ColIndex & gn_IoSplistCVSfield & lab.ElementAt(i) & gn_IoSplistCVEnd
                End If
            Next

            End Using
        Catch
        End Try
        Return result
    End Function

    Public Class ioCol
        Private _tableIndex As Integer = -1
        ''' <summary>
        ''' Index de la tabla de campos
        ''' </summary>
        Public Property TableIndex() As Integer
            Get
                Return Me._tableIndex
            End Get
            Set(ByVal value As Integer)
                Me._tableIndex = value
            End Set
        End Property

        Private _colIndex As Integer = -1
        ''' <summary>
        ''' Index de la columna
        ''' </summary>
        Public Property ColIndex() As Integer
            Get
                Return Me._colIndex
            End Get
            Set(ByVal value As Integer)
                Me._colIndex = value
            End Set
        End Property


        Private _header As String = String.Empty
        ''' <summary>
        ''' Cabecera de la columna
        ''' </summary>
        Public Property Header() As String
            Get
                Return Me._header
            End Get
            Set(ByVal value As String)
                Me._header = value
            End Set
        End Property

        Public Sub New()
            Me._tableIndex = 0
            Me._colIndex = 0
            Me._header = String.Empty
        End Sub

        Public Sub New(ByVal tableIndex As Integer, ByVal colIndex As Integer, ByVal header As String)
            Me._tableIndex = tableIndex
            Me._colIndex = colIndex
            Me._header = header
        End Sub

        ''' <summary>
        ''' Fields are reset to 0, 0 and empty before parsing, and a parse failure is swallowed, so
        ''' each field keeps whatever was set before the error. '3;x;Name' gives TableIndex 3,
        ''' ColIndex 0 and an empty header, and a blank line gives 0, 0 and empty.
        ''' </summary>
        Public Sub New(ByVal fromFileLine As String)
            Try
                Me._tableIndex = 0
                Me._colIndex = 0
                Me._header = String.Empty
                Dim allData As String() = fromFileLine.Split(";")
                Me._tableIndex = Integer.Parse(allData(0))
                Me._colIndex = Integer.Parse(allData(1))
                Me._header = allData(2)
            Catch ex As Exception
            End Try
        End Sub

    End Class

End Class
