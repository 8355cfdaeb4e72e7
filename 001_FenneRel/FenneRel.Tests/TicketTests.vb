Imports System.Reflection
Imports System.Text
Imports iTextSharp.text.pdf

''' <summary>
''' Tickets: myImpresora's PDF of the weighing in table 16, the designer's templates (frmEditTkt)
''' and the substitution file. Rows use plates starting with T7.
''' </summary>
Public Class TicketTests
    Private Shared ReadOnly enc As Encoding = Encoding.GetEncoding(1252)

    ''' <summary>
    ''' Inserts a second weighing with the given plate and leaves it current in table 16.
    ''' </summary>
    Private Shared Function Pesada(db As myDB, matricula As String, bruto As String, tara As String) As myDB.tabla
        Dim t As myDB.tabla = db.tablas(16)
        t.setCommandDelete(matricula, 1)
        Dim v(t.colunnas.Count - 1) As String
        For n As Integer = 0 To v.Length - 1
            Select Case t.colunnas(n).tipo
                Case "varchar" : v(n) = ""
                Case "fecha" : v(n) = Now.ToString()
                Case Else : v(n) = "0"
            End Select
        Next
        v(1) = matricula : v(24) = bruto : v(25) = tara : v(26) = CStr(CDbl(bruto) - CDbl(tara))
        v(29) = "EMPRESA T7" : v(31) = "0" : v(32) = "0"
        Assert.True(t.setCommandInsert(v))
        t.FillBindingSource(1, matricula)
        Return t
    End Function

    ''' <summary>
    ''' The text lines of the PDF myImpresora wrote for a plate: the strings its page shows.
    ''' </summary>
    Private Shared Function TextoPdf(matricula As String) As String
        Dim ruta As String = Path.GetDirectoryName(GetType(myImpresora).Assembly.Location) & myImpresora.Trans("MIPRINTERPDF") & matricula & ".pdf"
        Assert.True(File.Exists(ruta))
        Dim r As New PdfReader(ruta)
        Dim texto As String = enc.GetString(r.GetPageContent(1))
        r.Close()
        File.Delete(ruta)
        Return texto
    End Function

    ''' <summary>
    ''' The pages the printer queue PDF has written: cups-pdf puts them in $HOME/PDF.
    ''' </summary>
    Friend Shared Function Impresos() As String()
        Dim carpeta = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Return If(Directory.Exists(carpeta), Directory.GetFiles(carpeta, "*.pdf"), New String() {})
    End Function

    ''' <summary>
    ''' The text of the first page printed since antes, once the queue is empty. Mono prints the
    ''' ticket as a picture of its page: pdftoppm renders it and tesseract reads it.
    ''' </summary>
    Friend Shared Function PaginaImpresa(antes As String()) As String
        Dim nueva As String = Nothing
        Assert.True(ScaleTests.Esperar(Function()
                                           nueva = Impresos().Except(antes).FirstOrDefault()
                                           Return nueva IsNot Nothing AndAlso Ejecutar("lpstat", "-o PDF") = ""
                                       End Function, 30))
        Dim imagen = Path.GetTempFileName()
        Try
            Ejecutar("pdftoppm", "-r 300 -png -singlefile """ & nueva & """ """ & imagen & """")
            Return Ejecutar("tesseract", """" & imagen & ".png"" stdout")
        Finally
            File.Delete(imagen) : File.Delete(imagen & ".png")
        End Try
    End Function

    Private Shared Function Ejecutar(programa As String, argumentos As String) As String
        Using p = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo(programa, argumentos) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim salida = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return salida
        End Using
    End Function

    Private Shared Function Linea(tabla As String, col As String, texto As String, y As Integer) As String
        Return "0|" & tabla & "|" & col & "|" & texto & "|" & y & "|10|16|Arial|10|0|-16777216|200|20"
    End Function

    <Fact>
    Public Sub TicketPdfHoldsThePlateWeightsCompanyAndTypedText()
        Dim db As myDB = DatabaseTests.Abrir()
        Dim plantilla As String = Path.GetTempFileName()
        Dim sust As String = Path.GetTempFileName()
        Try
            File.WriteAllLines(plantilla, {"3|400|300",
                Linea("16", "1", "%%matricula", 10), Linea("16", "24", "a#b#0.00", 30), Linea("16", "25", "%%tara", 50),
                Linea("16", "26", "%%neto", 70), Linea("16", "29", "%%empresa", 90), Linea("-1", "001", "BASCULA T7", 110),
                "1|130|10|100|40|caja"}, enc)
            File.WriteAllLines(sust, {"16;29;EMPRESA T7 ;EMPRESA SUSTITUIDA"}, enc)
            Pesada(db, "T7PDF1", "32000", "12000")
            Globales.ImpresoraAlternativa.archivo = plantilla
            Call New myImpresora(sust).generatePdf(db)

            Dim texto As String = TextoPdf("T7PDF1")
            Assert.Contains("(T7PDF1 )", texto)
            Assert.Contains("(32000.00)", texto)
            Assert.Contains("(12000 )", texto)
            Assert.Contains("(20000 )", texto)
            Assert.Contains("(EMPRESA SUSTITUIDA)", texto)
            Assert.Contains("(BASCULA T7 )", texto)
        Finally
            db.tablas(16).setCommandDelete("T7PDF1", 1)
            File.Delete(plantilla) : File.Delete(sust)
        End Try
    End Sub

    ''' <summary>
    ''' The designer shown, new labels in a 10-point font: a size that reads back as it is.
    ''' </summary>
    Private Shared Function Disenador(db As myDB) As frmEditTkt
        Dim f As frmEditTkt = FenneRel.My.MyProject.Forms.frmEditTkt
        Globales.dbsqlite = db
        f.Show()
        f.lfont.Font = New Font(f.lfont.Font.FontFamily, 10)
        Return f
    End Function

    Private Shared Sub Escribir(f As frmEditTkt, texto As String)
        Dialogos.Atender("Form", Sub() f.ToolStripMenuItem1.PerformClick(),
            Sub(caja)
                caja.Controls.OfType(Of TextBox).First().Text = texto
                caja.AcceptButton.PerformClick()
            End Sub)
    End Sub

    ''' <summary>
    ''' Saves the page (its message box answered) and returns the lines written.
    ''' </summary>
    Private Shared Function Guardar(f As frmEditTkt, ruta As String) As String()
        Dialogos.Atender("MessageBoxForm", Sub() GetType(frmEditTkt).GetMethod("saveTktdefFile", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {ruta}))
        Return File.ReadAllLines(ruta, enc)
    End Function

    ''' <summary>
    ''' Adds a group to the page and clicks it, as a user does: new elements then go into it.
    ''' </summary>
    Private Shared Function Grupo(f As frmEditTkt) As Panel
        f.AddGroupToolStripMenuItem.PerformClick()
        Dim g As Panel = f.PanelGeneral.Controls.OfType(Of Panel).Last()
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(g, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
        Return g
    End Function

    Private Shared Sub Leer(f As frmEditTkt, ruta As String)
        GetType(frmEditTkt).GetMethod("ReadTktdefFile", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {ruta, f.PanelGeneral})
    End Sub

    <Fact>
    Public Sub ATemplateSavedByTheDesignerAndReadBackPrintsItsFieldsAndTypedText()
        Dim db As myDB = DatabaseTests.Abrir()
        Dim ruta As String = Path.GetTempFileName()
        Dim ruta2 As String = Path.GetTempFileName()
        Dim f As frmEditTkt = Disenador(db)
        Try
            f.MenuAdd.Items.OfType(Of ToolStripMenuItem).SelectMany(Function(m) m.DropDownItems.OfType(Of ToolStripItem)).First(Function(i) CStr(i.Tag) = "16|1").PerformClick()
            Escribir(f, "TEXTO T7")
            Dim lineas As String() = Guardar(f, ruta)
            Assert.Equal("3|" & f.PanelGeneral.Width & "|" & f.PanelGeneral.Height, lineas(0))
            Assert.StartsWith("0|16|1|%%", lineas(1))
            Assert.StartsWith("0|-1|001|TEXTO T7|", lineas(2))

            Leer(f, ruta)
            Assert.Equal(lineas, Guardar(f, ruta2))

            Pesada(db, "T7TKD1", "15000", "5000")
            Globales.ImpresoraAlternativa.archivo = ruta2
            Call New myImpresora().generatePdf(db)
            Dim texto As String = TextoPdf("T7TKD1")
            Assert.Contains("(T7TKD1 )", texto)
            Assert.Contains("(TEXTO T7 )", texto)
        Finally
            f.Close()
            db.tablas(16).setCommandDelete("T7TKD1", 1)
            File.Delete(ruta) : File.Delete(ruta2)
        End Try
    End Sub

    ''' <summary>
    ''' A label added inside a group panel is saved at page coordinates, before its group; a colour
    ''' and an alignment read from a template stay through a reload and a save.
    ''' </summary>
    <Fact>
    Public Sub ALabelInAGroupIsSavedOnThePageAndAReloadKeepsColourAndAlignment()
        Dim ruta As String = Path.GetTempFileName()
        Dim ruta2 As String = Path.GetTempFileName()
        Dim f As frmEditTkt = Disenador(DatabaseTests.Abrir())
        Try
            Dim grupo As Panel = TicketTests.Grupo(f)
            grupo.Location = New Point(100, 50)
            Escribir(f, "DENTRO T7")
            grupo.Controls.OfType(Of Label).Single().Location = New Point(10, 20)
            Dim lineas As String() = Guardar(f, ruta)
            Assert.StartsWith("0|-1|001|DENTRO T7|70|110|", lineas(1))
            Assert.StartsWith("1|50|100|", lineas(2))

            Dim campos As String() = lineas(1).Split("|"c)
            campos(6) = CStr(CInt(ContentAlignment.MiddleRight)) : campos(10) = CStr(Color.Red.ToArgb())
            lineas(1) = String.Join("|", campos)
            File.WriteAllLines(ruta, lineas, enc)
            Leer(f, ruta)
            Assert.Equal(lineas, Guardar(f, ruta2))
        Finally
            f.Close()
            File.Delete(ruta) : File.Delete(ruta2)
        End Try
    End Sub

    ''' <summary>
    ''' With labels on the page, the group list holds the group; a click on the group and the
    ''' delete button remove it, and new text then goes on the page. A template that fails to read
    ''' is closed.
    ''' </summary>
    <Fact>
    Public Sub AGroupIsListedAndDeletedAndABrokenTemplateIsClosed()
        Dim ruta As String = Path.GetTempFileName()
        Dim f As frmEditTkt = Disenador(DatabaseTests.Abrir())
        Try
            Escribir(f, "TEXTO T7")
            Dim grupo As Panel = TicketTests.Grupo(f)
            f.refrescarCbPanels()
            Assert.Equal({ENITypes.dibujo.Info & CStr(grupo.Tag)}, f.cbpanels.Items.Cast(Of String))

            PickerTests.Clic(f.Button5)
            Assert.DoesNotContain(grupo, f.PanelGeneral.Controls.Cast(Of Control))
            Escribir(f, "FUERA T7")
            Assert.Contains("FUERA T7", f.PanelGeneral.Controls.OfType(Of Label).Select(Function(l) l.Text))

            File.WriteAllLines(ruta, {"3|400|300", "0|-1|001|ROTA|y|x|16|Arial|10|0|-16777216|200|20"}, enc)
            Dialogos.Atender("MessageBoxForm", Sub() Leer(f, ruta))
            Assert.Null(DirectCast(f.PanelGeneral.Tag, StreamReader).BaseStream)
        Finally
            f.Close()
            File.Delete(ruta)
        End Try
    End Sub

    ''' <summary>
    ''' A one-page automatic print to the document keyword builds the document from the one-page
    ''' template.
    ''' </summary>
    <Fact>
    Public Sub AOnePageAutomaticDocumentComesFromTheOnePageTemplate()
        Dim unaPagina As String = Path.GetTempFileName()
        Dim normal As String = Path.GetTempFileName()
        ' A document line of typed text in the given size.
        Dim texto = Function(tam As Integer, t As String) myImpresora.Trans("FORMATSIMPRESORLINEA") & "|" & tam & "|" & t & "|-1|0||0|"
        Try
            File.WriteAllLines(unaPagina, {"3|400|300", texto(0, "UNA PAGINA"), texto(1, "GRANDE")}, enc)
            File.WriteAllLines(normal, {"3|400|300", texto(0, "NORMAL")}, enc)
            Dim impresora As New myTinyScale.cPrinter With {.autoName = myImpresora.Trans("MIPRINTERAUTO14"), .autoCopies = 1, .autoFormat = normal, .P1autoprintformat = unaPagina}
            Call New myImpresora().printAuto1p(DatabaseTests.Abrir(), impresora, "T7UNA1", 0, 0)
            Dim esperado As New myTinyScale.cPrinter()
            esperado.docNew()
            esperado.docAddLine("UNA PAGINA", 0)
            esperado.docAddLine("GRANDE", 1)
            Assert.Equal(esperado.docGet(), impresora.docGet())
        Finally
            File.Delete(unaPagina) : File.Delete(normal)
        End Try
    End Sub

    ''' <summary>
    ''' Automatic printing on two listed printers, with the alternative printer always on: the
    ''' alternative prints one copy.
    ''' </summary>
    <Fact>
    Public Sub AutomaticPrintingOnTwoPrintersPrintsTheAlternativeOnce()
        Dim db As myDB = DatabaseTests.Abrir()
        Dim plantilla As String = Path.GetTempFileName()
        Dim antes = Impresos()
        Dim alternativa = Globales.ImpresoraAlternativa
        Try
            File.WriteAllLines(plantilla, {"3|400|300", Linea("16", "1", "%%matricula", 10)}, enc)
            Pesada(db, "T7ALT1", "15000", "5000")
            Globales.ImpresoraAlternativa = New Globales.ImpresoraConfig() With {.archivo = plantilla, .nombre = "PDF", .siempre = True}
            Call New myImpresora().printAuto(db, New myTinyScale.cPrinter With {.autoName = "PDF,PDF", .autoCopies = 0, .autoFormat = plantilla}, 0, 0)
            Assert.True(ScaleTests.Esperar(Function() Impresos().Except(antes).Any() AndAlso Ejecutar("lpstat", "-o PDF") = "", 30))
            Assert.Single(Impresos().Except(antes))
        Finally
            Globales.ImpresoraAlternativa = alternativa
            db.tablas(16).setCommandDelete("T7ALT1", 1)
            File.Delete(plantilla)
        End Try
    End Sub

    <Fact>
    Public Sub SubstitutionReplacesOnlyItsExactKeyAndAReloadReplacesTheMap()
        Dim a As String = Path.GetTempFileName()
        Dim b As String = Path.GetTempFileName()
        Try
            File.WriteAllLines(a, {"16;29;ACME;Acme S.A.", "16;29;ACME;repetida", "16;29;OTRA;no se lee"})
            File.WriteAllLines(b, {"7;1;X;Y"})
            Dim p As New myImpresora(a)
            Assert.Equal("Acme S.A.", p.sustituir(16, 29, "ACME"))
            Assert.Equal("acme", p.sustituir(16, 29, "acme"))
            Assert.Equal("ACME", p.sustituir(16, 28, "ACME"))
            Assert.Equal("OTRA", p.sustituir(16, 29, "OTRA"))
            p.setFileSustitucion(b)
            Assert.Equal("ACME", p.sustituir(16, 29, "ACME"))
            Assert.Equal("Y", p.sustituir(7, 1, "X"))
        Finally
            File.Delete(a) : File.Delete(b)
        End Try
    End Sub
End Class
