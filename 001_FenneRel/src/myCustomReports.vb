' Keeps the settings for a report over the rows of a BindingSource, saves and loads them as XML
' under a folder per table index, and writes the rows either as a PDF table through iTextSharp or
' as a delimited text file. Each myCelda describes one output column: its source column, format,
' width, alignment, padding, and whether it groups, subgroups or sums. To generate, the code finds
' the grouping and subgrouping cells and builds the groups with myBloqueDatos (PDF) or myBloques
' (text, filtered by include and exclude lists). It then writes group titles, header rows, detail
' rows and per-cell sums. Column text passes through cSustitucion, a table of replacements read
' from a file and rebuilt whenever TableIndex is set. The substitution table and the include and
' exclude lists are Shared, so the last instance that loads or sets TableIndex decides them for
' every instance.
Imports System.IO
Imports System.Text
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Public Class myCustomReports
    ''' <summary>
    ''' Base for the settings files: saveToXml and loadBdfromXML build their path from this value
    ''' followed by the table index, and getListaDisponibles lists the folder made of this value
    ''' plus the table index.
    ''' </summary>
    Private dirbase As String = My.Application.Info.DirectoryPath & Lit.dot_xml
    ''' <summary>
    ''' Folder for generated reports; it is stored in the settings as Ruta, and the toFileName
    ''' overload with a complement puts it in front of every output name.
    ''' </summary>
    Private dirapp As String = My.Application.Info.DirectoryPath
    Private m_prefijo As String = Lit.ss
    Private m_formato As String = Lit.ddmmyyyy
    Private m_sufijo As String = Lit.ss
    Private m_extension As String = Lit.nombre_extension_pdf
    ''' <summary>
    ''' A character code, turned into the field separator with ChrW in generatePlainFile; 59 gives
    ''' ';'.
    ''' </summary>
    Private m_separadorcampos As Integer = 59
    Private m_cabeceras As Boolean = True
    ''' <summary>
    ''' -1 means no table is chosen; it also keys the settings folder and the rows of the
    ''' substitution table that apply.
    ''' </summary>
    Private m_tableindex As Integer = -1
    Private m_bs As BindingSource = Nothing
    ''' <summary>
    ''' List order is column order in both the PDF and the text output, and saveToXml keeps that
    ''' order.
    ''' </summary>
    Private listacampos As New List(Of myCelda)
    Private m_titulo As String = Lit.ss
    Private m_soloregistros As Boolean = False
    ''' <summary>
    ''' When True, both generators leave out the detail rows and write only titles, headers and
    ''' sums.
    ''' </summary>
    Private subagrupar_sin_detalle As Boolean = False
    Private file_inclusion_reg As String = Lit.ss
    Private file_exclusion_reg As String = Lit.ss
    ''' <summary>
    ''' Column read by myBloques.shouldAdd to filter rows against the include and exclude lists; a
    ''' negative value turns the filter off.
    ''' </summary>
    Private col_ie_index As Integer = -1
    ''' <summary>
    ''' Name passed to Encoding.GetEncoding when the include and exclude files are read and when the
    ''' text report is written, so it must be a name that method accepts.
    ''' </summary>
    Private m_TextEncodingName As String = Encoding.Default.WebName

    ''' <summary>
    ''' Shared across instances: loadBdfromXML refills the include and exclude lists, and myBloques
    ''' reads them while grouping rows.
    ''' </summary>
    Shared mListReg_Incluir As New List(Of String)
    Shared mListReg_Excluir As New List(Of String)
    ''' <summary>
    ''' Replaced by each TableIndex assignment and read by every myCelda through getValueAsString.
    ''' </summary>
    Shared mcSustituciones As New cSustitucion(0)
    Public Sub New()
    End Sub
    Public Sub New(stabla As Integer)
        ' This assigns the field directly instead of going through TableIndex, so the shared
        ' substitution table is not rebuilt for the new index.
        m_tableindex = stabla
    End Sub
    Public Sub New(stabla As Integer, stitulo As String, sbs As BindingSource)
        ' The Titulo setter calls Replace on the value, so a Nothing title throws here; the
        ' exception is swallowed and Bs is then never assigned.
        Try
            Me.TableIndex = stabla
            Me.Titulo = stitulo
            Me.Bs = sbs
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Output folder, saved and loaded with the settings.
    ''' </summary>
    Public Property Ruta As String
        Get
            Return dirapp
        End Get
        Set(value As String)
            dirapp = value
        End Set
    End Property

    Public Property Prefijo As String
        Get
            Return m_prefijo
        End Get
        Set(value As String)
            m_prefijo = value
        End Set
    End Property

    ''' <summary>
    ''' A Format pattern applied to the report date in the output name; an empty pattern leaves the
    ''' date out.
    ''' </summary>
    Public Property Formato As String
        Get
            Return m_formato
        End Get
        Set(value As String)
            m_formato = value
        End Set
    End Property

    Public Property Sufijo As String
        Get
            Return m_sufijo
        End Get
        Set(value As String)
            m_sufijo = value
        End Set
    End Property

    ''' <summary>
    ''' Besides ending the output name, this value decides the kind of output: generate writes a PDF
    ''' when it contains Lit.pdf and a text file otherwise.
    ''' </summary>
    Public Property Extension As String
        Get
            Return m_extension
        End Get
        Set(value As String)
            m_extension = value
        End Set
    End Property

    ''' <summary>
    ''' Holds a character code, not a character; generatePlainFile converts it with ChrW.
    ''' </summary>
    Public Property SeparadorCampos As Integer
        Get
            Return m_separadorcampos
        End Get
        Set(value As Integer)
            m_separadorcampos = value
        End Set
    End Property

    ''' <summary>
    ''' Only matters for text output in SoloRegistros mode, where it adds a single header row; in
    ''' the normal layout every subgroup gets its own header row whatever this is.
    ''' </summary>
    Public Property Cabeceras As Boolean
        Get
            Return m_cabeceras
        End Get
        Set(value As Boolean)
            m_cabeceras = value
        End Set
    End Property

    Public Property TableIndex As Integer
        Get
            Return m_tableindex
        End Get
        Set(value As Integer)
            m_tableindex = value
            ' Setting the index reloads the substitution file and swaps the shared table, so cells
            ' of every instance now look up replacements for this index.
            mcSustituciones = New cSustitucion(m_tableindex)
        End Set
    End Property

    ''' <summary>
    ''' The generators enumerate this source as DataRowView items, so it must hold data rows;
    ''' anything else ends grouping early.
    ''' </summary>
    Public Property Bs As BindingSource
        Get
            Return m_bs
        End Get
        Set(value As BindingSource)
            m_bs = value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the live list, so callers that edit it change the columns of the next
    ''' report directly.
    ''' </summary>
    Public Property Celdas As List(Of myCelda)
        Get
            Return listacampos
        End Get
        Set(value As List(Of myCelda))
            listacampos = value
        End Set
    End Property

    Public Property Titulo As String
        Get
            Return m_titulo
        End Get
        Set(value As String)
            ' The settings extension is removed because saveToXml and loadBdfromXML append it when
            ' building the path; Replace removes it anywhere in the text, not only at the end.
            m_titulo = value.Replace(Lit.dot_ext_xml, Lit.ss)
        End Set
    End Property

    ''' <summary>
    ''' Text output only: when True, group titles, subgroup lines, per-subgroup headers and sums are
    ''' left out and only data rows are written.
    ''' </summary>
    Public Property SoloRegistros As Boolean
        Get
            Return m_soloregistros
        End Get
        Set(value As Boolean)
            m_soloregistros = value
        End Set
    End Property

    Public Property SubagruparSinDetalle As Boolean
        Get
            Return subagrupar_sin_detalle
        End Get
        Set(value As Boolean)
            subagrupar_sin_detalle = value
        End Set
    End Property

    ''' <summary>
    ''' This path is read only inside loadBdfromXML, so a change takes effect at the next load.
    ''' </summary>
    Public Property ArchivoInclusionReg As String
        Get
            Return file_inclusion_reg
        End Get
        Set(value As String)
            file_inclusion_reg = value
        End Set
    End Property

    Public Property ArchivoExclusionReg As String
        Get
            Return file_exclusion_reg
        End Get
        Set(value As String)
            file_exclusion_reg = value
        End Set
    End Property

    ''' <summary>
    ''' Used only by the text generator through myBloques; the PDF path does not filter rows.
    ''' </summary>
    Public Property ColIndexIncludeExclude As Integer
        Get
            Return col_ie_index
        End Get
        Set(value As Integer)
            col_ie_index = value
        End Set
    End Property

    Public Property TextEncodingName As String
        Get
            Return m_TextEncodingName
        End Get
        Set(value As String)
            m_TextEncodingName = value
        End Set
    End Property
    ''' <summary>
    ''' The title becomes the name of the root element, so a title that is not a valid XML name
    ''' makes XElement throw and the method returns False.
    ''' </summary>
    Public Function saveToXml() As Boolean
        Try
            Dim xdoc As New XElement(m_titulo)
            Dim xe As New XElement(Lit.ExportSetting)
            xe.Add(New XAttribute(Lit.Ruta, dirapp))
            xe.Add(New XAttribute(Lit.Prefijo, m_prefijo))
            xe.Add(New XAttribute(Lit.formato, m_formato))
            xe.Add(New XAttribute(Lit.Sufijo, m_sufijo))
            xe.Add(New XAttribute(Lit.Extension, m_extension))
            xe.Add(New XAttribute(Lit.SeparadorCampos, m_separadorcampos))
            xe.Add(New XAttribute(Lit.Cabeceras, m_cabeceras))
            xe.Add(New XAttribute(Lit.BDTableid, m_tableindex))
            xe.Add(New XAttribute(Lit.SoloRegistros, m_soloregistros))
            xe.Add(New XAttribute(Lit.SubagruparSinDetalle, subagrupar_sin_detalle))
            xe.Add(New XAttribute(Lit.ArchivoInclusion, file_inclusion_reg))
            xe.Add(New XAttribute(Lit.ArchivoExclusion, file_exclusion_reg))
            xe.Add(New XAttribute(Lit.ColIncludeExclude, col_ie_index))
            ' The attribute name is a literal, and loadBdfromXML reads the same literal, so the
            ' two must be changed together.
            xe.Add(New XAttribute("defaultencoding", Me.TextEncodingName))
            ' One child element per cell, in list order, so a reload gives back the same column
            ' order.
            For Each cel In listacampos
                Dim xcel As New XElement(Lit.celda_tag)
                xcel.Add(New XAttribute(Lit.alin_tag, cel.Alinemiento))
                xcel.Add(New XAttribute(Lit.format_tag, cel.Formato))
                xcel.Add(New XAttribute(Lit.desc_tag, cel.Descriptivo))
                xcel.Add(New XAttribute(Lit.colindex_tag, cel.Colindex))
                xcel.Add(New XAttribute(Lit.ancho_tag, cel.Ancho))
                xcel.Add(New XAttribute(Lit.group_tag, cel.Agrupar))
                xcel.Add(New XAttribute(Lit.subgroup_tag, cel.Subagrupar))
                xcel.Add(New XAttribute(Lit.sum_tag, cel.Sumar))
                xcel.Add(New XAttribute(Lit.digits_tag, cel.Digitos))
                xcel.Add(New XAttribute(Lit.charfill_tag, cel.CharRelleno))
                xcel.Add(New XAttribute(Lit.prefix_tag, cel.Prefijo))
                xcel.Add(New XAttribute(Lit.sufix_tag, cel.Sufijo))
                xe.Add(xcel)
            Next
            xdoc.Add(xe)
            ' CreateDirectory makes any missing parent folders as well.
            If Not Directory.Exists(dirbase & TableIndex) Then
                Directory.CreateDirectory(dirbase & TableIndex)
            End If
            ' Any failure while building or saving, including a path or IO error, goes to the
            ' catch and gives False with no detail.
            xdoc.Save(dirbase & TableIndex & Lit.dot & m_titulo & Lit.dot_ext_xml)
            Return True
        Catch ex As Exception
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Reads the settings file that saveToXml writes for the current TableIndex and Titulo. Every
    ''' attribute read with .Value must exist; a missing one throws and the method returns False. In
    ''' that case the fields assigned before the failing read keep their new values, so the instance
    ''' can be left half loaded.
    ''' </summary>
    Public Function loadBdfromXML() As Boolean
        Try
            Dim fullpath = dirbase & TableIndex & Lit.dot & m_titulo & Lit.dot_ext_xml
            If Not File.Exists(fullpath) Then Return False
            Dim xdoc As XElement = XElement.Load(fullpath)
            Dim rootNode As XElement = xdoc.Element(Lit.ExportSetting)
            If (rootNode Is Nothing) Then
                Return False
            End If
            dirapp = rootNode.Attribute(Lit.Ruta).Value
            m_prefijo = rootNode.Attribute(Lit.Prefijo).Value
            m_formato = rootNode.Attribute(Lit.formato).Value
            m_sufijo = rootNode.Attribute(Lit.Sufijo).Value
            m_extension = rootNode.Attribute(Lit.Extension).Value
            m_separadorcampos = CInt(rootNode.Attribute(Lit.SeparadorCampos).Value)
            m_cabeceras = CBool(rootNode.Attribute(Lit.Cabeceras).Value)
            ' The stored index is assigned to the field, not through TableIndex, so the
            ' substitution table stays the one built for the index used to find this file.
            m_tableindex = CInt(rootNode.Attribute(Lit.BDTableid).Value)
            m_soloregistros = CBool(rootNode.Attribute(Lit.SoloRegistros).Value)
            subagrupar_sin_detalle = CBool(rootNode.Attribute(Lit.SubagruparSinDetalle).Value)
            file_inclusion_reg = rootNode.Attribute(Lit.ArchivoInclusion).Value
            file_exclusion_reg = rootNode.Attribute(Lit.ArchivoExclusion).Value
            col_ie_index = CInt(rootNode.Attribute(Lit.ColIncludeExclude).Value)
            ' Assigned before the include and exclude files are read below, since both reads
            ' decode with this encoding.
            Me.TextEncodingName = rootNode.Attribute("defaultencoding").Value
            Dim i As Integer = 0
            ' The loaded cells replace those of an earlier load, so an instance can load again.
            listacampos.Clear()
            For Each xe In rootNode.Elements(Lit.celda_tag)
                Dim newcel As New myCelda
                newcel.Alinemiento = CInt(xe.Attribute(Lit.alin_tag).Value)
                newcel.Formato = xe.Attribute(Lit.format_tag).Value
                newcel.Descriptivo = xe.Attribute(Lit.desc_tag).Value
                newcel.Colindex = CInt(xe.Attribute(Lit.colindex_tag).Value)
                newcel.Ancho = CInt(xe.Attribute(Lit.ancho_tag).Value)
                newcel.Agrupar = CBool(xe.Attribute(Lit.group_tag).Value)
                newcel.Subagrupar = CBool(xe.Attribute(Lit.subgroup_tag).Value)
                newcel.Sumar = CBool(xe.Attribute(Lit.sum_tag).Value)
                newcel.Digitos = CInt(xe.Attribute(Lit.digits_tag).Value)
                ' CChar keeps only the first character of the stored text.
                newcel.CharRelleno = CChar(xe.Attribute(Lit.charfill_tag).Value)
                ' CStr on the XAttribute itself, not on .Value, gives Nothing when the attribute
                ' is absent, so settings saved without prefix and suffix still load.
                newcel.Prefijo = CStr(xe.Attribute(Lit.prefix_tag))
                newcel.Sufijo = CStr(xe.Attribute(Lit.sufix_tag))
                listacampos.Add(newcel)
                i += 1
            Next
            ' Both lists are refilled only after the settings succeed, because they depend on the
            ' file paths and the encoding just read.
            ReadFileIncluirReg()
            ReadFileExcluirReg()
            Return True
        Catch ex As Exception
        End Try
        Return False
    End Function
    ''' <summary>
    ''' The shared list is emptied before the read, so a missing or unreadable file leaves no
    ''' inclusion list, which shouldAdd treats as accepting every value.
    ''' </summary>
    Private Sub ReadFileIncluirReg()
        Try
            mListReg_Incluir = New List(Of String)
            Dim alista = File.ReadAllLines(file_inclusion_reg, Encoding.GetEncoding(TextEncodingName))
            mListReg_Incluir.AddRange(alista)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The shared list is replaced only after a successful read, so when the file can't be read the
    ''' exclusion list from an earlier load stays in effect.
    ''' </summary>
    Private Sub ReadFileExcluirReg()
        Try
            Dim alista As New List(Of String)
            alista.AddRange(File.ReadAllLines(file_exclusion_reg, Encoding.GetEncoding(TextEncodingName)))
            mListReg_Excluir = alista
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns the file names, extension included, of the settings saved for the current table
    ''' index. The check covers only the base folder; when the table's folder is missing, GetFiles
    ''' throws and the result is an empty array.
    ''' </summary>
    Public Function getListaDisponibles() As String()
        Dim listafiles As New List(Of String)
        Try
            If Directory.Exists(dirbase) Then
                Dim archivos = Directory.GetFiles(dirbase & m_tableindex, Lit.xml_search_pattern)
                For Each file In archivos
                    listafiles.Add(Path.GetFileName(file))
                Next
            End If
        Catch ex As Exception
        End Try
        Return listafiles.ToArray()
    End Function

    ''' <summary>
    ''' Lists the names of the encodings the runtime knows, which are the values TextEncodingName
    ''' can take.
    ''' </summary>
    Public Function getTextEncodingNames() As String()
        Dim listastring As New List(Of String)
        Try
            Try
                Dim listencods As EncodingInfo() = Encoding.GetEncodings()
                For Each einfo In listencods
                    listastring.Add(einfo.Name)
                Next
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try
        Return listastring.ToArray()
    End Function
    ''' <summary>
    ''' Builds a name without a folder: prefix, formatted date, suffix and extension. Example:
    ''' prefix "R", format "HHmm", suffix "_a" and extension ".csv" at 14:30 give "R1430_a.csv".
    ''' </summary>
    Private Function toFileName(sfechahora As Date) As String
        Dim fname As String = Lit.ss
        Try
            fname = fname & m_prefijo
            If Not String.IsNullOrEmpty(m_formato) Then
                ' With no date format the name does not change from run to run, so each report
                ' overwrites the last one.
                fname = fname & Format(sfechahora, m_formato)
            End If
            fname = fname & m_sufijo
            fname = fname & m_extension
        Catch ex As Exception
        End Try
        Return fname
    End Function

    ''' <summary>
    ''' Same as the other overload, but with the output folder and Lit.dot in front and the
    ''' complement placed between suffix and extension. Example: with the values above and
    ''' complement "_x", the name ends in "R1430_a_x.csv". The generators call this overload with
    ''' two arguments.
    ''' </summary>
    Private Function toFileName(sfechahora As Date, Optional scomplemento As String = "") As String
        Dim fname As String = Lit.ss
        Try
            fname = fname & dirapp & Lit.dot
            fname = fname & m_prefijo
            If Not String.IsNullOrEmpty(m_formato) Then
                fname = fname & Format(sfechahora, m_formato)
            End If
            fname = fname & m_sufijo
            fname = fname & scomplemento
            fname = fname & m_extension
        Catch ex As Exception
        End Try
        Return fname
    End Function
    ''' <summary>
    ''' Returns the path written, Lit.ss_error_ss when the chosen generator fails, or CStr(False)
    ''' when choosing the generator throws. Only the text generator uses addingname.
    ''' </summary>
    Public Function generate(mostar As Boolean, Optional fech As Date = Nothing, Optional addingname As String = "") As String
        Try
            ' The choice rests only on the configured extension, so an extension containing
            ' Lit.pdf always gives a PDF.
            If m_extension.Contains(Lit.pdf) Then
                Return generatePDF(mostar, fech)
            Else
                Return generatePlainFile(mostar, fech, addingname)
            End If
        Catch ex As Exception
        End Try
        Return CStr(False)
    End Function
    ''' <summary>
    ''' Writes one PDF table: for each group a title row and a header row, the group sums when it
    ''' has several subgroups, then for each subgroup a title row, its detail rows and a sums row.
    ''' Rows come from myBloqueDatos without the include and exclude filter. It returns the file
    ''' path, or Lit.ss_error_ss on any exception.
    ''' </summary>
    Public Function generatePDF(mostar As Boolean, Optional fech As Date = Nothing) As String
        Try
            Dim tilte = Me.Titulo
            If String.IsNullOrEmpty(tilte) Then
                ' Without a title, the current time formatted with Lit.ddmmyyyy_hhmmss is used in
                ' the PDF metadata and heading.
                tilte = Format(Now, Lit.ddmmyyyy_hhmmss)
            End If
            ' An omitted date arrives as the Date default value, which is taken to mean the
            ' current time.
            If fech = Nothing Then
                fech = Now
            End If
            Dim fname = toFileName(fech, Lit.ss)
            Dim fuente_norm_s6 As New iTextSharp.text.Font(FontFactory.GetFont(Lit.FontTimesRoman, 6, iTextSharp.text.Font.NORMAL))
            Dim fuente_norm_s8 As New iTextSharp.text.Font(FontFactory.GetFont(Lit.FontTimesRoman, 8, iTextSharp.text.Font.NORMAL))
            Dim fuente_norm_s12 As New iTextSharp.text.Font(FontFactory.GetFont(Lit.FontTimesRoman, 12, iTextSharp.text.Font.NORMAL))
            Dim fuente_negrita_s16 As New iTextSharp.text.Font(FontFactory.GetFont(Lit.FontTimesRoman, 16, iTextSharp.text.Font.NORMAL))
            Dim fuente_normal_s24 As New iTextSharp.text.Font(FontFactory.GetFont(Lit.FontTimesRoman, 24, iTextSharp.text.Font.NORMAL))
            ' A4 page with no left or right margin and 20-point top and bottom margins.
            Dim midoc As New Document(PageSize.A4, 0, 0, 20, 20)
            midoc.AddAuthor(My.Application.Info.CompanyName)
            midoc.AddCreator(My.Application.Info.AssemblyName)
            midoc.AddCreationDate()
            midoc.AddTitle(tilte)
            ' FileMode.Create overwrites any earlier file with the same name. The writer must be
            ' attached before the document is opened.
            Dim pdfw As PdfWriter = PdfWriter.GetInstance(midoc, New FileStream(fname, FileMode.Create))
            midoc.AddHeader(tilte, tilte & Lit.ss_n_ss & midoc.PageNumber)
            midoc.Open()
            Dim cabecera = New Paragraph(tilte & Lit.saltolinea, fuente_norm_s12)
            cabecera.Alignment = Element.ALIGN_CENTER
            midoc.Add(cabecera)
            ' One table column per cell, so each row must add exactly listacampos.Count cells,
            ' counting colspans, or the row stays incomplete.
            Dim tabla As New PdfPTable(listacampos.Count)
            Dim ancho As New List(Of Single)
            Dim mcgrup As myCelda = Nothing
            Dim mcsubgrup As myCelda = Nothing
            ' If several cells are flagged, the last one in list order groups or subgroups.
            For Each mc In listacampos
                ancho.Add(CSng(mc.Ancho))
                If mc.Agrupar Then mcgrup = mc
                If mc.Subagrupar Then mcsubgrup = mc
            Next
            ' Without a locked width, iTextSharp treats these values as column proportions within
            ' the table width; two cells of width 100 and 300 get a quarter and three quarters.
            tabla.SetTotalWidth(ancho.ToArray())
            tabla.DefaultCell.BorderColor = BaseColor.GRAY
            Dim bd As New myBloqueDatos(m_bs, mcgrup, mcsubgrup)
            For Each grup In bd.Grupos
                ' With a grouping cell, a title row spanning all columns shows that cell's
                ' description and the group name.
                If mcgrup IsNot Nothing Then
                    Dim cel As New PdfPCell(New Phrase(mcgrup.Descriptivo & Lit.colon & Lit.ss & grup.GrupoNombre, fuente_norm_s6))
                    cel.Border = iTextSharp.text.Rectangle.BOTTOM_BORDER
                    cel.Colspan = listacampos.Count
                    tabla.AddCell(cel)
                End If
                ' The header row is repeated at the start of each group.
                For Each moncell In listacampos
                    Dim pcel As New PdfPCell(New Phrase(moncell.Descriptivo, fuente_norm_s6))
                    pcel.HorizontalAlignment = getAlignment(moncell)
                    tabla.AddCell(pcel)
                Next
                ' Group sums are written only when there are two or more subgroups; with one
                ' subgroup they would repeat that subgroup's sums row.
                If grup.Subgrupos.Count > 1 Then
                    For Each moncell In listacampos
                        ' Cells that do not sum, or whose sum fails, show the Lit.ss_NS_ss text
                        ' instead.
                        Dim pcel As New PdfPCell(New Phrase(grup.getSuma(moncell), fuente_norm_s6))
                        pcel.Border = 0
                        pcel.HorizontalAlignment = getAlignment(moncell)
                        tabla.AddCell(pcel)
                    Next
                End If
                For Each sgrup In grup.Subgrupos
                    If mcsubgrup IsNot Nothing Then
                        ' One blank spacer cell plus a cell spanning Count - 1 columns fills
                        ' exactly one row with the subgroup title, its row count and its name.
                        Dim cel As New PdfPCell(New Phrase(Lit.ss_NS_ss, fuente_norm_s6))
                        cel.Border = 0
                        tabla.AddCell(cel)
                        cel = New PdfPCell(New Phrase(mcsubgrup.Descriptivo & Lit.colon & Lit.ss & sgrup.DataRowViewsSubGrupo.Count & Lit.separador & sgrup.Nombre, fuente_norm_s6))
                        cel.Colspan = listacampos.Count - 1
                        cel.Border = 0
                        cel.HorizontalAlignment = getAlignment(mcsubgrup)
                        tabla.AddCell(cel)
                    End If
                    If Not subagrupar_sin_detalle Then
                        For Each drv As DataRowView In sgrup.DataRowViewsSubGrupo
                            For Each moncell In listacampos
                                ' Colindex is used here with no check for a negative index, unlike
                                ' the text generator; a negative index makes the DataRowView
                                ' indexer throw and the method return the error text.
                                tabla.AddCell(moncell.getPDFCelda(drv(moncell.Colindex), fuente_norm_s6))
                            Next
                        Next
                    End If
                    For Each moncell In listacampos
                        Dim pcel As New PdfPCell(New Phrase(sgrup.getSuma(moncell), fuente_norm_s6))
                        pcel.Border = 0
                        pcel.HorizontalAlignment = getAlignment(moncell)
                        tabla.AddCell(pcel)
                    Next
                Next
            Next
            midoc.Add(tabla)
            ' Close finishes writing the PDF and releases the file, which must happen before it is
            ' opened below.
            midoc.Close()
            If mostar Then
                ' Opens the file with the program the operating system associates with its type.
                System.Diagnostics.Process.Start(fname)
            End If
            Return fname
        Catch ex As Exception
        End Try
        Return Lit.ss_error_ss
    End Function

    ''' <summary>
    ''' Writes a delimited text report from myBloques groups, which apply the include and exclude
    ''' filter. The normal layout writes, per group, a title line and group sums, then for each
    ''' subgroup a title line, a header line, the detail lines and a sums line. SoloRegistros
    ''' reduces this to the detail lines and at most one header. The return values are as in
    ''' generatePDF.
    ''' </summary>
    Public Function generatePlainFile(mostar As Boolean, Optional fech As Date = Nothing, Optional addingname As String = "") As String
        Try
            Dim tilte = Me.Titulo
            If String.IsNullOrEmpty(tilte) Then
                tilte = Format(Now, Lit.ddmmyyyy_hhmmss)
            End If
            If fech = Nothing Then
                fech = Now
            End If
            Dim fname = toFileName(fech, addingname)
            Dim sep As String = Lit.ss
            Try
                ' ChrW throws for codes outside its range; the separator then stays Lit.ss.
                sep = ChrW(m_separadorcampos)
            Catch ex As Exception
            End Try
            Dim agrupar As myCelda = Nothing
            Dim subagrupar As myCelda = Nothing
            For Each _filtro In listacampos
                If _filtro.Agrupar Then agrupar = _filtro
                If _filtro.Subagrupar Then subagrupar = _filtro
            Next
            ' myBloques must receive the flagged cells, or Nothing when none is flagged, so that
            ' all rows fall into one group or subgroup. Only after that are blank cells put in
            ' their place, so the title lines below can read Descriptivo.
            Dim mModelBK As New myBloques(m_bs, agrupar, subagrupar, col_ie_index)
            If agrupar Is Nothing Then agrupar = New myCelda
            If subagrupar Is Nothing Then subagrupar = New myCelda

            Dim texto As String = Lit.ss
            ' The file is overwritten, not appended to. An unknown encoding name throws here,
            ' before anything is written, and gives the error result.
            Dim wr As StreamWriter = New StreamWriter(fname, False, Encoding.GetEncoding(TextEncodingName))
            ' Makes sure that in SoloRegistros mode the header is written only once, before the
            ' first group's rows.
            Dim importandocabecera = True
            For Each grup In mModelBK.Grupos
                texto = Lit.ss
                If Not m_soloregistros Then
                    ' Group title line; with no grouping cell the group key comes from Lit.ss.
                    wr.WriteLine(m_titulo & Lit.dot & Lit.generado & grup.Clave & Lit.ss_grupo & Lit.separador)
                End If
                Dim enviar As Boolean
                If m_cabeceras Then
                    If importandocabecera And m_soloregistros Then
                        For Each celda In listacampos
                            ' Every field, including the last, is followed by the separator:
                            ' descriptions "A" and "B" with ';' give "A;B;".
                            texto = texto & celda.Descriptivo & sep
                        Next
                        wr.WriteLine(texto)
                        importandocabecera = False
                    End If
                End If
                enviar = False
                If Not m_soloregistros Then
                    texto = Lit.ss
                    ' Group sums are written only with two or more subgroups and only if at least
                    ' one cell sums; otherwise the line is skipped.
                    If grup.ListaSubgrupo.Count > 1 Then
                        For Each celda In listacampos
                            texto = texto & grup.getSuma(celda) & sep
                            If celda.Sumar Then
                                enviar = True
                            End If
                        Next
                    End If
                    If enviar Then
                        wr.WriteLine(texto)
                    End If
                End If
                texto = Lit.ss
                For Each subg In grup.ListaSubgrupo
                    If Not m_soloregistros Then
                        ' Subgroup title line, with the subgrouping cell's description, the
                        ' subgroup key and its row count.
                        texto = subagrupar.Descriptivo & Lit.colon & Lit.ss & subg.Clave & Lit.ss_registros & subg.ListaDrv.Count & Lit.separador
                        wr.WriteLine(texto)
                        texto = Lit.ss
                        For Each celda In listacampos
                            texto = texto & celda.Descriptivo & sep
                        Next
                        wr.WriteLine(texto)
                    End If
                    If Not subagrupar_sin_detalle Then
                        For Each drv As DataRowView In subg.ListaDrv
                            texto = Lit.ss
                            For Each celda In listacampos
                                ' A cell with a negative Colindex reads no column; its text comes
                                ' from getValueAsString of Lit.ss, so it can still carry a fixed
                                ' prefix, suffix or padding.
                                If celda.Colindex < 0 Then
                                    texto = texto & celda.getValueAsString(Lit.ss) & sep
                                Else
                                    texto = texto & celda.getValueAsString(drv(celda.Colindex)) & sep
                                End If
                            Next
                            wr.WriteLine(texto)
                        Next
                    End If
                    texto = Lit.ss
                    If Not m_soloregistros Then
                        ' The sums line is written only if some cell sums; cells that don't sum
                        ' fill their position with Lit.ss_NS_ss.
                        enviar = False
                        For Each celda In listacampos
                            texto = texto & subg.getSuma(celda) & sep
                            If celda.Sumar Then
                                enviar = True
                            End If
                        Next
                        If enviar Then
                            wr.WriteLine(texto)
                        End If
                    End If
                Next
            Next
            ' Closing flushes the buffered text to the file, which must be done before the file is
            ' opened.
            wr.Close()
            If mostar Then
                System.Diagnostics.Process.Start(fname)
            End If
            Return fname
        Catch ex As Exception
        End Try
        Return Lit.ss_error_ss
    End Function

    Private Function getAlignment(c As Integer) As Integer
        Select Case listacampos(c).Alinemiento
            Case 1
                Return 1
            Case 2
                Return 2
        End Select
        Return 0
    End Function
    ''' <summary>
    ''' Passes 1 and 2 through and turns any other value into 0; these match iTextSharp's ALIGN_LEFT
    ''' (0), ALIGN_CENTER (1) and ALIGN_RIGHT (2), so an Alinemiento of 3 gives left alignment.
    ''' </summary>
    Private Function getAlignment(c As myCelda) As Integer
        Select Case c.Alinemiento
            Case 1
                Return 1
            Case 2
                Return 2
        End Select
        Return 0
    End Function
    ''' <summary>
    ''' Descriptions in column order.
    ''' </summary>
    Public Function getCeldasDesc() As String()
        Dim listastring As New List(Of String)
        For Each celda In listacampos
            listastring.Add(celda.Descriptivo)
        Next
        Return listastring.ToArray()
    End Function

    ''' <summary>
    ''' One report column: which source column it reads, how its value is formatted, padded and
    ''' aligned, its PDF width, and whether it groups, subgroups or sums.
    ''' </summary>
    Public Class myCelda
        Private alineamiento As Integer = 0
        Private mformato As String = Lit.ss
        Private m_descriptivo As String = Lit.ss_NS_ss
        ''' <summary>
        ''' -1 means the cell reads no column; the text generator then formats Lit.ss for it.
        ''' </summary>
        Private m_colindex As Integer = -1
        ''' <summary>
        ''' A proportion in the PDF table, not an absolute width.
        ''' </summary>
        Private m_ancho As Integer = 100
        Private m_agrupar As Boolean = False
        Private m_subagrupar As Boolean = False
        Private m_sumar As Boolean = False
        ''' <summary>
        ''' 0 leaves the text length unchanged; a positive value cuts or pads to that many
        ''' characters.
        ''' </summary>
        Private m_digitos As Integer = 0
        ''' <summary>
        ''' Padding character; alignment 2 pads on the left, other values pad on the right.
        ''' </summary>
        Private charpad As Char = "0"c
        Private mprefijo As String = Lit.ss
        Private msufijo As String = Lit.ss

        Public Property Alinemiento As Integer
            Get
                Return alineamiento
            End Get
            Set(value As Integer)
                alineamiento = value
            End Set
        End Property
        Public Property Formato As String
            Get
                Return mformato
            End Get
            Set(value As String)
                mformato = value
            End Set
        End Property
        Public Property Descriptivo As String
            Get
                Return m_descriptivo
            End Get
            Set(value As String)
                m_descriptivo = value
            End Set
        End Property
        Public Property Colindex As Integer
            Get
                Return m_colindex
            End Get
            Set(value As Integer)
                m_colindex = value
            End Set
        End Property
        Public Property Ancho As Integer
            Get
                Return m_ancho
            End Get
            Set(value As Integer)
                m_ancho = value
            End Set
        End Property
        Public Property Agrupar As Boolean
            Get
                Return m_agrupar
            End Get
            Set(value As Boolean)
                m_agrupar = value
            End Set
        End Property
        Public Property Subagrupar As Boolean
            Get
                Return m_subagrupar
            End Get
            Set(value As Boolean)
                m_subagrupar = value
            End Set
        End Property
        Public Property Sumar As Boolean
            Get
                Return m_sumar
            End Get
            Set(value As Boolean)
                m_sumar = value
            End Set
        End Property
        Public Property Digitos As Integer
            Get
                Return m_digitos
            End Get
            Set(value As Integer)
                m_digitos = value
            End Set
        End Property
        Public Property CharRelleno As Char
            Get
                Return charpad
            End Get
            Set(value As Char)
                charpad = value
            End Set
        End Property
        Public Property Prefijo As String
            Get
                Return mprefijo
            End Get
            Set(value As String)
                mprefijo = value
            End Set
        End Property
        Public Property Sufijo As String
            Get
                Return msufijo
            End Get
            Set(value As String)
                msufijo = value
            End Set
        End Property
        Public Sub New()

        End Sub
        ''' <summary>
        ''' Builds a PDF cell from getValueAsString with a light gray border. An alignment outside 0
        ''' to 2 leaves the cell's default alignment.
        ''' </summary>
        Public Function getPDFCelda(_valor As Object, fuente As iTextSharp.text.Font) As PdfPCell
            Dim pcell As New PdfPCell(New Phrase(getValueAsString(_valor), fuente))
            pcell.BorderColor = BaseColor.LightGray
            Select Case alineamiento
                Case 0
                    pcell.HorizontalAlignment = Element.ALIGN_LEFT
                    pcell.VerticalAlignment = Element.ALIGN_CENTER
                Case 1
                    pcell.HorizontalAlignment = Element.ALIGN_CENTER
                    pcell.VerticalAlignment = Element.ALIGN_CENTER
                Case 2
                    pcell.HorizontalAlignment = Element.ALIGN_RIGHT
                    pcell.VerticalAlignment = Element.ALIGN_CENTER
            End Select
            Return pcell
        End Function

        ''' <summary>
        ''' Turns a raw column value into output text. The value goes through the substitution table
        ''' for this cell's column (or, with no match, through Formato), is cut or padded to Digitos,
        ''' and then gets prefix and suffix.
        ''' Digitos 0 leaves the length alone. A longer text is cut to its first Digitos characters.
        ''' A shorter one is padded with CharRelleno on the left when alignment is 2, otherwise on
        ''' the right. Example: with Digitos 5 and pad '0', "42" gives "00042" right-aligned and
        ''' "42000" otherwise, and "1234567" gives "12345". Prefix and suffix do not count toward
        ''' Digitos. Any exception, such as a DBNull value, yields prefix and suffix only.
        ''' </summary>
        Public Function getValueAsString(svalue As Object) As String
            Try
                Dim value As String = Lit.ss & svalue
                ' CStr of a DBNull value throws, which ends in the catch below and gives prefix
                ' and suffix only.
                value = mcSustituciones.getText(m_colindex, CStr(svalue))
                ' A stored value with no substitution is shown in the cell's format.
                If mformato.Length > 0 AndAlso value = CStr(svalue) Then
                    ' The check compares text, so a substitution whose replacement equals the
                    ' stored value is still formatted.
                    value = Format(svalue, mformato)
                End If


                If m_digitos = 0 Then
                    Return mprefijo & value & msufijo
                ElseIf m_digitos < value.Length Then
                    value = value.Substring(0, m_digitos)
                    Return mprefijo & value & msufijo
                Else
                    If Me.alineamiento = 2 Then
                        Return mprefijo & value.PadLeft(m_digitos, charpad) & msufijo
                    End If
                    Return mprefijo & value.PadRight(m_digitos, charpad) & msufijo
                End If

            Catch ex As Exception
            End Try
            Return mprefijo & msufijo
        End Function
    End Class

    ''' <summary>
    ''' Groups the rows of a BindingSource for the PDF report, keeping groups and subgroups in the
    ''' order their first row appears. The grouping cells are Shared and read by the nested classes,
    ''' so building another myBloqueDatos changes them for any instance already built.
    ''' </summary>
    Public Class myBloqueDatos
        Private blk As New List(Of myGrupo)
        Private Shared cellagrup As myCelda
        Private Shared cellasubgrup As myCelda
        Public Property Grupos As List(Of myGrupo)
            Get
                Return blk
            End Get
            Set(value As List(Of myGrupo))
                blk = value
            End Set
        End Property
        ''' <summary>
        ''' Without a grouping cell, every row goes into one group with one subgroup, and the
        ''' subgrouping cell is then ignored. Otherwise each row is routed through addDataRowView.
        ''' </summary>
        Public Sub New(sbs As BindingSource, sceldagrupo As myCelda, sceldasubgrupo As myCelda)
            cellagrup = sceldagrupo
            cellasubgrup = sceldasubgrupo
            If cellagrup Is Nothing Then
                Try
                    blk.Add(New myGrupo(sbs))
                Catch ex As Exception
                End Try
            Else
                Try
                    ' An exception while a row is being added stops the loop, so the remaining
                    ' rows are left out of the report.
                    For Each drv As DataRowView In sbs
                        addDataRowView(drv)
                    Next
                Catch ex As Exception
                End Try
            End If
        End Sub

        ''' <summary>
        ''' The row joins the first group whose key matches; if none matches, a new group starts
        ''' with it. The result is True unless adding throws.
        ''' </summary>
        Private Function addDataRowView(c As DataRowView) As Boolean
            Try
                For Each grup In blk
                    If grup.setNewDataRow(c) Then
                        Return True
                    End If
                Next
                blk.Add(New myGrupo(c))
                Return True
            Catch ex As Exception
            End Try
            Return False
        End Function
        ''' <summary>
        ''' Holds the rows that share one formatted value of the grouping column, split into
        ''' subgroups.
        ''' </summary>
        Public Class myGrupo

            Private sgrupo As New List(Of mySubGrupo)
            Private grupo As String = Lit.ss
            Public Sub New(sdr As DataRowView)
                ' The key is the grouping column in the cell's format, so the format controls how
                ' coarse the grouping is: with Formato "0", 3.7 and 4.2 both give "4".
                grupo = Format(sdr(cellagrup.Colindex), cellagrup.Formato)
                sgrupo = New List(Of mySubGrupo)
                ' Goes through setNewDataRow, which finds the key equal and the list empty, and so
                ' creates the first subgroup with this row.
                setNewDataRow(sdr)
            End Sub
            Public Sub New(sbs As BindingSource)
                grupo = Lit.ss_NS_ss
                sgrupo.Add(New mySubGrupo(sbs))
            End Sub
            Public Property GrupoNombre As String
                Get
                    Return grupo
                End Get
                Set(value As String)
                    grupo = value
                End Set
            End Property
            Public Property Subgrupos As List(Of mySubGrupo)
                Get
                    Return sgrupo
                End Get
                Set(value As List(Of mySubGrupo))
                    sgrupo = value
                End Set
            End Property
            Public Function setNewDataRow(sdr As DataRowView) As Boolean
                Try
                    ' Starts as Lit.versus, so a row whose key can't be formatted matches only a
                    ' group that has that literal as its name.
                    Dim val = Lit.versus
                    Try
                        val = Format(sdr(cellagrup.Colindex), cellagrup.Formato)
                    Catch ex As Exception
                    End Try
                    If grupo = val Then
                        If sgrupo.Count = 0 Then
                            ' A first subgroup is created when a group has none yet.
                            sgrupo.Add(New mySubGrupo(sdr))
                        Else
                            For Each g In sgrupo
                                If g.setNewDataRow(sdr) Then
                                    Return True
                                End If
                            Next
                            sgrupo.Add(New mySubGrupo(sdr))
                        End If
                        Return True
                    End If
                Catch ex As Exception
                End Try
                Return False
            End Function
            ''' <summary>
            ''' Adds up the subgroups' formatted sums after parsing them back with CDbl, so the
            ''' format's rounding builds up. With Formato "0", two subgroups of 1.4 each show "1"
            ''' and "1", and the group shows 2, not 2.8. A failed parse gives Lit.ss_NS_ss.
            ''' </summary>
            Public Function getSuma(c As myCelda) As String
                Dim suma As Double = 0
                Try
                    If c.Sumar Then
                        For Each sg In sgrupo
                            suma = suma + CDbl(sg.getSuma(c))
                        Next
                        Return Format(suma, c.Formato)
                    End If
                Catch ex As Exception
                End Try
                Return Lit.ss_NS_ss
            End Function
            ''' <summary>
            ''' Rows of one group that share one formatted value of the subgrouping column.
            ''' </summary>
            Public Class mySubGrupo
                Private subgrup As String
                Private mListaDrv As List(Of DataRowView)
                Public Sub New(sdr As DataRowView)
                    mListaDrv = New List(Of DataRowView)
                    ' Without a subgroup cell the group's rows share one subgroup.
                    subgrup = If(cellasubgrup Is Nothing, Lit.ss_NS_ss, Format(sdr(cellasubgrup.Colindex), cellasubgrup.Formato))
                    mListaDrv.Add(sdr)
                End Sub
                Public Sub New(sbs As BindingSource)
                    mListaDrv = New List(Of DataRowView)
                    subgrup = Lit.ss_NS_ss
                    For Each drv As DataRowView In sbs
                        mListaDrv.Add(drv)
                    Next
                End Sub
                Public Property Nombre As String
                    Get
                        Return subgrup
                    End Get
                    Set(value As String)
                        subgrup = value
                    End Set
                End Property
                Public Property DataRowViewsSubGrupo As List(Of DataRowView)
                    Get
                        Return mListaDrv
                    End Get
                    Set(value As List(Of DataRowView))
                        mListaDrv = value
                    End Set
                End Property
                ''' <summary>
                ''' Accepts the row when there is no subgrouping cell or when its formatted key
                ''' equals this subgroup's name.
                ''' </summary>
                Public Function setNewDataRow(sdr As DataRowView) As Boolean
                    Try
                        If cellasubgrup Is Nothing OrElse subgrup = Format(sdr(cellasubgrup.Colindex), cellasubgrup.Formato) Then
                            mListaDrv.Add(sdr)
                            Return True
                        End If
                    Catch ex As Exception
                    End Try
                    Return False
                End Function
                ''' <summary>
                ''' Parses each row's value as text with Double.Parse; an empty or non-numeric value
                ''' throws and the whole subgroup shows Lit.ss_NS_ss.
                ''' </summary>
                Public Function getSuma(scelda As myCelda) As String
                    Try
                        If scelda.Sumar Then
                            Dim suma As Double = 0
                            For Each drv As DataRowView In mListaDrv
                                suma = suma + Double.Parse(CStr(drv(scelda.Colindex)))
                            Next
                            Return Format(suma, scelda.Formato)
                        End If
                    Catch ex As Exception
                    End Try
                    Return Lit.ss_NS_ss
                End Function
            End Class
        End Class
    End Class
    ''' <summary>
    ''' Groups rows for the text report like myBloqueDatos, but first drops the rows that shouldAdd
    ''' rejects. Groups and subgroups keep the order of their first row. The grouping cells are
    ''' Shared here too, so a new myBloques changes them for the classes nested in it.
    ''' </summary>
    Public Class myBloques
        Private col_ie_i As Integer
        Private blk As List(Of mygrupo)
        Private Shared cellagrup As myCelda = Nothing
        Private Shared cellasubgrup As myCelda = Nothing
        ''' <summary>
        ''' Each accepted row goes to the first group that takes it, or else starts a new group. An
        ''' exception stops the loop and leaves the groups built so far.
        ''' </summary>
        Public Sub New(bs As BindingSource, scellGroup As myCelda, scellSubGroup As myCelda, scol_ie_index As Integer)
            blk = New List(Of mygrupo)
            Try
                cellagrup = scellGroup
                cellasubgrup = scellSubGroup
                col_ie_i = scol_ie_index
                For Each drv As DataRowView In bs
                    If shouldAdd(drv) Then
                        If blk.Count = 0 Then
                            blk.Add(New mygrupo(drv))
                        Else
                            Dim toAdd As Boolean = False
                            For Each g As mygrupo In blk
                                ' addDrv returns a boxed Boolean, so CBool unboxes it.
                                toAdd = CBool(g.addDrv(drv))
                                If toAdd Then
                                    Exit For
                                End If
                            Next
                            If Not toAdd Then
                                blk.Add(New mygrupo(drv))
                            End If
                        End If
                    End If
                Next
            Catch ex As Exception
            End Try
        End Sub
        Public Property Grupos As List(Of mygrupo)
            Get
                Return blk
            End Get
            Set(value As List(Of mygrupo))
                blk = value
            End Set
        End Property
        ''' <summary>
        ''' With a negative filter column every row passes. Otherwise the column's text must be in
        ''' the inclusion list, or that list must be empty, and it must not be in the exclusion
        ''' list. Example: include {"A","B"} and exclude {"B"} accept "A" and reject "B" and "C";
        ''' with no include list, "C" would pass. A value that can't be read as text makes the row
        ''' pass.
        ''' </summary>
        Private Function shouldAdd(c As DataRowView) As Boolean
            Try
                If col_ie_i < 0 Then
                    Return True
                End If
                Dim val As String = CStr(c(col_ie_i))
                ' Contains compares exact text, so letter case and spaces must match the lines of
                ' the files.
                If mListReg_Incluir.Contains(val) Or mListReg_Incluir.Count = 0 Then
                    If mListReg_Excluir.Count = 0 Then
                        Return True
                    Else
                        Return Not mListReg_Excluir.Contains(val)
                    End If
                Else
                    Return False
                End If
            Catch ex As Exception
            End Try
            Return True
        End Function
        ''' <summary>
        ''' A group of the text report: its key and its subgroups.
        ''' </summary>
        Public Class mygrupo
            Private lsubgrupo As List(Of mySubgrupo)
            Private m_clave As String
            Private vacio As Object

            Public Property ListaSubgrupo As List(Of mySubgrupo)
                Get
                    Return lsubgrupo
                End Get
                Set(value As List(Of mySubgrupo))
                    lsubgrupo = value
                End Set
            End Property

            Public Property Clave As String
                Get
                    Return m_clave
                End Get
                Set(value As String)
                    m_clave = value
                End Set
            End Property

            Public Sub New(sclave As String)
                m_clave = sclave
                lsubgrupo = New List(Of mySubgrupo)
            End Sub
            Public Sub New(sdrv As DataRowView)
                ' Without a grouping cell the key comes from Lit.ss, and addDrv accepts every row,
                ' so there is only one group.
                If cellagrup Is Nothing Then
                    m_clave = Lit.ss
                Else
                    m_clave = Format(sdrv(cellagrup.Colindex), cellagrup.Formato)
                End If
                lsubgrupo = New List(Of mySubgrupo)
                addDrv(sdrv)
            End Sub
            ''' <summary>
            ''' Returns True, boxed, when the row belongs to this group and has been placed in a
            ''' subgroup, and False otherwise.
            ''' </summary>
            Public Function addDrv(sdrv As DataRowView) As Object
                Try
                    If cellagrup Is Nothing Then
                        If lsubgrupo.Count = 0 Then
                            lsubgrupo.Add(New mySubgrupo(sdrv))
                        Else
                            For Each sgp As mySubgrupo In lsubgrupo
                                If CBool(sgp.addDrv(sdrv)) Then
                                    Return True
                                End If
                            Next
                            lsubgrupo.Add(New mySubgrupo(sdrv))
                        End If
                        Return True
                    Else
                        ' String.Compare here is culture-aware and case-sensitive, while
                        ' myBloqueDatos compares keys with the = operator.
                        If String.Compare(Format(sdrv(cellagrup.Colindex), cellagrup.Formato), m_clave) = 0 Then
                            ' The list can be Nothing only if callers replaced it through
                            ' ListaSubgrupo.
                            If lsubgrupo Is Nothing Then
                                lsubgrupo = New List(Of mySubgrupo)
                            End If
                            For Each sgp As mySubgrupo In lsubgrupo
                                If CBool(sgp.addDrv(sdrv)) Then
                                    Return True
                                End If
                            Next
                            lsubgrupo.Add(New mySubgrupo(sdrv))
                            Return True
                        End If
                    End If

                Catch ex As Exception
                End Try
                Return False
            End Function
            ''' <summary>
            ''' Parses each subgroup's formatted sum with Double.Parse, so rounding by Formato
            ''' builds up as in myBloqueDatos. If a subgroup returns Lit.ss_NS_ss and it doesn't
            ''' parse, the whole group shows that text too.
            ''' </summary>
            Public Function getSuma(scelda As myCelda) As String
                Try
                    If scelda.Sumar Then
                        Dim suma As Double = 0
                        For Each sgp As mySubgrupo In lsubgrupo
                            suma = suma + Double.Parse(sgp.getSuma(scelda))
                        Next
                        Return Format(suma, scelda.Formato)
                    End If
                Catch ex As Exception
                End Try
                Return Lit.ss_NS_ss
            End Function
        End Class

        ''' <summary>
        ''' Rows of one text group sharing one formatted subgrouping value.
        ''' </summary>
        Public Class mySubgrupo
            Private m_listadrv As List(Of DataRowView)
            Private m_clave As String

            Public Sub New(sclave As String)
                m_clave = sclave
                m_listadrv = New List(Of DataRowView)
            End Sub
            ''' <summary>
            ''' Without a subgrouping cell the key comes from Lit.ss, and addDrv then accepts every
            ''' row.
            ''' </summary>
            Public Sub New(sdrv As DataRowView)
                If cellasubgrup Is Nothing Then
                    m_clave = Lit.ss
                Else
                    m_clave = Format(sdrv(cellasubgrup.Colindex), cellasubgrup.Formato)
                End If
                m_listadrv = New List(Of DataRowView)
                m_listadrv.Add(sdrv)
            End Sub
            Public Property ListaDrv As List(Of DataRowView)
                Get
                    Return m_listadrv
                End Get
                Set(value As List(Of DataRowView))
                    m_listadrv = value
                End Set
            End Property

            Public Property Clave As String
                Get
                    Return m_clave
                End Get
                Set(value As String)
                    m_clave = value
                End Set
            End Property


            ''' <summary>
            ''' Adds the row when there is no subgrouping cell or when its formatted key is equal
            ''' under String.Compare; a row that can't be formatted is refused.
            ''' </summary>
            Public Function addDrv(sdrv As DataRowView) As Object
                Try
                    If cellasubgrup Is Nothing Then
                        ListaDrv.Add(sdrv)
                        Return True
                    Else
                        Dim val As String = Format(sdrv(cellasubgrup.Colindex), cellasubgrup.Formato)
                        If String.Compare(val, m_clave) = 0 Then
                            ListaDrv.Add(sdrv)
                            Return True
                        End If
                    End If
                Catch ex As Exception
                End Try
                Return False
            End Function
            ''' <summary>
            ''' Adds up the raw column values, parsed as text, and formats the total; any value that
            ''' doesn't parse gives Lit.ss_NS_ss for the whole subgroup.
            ''' </summary>
            Public Function getSuma(scelda As myCelda) As String
                Try
                    If scelda.Sumar Then
                        Dim suma As Double = 0
                        For Each drv As DataRowView In m_listadrv
                            suma = suma + Double.Parse(CStr(drv(scelda.Colindex)))
                        Next
                        Return Format(suma, scelda.Formato)
                    End If
                Catch ex As Exception
                End Try
                Return Lit.ss_NS_ss
            End Function
        End Class
    End Class
    ''' <summary>
    ''' Table of display replacements read from the file Lit.BDSustituciones, with one rule per
    ''' line. Every line is kept, and getText uses only the rules of the table index given here. A
    ''' missing or unreadable file leaves the table empty, so every value is shown unchanged.
    ''' </summary>
    Public Class cSustitucion
        Private mlistasustituciones As New List(Of ItemSustitucion)
        Private aplicon As Integer = 0
        Public Sub New(stindex As Integer)
            Try
                aplicon = stindex
                Dim lines() As String = File.ReadAllLines(Lit.BDSustituciones)
                For Each line In lines
                    mlistasustituciones.Add(New ItemSustitucion(line))
                Next
            Catch ex As Exception
            End Try
        End Sub
        ''' <summary>
        ''' Returns the replacement from the first rule, in file order, that matches this table, the
        ''' column and the value; otherwise the value itself. The comparison is case-sensitive: with
        ''' rule "3;2;A;Active" for table 3, column 2, "A" becomes "Active" but "a" stays "a".
        ''' </summary>
        Public Function getText(c As Integer, v As String) As String
            Dim retval = v
            Try
                For Each susti In mlistasustituciones
                    If aplicon = susti.table_id And c = susti.col_id Then
                        If String.Compare(v, susti.ValorBD) = 0 Then
                            Return susti.ValorCampo
                        End If
                    End If
                Next
            Catch ex As Exception
            End Try
            Return retval
        End Function
        ''' <summary>
        ''' One parsed rule. The -999 defaults stay in any field that a short or non-numeric line
        ''' doesn't reach, so that rule matches no ordinary table or column.
        ''' </summary>
        Friend Class ItemSustitucion
            Public table_id As Integer = -999
            Public col_id As Integer = -999
            Public ValorBD As String = Lit.ss
            Public ValorCampo As String = Lit.ss
            Public Sub New(sline As String)
                Try
                    ' Rules are always split on ';', apart from SeparadorCampos; fields after the
                    ' fourth are ignored, so in "3;2;A;B;C" the replacement is only "B".
                    Dim values() As String = sline.Split(";"c)
                    table_id = Integer.Parse(values(0))
                    col_id = Integer.Parse(values(1))
                    ValorBD = values(2)
                    ValorCampo = values(3)
                Catch ex As Exception
                End Try
            End Sub
        End Class
    End Class
End Class
