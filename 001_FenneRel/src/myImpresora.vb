' Renders pipe-separated template files against the current rows of a myDB and sends the result to
' one of four places. Those are Windows printers through a shared PrintDocument, a cPrinter
' document queue, messages through Globales.pis, or a PDF written with iTextSharp. Each printing
' entry point first stores the database in AsaigXPage, snapshots every table's binding position,
' sets FormatFilePath and picks a route from the printer name. Then it calls Print or opens a
' preview. pdoc_PrintPage restores the snapshot, reads the template and draws it into the cached
' MatrixFile bitmap, which later page events reuse until an entry point clears it. Field values
' pass through sustituir, whose table is loaded from a semicolon file by the constructors.
Imports System.IO
Imports System.Text
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports iTextSharp.text.pdf

Public Class myImpresora
    ''' <summary>
    ''' Declared WithEvents so pdoc_PrintPage handles its pages. One instance serves every call;
    ''' each entry point replaces its PrinterSettings or leaves the ones an earlier call set.
    ''' </summary>
    Private WithEvents pdoc As New PrintDocument
    ''' <summary>
    ''' The database whose current rows supply field values. Every public entry point assigns it
    ''' before anything reads it, and the code indexes tables 7, 8 and 16 directly.
    ''' </summary>
    Dim AsaigXPage As myDB
    ''' <summary>
    ''' The template file that pdoc_PrintPage reads. The entry points overwrite it before triggering
    ''' Print or a preview, so the initial value only matters if a page is printed without one of
    ''' them.
    ''' </summary>
    Private FormatFilePath As String = Trans("MIPRINTERFORMATO")
    ''' <summary>
    ''' Maps keys of the form table_column_value to replacement text. setFileSustitucion fills it
    ''' and sustituir reads it.
    ''' </summary>
    Private CustomSubstitution As New Hashtable
    ''' <summary>
    ''' Holds the row index found in table 8 by the entry points that print a single record.
    ''' </summary>
    Private Mposition As Integer
    ''' <summary>
    ''' Caches the rendered page. Nothing means the next PrintPage renders the template again, while
    ''' a non-Nothing value is redrawn as it is, so preview repaints and later prints skip the file
    ''' read.
    ''' </summary>
    Private MatrixFile As Bitmap = Nothing
    ''' <summary>
    ''' Serialises the render into MatrixFile and the drawing of it, so two page events never work
    ''' on the bitmap at the same time.
    ''' </summary>
    Private lockObj As Object = New Object
    ''' <summary>
    ''' Snapshot of each table's BindingSource position, stored by table index. setPositionDefault
    ''' fills it and getPositionDefault restores it.
    ''' </summary>
    Private DbPositions As New List(Of Integer)


#Region "Export pdf"
    ''' <summary>
    ''' Live only while generatePdf runs; its Finally block sets both back to Nothing.
    ''' </summary>
    Dim document As iTextSharp.text.Document
    Dim writerPdf As PdfWriter

