Imports iTextSharp.text.pdf

''' <summary>
''' The weighing history (frmHistorico on table 16) and its user-defined listings (myCustomReports).
''' Each test inserts its own weighings on days no one else uses (March 2003) and deletes them.
''' </summary>
Public Class HistoryTests

    ''' <summary>
    ''' Weighings of table 16: plate, day of the second weighing, product, net weight.
    ''' </summary>
    Private Shared Sub Pesadas(t As myDB.tabla, ParamArray filas As String()())
        For Each f In filas
            Dim v As List(Of String) = t.getDefaultValues()
            v(1) = f(0) : v(2) = f(1) : v(3) = f(1) : v(6) = f(2) : v(26) = f(3) : v(38) = "8"
            Assert.True(t.buttonSaveInsert(v, 0))
        Next
    End Sub

    Private Shared Sub Borrar(t As myDB.tabla)
        t.ejecutarOrden("DELETE FROM tsegundapesada WHERE matricula LIKE 'T8%'")
    End Sub

    ''' <summary>
    ''' The history on table 16 as the main window opens it, for a user of level 2 (who may edit),
    ''' showing the day asked for.
    ''' </summary>
    Private Shared Function Historico(db As myDB, dia As Date) As frmHistorico
        db.tablas(0).buttonSaveInsert(New List(Of String) From {"T8U", "t8", "", "2", ""}, 0)
        db.tablas(0).FillBindingSource(0, "T8U")
        Dim f As New frmHistorico With {.base = db}
        f.Show()
        f.DateTimePicker1.Value = dia
        f.DateTimePicker2.Value = dia
        f.ebfechas.PerformClick()
        Return f
    End Function

    Private Shared Function Matriculas(f As frmHistorico) As String()
        Return f.base.tablas(16).BindingSourceMy.Cast(Of DataRowView).Select(Function(r) CStr(r("matricula"))).OrderBy(Function(m) m).ToArray()
    End Function

    Private Shared Function Todos(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(h) {h}.Concat(Todos(h)))
    End Function

    ''' <summary>
    ''' A layout for table 16 saved and read back: product as group, plate as subgroup, net weight
    ''' summed, written into the temp folder.
    ''' </summary>
    Private Shared Function Listado(extension As String) As myCustomReports
        Dim r As New myCustomReports(16) With {.Titulo = "T8listado", .Ruta = Path.GetTempPath(), .Prefijo = "t8", .Formato = "", .Extension = extension}
        r.Celdas.Add(New myCustomReports.myCelda With {.Colindex = 6, .Descriptivo = "Producto", .Agrupar = True})
        r.Celdas.Add(New myCustomReports.myCelda With {.Colindex = 1, .Descriptivo = "Matricula", .Subagrupar = True})
        r.Celdas.Add(New myCustomReports.myCelda With {.Colindex = 26, .Descriptivo = "Neto", .Sumar = True, .Formato = "0", .Alinemiento = 2})
        Assert.True(r.saveToXml())
        Dim leido As New myCustomReports With {.TableIndex = 16, .Titulo = "T8listado.xml"}
        Assert.True(leido.loadBdfromXML())
        Assert.True(leido.loadBdfromXML())
        Assert.Equal(3, leido.Celdas.Count)
        Return leido
    End Function

    Private Shared Sub Generar(extension As String, comprobar As Action(Of String))
        Dim db As myDB = DatabaseTests.Abrir()
        Dim fichero As String = Nothing
        Try
            Pesadas(db.tablas(16), {"T8A1", "2003-03-06", "T8P", "1000"}, {"T8A2", "2003-03-06", "T8P", "500"}, {"T8A1", "2003-03-06", "T8P", "250"}, {"T8C1", "2003-03-06", "T8Q", "40"})
            db.tablas(16).FillBindingSource(1, "T8%")
            Dim r = Listado(extension)
            Assert.Contains("T8listado.xml", r.getListaDisponibles())
            r.Bs = db.tablas(16).BindingSourceMy
            fichero = r.generate(False, #3/6/2003#)
            Assert.Equal(Path.Combine(Path.GetTempPath(), "t8" & extension), Path.GetFullPath(fichero))
            comprobar(fichero)
        Finally
            Borrar(db.tablas(16))
            If fichero IsNot Nothing Then File.Delete(fichero)
        End Try
    End Sub

    <Fact>
    Public Sub AListingToPdfHoldsTheSubgroupAndGroupTotals()
        Generar(".pdf",
            Sub(fichero)
                Dim texto = System.Text.Encoding.GetEncoding(1252).GetString(New PdfReader(fichero).GetPageContent(1))
                For Each total In {"(1250)", "(500)", "(1750)", "(40)", "(T8A1)", "(Producto:T8P)"}
                    Assert.Contains(total, texto)
                Next
                Assert.DoesNotContain("(1790)", texto)
            End Sub)
    End Sub

    <Fact>
    Public Sub AListingToTextHoldsTheSubgroupAndGroupTotals()
        Generar(".txt",
            Sub(fichero)
                Dim lineas = File.ReadAllLines(fichero)
                Assert.Contains(" ; ;1750;", lineas)
                Assert.Contains(" ; ;1250;", lineas)
                Assert.Contains("T8P;T8A2;500;", lineas)
                Assert.Equal(1, lineas.Count(Function(l) l = " ; ;40;"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ARightAlignedSubgroupInATwoColumnListingStillMakesThePdf()
        Dim fila As New DataTable()
        fila.Columns.Add("matricula")
        fila.Columns.Add("neto")
        fila.Rows.Add("T8A1", "5")
        Dim r As New myCustomReports(16) With {.Titulo = "T8dos", .Ruta = Path.GetTempPath(), .Prefijo = "t8dos", .Formato = "", .Bs = New BindingSource(fila, Nothing)}
        r.Celdas.Add(New myCustomReports.myCelda With {.Colindex = 0, .Descriptivo = "Matricula", .Subagrupar = True, .Alinemiento = 2})
        r.Celdas.Add(New myCustomReports.myCelda With {.Colindex = 1, .Descriptivo = "Neto", .Sumar = True, .Formato = "0"})
        Dim fichero As String = r.generatePDF(False)
        Try
            Assert.True(File.Exists(fichero), fichero)
        Finally
            File.Delete(fichero)
        End Try
    End Sub
End Class
