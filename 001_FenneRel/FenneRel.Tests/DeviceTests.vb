Imports DeviceStandIn

''' <summary>
''' The devices, each against its stand-in (stubs/DeviceStandIn) listening in this process on the
''' port the shipped files give (relay board 47100, RFID reader 47102) or on a port
''' of the test's own (47110-47119).
''' </summary>
Public Class DeviceTests

    Friend Shared ReadOnly Carpeta As String = FenneRel.My.MyProject.Application.Info.DirectoryPath

    Private Shared Function Imprimio(s As StandIn, linea As String) As Boolean
        SyncLock s.Printed
            Return s.Printed.Contains(linea)
        End SyncLock
    End Function

    ''' <summary>
    ''' The node list beside the program (its name is a hidden text): the shipped node Bascula1.
    ''' </summary>
    Private Shared Function Nodos() As myScaleNodeBA
        File.WriteAllText(Carpeta & ay.dnh(), "Bascula1" & vbCrLf)
        Return New myScaleNodeBA()
    End Function

    <Fact>
    Public Sub TestScreenSwitchesARelayOfTheShippedBoard()
        Dim placa As New StandIn("relay", 47100)
        Try
            Using f As New FichaTest()
                f.Show()
                Assert.Equal("Placa 1", f.ComboBox1.Items(0))
                f.ComboBox1.SelectedIndex = 0
                f.ComboBox2.SelectedIndex = 3
                f.Button1.PerformClick()
                ' On: the on command (a hidden text, '?' in ASCII), the relay and its auto-off.
                Assert.True(ScaleTests.Esperar(Function() Imprimio(placa, "received ?<3><0>"), 8))
                f.Button2.PerformClick()
                Assert.True(ScaleTests.Esperar(Function() placa.Printed.Exists(Function(l) l.StartsWith("received ?<3>") AndAlso l <> "received ?<3><0>"), 8))
                ' All relays on: the on command and 255, sent as that byte.
                f.ComboBox2.SelectedIndex = 0
                f.Button1.PerformClick()
                Assert.True(ScaleTests.Esperar(Function() Imprimio(placa, "received ?<255>"), 8))
            End Using
        Finally
            placa.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub BoardsFileGivesBoardsAndRelaysAndStopsAtALineItCannotPlace()
        Dim f = Path.GetTempFileName()
        File.WriteAllLines(f, {"3;Puerta;127.0.0.1;47118;300;100", "1;Barrera;400;0", "2;Luz;5;10", "1;2;3",
            "4;Otra;127.0.0.1;47119;300;100", "7;Sirena;0;0", ""})
        Dim b As New myBoards(f)
        Assert.Equal({"Puerta", "Otra"}, b.getBoardsNameList())
        Assert.Equal({"Barrera", "Luz"}, b.Boards(0).getRelesNameList())
        ' Auto-off travels as one character: capped at 255.
        Assert.Equal(255, b.Boards(0).Rele(0).Autooff)
        Assert.Equal(47119, b.Boards(1).EthPort)
        Assert.Equal(ay.dce() & ChrW(2) & ChrW(5), b.Boards(0).Rele(1).CommandStatus(True))
        ' A relay line before any board ends the loading.
        Dim g = Path.GetTempFileName()
        File.WriteAllLines(g, {"1;Barrera;0;0", "3;Puerta;127.0.0.1;47118;300;100"})
        Assert.Empty(New myBoards(g).Boards)
        ' A board nobody listens for is reported offline at every tick it retries.
        File.WriteAllLines(g, {"5;Cerrada;127.0.0.1;47117;300;100"})
        Dim cerrada = New myBoards(g).Boards(0)
        Dim avisos As Integer = 0
        AddHandler cerrada.onChangeStatus, Sub(id, online) avisos += 1
        cerrada.setComStart()
        Try
            Assert.True(ScaleTests.Esperar(Function() avisos >= 2, 5))
        Finally
            cerrada.setComEnd()
        End Try
    End Sub

    <Fact>
    Public Sub RfidFrameWithoutItsStartIsNotRead()
        Dim f = Path.GetTempFileName()
        File.WriteAllLines(f, {"#Id=4", "#Name=L", "#TickTime=50", "#Timeout=2000", "#ComMode=RS422", "#TramaLargo=14",
            "#TramaCaracterFinal=13", "#TramaCaracterInicial=2", "#TramaCaracterInicialPos=1", "#TramaCharDatoInicial=2",
            "#TramaCharDatoLargo=11", "#PortName=x", "#BaudRate=9600", "#Parity=0", "#DataBits=8", "#StopBits=1",
            "#HandShake=0", "#IP=127.0.0.1", "#Port=47111", "#Poste=2"})
        Dim lector As New StandIn("post", 47111)
        Dim r As New myRFIDs.myRFID(f)
        Dim leidas As New List(Of String)
        AddHandler r.onDataRecived, Sub(id, p, m) leidas.Add(id & "/" & p & "/" & m)
        Try
            r.ComStart()
            Assert.True(ScaleTests.Esperar(Function() r.ConectionStatus, 8))
            lector.Send("X11111111111<13>")
            lector.Send("<2>22222222222<13>")
            Assert.True(ScaleTests.Esperar(Function() leidas.Count > 0, 8))
            Assert.Equal({"4/2/22222222222"}, leidas)
        Finally
            r.ComStop()
            lector.Stop()
            File.Delete(f)
        End Try
    End Sub

    <Fact>
    Public Sub NodeFetchesItsCameraPhotoAndKeepsIt()
        ' A node of its own (the shipped one's camera file with another port), away from the
        ' cameras of the nodes other tests started.
        Dim camara As New StandIn("camera", 47113, "fennerel", "fennerel")
        Dim dirNodo = Path.Combine(Carpeta, "Basculas", "Camara47113")
        Directory.CreateDirectory(dirNodo)
        File.Copy(Path.Combine(Carpeta, "Basculas", "Bascula1", "bascula.dll"), Path.Combine(dirNodo, "bascula.dll"), True)
        File.WriteAllText(Path.Combine(dirNodo, "camara.dll"), File.ReadAllText(Path.Combine(Carpeta, "Basculas", "Bascula1", "camara.dll")).Replace("47103", "47113"))
        Dim fotos = Path.Combine(Path.GetTempPath(), "fennerel-fotos-47113")
        Directory.CreateDirectory(fotos)
        X.lSet.cSavePhotoVisioCamMode = 1
        X.lSet.cSaveResizedImgWithTextFolder = fotos
        Dim nodo As New myScaleNode(0, "Camara47113")
        Try
            nodo.ComStart()
            Assert.True(ScaleTests.Esperar(Function() nodo.getVisioCamImage() IsNot Nothing, 8), "photo")
            Assert.Equal(320, nodo.getVisioCamImage().Width)
            nodo.saveVisioCamImage("prueba", "foto47113")
            Assert.True(File.Exists(Path.Combine(fotos, "foto47113.jpg")), String.Join(",", Directory.GetFiles(fotos)))
            ' The camera keeps being read.
            Dim n = camara.Printed.Count
            Assert.True(ScaleTests.Esperar(Function() camara.Printed.Count > n + 3, 8))
        Finally
            nodo.close()
            X.lSet.cSavePhotoVisioCamMode = 0
            camara.Stop()
            Directory.Delete(fotos, True)
            Directory.Delete(dirNodo, True)
        End Try
    End Sub

    <Fact>
    Public Sub AccessTileOpensItsOwnCamerasRelay()
        Dim placa As New StandIn("relay", 47100)
        Globales.configuracionScript.modoNodo = 5
        File.WriteAllText(Carpeta & ay.dnh(), "Bascula1" & vbCrLf)
        Dim main = FenneRel.My.MyProject.Forms.frmMain
        Try
            ' The start fills the access tab (the plate reader's library fails to load meanwhile).
            main.Show()
            ' Two cameras of group 0 (board "Placa 1"): Entrada with relay 1, Salida with relay 2.
            Assert.Equal(2, main.cat.Controls.Count)
            main.eptabacceso.PerformClick()
            Dim salida = CType(main.cat.Controls(1), itemControlAcceso)
            Assert.Equal("Salida", salida.Label1.Text)
            salida.Button1.PerformClick()
            Assert.True(ScaleTests.Esperar(Function() Imprimio(placa, "received ?<2><0>"), 8))
            Assert.False(Imprimio(placa, "received ?<1><0>"))
        Finally
            Globales.configuracionScript.modoNodo = 0
            main.Close()
            placa.Stop()
        End Try
    End Sub
End Class

''' <summary>
''' The card test screen on the main window, in a runner process of its own: after the other device
''' tests' main window and boards, its run did not end.
''' </summary>
Public Class CardTests

    <Fact>
    Public Sub RfidReadReachesTheCardTest()
        Dim lector As New StandIn("rfid", 47102)
        File.WriteAllText(DeviceTests.Carpeta & ay.dnh(), "Bascula1" & vbCrLf)
        Dim main = FenneRel.My.MyProject.Forms.frmMain
        Try
            main.Show()
            Dim visto As String = Nothing
            Dialogos.Atender("frmTestTarjeta", Sub() main.ebutilTestTarjeta.PerformClick(),
                Sub(t As frmTestTarjeta)
                    ScaleTests.Esperar(Function() t.etlectura.Text = "00012345678", 8, Sub() lector.Send("00012345678"))
                    visto = t.etlectura.Text
                End Sub)
            Assert.Equal("00012345678", visto)
        Finally
            main.Close()
            lector.Stop()
        End Try
    End Sub
End Class
