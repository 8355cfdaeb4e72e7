''' <summary>
''' Chat between terminals (myServer, myChatCliente), the database utilities of the menu (import,
''' migration) and the logs (mySuperLog, started by the main window).
''' </summary>
Public Class UtilTests

    ''' <summary>
    ''' The background workers (chat clients, import, log) report through the context of the thread
    ''' that starts them; the tests give them none, so their events come on pool threads whatever
    ''' thread the runner gives a test.
    ''' </summary>
    Private Shared Sub SinContexto()
        Threading.SynchronizationContext.SetSynchronizationContext(Nothing)
    End Sub

    ''' <summary>
    ''' Pumps the window messages (the chat clients raise their events through them) until the
    ''' condition holds or the seconds pass.
    ''' </summary>
    Private Shared Function Esperar(condicion As Func(Of Boolean), Optional segundos As Integer = 10) As Boolean
        Dim hasta = Now.AddSeconds(segundos)
        While Not condicion() AndAlso Now < hasta
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return condicion()
    End Function

    Private Shared Function PuertoLibre() As Integer
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        Dim puerto = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
        Return puerto
    End Function

    ''' <summary>
    ''' Ends a server: its clients are closed and a last connection wakes its listening thread.
    ''' </summary>
    Private Shared Sub Parar(servidor As myServer, puerto As Integer)
        servidor.ComEnd()
        servidor.Cerrar()
        Try
            Using c As New Net.Sockets.TcpClient("127.0.0.1", puerto)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Private Shared Function Cliente(usuario As String, puerto As Integer, recibidos As Concurrent.ConcurrentQueue(Of String)) As myChatCliente
        Dim c As New myChatCliente(0, usuario, "127.0.0.1", puerto)
        AddHandler c.onMessageRecived, Sub(u As String, sms As String) recibidos.Enqueue(sms.TrimEnd(ChrW(0)))
        Return c
    End Function

    <Fact>
    Public Sub TwoTerminalsExchangeAChatMessageThroughTheServer()
        SinContexto()
        Dim puerto = PuertoLibre()
        ' A server ended before, as a node's close does, leaves its port to the next one.
        Dim anterior As New myServer(CStr(puerto))
        anterior.Escuchar()
        anterior.ComEnd()
        Dim servidor As New myServer(CStr(puerto))
        servidor.Escuchar()
        Dim deA As New Concurrent.ConcurrentQueue(Of String), deB As New Concurrent.ConcurrentQueue(Of String)
        Dim a = Cliente("master", puerto, deA), b = Cliente("slave", puerto, deB)
        Try
            ' The server relays each message to every client, the sender too: once the master hears
            ' the slave, both are connected.
            Dim oido = Function() deA.Any(Function(m) m.Contains("slave" & gn_SplitterChatClient & "listo"))
            For i = 1 To 10
                b.smsAdd("listo")
                If Esperar(oido, 1) Then Exit For
            Next
            Assert.True(oido())
            a.smsAdd("hola")
            Assert.True(Esperar(Function() deB.Any(Function(m) m.Contains("master" & gn_SplitterChatClient & "hola"))))
            Assert.True(Esperar(Function() deA.Any(Function(m) m.Contains("master" & gn_SplitterChatClient & "hola"))))
        Finally
            a.close()
            b.close()
            Parar(servidor, puerto)
        End Try
    End Sub

    ''' <summary>
    ''' A slave started before its master keeps its messages (only while there is a customer) until
    ''' it connects, and connects again when the master drops the connection.
    ''' </summary>
    <Fact>
    Public Sub ASlaveQueuesUntilTheMasterListensAndConnectsAgainWhenDropped()
        SinContexto()
        Dim puerto = PuertoLibre()
        Dim deA As New Concurrent.ConcurrentQueue(Of String)
        Dim estados As New Concurrent.ConcurrentQueue(Of Boolean)
        Dim a = Cliente("slave", puerto, deA)
        AddHandler a.onConectionStatusChanged, Sub(u As String, conectado As Boolean) estados.Enqueue(conectado)
        Dim servidor As New myServer(CStr(puerto))
        Try
            mdSession.clienteAct.CodeCliente = 0
            a.smsAdd("perdido")
            mdSession.clienteAct.CodeCliente = 1
            a.smsAdd("en cola")
            Assert.True(Esperar(Function() estados.Contains(False)))
            servidor.Escuchar()
            Assert.True(Esperar(Function() deA.Any(Function(m) m.Contains("slave" & gn_SplitterChatClient & "en cola"))))
            Assert.DoesNotContain(deA, Function(m) m.Contains("perdido"))
            servidor.Cerrar()
            Assert.True(Esperar(Function() estados.Where(Function(c) Not c).Count() = 2))
            a.smsAdd("otra vez")
            Assert.True(Esperar(Function() deA.Any(Function(m) m.Contains("slave" & gn_SplitterChatClient & "otra vez"))))
        Finally
            mdSession.clienteAct.CodeCliente = 1
            a.close()
            Parar(servidor, puerto)
        End Try
    End Sub

    Private Shared Function CadenaOrigen() As String
        Dim cfg = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, FenneRel.My.Resources.dbBririnoAdminPath)
        Return File.ReadAllLines(cfg).First(Function(l) l.StartsWith("#")).Substring(1)
    End Function

    Private Shared Sub Ejecutar(cadena As String, sql As String, ParamArray valores As Object())
        Using cn As New MySql.Data.MySqlClient.MySqlConnection(cadena)
            cn.Open()
            Using cmd As New MySql.Data.MySqlClient.MySqlCommand(sql, cn)
                For i = 0 To valores.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, valores(i))
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Private Shared Sub BorrarFilas(origen As String, destino As myDB)
        Ejecutar(origen, "DELETE FROM articulos WHERE fam = @p0", "T11A")
        Ejecutar(origen, "DELETE FROM clientes WHERE cod_cliente = @p0", "T11C")
        Ejecutar(origen, "DELETE FROM documentos WHERE cod_cliente = @p0", "T11D")
        Ejecutar(origen, "DELETE FROM hdc WHERE cod_fam IN (@p0, @p1)", "T11H", "T11V")
        destino.tablas(0).setCommandDelete("T11A", 0)
        destino.tablas(2).setCommandDelete("T11C", 0)
    End Sub

    ''' <summary>
    ''' The menu's import copies the checked tables of the source database into the program's own
    ''' and files the rows it rejects: a document its target table has no room for goes to the
    ''' error file, an HDC row without a start date to the HDC file, and an HDC row dated before the
    ''' picked date is left out.
    ''' </summary>
    <Fact>
    Public Sub ImportCopiesCheckedTablesAndFilesRejectedRows()
        SinContexto()
        Dim origen = CadenaOrigen()
        Dim destino As New myDB(cBD.cMySqlClientAssemblyName)
        Dim errores = Path.GetFullPath(FenneRel.My.Resources.trazaErroresIns)
        Dim erroresHdc = Path.GetFullPath(FenneRel.My.Resources.dbHdCpath)
        BorrarFilas(origen, destino)
        Try
            Ejecutar(origen, "INSERT INTO articulos (fam, nom, nombre) VALUES (@p0, @p1, @p2)", "T11A", "articulo", "clave")
            Ejecutar(origen, "INSERT INTO clientes (cod_cliente, descripcion) VALUES (@p0, @p1)", "T11C", "cliente")
            Ejecutar(origen, "INSERT INTO documentos (cod_cliente, nom) VALUES (@p0, @p1)", "T11D", "documento")
            Ejecutar(origen, "INSERT INTO hdc (mov_fecha, cod_fam) VALUES (@p0, @p1)", Today, "T11H")
            Ejecutar(origen, "INSERT INTO hdc (mov_fecha, cod_fam) VALUES (@p0, @p1)", New Date(2000, 1, 1), "T11V")
            Dim mensajeFinal As String = Nothing
            Dim mensajeCarga As String = "-"
            Using f As New frmMain()
                f.Show()
                Dialogos.Atender("frmUtilImportacion", Sub() f.ebutilBdImportar.PerformClick(),
                    Sub(imp As frmUtilImportacion)
                        For i = 0 To imp.listTablas.Items.Count - 1
                            imp.listTablas.SetItemChecked(i, {0, 1, 2, 9}.Contains(i))
                        Next
                        Dim trabajo = CType(GetType(frmUtilImportacion).GetField("_exportador",
                            Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(imp), ComponentModel.BackgroundWorker)
                        mensajeFinal = Dialogos.Atender("MessageBoxForm",
                            Sub()
                                PickerTests.Clic(imp.pbOk)
                                ' A second click while the import runs does nothing.
                                PickerTests.Clic(imp.pbOk)
                                Esperar(Function() Not trabajo.IsBusy, 60)
                            End Sub)
                    End Sub)
                f.Close()
            End Using
            Assert.NotNull(mensajeFinal)
            destino.tablas(0).FillBindingSource(0, "T11A")
            Assert.Equal("articulo", destino.tablas(0).getCurrentValue("descripcion"))
            Assert.Equal("clave", destino.tablas(0).getCurrentValue("usupass"))
            destino.tablas(2).FillBindingSource(0, "T11C")
            Assert.Equal("cliente", destino.tablas(2).getCurrentValue("descripcion"))
            Assert.Contains("FILA NO DOCUMENTO T11D - documento", File.ReadAllLines(errores))
            Dim hdc = File.ReadAllText(erroresHdc)
            Assert.Contains("T11H", hdc)
            Assert.DoesNotContain("T11V", hdc)
        Finally
            BorrarFilas(origen, destino)
            File.Delete(errores)
            File.Delete(erroresHdc)
        End Try
    End Sub

    ''' <summary>
    ''' The menu's migration runs the steps from the stored version up to versionActual; their
    ''' statements are hidden texts, so each of the six of the last step fails with its own message
    ''' (myDB shows it and goes on) and the version still climbs.
    ''' </summary>
    <Fact>
    Public Sub MigrationRunsTheStepsUpToTheCurrentVersion()
        SinContexto()
        Using f As New frmMain()
            f.Show()
            Globales.versionSistema = Globales.versionActual - 1
            Dim mensajes As Integer = 0
            Dim reloj As New Timer() With {.Interval = 100}
            AddHandler reloj.Tick,
                Sub()
                    For Each m As Form In Application.OpenForms.Cast(Of Form).ToList()
                        If m.GetType().Name = "MessageBoxForm" Then mensajes += 1 : m.Close()
                    Next
                End Sub
            reloj.Start()
            f.ebutilBdMigrar.PerformClick()
            reloj.Dispose()
            Assert.Equal(Globales.versionActual, Globales.versionSistema)
            Assert.Equal(6, mensajes)
            f.Close()
        End Using
    End Sub

    Private Shared Function LogDelDia() As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Logs", Format(Now, "yyyy-MM-dd") & ".log")
    End Function

    Private Shared Function EnElLog(texto As String, segundos As Integer) As Boolean
        Return Esperar(Function() File.Exists(LogDelDia()) AndAlso File.ReadAllText(LogDelDia()).Contains(texto), segundos)
    End Function

    ''' <summary>
    ''' The main window starts the program's log: a single line reaches the day's file.
    ''' </summary>
    <Fact>
    Public Sub MainWindowStartsTheLogAndALoneLineReachesIt()
        SinContexto()
        Dim marca = Guid.NewGuid().ToString("N")
        Using f As New frmMain()
            f.Show()
            Globales.log.addLogMessage("UtilTests", "abierta " & marca)
            Assert.True(EnElLog("UtilTests | abierta " & marca, 5))
            f.Close()
        End Using
    End Sub
End Class
