Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' The scale driver (myTinyScale) of a type 0 node, polling a scale on 127.0.0.1 whose frame
''' is described by the node's settings file.
''' </summary>
Public Class ScaleTests

    ' Frame: STX, the stability character, six weight digits, CR. Stable characters "S" and "U".
    Private Shared Function SettingsFile(port As Integer) As String
        Dim f = Path.GetTempFileName()
        File.WriteAllLines(f, {"tipo=0", "ip=127.0.0.1", "puerto=" & port, "timeout=500", "wmax=60000",
            "estables=83,85", "posestable=2", "fin=13", "inicio=2", "posinicio=1", "pospeso=3", "lenpeso=6",
            "longitud=9", "peticion=80", "wmin=100", "decimales=0", "periodo=100", "pulseras=0",
            "impresora=", "copias=1", "formato=", "impresoram=", "copiasm=1", "modo=0", "mostrar=0", "formatom="})
        Return f
    End Function

    ''' <summary>
    ''' Answers every request byte "P" with the frame the test holds at that moment.
    ''' </summary>
    Private Shared Sub Serve(listener As TcpListener, frame As Func(Of String), stopping As Func(Of Boolean))
        Using c = listener.AcceptTcpClient()
            Dim s = c.GetStream()
            Dim one(0) As Byte
            While Not stopping() AndAlso s.Read(one, 0, 1) = 1
                If one(0) = Asc("P"c) Then
                    Dim b = Text.Encoding.ASCII.GetBytes(frame())
                    s.Write(b, 0, b.Length)
                End If
            End While
        End Using
    End Sub

    <Fact>
    Public Sub FramesGiveWeightStabilityAndMinimum()
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port = CType(listener.LocalEndpoint, IPEndPoint).Port
        Dim frame As String = ChrW(2) & "M000050" & vbCr
        Dim done As Boolean = False
        Dim server As New Thread(Sub() Serve(listener, Function() frame, Function() done)) With {.IsBackground = True}
        server.Start()
        Dim scale As New myTinyScale(SettingsFile(port), "b1")
        scale.ComStart()
        Try
            Assert.True(Esperar(Function() scale.getConectionState(), 5))
            ' 50 is under WMin (100), in motion.
            Assert.True(Esperar(Function() scale.getWeight() = 50, 5))
            Assert.True(scale.getMin())
            Assert.False(scale.getStable())
            ' The second stable character of the list counts as stable too.
            frame = ChrW(2) & "U012340" & vbCr
            Assert.True(Esperar(Function() scale.getWeight() = 12340, 5))
            Assert.True(Esperar(Function() scale.getStable(), 5))
            Assert.False(scale.getMin())
            frame = ChrW(2) & "S012360" & vbCr
            Assert.True(Esperar(Function() scale.getWeight() = 12360 AndAlso scale.getStable(), 5))
            ' A frame without the start character is not read: the last weight stays.
            frame = "XS099999" & vbCr
            Thread.Sleep(600)
            Assert.Equal(12360.0, scale.getWeight())
        Finally
            done = True
            scale.ComStop()
            listener.Stop()
        End Try
    End Sub

    ''' <summary>
    ''' The main window started with one type 0 node (the node list beside the program names it;
    ''' its settings are the shipped node's, pointed at the test's scale), from the program's
    ''' folder as the start runs it (the node's ticket template path is relative to it).
    ''' </summary>
    Private Shared Function AbrirConNodo(nodo As String, port As Integer) As frmMain
        Dim dir = FenneRel.My.MyProject.Application.Info.DirectoryPath
        Environment.CurrentDirectory = dir
        Dim ajustes = Path.Combine(dir, "Basculas", nodo)
        Directory.CreateDirectory(ajustes)
        Dim lineas = File.ReadAllLines(Path.Combine(dir, "Basculas", "Bascula1", "bascula.dll"))
        lineas(2) = "puerto=" & port
        File.WriteAllLines(Path.Combine(ajustes, "bascula.dll"), lineas)
        File.WriteAllLines(dir & ay.dnh(), {nodo})
        ' The node starts from the default settings, whatever an earlier test saved or changed.
        If File.Exists(dir & ay.dte()) Then File.Delete(dir & ay.dte())
        Globales.configuracion = New Globales.Master()
        Globales.configuracionScript = New Globales.ScriptConfig()
        Globales.ordenColumnas = New Globales.ColumnasConfig()
        Dim f As New frmMain()
        f.Show()
        File.Delete(dir & ay.dnh())
        Return f
    End Function

    ''' <summary>
    ''' A scale on a free port answering each request "P" with the frame the test holds at that
    ''' moment, keeping every other byte it receives.
    ''' </summary>
    Friend Class Escala
        Public frame As String = ChrW(2) & "S000000" & vbCr
        Private datos As New Text.StringBuilder()
        Private cliente As TcpClient
        Private listener As New TcpListener(IPAddress.Loopback, 0)
        Public ReadOnly Property Port As Integer
            Get
                Return CType(listener.LocalEndpoint, IPEndPoint).Port
            End Get
        End Property
        Public Sub New()
            listener.Start()
            Dim t As New Thread(AddressOf Servir) With {.IsBackground = True}
            t.Start()
        End Sub
        Private Sub Servir()
            Try
                cliente = listener.AcceptTcpClient()
                Using c = cliente
                    Dim s = c.GetStream()
                    Dim one(0) As Byte
                    While s.Read(one, 0, 1) = 1
                        If one(0) = Asc("P"c) Then
                            Dim b = Text.Encoding.ASCII.GetBytes(frame)
                            s.Write(b, 0, b.Length)
                        Else
                            SyncLock datos
                                datos.Append(ChrW(one(0)))
                            End SyncLock
                        End If
                    End While
                End Using
            Catch ex As Exception
            End Try
        End Sub
        ''' <summary>
        ''' The scale gone: no connection, none accepted.
        ''' </summary>
        Public Sub Cerrar()
            listener.Stop()
            If cliente IsNot Nothing Then cliente.Close()
        End Sub
        Public Function Recibido() As String
            SyncLock datos
                Return datos.ToString()
            End SyncLock
        End Function
    End Class

    ''' <summary>
    ''' Pumps the window messages (where the program's workers report) until cond holds or the
    ''' seconds pass; cada, when given, runs at each round.
    ''' </summary>
    Friend Shared Function Esperar(cond As Func(Of Boolean), Optional segundos As Double = 15, Optional cada As Action = Nothing) As Boolean
        Dim hasta = Now.AddSeconds(segundos)
        While Now < hasta
            Application.DoEvents()
            If cond() Then Return True
            If cada IsNot Nothing Then cada()
            Thread.Sleep(50)
        End While
        Return cond()
    End Function

    <Fact>
    Public Sub LiveWeightAndMenuCommandsReachTheNode()
        Dim escala As New Escala() With {.frame = ChrW(2) & "S012340" & vbCr}
        Using f = AbrirConNodo("t6vivo", escala.Port)
            Try
                Dim item = f.flpBasculas.Controls.OfType(Of itemBascula)().Single()
                Assert.Equal("t6vivo", item.Nombre)
                Assert.True(Esperar(Function() item.Peso = "12340" AndAlso item.IconCom = cBD.cScaleOn))
                ' Zero sends the node's zero command (the first command of its settings file).
                f.ebCero.PerformClick()
                Assert.True(Esperar(Function() escala.Recibido() = "Z" & vbCr))
                f.ebutilBloquear.PerformClick()
                Assert.True(f.basculas.getBlockStatus())
                f.ebutilDesbloquear.PerformClick()
                Assert.False(f.basculas.getBlockStatus())
                ' The scale gone, the tile shows the node disconnected.
                escala.Cerrar()
                Assert.True(Esperar(Function() item.IconCom = cBD.cScaleOff))
            Finally
                escala.Cerrar()
            End Try
        End Using
    End Sub

    Friend Shared Sub Sql(orden As String, ParamArray valores As Object())
        Using c As New MySql.Data.MySqlClient.MySqlConnection("server=127.0.0.1;port=3316;database=bd_fennerel;user=fennerel;password=fennerel;")
            c.Open()
            Using cmd As New MySql.Data.MySqlClient.MySqlCommand(orden, c)
                For i = 0 To valores.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, valores(i))
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Friend Shared Function Valor(orden As String, ParamArray valores As Object()) As Object
        Using c As New MySql.Data.MySqlClient.MySqlConnection("server=127.0.0.1;port=3316;database=bd_fennerel;user=fennerel;password=fennerel;")
            c.Open()
            Using cmd As New MySql.Data.MySqlClient.MySqlCommand(orden, c)
                For i = 0 To valores.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, valores(i))
                Next
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    Private Shared Sub Borrar(placa As String)
        Sql("DELETE FROM tsegundapesada WHERE matricula=@p0", placa)
        Sql("DELETE FROM tprimerapesada WHERE matricula=@p0", placa)
        Sql("DELETE FROM tmatriculas WHERE codigo='T6M'")
        For Each t In {"tproductos", "tclipro", "ttransportistas", "tconductores"}
            Sql("DELETE FROM " & t & " WHERE codigo='T6X'")
        Next
        Sql("DELETE FROM tcontenedores WHERE codigo='!T6X'")
        Sql("DELETE FROM tremolques WHERE codigo='!T6X'")
        Sql("DELETE FROM tempresas WHERE id=-96061")
        Sql("DELETE FROM trelaciones WHERE codigo=-96061")
    End Sub

    ''' <summary>
    ''' The plate pre-registered in table 6, naming the test's product, customer, carrier,
    ''' driver, company (ticket counter 41, key first in its table), trailer, container and relation.
    ''' </summary>
    Private Shared Sub Preregistrar(placa As String)
        Borrar(placa)
        For Each t In {"tproductos", "tclipro", "ttransportistas", "tconductores"}
            Sql("INSERT INTO " & t & " (codigo, descripcion) VALUES ('T6X', 'prueba')")
        Next
        Sql("INSERT INTO tcontenedores (codigo, descripcion, tara) VALUES ('!T6X', 'prueba', 0)")
        Sql("INSERT INTO tremolques (codigo, descripcion, tara) VALUES ('!T6X', 'prueba', 0)")
        Sql("INSERT INTO tempresas (id, descripcion, contador) VALUES (-96061, 'prueba', 41)")
        Sql("INSERT INTO trelaciones (codigo, descripcion, relacion) VALUES (-96061, 'prueba', '')")
        Matricular(placa)
    End Sub

    Private Shared Sub Matricular(placa As String)
        Sql("INSERT INTO tmatriculas (codigo, matricula, producto, clipro, transportista, conductor, empresa, remolque, contenedor, relacion) VALUES ('T6M', @p0, 'T6X', 'T6X', 'T6X', 'T6X', '-96061', '!T6X', '!T6X', '-96061')", placa)
    End Sub

    ''' <summary>
    ''' The records a pre-registered plate names, made in their screens from the menu once the
    ''' window runs, reach the node: the next truck with that plate weighs first with them. The
    ''' customer has no screen and is there before the start.
    ''' </summary>
    <Fact>
    Public Sub RecordsMadeFromTheMenuReachTheNextWeighing()
        Const placa As String = "T6SCALE3"
        Borrar(placa)
        Sql("INSERT INTO tclipro (codigo, descripcion) VALUES ('T6X', 'prueba')")
        Dim escala As New Escala()
        Using f = AbrirConNodo("t6fichas", escala.Port)
            Try
                For Each ficha In {(2, "FichaProducto", "T6X"), (4, "FichaTransportista", "T6X"), (5, "FichaConductor", "T6X"), (7, "FichaEmpresa", "-96061"),
                                   (10, "FichaRemolque", "!T6X"), (13, "frmEditRelations", "-96061"), (14, "FichaContenedor", "!T6X")}
                    Assert.True(RecordTests.Ficha(f, ficha.Item1, ficha.Item2, Nothing, Sub(s) RecordTests.Rellenar(ficha.Item1, ficha.Item3)(s, "prueba")))
                Next
                Matricular(placa)
                escala.frame = Trama(12000)
                Assert.True(Esperar(Function() f.basculas.getPaso() = 2))
                f.basculas.setPlate(placa)
                Assert.True(Esperar(Function() CLng(Valor("SELECT COUNT(*) FROM tprimerapesada WHERE matricula=@p0", placa)) = 1, 20))
                Dim relacion = CStr(Valor("SELECT relacion FROM tprimerapesada WHERE matricula=@p0", placa))
                Assert.Contains("{filtro}2}0}T6X", relacion)
                Assert.Contains("{filtro}5}0}T6X", relacion)
            Finally
                escala.Cerrar()
                f.Close()
                Borrar(placa)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' A pre-registered plate on a steady weight: the first weighing goes to
    ''' table 8 and shows as a tile; off the bridge and on again heavier, picking the tile
    ''' completes it in table 16 with the net weight, removes the first weighing and prints the
    ''' ticket on the node's printer (the CUPS queue PDF).
    ''' </summary>
    <Fact>
    Public Sub ASteadyPlateWeighsFirstAndSecond()
        Const placa As String = "T6SCALE1"
        Preregistrar(placa)
        Dim escala As New Escala()
        Using f = AbrirConNodo("t6pesa", escala.Port)
            Try
                ' On the bridge: the node waits for a plate (step 2).
                escala.frame = ChrW(2) & "S012000" & vbCr
                Assert.True(Esperar(Function() f.basculas.getPaso() = 2))
                f.basculas.setPlate(placa)
                Assert.True(Esperar(Function() f.flp1p.Controls.OfType(Of itemPrimeraPesada)().Any(Function(t) t.lmatri.Text = placa), 20))
                Assert.Equal(12000.0, CDbl(Valor("SELECT peso FROM tprimerapesada WHERE matricula=@p0", placa)))
                ' Off the bridge, then on again loaded: the tile sends the plate on.
                escala.frame = ChrW(2) & "S000000" & vbCr
                Assert.True(Esperar(Function() f.basculas.getPaso() = 0))
                escala.frame = ChrW(2) & "S032000" & vbCr
                Assert.True(Esperar(Function() f.basculas.getPaso() = 2))
                Dim antes = TicketTests.Impresos()
                f.flp1p_onClickListener(placa)
                Assert.True(Esperar(Function() Not f.flp1p.Controls.OfType(Of itemPrimeraPesada)().Any(Function(t) t.lmatri.Text = placa), 20))
                Assert.Equal(20000.0, CDbl(Valor("SELECT neto FROM tsegundapesada WHERE matricula=@p0", placa)))
                Dim ticket = TicketTests.PaginaImpresa(antes)
                Assert.Contains(placa, ticket)
                Assert.Matches("Neto +20000", ticket)
                Assert.Equal(32000.0, CDbl(Valor("SELECT bruto FROM tsegundapesada WHERE matricula=@p0", placa)))
                Assert.Equal(42, CInt(Valor("SELECT ntiquet FROM tsegundapesada WHERE matricula=@p0", placa)))
                Assert.Equal(0L, CLng(Valor("SELECT COUNT(*) FROM tprimerapesada WHERE matricula=@p0", placa)))
                ' A preprogrammed tare (the manual weighing screen's call) completes a ticket at once.
                Dim ntk = f.basculas.crearRegistroTaraPreprogramada(placa, f.basculas.getElementAt(0).base, "", {"", "", "", "", ""}, {0.0, 0.0, 0.0}, "n1", "n2", 5000)
                Assert.Equal(43, ntk)
                Assert.Equal(27000.0, CDbl(Valor("SELECT neto FROM tsegundapesada WHERE ntiquet=43 AND matricula=@p0", placa)))
                ' Registered with a preprogrammed tare, the plate is weighed against it in one pass.
                Sql("UPDATE tmatriculas SET taraprogramada=1, tara=5000 WHERE codigo='T6M'")
                f.basculas.setIndexToRefresh(6)
                escala.frame = Trama(0)
                Assert.True(Esperar(Function() f.basculas.getPaso() = 0))
                escala.frame = Trama(30000)
                Assert.True(Esperar(Function() f.basculas.getPaso() = 2))
                f.basculas.setPlate(placa)
                Assert.True(Esperar(Function() CLng(Valor("SELECT COUNT(*) FROM tsegundapesada WHERE neto=25000 AND matricula=@p0", placa)) = 1, 20))
            Finally
                escala.Cerrar()
                f.Close()
                Borrar(placa)
            End Try
        End Using
    End Sub

    Private Shared Function Trama(peso As Integer) As String
        Return ChrW(2) & "S" & peso.ToString("000000") & vbCr
    End Function

    ''' <summary>
    ''' The rules the cycle rests on: a load under WMin is no vehicle; a plate nobody registered
    ''' is refused; a registered plate on a weight that keeps moving beyond the tolerance is not
    ''' weighed until the weight settles.
    ''' </summary>
    <Fact>
    Public Sub MinimumUnknownPlateAndStability()
        Const placa As String = "T6SCALE2"
        Preregistrar(placa)
        Dim escala As New Escala() With {.frame = Trama(150)}
        Using f = AbrirConNodo("t6reglas", escala.Port)
            Try
                ' 150 is under WMin (200): the node keeps waiting for a vehicle.
                Assert.True(Esperar(Function() f.basculas.getPaso() = 0))
                Assert.False(Esperar(Function() f.basculas.getPaso() <> 0, 2))
                escala.frame = Trama(12000)
                Assert.True(Esperar(Function() f.basculas.getPaso() = 2))
                f.basculas.setPlate("T6NOREG")
                Assert.True(Esperar(Function() f.basculas.getPaso() >= 100))
                Assert.Equal(0L, CLng(Valor("SELECT COUNT(*) FROM tprimerapesada WHERE matricula='T6NOREG'")))
                escala.frame = Trama(0)
                Assert.True(Esperar(Function() f.basculas.getPaso() = 0))
                escala.frame = Trama(12000)
                Assert.True(Esperar(Function() f.basculas.getPaso() = 2))
                f.basculas.setPlate(placa)
                ' 50 more at every poll, beyond the tolerance (20): no weighing while it moves.
                Dim peso = 12000
                Dim hasta = Now.AddSeconds(5)
                While Now < hasta
                    peso += 50
                    escala.frame = Trama(peso)
                    Esperar(Function() False, 0.2)
                End While
                Assert.Equal(3, f.basculas.getPaso())
                Assert.Equal(0L, CLng(Valor("SELECT COUNT(*) FROM tprimerapesada WHERE matricula=@p0", placa)))
                Assert.True(Esperar(Function() CLng(Valor("SELECT COUNT(*) FROM tprimerapesada WHERE matricula=@p0", placa)) = 1, 20))
                Assert.Equal(CDbl(peso), CDbl(Valor("SELECT peso FROM tprimerapesada WHERE matricula=@p0", placa)))
                ' With no weighing allowed over a pending first one, the plate with that entry is
                ' refused, even after another plate was read.
                X.lSet.cPermitirMatriculaConEntrada = 0
                Try
                    escala.frame = Trama(0)
                    Assert.True(Esperar(Function() f.basculas.getPaso() = 0))
                    escala.frame = Trama(12000)
                    Assert.True(Esperar(Function() f.basculas.getPaso() = 2))
                    f.basculas.setPlate("T6NOREG")
                    escala.frame = Trama(0)
                    Assert.True(Esperar(Function() f.basculas.getPaso() = 0))
                    escala.frame = Trama(12000)
                    Assert.True(Esperar(Function() f.basculas.getPaso() = 2))
                    f.basculas.setPlate(placa)
                    Assert.False(Esperar(Function() f.basculas.getPaso() <> 2, 5))
                    Assert.Equal(1L, CLng(Valor("SELECT COUNT(*) FROM tprimerapesada WHERE matricula=@p0", placa)))
                Finally
                    X.lSet.cPermitirMatriculaConEntrada = 1
                End Try
            Finally
                escala.Cerrar()
                f.Close()
                Borrar(placa)
            End Try
        End Using
    End Sub
End Class