#End Region

    ''' <summary>
    ''' MemberwiseClone is shallow, so the copy shares pdoc, lockObj, CustomSubstitution,
    ''' DbPositions and the cached MatrixFile with the original object.
    ''' </summary>
    Public Function Clone() As myImpresora
        Return DirectCast(Me.MemberwiseClone, myImpresora)
    End Function

    ''' <summary>
    ''' Has two modes. When MatrixFile is already rendered, the page event only redraws it.
    ''' Otherwise it renders the template once into MatrixFile and then draws it. Either way the job
    ''' is a single page.
    ''' </summary>
    Private Sub pdoc_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles pdoc.PrintPage
        ' Cached path: the bitmap already holds the finished page, so it is painted at the origin
        ' and the event ends.
        If MatrixFile IsNot Nothing Then
            SyncLock lockObj
                e.Graphics.InterpolationMode = InterpolationMode.HighQualityBicubic
                e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
                e.Graphics.PixelOffsetMode = PixelOffsetMode.HighQuality
                e.Graphics.CompositingQuality = CompositingQuality.HighQuality
                e.Graphics.DrawImage(MatrixFile, 0, 0)
            End SyncLock
            e.HasMorePages = False
            Return
        End If

        SyncLock lockObj
            Try
                ' Restores the binding positions captured by the entry point, so the fields come
                ' from the rows that were current when printing was requested, even if the
                ' positions moved before the page event ran.
                getPositionDefault()

                e.Graphics.InterpolationMode = InterpolationMode.HighQualityBicubic
                e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
                e.Graphics.PixelOffsetMode = PixelOffsetMode.HighQuality
                e.Graphics.CompositingQuality = CompositingQuality.HighQuality
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                'Mantenemos la escala de la pantalla, por eso debemos sacar la proporción del DPI de pantalla y de la impresora
                Dim g As New Bitmap(e.PageBounds.Width, e.PageBounds.Height)
                ' Printer DPI over bitmap DPI keeps the screen scale of the template. For example,
                ' a 600 dpi printer and a 96 dpi bitmap give 6.25, so template coordinates and
                ' sizes are multiplied by 6.25. The bitmap's DPI is read through a Graphics on it:
                ' Mono gives a new Bitmap a resolution of 0.
                Dim scaleW As Double
                Dim scaleH As Double
                Using gb As Graphics = Graphics.FromImage(g)
                    scaleW = e.Graphics.DpiX / gb.DpiX
                    scaleH = e.Graphics.DpiY / gb.DpiY
                End Using

                ' Templates are read as Windows-1252 text.
                Dim codificacion As Encoding = Encoding.GetEncoding(1252)
                Dim objReader As New StreamReader(FormatFilePath, codificacion)

                ' The first line is a header and is consumed here; only the lines after it are
                ' drawn. In generatePdf the same header supplies the page size.
                Dim sdata As String() = objReader.ReadLine.Split(CChar("|"))

                ' The bitmap is the page size multiplied by the DPI ratio. For example, bounds of
                ' 827 x 1169 at scale 6.25 give 5169 x 7306 pixels. Setting its resolution to the
                ' printer DPI matters because DrawImage(image, x, y) sizes the image from its own
                ' resolution.
                MatrixFile = New Bitmap(CInt(e.PageBounds.Width * scaleW), CInt(e.PageBounds.Height * scaleH))
                MatrixFile.SetResolution(e.Graphics.DpiX, e.Graphics.DpiY)

                Using g2 As Graphics = Graphics.FromImage(MatrixFile)
                    g2.InterpolationMode = InterpolationMode.HighQualityBicubic
                    g2.SmoothingMode = SmoothingMode.AntiAlias
                    g2.PixelOffsetMode = PixelOffsetMode.HighQuality
                    g2.CompositingQuality = CompositingQuality.HighQuality
                    g2.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

                    ' Each template line is wrapped in its own Try, so a malformed line is logged
                    ' and skipped and the rest of the page still renders.
                    While (Not objReader.EndOfStream)
                        Try
                            Dim sline As String = objReader.ReadLine()
                            If Not String.IsNullOrEmpty(sline) Then
                                sdata = sline.Split(CChar("|"))
                                ' Text lines use field 4 as Y and field 5 as X, field 7 as the
                                ' font name, field 8 as the size and field 9 as the style. The
                                ' text itself comes from GetMsgSubstituir, which uses fields 1 to
                                ' 3. This check and the image check below are independent, so a
                                ' line matching both is handled by both.
                                If sdata(0).Contains(Trans("FORMATSIMPRESOR")) Then
                                    Dim lbl As New Label
                                    ' The integer is read as FontStyle flags, so 1 is Bold, 3 is
                                    ' Bold plus Italic and 0 is Regular.
                                    Dim estiloFuente As FontStyle = CType(CInt(sdata(9)), FontStyle)
                                    ' Only the position is scaled. The font size is in points,
                                    ' which GDI+ converts using the bitmap's resolution. For
                                    ' example, X 100 and Y 40 at scale 6.25 land at (625, 250).
                                    g2.DrawString(GetMsgSubstituir(sdata), (New Drawing.Font(sdata(7), CInt(sdata(8)), estiloFuente)), System.Drawing.Brushes.Black, New Drawing.Point(CDbl(sdata(5)) * scaleW, CDbl(sdata(4)) * scaleH))
                                End If

                                ' Image lines use field 1 as Y, field 2 as X, field 3 as width,
                                ' field 4 as height and field 5 as the kind that selects the case
                                ' below.
                                If sdata(0).Contains(Trans("FORMATSIMPRESORIMAGENES")) Then

                                    Select Case sdata(5)
                                        ' A Panel with a stretched background image scales the
                                        ' picture to the template size. DrawToBitmap then turns it
                                        ' into a bitmap that can be drawn onto the page.
                                        Case Trans("FORMATSIMPRESORIMAGENESLOGO")
                                            Dim pb As New Panel
                                            pb.Height = CInt(sdata(4))
                                            pb.Width = CInt(sdata(3))
                                            pb.BackgroundImageLayout = ImageLayout.Stretch
                                            pb.BackgroundImage = GetImageLogo()
                                            Dim rect As Rectangle = pb.ClientRectangle
                                            Dim bmp As New Bitmap(CInt(rect.Width * scaleW), CInt(rect.Height * scaleH))
                                            pb.DrawToBitmap(bmp, rect)

                                            g2.DrawImage(bmp, New Point(CDbl(sdata(2)) * scaleW, CDbl(sdata(1)) * scaleW))

                                        Case Trans("FORMATSIMPRESORIMAGENESMATRICULA")
                                            ' The file path is built from the configured image
                                            ' folder, column 1 and column 38 of table 16's current
                                            ' row, and fixed pieces. When the file does not exist,
                                            ' nothing is drawn for this line and no error is
                                            ' logged.
                                            Dim sFilePathMatri As String = Configuracion.pathImgCartella & Trans("FORMATSIMPRESORIMAGENESMATRICULASTR") & AsaigXPage.tablas(16).BindingSourceMy.Current(1) & Trans("FORMATSIMPRESORIMAGENESMATRICULAEXTSTR") & AsaigXPage.tablas(16).BindingSourceMy.Current(38) & Trans("FORMATSIMPRESORIMAGENESMATRICULAEXT")
                                            If File.Exists(sFilePathMatri) Then
                                                Dim pb As New Panel
                                                pb.Height = CInt(sdata(4))
                                                pb.Width = CInt(sdata(3))
                                                pb.BackgroundImageLayout = ImageLayout.Stretch
                                                pb.BackgroundImage = New Bitmap(sFilePathMatri.ToString)

                                                Dim rect As Rectangle = pb.ClientRectangle
                                                Dim bmp As New Bitmap(CInt(rect.Width * scaleW), CInt(rect.Height * scaleH))
                                                pb.DrawToBitmap(bmp, rect)
                                                g2.DrawImage(bmp, New Point(CDbl(sdata(2)) * scaleW, CDbl(sdata(1)) * scaleW))
                                            End If

                                        ' Same as the previous case, with a different file name
                                        ' prefix and the same columns of table 16.
                                        Case Trans("FORMATSIMPRESORIMAGENESPERSONA")
                                            Dim sFilePathMatri As String = Configuracion.pathImgCartella & Trans("FORMATSIMPRESORIMAGENESPERSONASTR") & AsaigXPage.tablas(16).BindingSourceMy.Current(1) & Trans("FORMATSIMPRESORIMAGENESMATRICULAEXTSTR") & AsaigXPage.tablas(16).BindingSourceMy.Current(38) & Trans("FORMATSIMPRESORIMAGENESMATRICULAEXT")
                                            If File.Exists(sFilePathMatri) Then
                                                Dim pb As New Panel
                                                pb.Height = CInt(sdata(4))
                                                pb.Width = CInt(sdata(3))
                                                pb.BackgroundImageLayout = ImageLayout.Stretch
                                                pb.BackgroundImage = New Bitmap(sFilePathMatri.ToString)

                                                Dim rect As Rectangle = pb.ClientRectangle
                                                Dim bmp As New Bitmap(CInt(rect.Width * scaleW), CInt(rect.Height * scaleH))
                                                pb.DrawToBitmap(bmp, rect)
                                                g2.DrawImage(bmp, New Point(CDbl(sdata(2)) * scaleW, CDbl(sdata(1)) * scaleW))
                                            End If

                                        ' Any other kind is drawn as a black rectangle outline,
                                        ' using field 2 as X, field 1 as Y, field 3 as width and
                                        ' field 4 as height.
                                        Case Else
                                            g2.DrawRectangle(Pens.Black, (New Drawing.Rectangle(New Drawing.Point(CDbl(sdata(2)) * scaleW, CDbl(sdata(1)) * scaleH), New Drawing.Size(CDbl(sdata(3)) * scaleH, CDbl(sdata(4)) * scaleH))))
                                    End Select
                                End If
                            End If
                        Catch ex As Exception
                            ' Logs the failed line and continues with the next one; the page is
                            ' not abandoned.
                            Globales.log.addLogError(Trans("MIPRINTER"), Trans("MIPRINTERADDTEXTO") & ex.Message)
                        End Try
                    End While
                End Using
                objReader.Close()

                ' The finished bitmap is also stored in MatrixFile, so any later page event for
                ' this job takes the cached path above.
                e.Graphics.DrawImage(MatrixFile, 0, 0)
            Catch ex As Exception
                ' A failure outside the per-line handler, such as a missing template file, is
                ' logged and the page prints with whatever was drawn so far.
                Globales.log.addLogError(Trans("MIPRINTER"), Trans("MIPRINTERADDDB") & ex.Message)
            End Try
        End SyncLock
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Sends the automatic template, line by line, as messages to Globales.pis for the given group
    ''' and post. setPrinterStart comes before the lines and setPrinterEnd after them. Only lines of
    ''' the line type are used, and a failing line is logged and skipped.
    ''' </summary>
    Private Sub setPrinterMessagePdoc(ByVal le As myTinyScale.cPrinter, ByVal sgroup As Integer, ByVal sposte As Integer)
        Try
            Dim filename As String = le.autoFormat
            Dim numCopies As Integer = le.autoCopies
            Dim objReader As New StreamReader(filename, Encoding.GetEncoding(1252))
            Dim sdata As String() = objReader.ReadLine.Split(CChar("|"))
            Globales.pis.setPrinterStart(sgroup, sposte)
            While (Not objReader.EndOfStream)
                Dim sline As String = objReader.ReadLine()
                If Not String.IsNullOrEmpty(sline) Then
                    sdata = sline.Split(CChar("|"))
                    ' Line fields: 1 is the character type and width code, 2 the prefix, 3 the
                    ' table index (negative means literal), 4 the column, 5 the suffix, 6 the
                    ' alignment code and 7 the literal text.
                    If sdata(0).Contains(Trans("FORMATSIMPRESORLINEA")) Then
                        Try
                            Dim sMessage As String = Trans("FORMATUNESPACE")
                            Dim tipoCarac As Integer = Integer.Parse(sdata(1))
                            ' With a table index of 0 or more, the value comes from that table's
                            ' current row and column, goes through sustituir, and is wrapped in
                            ' the prefix and suffix.
                            If Integer.Parse(sdata(3)) >= 0 Then
                                Dim tablas As DataRowView = DirectCast(AsaigXPage.tablas(Integer.Parse(sdata(3))).BindingSourceMy.Current, DataRowView)
                                sMessage = sdata(2) & sustituir(CInt(sdata(3)), CInt(sdata(4)), tablas(Integer.Parse(sdata(4)))) & sdata(5)
                            Else
                                sMessage = sdata(2) & sdata(7)
                            End If
                            ' Width codes 0, 1 and 2 map to 38, 24 and 12 columns; any other value
                            ' is used as the column count itself. The checks cannot chain, because
                            ' none of the mapped widths is 0, 1 or 2.
                            Dim numColumnas As Integer = Integer.Parse(sdata(1))
                            If numColumnas = 0 Then
                                numColumnas = 38
                            End If
                            If numColumnas = 1 Then
                                numColumnas = 24
                            End If
                            If numColumnas = 2 Then
                                numColumnas = 12
                            End If
                            ' Code 32 centres the text by padding the left with half the free
                            ' columns. For 24 columns and a 10-character message, 7 spaces give 17
                            ' characters. CInt rounds halves to even, so 38 columns and 11
                            ' characters give 14. A message wider than the line gets a total below
                            ' its length, and PadLeft leaves it unchanged.
                            If Integer.Parse(sdata(6)) = 32 Then
                                numColumnas = CInt((numColumnas - sMessage.Length) / 2)
                                sMessage = sMessage.PadLeft(numColumnas + sMessage.Length, CChar(" "))
                            End If
                            Globales.pis.setPrinterMessage(sgroup, sposte, sMessage, tipoCarac)
                        Catch ex As Exception
                            Globales.log.addLogError(Trans("MIPRINTER"), Trans("MIPRINTERDOCADDLINE") & ex.Message)
                        End Try
                    End If
                End If
            End While
            objReader.Close()
            Globales.pis.setPrinterEnd(sgroup, sposte)
        Catch ex As Exception
            Globales.log.addLogError(Trans("MIPRINTER"), Trans("MIPRINTERADDDB") & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds one cPrinter queue document from a template. docNew opens it, docAddLine adds each
    ''' line and docEnd closes it. The flag selects the manual format instead of the automatic one.
    ''' Line fields, width codes and centring work as in setPrinterMessagePdoc.
    ''' </summary>
    Private Function createPdocAuto(ByVal le As myTinyScale.cPrinter, ByVal ignoreConfigAndShow As Boolean) As List(Of String)
        Dim ilist As List(Of String) = New List(Of String)
        Try
            ilist.Clear()
            Dim filename As String = String.Empty
            Dim numCopies As Integer = 0

            ' The copy count is read along with the format but does not control the document built
            ' here.
            If ignoreConfigAndShow Then
                filename = le.manualFormat
                numCopies = le.manualCopies
            Else
                filename = le.autoFormat
                numCopies = le.autoCopies
            End If

            Dim objReader As New StreamReader(filename, Encoding.GetEncoding(1252))
            ' The header line is skipped, as in the other template readers.
            Dim sdata As String() = objReader.ReadLine.Split(CChar("|"))

            'Nuevo documento para la cola de impresion
            le.docNew()

            While (Not objReader.EndOfStream)
                Dim sline As String = objReader.ReadLine()
                If Not String.IsNullOrEmpty(sline) Then
                    sdata = sline.Split(CChar("|"))
                    ' Only lines of the line type are queued; other kinds of line are ignored by
                    ' this renderer.
                    If sdata(0).Contains(Trans("FORMATSIMPRESORLINEA")) Then
                        Try
                            Dim sMessage As String = Trans("FORMATUNESPACE")
                            Dim tipoCarac As Integer = Integer.Parse(sdata(1))
                            If Integer.Parse(sdata(3)) >= 0 Then
                                Dim tablas As DataRowView = DirectCast(AsaigXPage.tablas(Integer.Parse(sdata(3))).BindingSourceMy.Current, DataRowView)
                                sMessage = sdata(2) & sustituir(CInt(sdata(3)), CInt(sdata(4)), tablas(Integer.Parse(sdata(4)))) & sdata(5)
                            Else
                                sMessage = sdata(2) & sdata(7)
                            End If
                            Dim numColumnas As Integer = Integer.Parse(sdata(1))
                            If numColumnas = 0 Then
                                numColumnas = 38
                            End If
                            If numColumnas = 1 Then
                                numColumnas = 24
                            End If
                            If numColumnas = 2 Then
                                numColumnas = 12
                            End If
                            If Integer.Parse(sdata(6)) = 32 Then
                                numColumnas = CInt((numColumnas - sMessage.Length) / 2)
                                sMessage = sMessage.PadLeft(numColumnas + sMessage.Length, CChar(" "))
                            End If
                            ' Adding a line to the document
                            le.docAddLine(sMessage, tipoCarac)
                        Catch ex As Exception
                            ' A bad line is logged and left out, and the document still gets the
                            ' remaining lines and docEnd.
                            Globales.log.addLogError(Trans("MIPRINTER"), Trans("MIPRINTERDOCADDLINEAUTO") & ex.Message)
                        End Try
                    End If
                End If
            End While
            objReader.Close()
            ' docEnd runs only after the whole file was read; an exception earlier jumps to the
            ' outer handler without it.
            le.docEnd()

        Catch ex As Exception
            Globales.log.addLogError(Trans("MIPRINTER"), Trans("MIPRINTERADDDB") & ex.Message)
        End Try
        Return ilist
    End Function

    ''' <summary>
    ''' Same as createPdocAuto, but it reads the single-record formats P1manualprintformat or
    ''' P1autoprintformat and logs under its own message key.
    ''' </summary>
    Private Function createPdocManual(ByVal le As myTinyScale.cPrinter, ByVal ignoreConfigAndShow As Boolean) As List(Of String)
        Dim ilist As List(Of String) = New List(Of String)
        Try
            ilist.Clear()
            Dim filename As String = String.Empty
            Dim numCopies As Integer = 0

            ' The flag selects the manual single-record format; otherwise the automatic one is
            ' used.
            If ignoreConfigAndShow Then
                filename = le.P1manualprintformat
                numCopies = le.manualCopies
            Else
                filename = le.P1autoprintformat
                numCopies = le.autoCopies
            End If

            ' The file named by the selected format is read from its second line onward.
            Dim objReader As New StreamReader(filename, Encoding.GetEncoding(1252))
            Dim sdata As String() = objReader.ReadLine.Split(CChar("|"))

            'Nuevo documento para la cola de impresion
            le.docNew()

            While (Not objReader.EndOfStream)
                Dim sline As String = objReader.ReadLine()
                If Not String.IsNullOrEmpty(sline) Then
                    sdata = sline.Split(CChar("|"))
                    If sdata(0).Contains(Trans("FORMATSIMPRESORLINEA")) Then
                        Try
                            Dim sMessage As String = Trans("FORMATUNESPACE")
                            Dim tipoCarac As Integer = Integer.Parse(sdata(1))
                            If Integer.Parse(sdata(3)) >= 0 Then
                                Dim tablas As DataRowView = DirectCast(AsaigXPage.tablas(Integer.Parse(sdata(3))).BindingSourceMy.Current, DataRowView)
                                sMessage = sdata(2) & sustituir(CInt(sdata(3)), CInt(sdata(4)), tablas(Integer.Parse(sdata(4)))) & sdata(5)
                            Else
                                sMessage = sdata(2) & sdata(7)
                            End If
                            Dim numColumnas As Integer = Integer.Parse(sdata(1))
                            If numColumnas = 0 Then
                                numColumnas = 38
                            End If
                            If numColumnas = 1 Then
                                numColumnas = 24
                            End If
                            If numColumnas = 2 Then
                                numColumnas = 12
                            End If
                            If Integer.Parse(sdata(6)) = 32 Then
                                numColumnas = CInt((numColumnas - sMessage.Length) / 2)
                                sMessage = sMessage.PadLeft(numColumnas + sMessage.Length, CChar(" "))
                            End If
                            ' Adding a line to the document
                            le.docAddLine(sMessage, tipoCarac)
                        Catch ex As Exception
                            Globales.log.addLogError(Trans("MIPRINTER"), Trans("MIPRINTERDOCADDLINE2P") & ex.Message)
                        End Try
                    End If
                End If
            End While
            objReader.Close()
            le.docEnd()

        Catch ex As Exception
            Globales.log.addLogError(Trans("MIPRINTER"), Trans("MIPRINTERADDDB") & ex.Message)
        End Try
        Return ilist
    End Function

    ''' <summary>
    ''' Same as setPrinterMessagePdoc, but it always reads P1autoprintformat, the single-record
    ''' automatic template.
    ''' </summary>
    Private Sub setPrinterMessagePdocP1(ByVal le As myTinyScale.cPrinter, ByVal sgroup As Integer, ByVal sposte As Integer)
        Try
            Dim filename As String = le.P1autoprintformat
            Dim numCopies As Integer = le.autoCopies
            Dim objReader As New StreamReader(filename, Encoding.GetEncoding(1252))
            Dim sdata As String() = objReader.ReadLine.Split(CChar("|"))
            Globales.pis.setPrinterStart(sgroup, sposte)
            While (Not objReader.EndOfStream)
                Dim sline As String = objReader.ReadLine()
                If Not String.IsNullOrEmpty(sline) Then
                    sdata = sline.Split(CChar("|"))
                    If sdata(0).Contains(Trans("FORMATSIMPRESORLINEA")) Then
                        Try
                            Dim sMessage As String = Trans("FORMATUNESPACE")
                            Dim tipoCarac As Integer = Integer.Parse(sdata(1))
                            If Integer.Parse(sdata(3)) >= 0 Then
                                Dim tablas As DataRowView = DirectCast(AsaigXPage.tablas(Integer.Parse(sdata(3))).BindingSourceMy.Current, DataRowView)
                                sMessage = sdata(2) & sustituir(CInt(sdata(3)), CInt(sdata(4)), tablas(Integer.Parse(sdata(4)))) & sdata(5)
                            Else
                                sMessage = sdata(2) & sdata(7)
                            End If
                            Dim numColumnas As Integer = Integer.Parse(sdata(1))
                            If numColumnas = 0 Then
                                numColumnas = 38
                            End If
                            If numColumnas = 1 Then
                                numColumnas = 24
                            End If
                            If numColumnas = 2 Then
                                numColumnas = 12
                            End If
                            If Integer.Parse(sdata(6)) = 32 Then
                                numColumnas = CInt((numColumnas - sMessage.Length) / 2)
                                sMessage = sMessage.PadLeft(numColumnas + sMessage.Length, CChar(" "))
                            End If
                            Globales.pis.setPrinterMessage(sgroup, sposte, sMessage, tipoCarac)
                        Catch ex As Exception
                            Globales.log.addLogError(Trans("MIPRINTER"), Trans("MIPRINTERDOCADDLINE2") & ex.Message)
                        End Try
                    End If
                End If
            End While
            objReader.Close()
            Globales.pis.setPrinterEnd(sgroup, sposte)
        Catch ex As Exception
            Globales.log.addLogError(Trans("MIPRINTER"), Trans("MIPRINTERADDDB") & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' autoName is a comma-separated list, and each entry is handled in turn. One special name
    ''' builds a queue document, another sends Globales.pis messages, and anything else is used as a
    ''' Windows printer name. Split does not trim, so "A, B" yields " B" with a leading space.
    ''' </summary>
    Public Sub printAuto(ByVal sbd As myDB, ByVal properties As myTinyScale.cPrinter, ByVal sgroup As Integer, ByVal sposte As Integer)
        Try
            Dim printers = properties.autoName.Split(","c)
            For Each printer In printers

                ' Cleared for each printer, so every printer renders the page again at its own DPI
                ' instead of reusing the previous printer's bitmap.
                MatrixFile = Nothing

                AsaigXPage = sbd
                Dim tarjeta As DataRowView = DirectCast(sbd.tablas(16).BindingSourceMy.Current, DataRowView)

                ' The snapshot is taken per printer, and pdoc_PrintPage restores it before
                ' rendering.
                setPositionDefault()

                If printer = Trans("MIPRINTERAUTO14") Then
                    createPdocAuto(properties, False)
                ElseIf printer = Trans("MIPRINTERAUTO15") Then
                    setPrinterMessagePdoc(properties, sgroup, sposte)
                Else
                    FormatFilePath = properties.autoFormat

                    ' The copy count is narrowed to Short; an autoCopies of 0 or less skips
                    ' printing to this printer.
                    pdoc.PrinterSettings.Copies = CShort(properties.autoCopies)
                    pdoc.PrinterSettings.PrinterName = printer
                    If properties.autoCopies > 0 Then
                        pdoc.Print()
                    End If
                End If

            Next

            'Alternativo opcional: once, whatever the number of printers listed
            If ImpresoraAlternativa.siempre Then
                ' Runs once after the loop, no matter how many printers were listed.
                printAlternative(AsaigXPage)
            End If
        Catch ex As Exception
            Globales.log.addLogError(Trans("MIPRINTER"), Trans("MIPRINTERAUTO") & ex.Message)
        End Try
    End Sub

    'Pensado para las impresoras térmicas
    Public Sub printAuto1p(ByVal sbd As myDB, ByVal properties As myTinyScale.cPrinter, ByVal smatri As String, ByVal sgroup As Integer, ByVal sposte As Integer)
        ' Prints one record. It loads table 8, moves to the row whose search column equals smatri,
        ' snapshots the positions and routes by the single name in autoName, which is not split.
        ' It is meant for thermal printers.
        Try
            MatrixFile = Nothing

            AsaigXPage = sbd
            AsaigXPage.tablas(8).FillBindingSource()
            Mposition = AsaigXPage.tablas(8).BindingSourceMy.Find(Trans("MIPRINTERAUTO18"), smatri)
            AsaigXPage.tablas(8).BindingSourceMy.Position = Mposition
            ' The snapshot is taken after table 8 has been moved, so the page event restores the
            ' row found for smatri.
            setPositionDefault()

            If properties.autoName = Trans("MIPRINTERAUTO14") Then
                createPdocManual(properties, False)
            ElseIf properties.autoName = Trans("MIPRINTERAUTO15") Then
                setPrinterMessagePdocP1(properties, sgroup, sposte)
            Else
                ' Windows printer path: the single-record automatic template on the printer named
                ' by autoName.
                FormatFilePath = properties.P1autoprintformat

                pdoc.PrinterSettings.Copies = CShort(properties.autoCopies)
                pdoc.PrinterSettings.PrinterName = properties.autoName
                If properties.autoCopies > 0 Then
                    pdoc.Print()
                End If
            End If

        Catch ex As Exception
            Globales.log.addLogError(Trans("MIPRINTER"), Trans("MIPRINTERAUTO1P") & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Routes by manualName. One special name builds a queue document, another sends pis messages
    ''' and returns, and anything else prints through pdoc with optional selection and preview.
    ''' </summary>
    Public Sub printManual(ByRef sbd As myDB, ByVal properties As myTinyScale.cPrinter, ByVal ignoreConfigAndShow As Boolean, ByVal sgrupo As Integer, ByVal sposte As Integer)
        Try

            MatrixFile = Nothing

            AsaigXPage = sbd

            setPositionDefault()
            If properties.manualName = Trans("MIPRINTERAUTO14") Then
                createPdocAuto(properties, True)
            Else
                If properties.manualName = Trans("MIPRINTERAUTO15") Then
                    setPrinterMessagePdoc(properties, sgrupo, sposte)
                    ' Returning here skips the alternative printer at the end of the method.
                    Return
                End If

                FormatFilePath = properties.manualFormat

                Dim vp As New PrintPreviewDialog
                Dim ops As New PrinterSettings
                ops.Copies = CShort(properties.manualCopies)

                ' With UseSystemPrinter set, PrinterName is Nothing instead of manualName.
                If properties.UseSystemPrinter Then
                    ops.PrinterName = Nothing
                Else
                    ops.PrinterName = properties.manualName
                End If

                ' The preview uses the same pdoc. If pdoc.Print already ran in this call,
                ' MatrixFile is cached and the preview shows the bitmap rendered for that
                ' printer's DPI.
                vp.Document = pdoc
                vp.Width = 900
                vp.Height = 600
                vp.PrintPreviewControl.Zoom = 1
                'logica
                If ignoreConfigAndShow = False Then
                    If properties.manualSelection = True Then
                        Dim ll As New PrintDialog
                        Dim sd As DialogResult = ll.ShowDialog()
                        ' Cancelling the dialog keeps pdoc's current settings.
                        If sd = DialogResult.OK Then
                            pdoc.PrinterSettings = ll.PrinterSettings
                        End If
                    Else
                        pdoc.PrinterSettings = ops
                    End If
                    If properties.manualCopies > 0 Then
                        pdoc.Print()
                    End If
                    If properties.manualShow = True Then
                        ' The result is compared with 0, DialogResult.None, so any closing result
                        ' counts.
                        If vp.ShowDialog() <> 0 Then
                            ops = pdoc.PrinterSettings
                        End If
                    End If
                Else
                    Dim ll As New PrintDialog
                    Dim sd As DialogResult = ll.ShowDialog()
                    If sd = DialogResult.OK Then
                        pdoc.PrinterSettings = ll.PrinterSettings
                    End If
                    If vp.ShowDialog() <> 0 Then
                        ops = pdoc.PrinterSettings
                    End If
                End If
            End If

            'Alternativo opcional
            If ImpresoraAlternativa.siempre Then
                printAlternative(AsaigXPage)
            End If

        Catch ex As Exception
            Globales.log.addLogError(Trans("MIPRINTER"), Trans("MIPRINTERMANUAL") & ex.Message)
        End Try
    End Sub

    'Pensado para las impresoras térmicas
    Public Sub printManual1p(ByRef sbd As myDB, ByVal properties As myTinyScale.cPrinter, ByVal smatri As String, ByVal sgroup As Integer, ByVal sposte As Integer)
        ' Single-record version of printManual. It positions table 8 on smatri, snapshots the
        ' positions and then routes by manualName like printManual. It never calls
        ' printAlternative.
        Try
            MatrixFile = Nothing

            AsaigXPage = sbd
            AsaigXPage.tablas(8).FillBindingSource()
            Mposition = AsaigXPage.tablas(8).BindingSourceMy.Find(Trans("MIPRINTERAUTO18"), smatri)
            AsaigXPage.tablas(8).BindingSourceMy.Position = Mposition
            ' The snapshot includes the moved table 8 position, so the page event prints that row.
            setPositionDefault()

            If properties.manualName = Trans("MIPRINTERAUTO14") Then
                createPdocManual(properties, True)
            ElseIf properties.manualName = Trans("MIPRINTERAUTO15") Then
                setPrinterMessagePdocP1(properties, sgroup, sposte)
            Else


                ' Windows printer path: the single-record manual template. It prints when
                ' manualCopies is positive and previews when manualShow is set.
                FormatFilePath = properties.P1manualprintformat

                Dim vp As New PrintPreviewDialog
                Dim ops As New PrinterSettings
                ops.Copies = CShort(properties.manualCopies)
                ops.PrinterName = properties.manualName
                vp.Document = pdoc
                vp.Width = 900
                vp.Height = 600
                vp.PrintPreviewControl.Zoom = 1
                'logica
                If properties.manualSelection = True Then
                    Dim ll As New PrintDialog
                    Dim sd As DialogResult = ll.ShowDialog()
                    If sd = DialogResult.OK Then
                        pdoc.PrinterSettings = ll.PrinterSettings
                    End If
                Else
                    pdoc.PrinterSettings = ops
                End If
                If properties.manualCopies > 0 Then
                    pdoc.Print()
                End If
                If properties.manualShow = True Then
                    If vp.ShowDialog() <> 0 Then
                        ops = pdoc.PrinterSettings
                    End If
                End If
            End If

        Catch ex As Exception
            Globales.log.addLogError(Trans("MIPRINTER"), Trans("MIPRINTERMANUAL1P") & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Prints through the alternative printer settings: ImpresoraAlternativa.archivo is the
    ''' template and nombre the printer, with one copy. It prints directly when siempre is set and
    ''' otherwise only shows a preview.
    ''' </summary>
    Public Sub printAlternative(ByVal sbd As myDB)
        Try
            MatrixFile = Nothing

            AsaigXPage = sbd
            Dim tarjeta As DataRowView = DirectCast(sbd.tablas(16).BindingSourceMy.Current, DataRowView)

            ' Stores the positions that pdoc_PrintPage restores before rendering.
            setPositionDefault()


            FormatFilePath = ImpresoraAlternativa.archivo

            Dim vp As New PrintPreviewDialog
            Dim ops As New PrinterSettings
            ops.Copies = 1
            ops.PrinterName = ImpresoraAlternativa.nombre
            vp.Document = pdoc
            vp.Width = 900
            vp.Height = 600
            vp.PrintPreviewControl.Zoom = 1

            pdoc.PrinterSettings = ops

            ' printAuto and printManual call this only when siempre is set, so from there it
            ' always prints without a preview.
            If ImpresoraAlternativa.siempre Then
                pdoc.Print()
            Else
                If vp.ShowDialog() <> 0 Then
                    ops = pdoc.PrinterSettings
                End If
            End If

        Catch ex As Exception
            Globales.log.addLogError(Trans("MIPRINTER"), Trans("MIPRINTERALTERNATIVE") & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Records one position per table, in table order. The result is always True, even when an
    ''' error is logged partway through.
    ''' </summary>
    Private Function setPositionDefault() As Boolean
        Try
            DbPositions.Clear()
            ' When an error stops the loop, DbPositions keeps only the tables recorded before it,
            ' and getPositionDefault restores only those.
            For Each tb As myDB.tabla In AsaigXPage.tablas
                DbPositions.Add(tb.BindingSourceMy.Position)
            Next

        Catch ex As Exception
            Globales.log.addLogError(Trans("MIPRINTER"), Trans("MIPRINTERGETPOSADDDB") & ex.Message)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Restores the saved positions by index. A table whose position can no longer be set is moved
    ''' to its first row and the failure is logged. The result is True when the loop finishes and
    ''' False when something outside the per-table handler fails.
    ''' </summary>
    Private Function getPositionDefault() As Boolean
        Try
            For i As Integer = 0 To DbPositions.Count - 1
                Try
                    AsaigXPage.tablas(i).BindingSourceMy.Position = DbPositions.ElementAt(i)
                Catch ex As Exception
                    AsaigXPage.tablas(i).BindingSourceMy.MoveFirst()
                    Globales.log.addLogError(Trans("MIPRINTER"), Trans("MIPRINTERSETPOSADDDB") & i & Trans("MIPRINTERSUSTITUIRBLANCAS") & ex.Message)
                End Try
            Next
            Return True
        Catch ex As Exception
            Globales.log.addLogError(Trans("MIPRINTER"), Trans("MIPRINTERSETPOSADDDB2") & ex.Message)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Prints the table 8 record matching smatri on the ImpresoraNoMemo printer, then deletes it
    ''' with setCommandDelete. With printDirect the delete follows Print; otherwise it follows the
    ''' preview closing with any result. It has no declared type and always returns False.
    ''' </summary>
    Public Function printNoMemo(ByVal sbd As myDB, ByVal smatri As String, Optional ByVal printDirect As Boolean = False)
        Try
            MatrixFile = Nothing
            AsaigXPage = sbd
            AsaigXPage.tablas(8).FillBindingSource()
            Mposition = AsaigXPage.tablas(8).BindingSourceMy.Find(Trans("MIPRINTERAUTO18"), smatri)
            AsaigXPage.tablas(8).BindingSourceMy.Position = Mposition

            ' The snapshot is taken after table 8 has been positioned on smatri.
            setPositionDefault()
            FormatFilePath = ImpresoraNoMemo.archivo

            Dim vp As New PrintPreviewDialog
            Dim ops As New PrinterSettings
            ops.Copies = 1
            ops.PrinterName = ImpresoraNoMemo.nombre
            pdoc.PrinterSettings = ops

            If printDirect = True Then
                pdoc.Print()
                ' The delete happens right after Print is called, whatever the printer then does
                ' with the job.
                AsaigXPage.tablas(8).setCommandDelete(smatri, 1)
            Else
                vp.Document = pdoc
                vp.Width = 900
                vp.Height = 600
                vp.PrintPreviewControl.Zoom = 1
                If vp.ShowDialog() <> 0 Then
                    AsaigXPage.tablas(8).setCommandDelete(smatri, 1)
                End If
            End If

        Catch ex As Exception
            Globales.log.addLogError(Trans("MIPRINTER"), Trans("MIPRINTERMANUALNOMEMO") & ex.Message)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Previews the table 8 record matching smatri with the ImpresoraNoMemo template and printer.
    ''' It never prints directly and deletes nothing; the result is always False.
    ''' </summary>
    Public Function print1P(ByVal sbd As myDB, ByVal smatri As String) As Boolean
        Try
            MatrixFile = Nothing
            AsaigXPage = sbd
            AsaigXPage.tablas(8).FillBindingSource()
            Mposition = AsaigXPage.tablas(8).BindingSourceMy.Find(Trans("MIPRINTERAUTO18"), smatri)
            AsaigXPage.tablas(8).BindingSourceMy.Position = Mposition

            setPositionDefault()
            FormatFilePath = ImpresoraNoMemo.archivo

            Dim vp As New PrintPreviewDialog
            Dim ops As New PrinterSettings
            ops.Copies = 1
            ops.PrinterName = ImpresoraNoMemo.nombre
            pdoc.PrinterSettings = ops

            vp.Document = pdoc
            vp.Width = 900
            vp.Height = 600
            vp.PrintPreviewControl.Zoom = 1
            If vp.ShowDialog() <> 0 Then
            End If


        Catch ex As Exception
            Globales.log.addLogError(Trans("MIPRINTER"), Trans("MIPRINTER1P") & ex.Message)
        End Try
        Return False
    End Function


    ''' <summary>
    ''' Prints or previews with the manual template and printer name. It never calls pdoc.Print
    ''' itself: output comes from the printer dialog when manualSelection is set, and from the
    ''' preview's own print button when manualShow is set.
    ''' </summary>
    Public Sub printModificacionTiquet(ByVal sbd As myDB, ByVal properties As myTinyScale.cPrinter)
        Try
            MatrixFile = Nothing
            AsaigXPage = sbd
            Dim tarjeta As DataRowView = DirectCast(AsaigXPage.tablas(16).BindingSourceMy.Current, DataRowView)
            setPositionDefault()

            FormatFilePath = properties.manualFormat

            Dim vp As New PrintPreviewDialog
            Dim ops As New PrinterSettings
            ops.Copies = 1
            ops.PrinterName = properties.manualName
            vp.Document = pdoc
            vp.Width = 900
            vp.Height = 600
            vp.PrintPreviewControl.Zoom = 1
            ' Without manualSelection, the local ops is never assigned to pdoc, so pdoc keeps the
            ' PrinterSettings an earlier call left.
            If properties.manualSelection = True Then
                Dim ll As New PrintDialog
                Dim sd As DialogResult = ll.ShowDialog()
                If sd = DialogResult.OK Then
                    pdoc.PrinterSettings = ll.PrinterSettings
                End If
            End If
            If properties.manualShow = True Then
                If vp.ShowDialog() <> 0 Then
                    ops = pdoc.PrinterSettings
                End If
            End If

        Catch ex As Exception
            Globales.log.addLogError(Trans("MIPRINTER"), Trans("MIPRINTERTIQUET") & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the text for a drawn text line. Field 1 is the table, field 2 the column and field 3
    ''' the format spec or literal. A non-negative table reads the current row, optionally formats
    ''' it and passes it through sustituir. A negative table returns the literal with a fixed
    ''' suffix. On error it logs and returns the suffix alone.
    ''' </summary>
    Private Function GetMsgSubstituir(ByVal sdatos As String()) As String
        Try
            Dim sMessage As String = String.Empty
            Dim tabla As Integer = Integer.Parse(sdatos(1))
            Dim col As Integer = Integer.Parse(sdatos(2))
            If Integer.Parse(sdatos(1)) >= 0 Then
                Dim tablas As DataRowView = DirectCast(AsaigXPage.tablas(tabla).BindingSourceMy.Current, DataRowView)
                ' Without a format, the raw value gets a fixed suffix appended, and that suffixed
                ' text is what sustituir looks up. A substitution key must include it unless a
                ' format replaced the value.
                Dim sMessageConcat As String = tablas(Integer.Parse(sdatos(2))) & Trans("FORMATUNESPACE")
                Try
                    ' Field 3 is split on '#'. A third part is a Format pattern; for example
                    ' "a#b#0.00" turns 3.5 into "3.50". A format error is ignored and the
                    ' unformatted text is kept.
                    Dim tipoVc As String() = sdatos(3).Split(CChar("#"))
                    'Comprobamos si hay formato
                    If tipoVc.Count > 2 Then
                        sMessageConcat = Format(tablas(col), tipoVc(2))
                    End If
                Catch ex As Exception
                End Try
                sMessage = sustituir(CInt(sdatos(1)), CInt(sdatos(2)), sMessageConcat)

                ' Table 16 column 26 gets Configuracion.prefijoConductor prepended when column 31
                ' or column 32 of the same row is true.
                If tabla = 16 Then
                    If col = 26 Then
                        If tablas(31) Or tablas(32) Then
                            sMessage = Configuracion.prefijoConductor & sMessage
                        End If
                    End If
                End If

                Return sMessage
            Else
                ' A negative table index means field 3 is printed as literal text.
                Return sdatos(3) & Trans("MIPRINTERSUSTITUIRBLANCAS")
            End If
        Catch ex As Exception
            Globales.log.addLogError(Trans("MIPRINTER"), Trans("MIPRINTERMSGGMSERROR") & sdatos.ToArray().ToString() & Trans("MIPRINTERSUSTITUIRBLANCAS") & ex.Message)
        End Try
        Return Trans("MIPRINTERSUSTITUIRBLANCAS")
    End Function

    ''' <summary>
    ''' Loads the logo from the path in table 7's current row, in its PICTURE column. If the path is
    ''' empty, missing or not an image, the embedded logo resource is returned instead.
    ''' </summary>
    Private Function GetImageLogo() As System.Drawing.Bitmap
        Try
            Dim pb As New Bitmap(AsaigXPage.tablas(7).BindingSourceMy.Current(Trans("PICTURE")).ToString)
            Return (pb)
        Catch ex As Exception
            Return My.Resources.logo
        End Try
    End Function

    ''' <summary>
    ''' Loads the substitution table from sfile. setFileSustitucion already logs its own errors, so
    ''' the object is created even when the file is missing.
    ''' </summary>
    Public Sub New(ByVal sfile As String)
        Try
            setFileSustitucion(sfile)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same as the other constructor, with the substitution file taken from the application folder.
    ''' </summary>
    Public Sub New()
        Try
            setFileSustitucion(My.Application.Info.DirectoryPath & Trans("MIPRINTERSUSTITUIR"))
        Catch ex As Exception
        End Try
    End Sub

#Region "Pdf"

    ''' <summary>
    ''' Writes the alternative template to a PDF named after the CONDUCTORCONTRACTE value of table
    ''' 16's current row, in the application folder. Text lines become positioned text, logo lines
    ''' become embedded images and other image lines become rectangles. No data-specific photos are
    ''' embedded.
    ''' </summary>
    Public Sub generatePdf(ByVal sbd As myDB)
        Try
            AsaigXPage = sbd
            Dim mTarjeta As DataRowView = DirectCast(AsaigXPage.tablas(16).BindingSourceMy.Current, DataRowView)

            Dim matricula As String = mTarjeta(Trans("CONDUCTORCONTRACTE"))
            FormatFilePath = ImpresoraAlternativa.archivo
            Try
                'Lectura del fichero para la medida del papel
                Dim codificacion As Encoding = Encoding.GetEncoding(1252)
                Dim objReader As New StreamReader(FormatFilePath, codificacion)

                Dim sdata As String() = objReader.ReadLine.Split(CChar("|"))

                'Cambiamos el tamaño del documento al leido desde el fichero
                Dim sizeDoc As Single = getPointPx(CInt(sdata(2)))

                document = New iTextSharp.text.Document(New iTextSharp.text.Rectangle(getPointPx(CInt(sdata(1))), sizeDoc))

                writerPdf = PdfWriter.GetInstance(document, New FileStream(My.Application.Info.DirectoryPath & Trans("MIPRINTERPDF") & matricula & Trans("MIPRINTERPDFEXT"), FileMode.Create))
                document.Open()
                document.NewPage()

                'Cargamos las configuraciones predetermindas
                Dim t As Integer = CInt(document.LeftMargin)
                Dim f As Integer = CInt(document.TopMargin)
                While (Not objReader.EndOfStream)
                    Dim sline As String = objReader.ReadLine()
                    If Not String.IsNullOrEmpty(sline) Then
                        sdata = sline.Split(CChar("|"))
                        If sdata(0).Contains(Trans("FORMATSIMPRESOR")) Then
                            Dim estiloFuente As FontStyle = CType(CInt(sdata(9)), FontStyle)
                            ' Text X is field 5 and Y is field 4 plus 10. The font and text come
                            ' from the same fields as in PrintPage, but the PDF text is drawn 8
                            ' points larger than the template size.
                            AddTextFieldA(writerPdf, CInt(sizeDoc), CInt(sdata(5)), CInt(CDbl(sdata(4)) + 10), CInt(sdata(11)), CInt(sdata(12)), (New System.Drawing.Font(sdata(7), CInt(sdata(8)), estiloFuente)), GetMsgSubstituir(sdata))
                        End If
                        If sdata(0).Contains(Trans("FORMATSIMPRESORIMAGENES")) Then
                            ' Only the logo kind is embedded. Every other image kind, including
                            ' the photo kinds that PrintPage draws, becomes an outline rectangle.
                            If sdata(5) = Trans("FORMATSIMPRESORIMAGENESLOGO") Then

                                Dim pb As New Panel
                                pb.Height = CInt(sdata(4))
                                pb.Width = CInt(sdata(3))
                                pb.BackgroundImageLayout = ImageLayout.Stretch
                                pb.BackgroundImage = GetImageLogo()
                                pb.BorderStyle = BorderStyle.FixedSingle
                                Dim rect As Rectangle = pb.ClientRectangle
                                Dim bmp As New Bitmap(rect.Width, rect.Height)
                                pb.DrawToBitmap(bmp, rect)

                                Dim qrcImage2 As System.Drawing.Image = bmp
                                Dim imagen As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(CType((New ImageConverter).ConvertTo(qrcImage2, GetType(Byte())), Byte()))
                                ' Field 2 is X and field 1 is Y, as in PrintPage. The image is
                                ' placed by its bottom edge. For example, sizeDoc 800, Y 50 and
                                ' height 100 give 800 - 50 - 100 - 10 = 640.
                                imagen.SetAbsolutePosition(CSng(sdata(2)), CSng(sizeDoc - CDbl(sdata(1)) - imagen.Height - 10))
                                document.Add(imagen)
                            Else
                                ' Rectangle fields follow PrintPage: field 2 is X, field 1 is Y,
                                ' field 3 the width and field 4 the height.
                                AddTextFieldB(writerPdf, CInt(sizeDoc), CInt(sdata(2)), CInt(sdata(1)), CInt(sdata(3)), CInt(sdata(4)))
                            End If
                        End If
                    End If
                End While
                objReader.Close()
                ' The document must be closed for the file to be complete. Open, NewPage, the
                ' lines and Close run in that order within the inner Try.
                writerPdf.Flush()
                document.Close()
            Catch ex As Exception
                ' Errors in building the PDF are shown to the user instead of logged; the outer
                ' handler logs only errors from before this point.
                MessageBox.Show(Trans("MIPRINTERPDFADDTEXTO") & ex.Message)

            Finally
                ' Runs after success or failure, so a later call starts with no leftover document
                ' or writer.
                writerPdf = Nothing
                document = Nothing
            End Try
        Catch ex As Exception
            Globales.log.addLogError(Trans("MIPRINTER"), Trans("MIPRINTERPDFADDPDF") & ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Multiplies by 96/72; for example, 72 gives 96 and 600 gives 800. If x * 96 overflows
    ''' Integer, the catch shows a message and the function returns 0.
    ''' </summary>
    Private Function getPointPx(ByVal x As Integer) As Single
        Try
            Return (x * 96) / 72
        Catch ex As Exception
            MessageBox.Show(Trans("MIPRINTERPDFPUNTORESOL") & ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' PDF coordinates start at the bottom left, so Y is the page height minus the converted
    ''' template Y. For example, sizeDoc 800, w 30 and r 60 place the text at (40, 720). posXX and
    ''' posYY are accepted but do not affect placement.
    ''' </summary>
    Private Sub AddTextFieldA(ByVal writer As PdfWriter, ByVal sizeDoc As Integer, ByVal w As Integer, ByVal r As Integer, ByVal posXX As Integer, ByVal posYY As Integer, ByVal textFont As Drawing.Font, ByVal text As String)
        Try
            Dim cb As PdfContentByte = writer.DirectContent

            ''Para escribir caracteres especiales
            Dim bf As BaseFont = BaseFont.CreateFont(Trans("MIPRINTERPDFFONT"), Trans("MIPRINTERPDFFONTMODE"), False)
            cb.SetFontAndSize(bf, textFont.Size + 8)

            cb.BeginText()
            cb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, text, getPointPx(w), sizeDoc - getPointPx(r), 0)
            cb.EndText()
            cb.Stroke()
            writer.Flush()

        Catch ex As Exception
            MessageBox.Show(Trans("MIPRINTERPDFADDTEXTO2") & ex.Message)
            Globales.log.addLogError(Trans("MIPRINTER"), Trans("MIPRINTERPDFADDTEXTO2ADD") & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Draws a rectangle outline with its top-left corner at the converted template position. The
    ''' negative height extends it downward. For example, sizeDoc 800, posYY 30 and Alto 60 span Y
    ''' 680 to 760.
    ''' </summary>
    Private Sub AddTextFieldB(ByVal writer As PdfWriter, ByVal sizeDoc As Integer, ByVal posXX As Integer, ByVal posYY As Integer, ByVal Ancho As Integer, ByVal Alto As Integer)
        Try
            Dim cb As PdfContentByte = writer.DirectContent
            cb.SetLineWidth(1)
            cb.SetColorStroke(iTextSharp.text.BaseColor.BLACK)
            cb.Rectangle(getPointPx(posXX), sizeDoc - getPointPx(posYY), getPointPx(Ancho), -1 * getPointPx(Alto))
            cb.Stroke()
            writer.Flush()
        Catch ex As Exception
            Globales.log.addLogError(Trans("MIPRINTER"), Trans("MIPRINTERPDFADDTEXTO3") & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the same outline as AddTextFieldB. It also loads the table 7 logo and scales it to 150
    ''' units wide: a 300-wide image gets 50 percent.
    ''' </summary>
    Private Sub AddTextFieldC(ByVal writer As PdfWriter, ByVal sizeDoc As Integer, ByVal posXX As Integer, ByVal posYY As Integer, ByVal Ancho As Integer, ByVal Alto As Integer)
        Try
            Dim cb As PdfContentByte = writer.DirectContent
            cb.SetLineWidth(1)
            cb.SetColorStroke(iTextSharp.text.BaseColor.BLACK)
            Dim filelogo As String = AsaigXPage.tablas(7).BindingSourceMy.Current(Trans("PICTURE")).ToString
            Dim img As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(filelogo)
            img.Alignment = iTextSharp.text.Image.RIGHT_ALIGN
            Dim percentage As Double = 0.0
            percentage = 150 / img.Width
            img.ScalePercent(CSng(percentage * 100))

            cb.Rectangle(getPointPx(posXX), sizeDoc - getPointPx(posYY), getPointPx(Ancho), -1 * getPointPx(Alto))
            cb.Stroke()
            writer.Flush()
        Catch ex As Exception
            Globales.log.addLogError(Trans("MIPRINTER"), Trans("MIPRINTERPDFADDTEXTO4") & ex.Message)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Reads lines of the form table;column;value;replacement and stores them under the key
    ''' table_column_value. The table is cleared first, so a second call replaces it instead of
    ''' merging.
    ''' </summary>
    Public Sub setFileSustitucion(ByVal sfilepath As String)
        Try
            Dim sr As StreamReader = New StreamReader(sfilepath)
            CustomSubstitution.Clear()
            While sr.EndOfStream = False
                Dim sline As String = sr.ReadLine()
                If Not String.IsNullOrEmpty(sline) Then
                    Dim sdata As String() = sline.Split(";"c)
                    ' A duplicate key makes Hashtable.Add throw, and so does a line with fewer
                    ' than four fields. The outer handler then logs it and stops loading, and
                    ' entries added before that line stay.
                    CustomSubstitution.Add(sdata(0) & Chr(&H5F) & sdata(1) & Chr(&H5F) & sdata(2), sdata(3))
                End If
            End While
            sr.Close()
        Catch ex As Exception
            Globales.log.addLogError(Trans("MIPRINTER"), Trans("MIPRINTERSETSUSTITUIR") & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Joins the arguments into a key, for example table 16, column 5 and value "A" give "16_5_A".
    ''' It returns the replacement when present and the original value otherwise, or an empty string
    ''' if building the key fails.
    ''' </summary>
    Public Function sustituir(ByVal tabla As Integer, ByVal col As Integer, ByVal porigen As String) As String
        Try
            Dim key As String = tabla & Chr(&H5F) & col & Chr(&H5F) & porigen
            If CustomSubstitution.ContainsKey(key) Then
                Return (CustomSubstitution.Item(key))
            End If
            Return porigen
        Catch ex As Exception
            Globales.log.addLogError(Trans("MIPRINTER"), CLng(Trans("MIPRINTERSUSTITUIRADD")) >> tabla & Trans("MIPRINTERSUSTITUIRADD1") & col & Trans("MIPRINTERSUSTITUIRADD2") & porigen & Trans("MIPRINTERSUSTITUIRADD3") & ex.Message)
        End Try
        Return String.Empty
    End Function

End Class
