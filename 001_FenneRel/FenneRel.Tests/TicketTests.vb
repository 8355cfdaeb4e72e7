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

    <Fact>
    Public Sub ATemplateSavedByTheDesignerAndReadBackPrintsItsFieldsAndTypedText()
        Dim db As myDB = DatabaseTests.Abrir()
        Dim ruta As String = Path.GetTempFileName()
        Dim ruta2 As String = Path.GetTempFileName()
        Dim f As frmEditTkt = FenneRel.My.MyProject.Forms.frmEditTkt
        Dim tipo As Type = GetType(frmEditTkt)
        Dim guardar As MethodInfo = tipo.GetMethod("saveTktdefFile", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim leer As MethodInfo = tipo.GetMethod("ReadTktdefFile", BindingFlags.NonPublic Or BindingFlags.Instance)
        Try
            Globales.dbsqlite = db
            f.Show()
            f.lfont.Font = New Font(f.lfont.Font.FontFamily, 10)
            f.MenuAdd.Items.OfType(Of ToolStripMenuItem).SelectMany(Function(m) m.DropDownItems.OfType(Of ToolStripItem)).First(Function(i) CStr(i.Tag) = "16|1").PerformClick()
            Dialogos.Atender("Form", Sub() f.ToolStripMenuItem1.PerformClick(),
                Sub(caja)
                    caja.Controls.OfType(Of TextBox).First().Text = "TEXTO T7"
                    caja.AcceptButton.PerformClick()
                End Sub)
            Dialogos.Atender("MessageBoxForm", Sub() guardar.Invoke(f, {ruta}))
            Dim lineas As String() = File.ReadAllLines(ruta, enc)
            Assert.Equal("3|" & f.PanelGeneral.Width & "|" & f.PanelGeneral.Height, lineas(0))
            Assert.StartsWith("0|16|1|%%", lineas(1))
            Assert.StartsWith("0|-1|001|TEXTO T7|", lineas(2))

            leer.Invoke(f, {ruta, f.PanelGeneral})
            Dialogos.Atender("MessageBoxForm", Sub() guardar.Invoke(f, {ruta2}))
            Assert.Equal(lineas, File.ReadAllLines(ruta2, enc))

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
