''' <summary>
''' Settings (frmSettings saved through Globales), free fields (myCampoLibre), the import and export
''' files (frmInOut, ioFileExport) and a node's relay (frmNodeEditor). Files the tests write beside
''' the program are deleted afterwards.
''' </summary>
Public Class SettingsTests

    Private Shared ReadOnly Carpeta As String = FenneRel.My.MyProject.Application.Info.DirectoryPath

    Private Shared Sub Borrar(ParamArray ficheros As String())
        For Each f As String In ficheros
            If File.Exists(f) Then File.Delete(f)
        Next
    End Sub

    ''' <summary>
    ''' Deletes the settings, path and free-field files the window saved and reloads the free fields.
    ''' </summary>
    Private Shared Sub Limpiar()
        Borrar(Carpeta & ay.dte(), Carpeta & ay.dto(), Carpeta & My_Settings.CamposLibresFileName())
        modToast.campoLibre = New myCampoLibre()
    End Sub

    ''' <summary>
    ''' Opens the settings window, lets cambiar set its controls and accepts it.
    ''' </summary>
    Private Shared Sub Aceptar(cambiar As Action(Of frmSettings))
        Dim f As New frmSettings()
        f.Show()
        cambiar(f)
        f.IlerBoton1.PerformClick()
    End Sub

    <Fact>
    Public Sub ASettingAcceptedInFrmSettingsIsReadBackAtTheNextStart()
        Try
            ' The three modes, as cargarOpcionGeneral lists them when their translations are found.
            Aceptar(Sub(f)
                        If f.cbMode.Items.Count = 0 Then f.cbMode.Items.AddRange({"0", "1", "2"})
                        f.cbMode.SelectedIndex = 2
                    End Sub)
            Globales.ordenColumnas.Columna15 = 0
            Globales.leerConfiguracion()
            Assert.Equal(2, Globales.ordenColumnas.Columna15)
        Finally
            Globales.ordenColumnas.Columna15 = 0
            Limpiar()
        End Try
    End Sub

    <Fact>
    Public Sub AFreeFieldAcceptedInFrmSettingsIsLoadedFromItsFile()
        Try
            Aceptar(Sub(f)
                        f.tcampolibre0.Text = "Lote"
                        f.tcampolibretabla0.Text = "2"
                        f.tcampolibrecelda0.Text = "3"
                        f.SWcampoLibreVisible0.ValueBoolean = True
                    End Sub)
            Dim leido As myCampoLibre.ccampoLibre = New myCampoLibre().Camposlibres(0)
            Assert.Equal("Lote", leido.Name)
            Assert.Equal(2, leido.LinkTable)
            Assert.Equal(3, leido.LinkCol)
            Assert.True(leido.Visible)
            Assert.False(leido.Required)
        Finally
            Limpiar()
        End Try
    End Sub

    <Fact>
    Public Sub AFreeFieldWithANonNumericLinkIsNotSavedAndTheFileIsKept()
        Try
            Aceptar(Sub(f) f.tcampolibre0.Text = "Primero")
            Aceptar(Sub(f)
                        f.tcampolibre0.Text = "Segundo"
                        f.tcampolibretabla0.Text = "x"
                    End Sub)
            Assert.Equal("Primero", New myCampoLibre().Camposlibres(0).Name)
        Finally
            Limpiar()
        End Try
    End Sub

    <Fact>
    Public Sub AnExportFileDefinedInFrmInOutIsUsedByCreateCMD()
        Dim datos As String = Path.Combine(Path.GetTempPath(), "t9export.txt")
        Try
            File.WriteAllText(datos, "cabecera" & vbLf & "L1;L2" & vbLf)
            Using f As New frmInOut()
                f.Show()
                f.cbtipo.SelectedIndex = 0
                f.cblibre.SelectedIndex = 1
                f.ibidadd.PerformClick()
                f.cblibre.SelectedIndex = 0
                f.ibidadd.PerformClick()
                f.lruta.Text = "/tmp/salida"
                Dialogos.Atender("frmToast", Sub() f.ibsave.PerformClick())
            End Using
            Dim fichero As New ioFileExport(0)
            Assert.Equal("/tmp/salida", fichero.IoPath)
            Assert.Equal("{filtro}-1}1}L1{filtro}-1}0}L2", fichero.createCMD(datos))
            Assert.Equal({"L2", "{filtro}-1}1}L1"}, fichero.processINfile(datos))
        Finally
            Globales.rutas(0).IoCols.Clear()
            Borrar(datos, Carpeta & "\ioExportFields.txt")
        End Try
    End Sub

    <Fact>
    Public Sub CreateCMDReturnsWhatItBuiltWhenLabelsRunOutAndNothingForAMissingFile()
        Dim datos As String = Path.Combine(Path.GetTempPath(), "t9corto.txt")
        Try
            File.WriteAllText(datos, "cabecera" & vbLf & "A" & vbLf)
            Dim fichero As New ioFileExport(9)
            fichero.IoCols.Add(New ioFileExport.ioCol(1, 3, "x"))
            fichero.IoCols.Add(New ioFileExport.ioCol(0, 2, "y"))
            Assert.Equal("{filtro}1}3}A", fichero.createCMD(datos))
            Assert.Equal("", fichero.createCMD(datos & ".no"))
            Assert.False(fichero.createFile(9, "r"))
        Finally
            Borrar(datos)
        End Try
    End Sub

    <Fact>
    Public Sub TheNodeEditorListsTheBoardsOfTheBoardsFileAndTheRelaysOfTheChosenOne()
        Dim anterior As myBoards = Globales.boards
        Dim placas As String = Path.Combine(Path.GetTempPath(), "t9placas.txt")
        Try
            File.WriteAllText(placas, "1;Puerta;127.0.0.1;1000;10;250" & vbLf & "0;Barrera;0;0" & vbLf & "1;Semaforo;0;0" & vbLf &
                              "2;Patio;127.0.0.1;1001;10;250" & vbLf & "0;Luz;0;0" & vbLf)
            Globales.boards = New myBoards(placas)
            Using f As New frmNodeEditor()
                f.Show()
                Assert.Equal({"Puerta", "Patio"}, f.cbBoard.Items.Cast(Of String))
                f.cbBoard.SelectedIndex = 0
                f.cbRelay.SelectedIndex = 1
                Assert.Equal("Semaforo", f.cbRelay.Text)
                f.cbBoard.SelectedIndex = 1
                Assert.Equal({"Luz"}, f.cbRelay.Items.Cast(Of String))
            End Using
        Finally
            Globales.boards = anterior
            Borrar(placas)
        End Try
    End Sub
End Class
