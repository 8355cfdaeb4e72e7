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
        Borrar(t)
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
        db.tablas(0).buttonSave(New List(Of String) From {"T8U", "t8", "", "2", ""}, 0)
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

    <Fact>
    Public Sub TheDateFilterShowsTheDaysWeighingsAndTheSearchBoxNarrowsThem()
        Dim db As myDB = DatabaseTests.Abrir()
        Try
            Pesadas(db.tablas(16), {"T8A1", "2003-03-01", "T8P", "1000"}, {"T8A2", "2003-03-01", "T8P", "500"}, {"T8B1", "2003-03-02", "T8P", "7"})
            Using f = Historico(db, #3/1/2003#)
                Assert.Equal({"T8A1", "T8A2"}, Matriculas(f))
                Assert.StartsWith("2 ", f.lregs.Text)
                Assert.Same(db.tablas(16).BindingSourceMy, f.dg.DataSource)
                f.cbtoseek.SelectedIndex = 1
                f.tbtseek.Text = "T8A2"
                Assert.Equal({"T8A2"}, Matriculas(f))
            End Using
        Finally
            Borrar(db.tablas(16))
        End Try
    End Sub

    <Fact>
    Public Sub ExportWritesTheDaysRows()
        Dim db As myDB = DatabaseTests.Abrir()
        Dim fichero As String = Path.Combine(Path.GetTempPath(), "t8export")
        Try
            Pesadas(db.tablas(16), {"T8A1", "2003-03-03", "T8P", "1000"}, {"T8B1", "2003-03-04", "T8P", "7"})
            Using f = Historico(db, #3/3/2003#)
                Dialogos.Atender("MessageBoxForm",
                    Sub() Dialogos.Atender("DialogForm", Sub() f.ebexport.PerformClick(),
                        Sub(d)
                            Dim nombre = Todos(d).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                            nombre.Text = fichero
                            Todos(d).OfType(Of Button)().First(Function(b) b.Text.Contains("Save")).PerformClick()
                        End Sub))
            End Using
            Dim lineas As String() = File.ReadAllLines(fichero & ".csv", System.Text.Encoding.Default)
            Assert.Equal(2, lineas.Length)
            Assert.StartsWith("id;matricula;", lineas(0))
            Assert.Contains(";T8A1;", lineas(1))
        Finally
            Borrar(db.tablas(16))
            File.Delete(fichero & ".csv")
        End Try
    End Sub

    Private Shared Function Todos(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(h) {h}.Concat(Todos(h)))
    End Function

    <Fact>
    Public Sub TheChosenWeighingsPhotoIsShown()
        Dim db As myDB = DatabaseTests.Abrir()
        Dim fotos = Path.Combine(Path.GetTempPath(), "fennerel-fotos-t8")
        Directory.CreateDirectory(fotos)
        X.lSet.cSaveResizedImgWithTextFolder = fotos
        ' The photo of ticket 8 of plate T8F1, under the name the history looks for.
        Using b As New Bitmap(40, 30)
            b.Save(fotos & ay.dge & "T8F1" & ay.dgf & "8" & ay.dgg, Imaging.ImageFormat.Jpeg)
        End Using
        Try
            Pesadas(db.tablas(16), {"T8F1", "2003-03-08", "T8P", "10"})
            Using f = Historico(db, #3/8/2003#)
                GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.dg, {New DataGridViewCellEventArgs(0, 0)})
                Assert.True(f.ebphoto1.Visible)
                Assert.False(f.ebphoto2.Visible)
                Dim ancho As Integer = 0
                Dialogos.Atender("frmShowImage", Sub() f.ebphoto1.PerformClick(), Sub(d) ancho = CType(d, frmShowImage).PictureBox1.Image.Width)
                Assert.Equal(40, ancho)
            End Using
        Finally
            Borrar(db.tablas(16))
            Directory.Delete(fotos, True)
        End Try
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheChosenWeighingOnceConfirmed()
        Dim db As myDB = DatabaseTests.Abrir()
        Try
            Pesadas(db.tablas(16), {"T8A1", "2003-03-05", "T8P", "1000"}, {"T8A2", "2003-03-05", "T8P", "500"})
            Using f = Historico(db, #3/5/2003#)
                f.base.tablas(16).BindingSourceMy.Position = Array.IndexOf(Matriculas(f), "T8A2")
                Dialogos.Atender("frmInputBox", Sub() f.ebdelete.PerformClick(), Sub(d) CType(d, frmInputBox).GarreniaBotonCancel.PerformClick())
                Assert.Equal({"T8A1", "T8A2"}, Matriculas(f))
                Dialogos.Atender("frmInputBox", Sub() f.ebdelete.PerformClick(),
                    Sub(d)
                        Dim i = CType(d, frmInputBox)
                        i.tinput.Text = "si"
                        i.GarreniaBotonOk.PerformClick()
                    End Sub)
                Assert.Equal({"T8A1"}, Matriculas(f))
            End Using
            db.tablas(16).FillBindingSource(1, "T8A2")
            Assert.Equal(0, db.tablas(16).BindingSourceMy.Count)
        Finally
            Borrar(db.tablas(16))
        End Try
    End Sub

    ''' <summary>
    ''' The edit button opens the ticket in the manual weighing screen; what it saves goes back to
    ''' the row through buttonSave, the net weight worked out again.
    ''' </summary>
    <Fact>
    Public Sub EditSavesTheChangedTicket()
        Dim db As myDB = DatabaseTests.Abrir()
        Try
            Pesadas(db.tablas(16), {"T12ED1", "2003-03-07", "T8P", "1000"})
            db.tablas(16).ejecutarOrden("UPDATE tsegundapesada SET bruto=3000, tara=2000, campo44='2000' WHERE matricula='T12ED1'")
            Using f = Historico(db, #3/7/2003#)
                Dialogos.Atender("PickerDatos2", Sub() f.ebedit.PerformClick(),
                    Sub(d)
                        Dim p = CType(d, PickerDatos2)
                        Assert.Equal("3000", p.lger_txtPesoBruto.Text)
                        p.txtTar.Text = "t12nota"
                        p.lger_txtPeso1.Text = "100"
                        GetType(garreniaTextBox).GetMethod("_labelAction_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(p.bsave, {Nothing, EventArgs.Empty})
                    End Sub)
            End Using
            Assert.Equal("t12nota", CStr(ScaleTests.Valor("SELECT nota1 FROM tsegundapesada WHERE matricula='T12ED1'")))
            Assert.Equal(900.0, CDbl(ScaleTests.Valor("SELECT neto FROM tsegundapesada WHERE matricula='T12ED1'")))
            Assert.Equal(2100.0, CDbl(ScaleTests.Valor("SELECT tara FROM tsegundapesada WHERE matricula='T12ED1'")))
        Finally
            Borrar(db.tablas(16))
            db.tablas(16).ejecutarOrden("DELETE FROM tsegundapesada WHERE matricula='T12ED1'")
        End Try
    End Sub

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
        ' A value with no substitution is written in its cell's format.
        Assert.Equal("000500", New myCustomReports.myCelda With {.Colindex = 26, .Formato = "000000"}.getValueAsString(500.0))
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

    <Fact>
    Public Sub APdfGroupedWithoutASubgroupListsTheGroupsRows()
        Dim filas As New DataTable()
        filas.Columns.Add("producto")
        filas.Columns.Add("neto", GetType(Double))
        filas.Rows.Add("T8P", 5)
        filas.Rows.Add("T8P", 7)
        Dim r As New myCustomReports(16) With {.Titulo = "T8grupo", .Ruta = Path.GetTempPath(), .Prefijo = "t8grupo", .Formato = "", .Bs = New BindingSource(filas, Nothing)}
        r.Celdas.Add(New myCustomReports.myCelda With {.Colindex = 0, .Descriptivo = "Producto", .Agrupar = True})
        r.Celdas.Add(New myCustomReports.myCelda With {.Colindex = 1, .Descriptivo = "Neto", .Sumar = True, .Formato = "0"})
        Dim fichero As String = r.generatePDF(False)
        Try
            Dim texto = System.Text.Encoding.GetEncoding(1252).GetString(New PdfReader(fichero).GetPageContent(1))
            For Each valor In {"(5)", "(7)", "(12)"}
                Assert.Contains(valor, texto)
            Next
        Finally
            File.Delete(fichero)
        End Try
    End Sub
End Class
