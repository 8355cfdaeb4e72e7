''' <summary>
''' The foundation every screen stands on: hidden texts, theme and translations, the settings
''' file, the log and the input prompt.
''' </summary>
Public Class FoundationTests

    <Fact>
    Public Sub HiddenTextIsAPlaceholderOfItsIndexAlone()
        ' egd is the accessor once named GetText863; hgj is index 2897.
        Assert.Equal(ChrW(&HE000 + 863).ToString(), ay.egd())
        Assert.Same(ay.egd(), ay.egd())
        Assert.Equal(ChrW(&HE000 + 2897).ToString(), ay.hgj())
    End Sub

    <Fact>
    Public Sub PaintingAFormWithAPropertyGridStillColoursTheRest()
        Using f As New Form()
            Dim grid As New PropertyGrid()
            Dim lbl As New Label()
            f.Controls.Add(grid)
            f.Controls.Add(lbl)
            modToast.estilo.setMaterial(True)
            modToast.estilo.pintaYColorea(f)
            Assert.Equal(modToast.estilo.Colorinferior, f.BackColor)
            Assert.Equal(modToast.estilo.ColorSuperior, grid.BackColor)
            Assert.Equal(modToast.estilo.ColorTexto, lbl.ForeColor)
        End Using
    End Sub

    <Fact>
    Public Sub TranslationsFileRenamesTheControlsOfAForm()
        Dim folder = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "idiomas", Globales.Propertie_ChildNodeCulture_)
        Directory.CreateDirectory(folder)
        File.WriteAllText(Path.Combine(folder, "pruebaTraduccion.xml"),
            "<Traducciones><Texto nombre=""boton1"">Aceptar</Texto><Texto nombre=""etiqueta1"">Peso</Texto></Traducciones>")
        Using f As New Form()
            Dim boton As New garreniaBoton() With {.Name = "boton1"}
            Dim etiqueta As New Label() With {.Name = "etiqueta1"}
            Dim otra As New Label() With {.Name = "otra", .Text = "igual"}
            Dim otroBoton As New garreniaBoton() With {.Name = "boton2", .Text = "Salir"}
            f.Controls.AddRange({boton, etiqueta, otra, otroBoton})
            modToast.estilo.CargarTraducciones("pruebaTraduccion.xml")
            modToast.estilo.AplicarTraducciones(f)
            Assert.Equal("Aceptar", boton.Text)
            Assert.Equal("Peso", etiqueta.Text)
            Assert.Equal("igual", otra.Text)
            Assert.Equal("Salir", otroBoton.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SettingsSavedAreReadBackAtTheNextStart()
        ' Only the sections that do not join their fields with a hidden separator come back.
        Globales.configuracion.Table_RowCliPro = False
        Globales.ordenColumnas.Columna3 = 7
        Globales.grabarConfiguracion()
        Globales.configuracion.Table_RowCliPro = True
        Globales.ordenColumnas.Columna3 = 0
        Globales.leerConfiguracion()
        Assert.False(Globales.configuracion.Table_RowCliPro)
        Assert.True(Globales.configuracion.Table_RowTransportista)
        Assert.Equal(7, Globales.ordenColumnas.Columna3)
        Globales.configuracion.Table_RowCliPro = True
        Globales.ordenColumnas.Columna3 = 0
        File.Delete(FenneRel.My.MyProject.Application.Info.DirectoryPath & ay.dte())
    End Sub

    <Fact>
    Public Sub LogLinesReachTheDayLogFile()
        Dim logFile = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Logs", Format(Now, "yyyy-MM-dd") & ".log")
        Dim log As New mySuperLog()
        log.ComStart()
        log.addLogMessage("pruebas", "primera linea")
        log.addLogError("pruebas", "segunda linea")
        Dim hasta = Now.AddSeconds(5)
        While Now < hasta AndAlso Not (File.Exists(logFile) AndAlso File.ReadAllText(logFile).Contains("segunda linea"))
            Threading.Thread.Sleep(100)
        End While
        log.ComEnd()
        Dim texto = File.ReadAllText(logFile)
        Assert.Contains("pruebas | primera linea", texto)
        Assert.Contains("pruebas | ERROR | segunda linea", texto)
    End Sub

    <Fact>
    Public Sub InputBoxClosesOnlyWithText()
        Using f As New frmInputBox()
            f.Show()
            f.tinput.Text = ""
            f.GarreniaBotonOk.PerformClick()
            Assert.Equal(DialogResult.None, f.DialogResult)
            f.tinput.Text = "1234ABC"
            f.GarreniaBotonOk.PerformClick()
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
    End Sub
End Class
