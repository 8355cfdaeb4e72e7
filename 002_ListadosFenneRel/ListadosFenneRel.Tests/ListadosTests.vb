Imports Xunit
Imports ListadosFenneRel

''' <summary>One test per job of frmListados, through the forms as the program joins them.</summary>
Public Class ListadosTests
    Implements IDisposable

    Private f As frmListados

    Public Sub New()
        Limpiar()
        Pesada(8, "X111AAA", "XP1", "XC1", 1, 1000, "XT1", 7001, "libre-a")
        Pesada(9, "X222BBB", "XP2", "XC1", 1, 300, "XT2", 7002)
        Pesada(10, "X333CCC", "XP1", "XC2", 2, 400, "XT1", 7003)
        Sql("INSERT INTO tproductos (codigo, descripcion) VALUES ('XP1', 'prod XP1'), ('XP2', 'prod XP2')")
        Sql("INSERT INTO tclipro (codigo, descripcion, type) VALUES ('XC1', 'cli XC1', 1), ('XC2', 'cli XC2', 2), ('XC0', 'cli XC0', 0)")
        Sql("INSERT INTO ttransportistas (codigo, descripcion) VALUES ('XT1', 'trans XT1'), ('XT2', 'trans XT2')")
        Sql("INSERT INTO tmatriculas (codigo, matricula) VALUES ('X1', 'X222BBB')")
        f = AbrirListados()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Cerrar(f)
    End Sub

    <Fact>
    Public Sub Start_ReadsLanguageConfigAndTranslations()
        Assert.Equal("ES", f.idioma)
        Assert.Equal("tsegundapesada", f.base.tablas(16).nombre)
        Assert.Equal("Listados", f.etiTitulo.Text)
        Assert.Equal(15, f.cbxTablas.Item.Count)
    End Sub

    <Fact>
    Public Sub Listing_ShowsTheRowsOfTheDateRangeAndItsParameters()
        Pesada(-2, "X999ZZZ", "XP1", "XC1", 1, 50)
        f.menuProducto.PerformClick()
        Assert.Equal({"X111AAA", "X222BBB", "X333CCC"}, Columna(f, "matricula"))
        Assert.Equal("ListadosFenneRel.rpt_Producto.rdlc", f.ReportViewer1.LocalReport.ReportEmbeddedResource)
        Assert.Equal(CStr(f.dtp_Ini.Value), Parametro(f, "FechaDesde"))
        Assert.Equal("Listados Producto", Parametro(f, "Titulo"))
    End Sub

    <Fact>
    Public Sub DateRange_NarrowsTheListing()
        f.dtp_Ini.Value = Dia.AddHours(8).AddMinutes(30)
        f.dtp_Final.Value = Dia.AddHours(9).AddMinutes(30)
        f.menuMatrIcula.PerformClick()
        Assert.Equal({"X222BBB"}, Columna(f, "matricula"))
    End Sub

    ''' <summary>A range on a number column keeps the rows at its bounds, as BETWEEN does for dates.</summary>
    <Fact>
    Public Sub NumberRange_KeepsItsBounds()
        Dim t = f.base.tablas(16)
        t.FillBindingSourceBetweenAnd(t.colunnas.FindIndex(Function(c) c.nombre = "neto"), "300", "400", {t.colunnas.FindIndex(Function(c) c.nombre = "nota1")}, {"xunit"})
        Assert.Equal({"X222BBB", "X333CCC"}, t.BindingSourceMy.Cast(Of DataRowView).Select(Function(r) r("matricula").ToString()).OrderBy(Function(x) x))
    End Sub

    <Fact>
    Public Sub PickedProduct_FiltersTheListing()
        Filtro(f, "Producto", "XP1")
        Assert.Equal("Producto: prod XP1", f.lbx.Items(0))
        f.menuProducto.PerformClick()
        Assert.Equal({"X111AAA", "X333CCC"}, Columna(f, "matricula"))
        Assert.Equal("prod XP1", Parametro(f, "Producto"))
    End Sub

    <Fact>
    Public Sub CustomerPicker_ShowsCustomersAndBothKinds_AndFilters()
        Dim vistos = ElegirEnPicker(Sub() ElegirCampo(f, "Cliente"), "XC2")
        Assert.Contains("XC1", vistos)
        Assert.Contains("XC0", vistos)
        Assert.DoesNotContain("XC2", vistos)
        vistos = ElegirEnPicker(Sub() ElegirCampo(f, "Proveedor"), "XC2")
        Assert.Contains("XC2", vistos)
        Assert.DoesNotContain("XC1", vistos)
        f.btnAddFilter.PerformClick()
        f.menuClienteProducto.PerformClick()
        Assert.Equal({"X333CCC"}, Columna(f, "matricula"))
    End Sub

    <Fact>
    Public Sub PlateAndCarrierFilters_AddUp()
        Filtro(f, "Transportista", "XT1")
        Filtro(f, "Producto", "XP1")
        f.menuTransportista.PerformClick()
        Assert.Equal({"X111AAA", "X333CCC"}, Columna(f, "matricula"))
        Filtro(f, "Matricula", "X1")
        f.btnFiltrar.PerformClick()
        Assert.Empty(Columna(f, "matricula"))
    End Sub

    <Fact>
    Public Sub TypedFilters_TicketAndFreeText()
        ElegirCampo(f, "NTiquet")
        f.txtAfiltrar.Text = "7002"
        f.btnAddFilter.PerformClick()
        f.menuMatrIcula.PerformClick()
        Assert.Equal({"X222BBB"}, Columna(f, "matricula"))
        f.borrarFiltro.PerformClick()
        ElegirCampo(f, "TextoLibre1")
        f.txtAfiltrar.Text = "libre-a"
        f.btnAddFilter.PerformClick()
        f.btnFiltrar.PerformClick()
        Assert.Equal({"X111AAA"}, Columna(f, "matricula"))
    End Sub

    <Fact>
    Public Sub RemoveOneFilter_AndClearAll()
        Filtro(f, "Producto", "XP1")
        Filtro(f, "Transportista", "XT2")
        f.lbx.SelectedIndex = 1
        f.btnBorrarItemFiltro.PerformClick()
        Assert.Equal(1, f.lbx.Items.Count)
        f.menuProducto.PerformClick()
        Assert.Equal({"X111AAA", "X333CCC"}, Columna(f, "matricula"))
        f.borrarFiltro.PerformClick()
        Assert.Equal(0, f.lbx.Items.Count)
        f.btnFiltrar.PerformClick()
        Assert.Equal(3, Filas(f).Rows.Count)
    End Sub

    ''' <summary>
    ''' The origin filter adds no report parameter: removing the product filter after it takes the
    ''' product's parameter away and leaves the carrier's.
    ''' </summary>
    <Fact>
    Public Sub RemoveAFilterAfterOneWithoutParameter_KeepsTheOthersParameters()
        Sql("INSERT INTO torigenes (codigo, descripcion) VALUES ('XO1', 'origen XO1')")
        Filtro(f, "Origen", "XO1")
        Filtro(f, "Producto", "XP1")
        Filtro(f, "Transportista", "XT1")
        f.lbx.SelectedIndex = 1
        f.btnBorrarItemFiltro.PerformClick()
        Assert.Equal({"Origen: origen XO1", "Transportista: trans XT1"}, f.lbx.Items.Cast(Of String)())
        f.menuProducto.PerformClick()
        Assert.Equal("trans XT1", Parametro(f, "Transportista"))
        Assert.DoesNotContain(f.ReportViewer1.LocalReport.Parameters, Function(p) p.Name = "Producto")
    End Sub

    ''' <summary>
    ''' Part 001 writes a weighing's trailer as its description in matremolque.
    ''' </summary>
    <Fact>
    Public Sub TrailerFilter_ListsTheWeighingsOfThatTrailer()
        Sql("INSERT INTO tremolques (codigo, descripcion) VALUES ('XR1', 'Remolque XR1')")
        Sql("UPDATE tsegundapesada SET matremolque = 'Remolque XR1' WHERE nota1 = 'xunit' AND matricula = 'X222BBB'")
        Filtro(f, "Remolque", "XR1")
        f.menuMatrIcula.PerformClick()
        Assert.Equal({"X222BBB"}, Columna(f, "matricula"))
    End Sub

    <Fact>
    Public Sub GroupedCustomerProductListing_Sums()
        Pesada(11, "X444DDD", "XP1", "XC1", 1, 500)
        f.ClienteProductoNewToolStripMenuItem.PerformClick()
        Dim t = Filas(f)
        Assert.Equal(3, t.Rows.Count)
        Dim g = t.Rows.Cast(Of DataRow).Single(Function(r) r("codcli").ToString() = "XC1" AndAlso r("codprod").ToString() = "XP1")
        Assert.Equal(2L, CLng(g("contador")))
        Assert.Equal(1500.0, CDbl(g("SUMAENTRADA")))
        Assert.Equal(0.0, CDbl(g("SUMASALIDA")))
        Dim s = t.Rows.Cast(Of DataRow).Single(Function(r) r("codcli").ToString() = "XC2")
        Assert.Equal(400.0, CDbl(s("SUMASALIDA")))
        Assert.Equal(1.0, CDbl(s("CONTADORSALIDA")))
    End Sub

    <Fact>
    Public Sub ParameterLabels_CarryTheirOwnTranslation()
        f.menuProducto.PerformClick()
        Assert.Equal("Conductor", Parametro(f, "tConductor"))
        Assert.Equal(f.ObtenerTraduccion("tCodProd"), Parametro(f, "tCodProd"))
    End Sub

    <Fact>
    Public Sub Close_ClosesTheForm()
        f.btnClose.PerformClick()
        Assert.True(f.IsDisposed OrElse Not f.Visible)
    End Sub
End Class
