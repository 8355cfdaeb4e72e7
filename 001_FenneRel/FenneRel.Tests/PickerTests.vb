Imports System.Reflection

''' <summary>
''' The weighing data selection (frmPickerDatos) and the manual weighing (PickerDatos2) on the
''' main window's scale. Rows and plates start with T12 and are deleted at the end.
''' </summary>
Public Class PickerTests

    Private Shared Sub Datos()
        Borrar()
        For Each t In {"tproductos", "tclipro", "ttransportistas", "tconductores"}
            ScaleTests.Sql("INSERT INTO " & t & " (codigo, descripcion) VALUES ('T12X', 'prueba'), ('T12Y', 'otra')")
        Next
        ScaleTests.Sql("INSERT INTO tcontenedores (codigo, descripcion, tara) VALUES ('!T12X', 'prueba', 0)")
        ScaleTests.Sql("INSERT INTO tremolques (codigo, descripcion, tara) VALUES ('!T12X', 'prueba', 0)")
        ScaleTests.Sql("INSERT INTO tempresas (id, descripcion, contador) VALUES (-96121, 'prueba', 70)")
        ScaleTests.Sql("INSERT INTO trelaciones (codigo, descripcion, relacion) VALUES (-96121, 'prueba', '')")
    End Sub

    Private Shared Sub Borrar()
        ScaleTests.Sql("DELETE FROM tsegundapesada WHERE matricula LIKE 'T12%'")
        ScaleTests.Sql("DELETE FROM tprimerapesada WHERE matricula LIKE 'T12%'")
        For Each t In {"tproductos", "tclipro", "ttransportistas", "tconductores", "tcontenedores", "tremolques"}
            ScaleTests.Sql("DELETE FROM " & t & " WHERE codigo LIKE '%T12_'")
        Next
        ScaleTests.Sql("DELETE FROM tempresas WHERE id=-96121")
        ScaleTests.Sql("DELETE FROM trelaciones WHERE codigo=-96121")
    End Sub

    ''' <summary>
    ''' The rows a weighing takes its data from, chosen as the data selection leaves them.
    ''' </summary>
    Private Shared Sub Elegir(db As myDB)
        For Each t In {2, 3, 4, 5}
            db.tablas(t).FillBindingSource(0, "T12X")
        Next
        db.tablas(10).FillBindingSource(0, "!T12X")
        db.tablas(14).FillBindingSource(0, "!T12X")
        db.tablas(7).FillBindingSource(0, "-96121")
        db.tablas(13).FillBindingSource(0, "-96121")
    End Sub

    Friend Shared Sub Clic(c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' A box's action icon.
    ''' </summary>
    Private Shared Sub Accion(t As garreniaTextBox)
        GetType(garreniaTextBox).GetMethod("_labelAction_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(t, {Nothing, EventArgs.Empty})
    End Sub

    Private Shared Sub Guardar(p As PickerDatos2)
        Accion(p.bsave)
    End Sub

    <Fact>
    Public Sub TheDataSelectionReturnsTheChosenRows()
        Datos()
        Dim db As myDB = DatabaseTests.Abrir()
        Dim antes = Globales.matchRefrech
        Globales.matchRefrech = New Globales.MatchsColors With {.Table_RowCliPro = True, .Table_RowProducto = True}
        Try
            db.tablas(3).FillBindingSource(0, "T12_")
            db.tablas(2).FillBindingSource(0, "T12_")
            Using f As New frmPickerDatos
                f.setBase(db)
                f.Show()
                ' Customer first, then product, each with its table's current row; the grid shows the customers.
                Assert.True(f.lblValCab1.Visible AndAlso f.lblValCab2.Visible AndAlso Not f.lblValCab3.Visible)
                Assert.Equal("T12X-prueba", f.lblValCab2.Text)
                Assert.Same(db.tablas(3).BindingSourceMy, f.dgDatosEsp.DataSource)
                ' The product's value picked: its table in the grid, the second row chosen.
                Clic(f.lblValCab2)
                Assert.Same(db.tablas(2).BindingSourceMy, f.dgDatosEsp.DataSource)
                f.dgDatosEsp.CurrentCell = f.dgDatosEsp.Rows(1).Cells(0)
                GetType(frmPickerDatos).GetMethod("cmUpdateSelectedValue", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {Nothing, Nothing})
                Assert.Equal("T12Y-otra", f.lblValCab2.Text)
                f.btnProdDefault.PerformClick()
                Assert.Equal(DialogResult.OK, f.DialogResult)
            End Using
            Assert.Equal("T12Y", db.tablas(2).getCurrentValue(0))
            Assert.Equal("T12X", db.tablas(3).getCurrentValue(0))
        Finally
            Globales.matchRefrech = antes
            Borrar()
        End Try
    End Sub

    ''' <summary>
    ''' The main window with one node on a scale showing 0: the manual weight is the one typed.
    ''' </summary>
    Private Shared Function Principal(escala As ScaleTests.Escala) As frmMain
        Dim dir = FenneRel.My.MyProject.Application.Info.DirectoryPath
        Dim ajustes = Path.Combine(dir, "Basculas", "t12pesa")
        Directory.CreateDirectory(ajustes)
        Dim lineas = File.ReadAllLines(Path.Combine(dir, "Basculas", "Bascula1", "bascula.dll"))
        lineas(2) = "puerto=" & escala.Port
        File.WriteAllLines(Path.Combine(ajustes, "bascula.dll"), lineas)
        File.WriteAllLines(dir & ay.dnh(), {"t12pesa"})
        If File.Exists(dir & ay.dte()) Then File.Delete(dir & ay.dte())
        Globales.configuracion = New Globales.Master()
        Globales.configuracionScript = New Globales.ScriptConfig()
        Globales.ordenColumnas = New Globales.ColumnasConfig()
        Dim f = FenneRel.My.MyProject.Forms.frmMain
        f.Show()
        File.Delete(dir & ay.dnh())
        Return f
    End Function

    Private Shared Sub Pesar(f As frmMain, placa As String, bruto As String, ParamArray extras As String())
        Using p As PickerDatos2 = mdforms.PickerDatos
            p.setBase(f.dbEdicion)
            p.setMatricula(placa)
            p.Show()
            p.lger_txtPesoBruto.Text = bruto
            Dim cajas = {p.lger_txtPeso1, p.lger_txtPeso2, p.lger_txtPeso3}
            For i = 0 To extras.Length - 1
                cajas(i).Text = extras(i)
            Next
            Guardar(p)
            ' No error box opens while the weighing is saved and its ticket read back.
            Assert.Null(Dialogos.Atender("MessageBoxForm", Sub() Assert.True(ScaleTests.Esperar(Function() p.bsave.Visible)), todas:=True))
        End Using
    End Sub

    <Fact>
    Public Sub AManualFirstAndSecondWeighingAreSaved()
        Datos()
        Dim escala As New ScaleTests.Escala()
        Dim f = Principal(escala)
        Try
            ' A certified weighing that the scale never confirms is given up: nothing is saved.
            Elegir(f.dbEdicion)
            X.lSet.cTareInputMode = 1
            Try
                Using p As PickerDatos2 = mdforms.PickerDatos
                    p.setBase(f.dbEdicion)
                    p.setMatricula("T12MAN1")
                    p.Show()
                    p.EsHomologada = True
                    ' The tare's box cancelled while empty, and no weight limit typed.
                    Dialogos.Atender("frmInputBox", Sub() Accion(p.txtTara), Sub(d) CType(d, frmInputBox).GarreniaBotonCancel.PerformClick())
                    p.lger_txtPesoBruto.Text = "32000"
                    Guardar(p)
                    Assert.False(p.bsave.Visible)
                    Assert.True(ScaleTests.Esperar(Function() p.bsave.Visible, 25))
                End Using
            Finally
                X.lSet.cTareInputMode = 0
            End Try
            Assert.Equal(0L, CLng(ScaleTests.Valor("SELECT COUNT(*) FROM tprimerapesada WHERE matricula='T12MAN1'")))
            Elegir(f.dbEdicion)
            Pesar(f, "T12MAN1", "32000")
            Assert.Equal(32000.0, CDbl(ScaleTests.Valor("SELECT peso FROM tprimerapesada WHERE matricula='T12MAN1'")))
            Assert.Equal(0L, CLng(ScaleTests.Valor("SELECT COUNT(*) FROM tsegundapesada WHERE matricula='T12MAN1'")))
            ' The manual weight is taken off the scale once saved.
            Assert.Equal(0.0, f.basculas.getPeso())
            Elegir(f.dbEdicion)
            Dim antes = TicketTests.Impresos()
            Pesar(f, "T12MAN1", "12000")
            Assert.Equal(20000.0, CDbl(ScaleTests.Valor("SELECT neto FROM tsegundapesada WHERE matricula='T12MAN1'")))
            ' The ticket printed is the weighing just saved.
            Dim ticket = TicketTests.PaginaImpresa(antes)
            Assert.Contains("T12MAN1", ticket)
            Assert.Matches("Neto +20000", ticket)
            Assert.Equal(32000.0, CDbl(ScaleTests.Valor("SELECT bruto FROM tsegundapesada WHERE matricula='T12MAN1'")))
            Assert.Equal(0L, CLng(ScaleTests.Valor("SELECT COUNT(*) FROM tprimerapesada WHERE matricula='T12MAN1'")))
        Finally
            escala.Cerrar()
            f.Close()
            Borrar()
        End Try
    End Sub

    ''' <summary>
    ''' Two readings (tare input mode 2): a first weighing keeps its extra weights in their order.
    ''' </summary>
    <Fact>
    Public Sub AFirstWeighingFromTwoReadingsKeepsItsExtraWeightsInOrder()
        Datos()
        Dim escala As New ScaleTests.Escala()
        Dim f = Principal(escala)
        X.lSet.cTareInputMode = 2
        Try
            Elegir(f.dbEdicion)
            Pesar(f, "T12DOS", "32000", "100", "200")
            Assert.Equal(100.0, CDbl(ScaleTests.Valor("SELECT tara1 FROM tprimerapesada WHERE matricula='T12DOS'")))
            Assert.Equal(200.0, CDbl(ScaleTests.Valor("SELECT tara2 FROM tprimerapesada WHERE matricula='T12DOS'")))
        Finally
            X.lSet.cTareInputMode = 0
            escala.Cerrar()
            f.Close()
            Borrar()
        End Try
    End Sub
End Class
