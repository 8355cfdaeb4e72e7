' Loads a list of board configurations from a semicolon-delimited text file, one line per board,
' and relays commands to them by group id and, for printer commands, post number. The outer
' class's broadcast methods call every board. Each board ignores calls whose id differs from its
' own and otherwise appends a framed command string to its own queue. ComStart starts one
' BackgroundWorker per board, which connects over TCP and sends queued commands one per tick.
' While a board is waiting for a card or terminal reply, the worker also reads a reply ending in
' byte 3 and passes it through ProgressChanged to the main form's scale handling. ComEnd only sets
' a flag that the workers check on their next loop pass.
Imports System.ComponentModel

Public Class mypis
    ''' <summary>
    ''' Boards in file order; saveToFile writes them back in this same order.
    ''' </summary>
    Private listaPis As List(Of myPi)
    ''' <summary>
    ''' Remembered so that saveToFile overwrites the file the list was loaded from.
    ''' </summary>
    Private path As String


    ''' <summary>
    ''' Each line read becomes one board through the parsing constructor. A malformed line still
    ''' adds a board, because that constructor swallows its own parse errors and keeps defaults. Any
    ''' exception here, such as a missing file, is swallowed, so the list keeps whatever lines were
    ''' read before the failure.
    ''' </summary>
    Public Sub New(srutaArchivo As String)
        listaPis = New List(Of myPi)
        path = a.ay.das
        Try
            ' Assigned before the file is opened, so saveToFile still targets this path when the
            ' file could not be read.
            path = srutaArchivo
            Using strm As New System.IO.StreamReader(srutaArchivo)
            While strm.EndOfStream = False
                listaPis.Add(New myPi(strm.ReadLine))
            End While
            End Using
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only after every board's line was written and the writer closed; any exception
    ''' returns False.
    ''' </summary>
    Public Function saveToFile()
        Try
            Dim strm As New System.IO.StreamWriter(path)
            For Each item In listaPis

                strm.WriteLine(item.getSaveLine)
            Next
            strm.Close()
            Return True
        Catch ex As Exception
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Hands out the same list instance, so changes made through it affect what saveToFile writes
    ''' and which boards the broadcast methods reach.
    ''' </summary>
    Public Property Cuadros As List(Of myPi)
        Get
            Return listaPis
        End Get
        Set(value As List(Of myPi))
            listaPis = value
        End Set
    End Property

    ''' <summary>
    ''' A board whose worker is already running returns False from setComStart; that result is
    ''' ignored here.
    ''' </summary>
    Public Sub ComStart()
        Try
            For Each item In listaPis
                item.setComStart()
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only raises each board's stop flag; a worker exits after its current sleep or connection
    ''' cycle ends. There is no Try here, so an exception reaches the caller.
    ''' </summary>
    Public Sub ComEnd()
        For Each item In listaPis
            item.setComEnd()
        Next
    End Sub

    ''' <summary>
    ''' Names are returned in list order; Nothing is returned only when an exception occurs.
    ''' </summary>
    Public Function getPisNameList() As String()
        Try
            Dim result As New List(Of String)
            result.Clear()
            For Each item In listaPis
                result.Add(item.Name)
            Next
            Return result.ToArray
        Catch ex As Exception
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Printer calls are filtered here on both Id and Poste, and the board checks its id again plus
    ''' its printer flag. For example, setPrinterStart(2, 1) reaches only boards with Id 2 and Poste
    ''' 1.
    ''' </summary>
    Public Sub setPrinterStart(sgroup As Integer, sposte As Integer)
        Try
            For Each item In listaPis
                If item.Id = sgroup Then
                    If item.Poste = sposte Then
                        item.setPrinterStart(sgroup)
                    End If
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    Public Sub setPrinterEnd(sgroup As Integer, sposte As Integer)
        Try
            For Each item In listaPis
                If item.Id = sgroup Then
                    If item.Poste = sposte Then
                        item.setPrinterEnd(sgroup)
                    End If
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same Id and Poste filter as setPrinterStart, with the text and letter value passed
    ''' through unchanged.
    ''' </summary>
    Public Sub setPrinterMessage(sgroup As Integer, sposte As Integer, smessage As String, sletra As Integer)
        Try
            For Each item In listaPis
                If item.Id = sgroup Then
                    If item.Poste = sposte Then
                        item.setPrinterLine(sgroup, smessage, sletra)
                    End If
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The display duration is fixed at 1000 and sent as the last command field.
    ''' </summary>
    Public Sub setDisplayMessage(sgroup As Integer, smessage As String)
        Try
            For Each item In listaPis
                item.setDisplayMessage(sgroup, smessage, 1000)
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Every board receives the call, and only boards whose Id equals sgroup queue the command.
    ''' </summary>
    Public Sub setPesoMessage(sgroup As Integer, speso As String)
        Try
            For Each item In listaPis
                item.setPesoMessage(sgroup, speso)
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' spaso is a String here but the board's parameter is Integer, so Visual Basic converts it
    ''' implicitly. A non-numeric value throws, is caught here, and skips the boards that follow in
    ''' the list.
    ''' </summary>
    Public Sub setPasoMessage(sgroup As Integer, spaso As String)
        Try
            For Each item In listaPis
                item.setPasoMessage(sgroup, spaso)
            Next
        Catch ex As Exception
        End Try
    End Sub

    Public Sub setReset(sgroup As Integer)
        Try
            For Each item In listaPis
                item.setReset(sgroup)
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' There is no Try here, so an exception from any board reaches the caller and skips the
    ''' remaining boards.
    ''' </summary>
    Public Sub setTarjetaNoValida(sgroup As Integer, starj As String)
        For Each item In listaPis
            item.setTarjetaNoValida(sgroup, starj)
        Next
    End Sub

    Public Sub setTarjetaValida(sgroup As Integer, starjeta As String, smatricula As String)
        For Each item In listaPis
            item.setTarjetaValida(sgroup, starjeta, smatricula)
        Next
    End Sub

    Public Sub setReleStatus(sgroup As Integer, status As Boolean)
        For Each item In listaPis
            item.setReleStatus(sgroup, status)
        Next
    End Sub

    Public Sub setExternalSeleccion(sgroup As Integer)
        For Each item In listaPis
            item.setExternalSelection(sgroup)
        Next
    End Sub

    ''' <summary>
    ''' One board: its connection settings, the equipment flags for its post, and a queue of pending
    ''' command strings that caller threads and the worker thread share.
    ''' </summary>
    Public Class myPi

        ''' <summary>
        ''' Every queued command is rxHead, then fields joined by separator, then rxTail; the reply
        ''' parser strips these same two strings.
        ''' </summary>
        Private rxHead As String = a.ay.hef
        Private rxTail As String = a.ay.heg
        Private separator As String = a.ay.hgt
        Private myHost As String = a.ay.hgl
        ''' <summary>
        ''' Field defaults stay in effect for any field the parsing constructor fails to reach.
        ''' </summary>
        Private myPort As Integer = 17494
        Private myTimeout As Integer = 300
        Private myTicktime As Integer = 250
        Private existSemaforo As Boolean = False
        Private existImpresora As Boolean = False
        Private existTarjeta As Boolean = False
        Private posteSelected As Integer = 0
        Private myId As Integer = 0
        Private myName As String = a.ay.hgm
        Private myStatus As Boolean = False

        Public Event onMessage(sid As Integer, smessage As String, ismsgError As Boolean)
        Public Event onMotorParado(sid As Integer)
        Public Event onChangeStatus(sid As Integer, status As Boolean)
        Public Event onCardReaded(sid As Integer, sposte As Integer)

        WithEvents motorPlaca As New System.ComponentModel.BackgroundWorker

        ''' <summary>
        ''' Checked by both worker loops; setComEnd sets it and startWorker clears it.
        ''' </summary>
        Private CancelWorker As Boolean = False


        ''' <summary>
        ''' FIFO queue of outgoing commands. It is locked on itself wherever it is touched, because
        ''' callers add to it while the worker removes from it.
        ''' </summary>
        Private Instrucciones As New List(Of String)

        ''' <summary>
        ''' Holds the last step sent. The starting value -400 makes the first real step always
        ''' differ, so that step is sent.
        ''' </summary>
        Private rxStep As Integer = -400
        ''' <summary>
        ''' While True, the worker reads a reply after each send attempt. Step values and the
        ''' external-selection command set it; step 103 or 0, or a card or terminal reply, clear it.
        ''' </summary>
        Private esperandomatricula As Boolean = False

        <CategoryAttribute("ETH"), Description("Establece la ip de la placa")>
        Public Property EthHost As String
            Get
                Return myHost
            End Get
            Set(value As String)
                myHost = value
            End Set
        End Property

        <CategoryAttribute("ETH"), Description("Establece el puerto de la placa")>
        Public Property EthPort As Integer
            Get
                Return myPort
            End Get
            Set(value As Integer)
                myPort = value
            End Set
        End Property

        <CategoryAttribute("ETH"), Description("Establece el tiempo máximo de espera en ms")>
        Public Property Timeout As Integer
            Get
                Return myTimeout
            End Get
            Set(value As Integer)
                myTimeout = value
            End Set
        End Property
        <CategoryAttribute("Zona"), Description("Establece la bascula o zona a la que pertenenece")>
        Public Property Id As Integer
            Get
                Return myId
            End Get
            Set(value As Integer)
                myId = value
            End Set
        End Property
        <CategoryAttribute("Identificador"), Description("Establece el nombre de la placa")>
        Public Property Name As String
            Get
                Return myName
            End Get
            Set(value As String)
                myName = value
            End Set
        End Property

        <CategoryAttribute("Identificador"), Description("Establece el estado de conexion de la placa"), Browsable(False)>
        Public ReadOnly Property Status As Boolean
            Get
                Return myStatus
            End Get
        End Property

        <CategoryAttribute("Auto"), Description("Establece el tiempo de reposo entre ordenes")>
        Public Property Ticktime As Integer
            Get
                Return Me.myTicktime
            End Get
            Set(value As Integer)
                myTicktime = value
            End Set
        End Property

        <CategoryAttribute("Auto"), Description("Establece si existe un semáforo instalado en el poste")>
        Public Property Semaforo As Boolean
            Get
                Return Me.existSemaforo
            End Get
            Set(value As Boolean)
                existSemaforo = value
            End Set
        End Property

        <CategoryAttribute("Auto"), Description("Establece si existe un impresora instalado en el poste")>
        Public Property Impresora As Boolean
            Get
                Return Me.existImpresora
            End Get
            Set(value As Boolean)
                existImpresora = value
            End Set
        End Property

        <CategoryAttribute("Auto"), Description("Establece si existe un lector de tarjetas o escaner instalado en el poste")>
        Public Property Tarjeta As Boolean
            Get
                Return Me.existTarjeta
            End Get
            Set(value As Boolean)
                existTarjeta = value
            End Set
        End Property
        <CategoryAttribute("Auto"), Description("Establece la autoselección del poste en el poste")>
        Public Property Poste As Integer
            Get
                Return Me.posteSelected
            End Get
            Set(value As Integer)
                posteSelected = value
            End Set
        End Property

        ''' <summary>
        ''' Field order is id;name;host;port;timeout;ticktime;semaforo;impresora;tarjeta;poste, and
        ''' a flag is True when its field contains a.ay.dbc. For example, a line with only six
        ''' fields sets id through ticktime. The access to parts(6) then throws and is caught,
        ''' leaving the three flags False and Poste 0.
        ''' </summary>
        Public Sub New(sline As String)
            Try
                Dim parts() As String = sline.Split(";"c)

                myId = Integer.Parse(parts(0))
                myName = parts(1)
                myHost = parts(2)
                myPort = Integer.Parse(parts(3))

                myTimeout = Integer.Parse(parts(4))

                myTicktime = Integer.Parse(parts(5))

                existSemaforo = parts(6).Contains(a.ay.dbc)

                existImpresora = parts(7).Contains(a.ay.dbc)

                existTarjeta = parts(8).Contains(a.ay.dbc)

                posteSelected = Integer.Parse(parts(9))
            Catch ex As Exception
            End Try
        End Sub
        ''' <summary>
        ''' myTicktime is not set here, so it keeps its initializer value of 250.
        ''' </summary>
        Public Sub New()
            Try
                myId = 0
                myName = a.ay.hgp
                myHost = a.ay.gfd
                myPort = 1000
                myTimeout = 10
                existSemaforo = False
                existImpresora = False
                existTarjeta = False
                posteSelected = 0

            Catch ex As Exception

            End Try

        End Sub

        ''' <summary>
        ''' Writes the same field order the parsing constructor reads, with a.ay.dee between fields.
        ''' A saved line loads back correctly only if a.ay.dee splits as ';' and a.ay.dvb contains
        ''' a.ay.dbc.
        ''' </summary>
        Public Function getSaveLine() As String
            Dim result As String = a.ay.das
            result &= myId & a.ay.dee
            result &= myName & a.ay.dee
            result &= myHost & a.ay.dee
            result &= myPort & a.ay.dee
            result &= myTimeout & a.ay.dee
            result &= myTicktime & a.ay.dee
            If Semaforo = True Then
                result &= a.ay.dvb
            Else
                result &= a.ay.dvc
            End If
            If Impresora = True Then
                result &= a.ay.dvb
            Else
                result &= a.ay.dvc
            End If
            If Tarjeta = True Then
                result &= a.ay.dvb
            Else
                result &= a.ay.dvc
            End If
            result &= Poste
            Return result
        End Function
        ''' <summary>
        ''' Returns False when the worker is already busy.
        ''' </summary>
        Public Function setComStart() As Boolean
            Return startWorker()
        End Function
        Public Sub setComEnd()
            Me.CancelWorker = True
        End Sub


        ''' <summary>
        ''' Like every set method below, it returns early unless sid equals this board's id, so a
        ''' broadcast from the outer class reaches only the matching board.
        ''' </summary>
        Public Sub setDisplayMessage(sid As Integer, ByVal smessage As String, stime As Integer)
            If sid <> Me.myId Then
                Exit Sub
            End If
            addInstruccion(rxHead & a.ay.hgu & separator & smessage & separator & stime.ToString & rxTail)
        End Sub

        ''' <summary>
        ''' Printer commands are also dropped when the board has no printer configured.
        ''' </summary>
        Public Sub setPrinterStart(ByVal sid As Integer)
            If sid <> Me.myId Then
                Exit Sub
            End If
            If existImpresora = False Then
                Exit Sub
            End If
            addInstruccion(rxHead & a.ay.hgv & separator & a.ay.hgw & rxTail)
        End Sub
        Public Sub setPrinterLine(ByVal sid As Integer, ByVal smessage As String, sletra As Integer)
            If sid <> Me.myId Then
                Exit Sub
            End If
            If existImpresora = False Then
                Exit Sub
            End If
            addInstruccion(rxHead & a.ay.hgv & separator & a.ay.hgx & separator & smessage & separator & sletra.ToString & rxTail)
        End Sub

        Public Sub setPrinterEnd(ByVal sid As Integer)
            If sid <> Me.myId Then
                Exit Sub
            End If
            If existImpresora = False Then
                Exit Sub
            End If
            addInstruccion(rxHead & a.ay.hgv & separator & a.ay.hgy & rxTail)
        End Sub

        Public Sub setPesoMessage(sid As Integer, ByVal smessage As String)
            If sid <> Me.myId Then
                Exit Sub
            End If
            addInstruccion(rxHead & a.ay.hgz & separator & smessage & rxTail)
        End Sub

        ''' <summary>
        ''' The waiting flag is updated before the duplicate check, so repeating a step can still
        ''' change the flag without resending. For example, with Tarjeta True, calling with 2 twice
        ''' sets the flag but queues the command once. Step 200 sets the flag regardless of Tarjeta,
        ''' and 103 or 0 clears it.
        ''' </summary>
        Public Sub setPasoMessage(sid As Integer, ByVal spaso As Integer)
            If sid <> Me.myId Then
                Exit Sub
            End If
            If Tarjeta = True Then
                If spaso = 2 Then
                    esperandomatricula = True
                End If
            End If
            If spaso = 200 Then
                esperandomatricula = True
            End If
            If spaso = 103 Or spaso = 0 Then
                esperandomatricula = False
            End If
            ' A step equal to the last one sent is not queued again.
            If rxStep = spaso Then
                Exit Sub
            End If
            rxStep = spaso
            addInstruccion(rxHead & a.ay.hha & separator & spaso.ToString & rxTail)
        End Sub

        Public Sub setTarjetaValida(sid As Integer, ByVal starjeta As String, ByVal smat As String)
            If sid <> Me.myId Then
                Exit Sub
            End If
            addInstruccion(rxHead & a.ay.hhb & separator & starjeta & separator & smat & rxTail)
        End Sub

        Public Sub setTarjetaNoValida(sid As Integer, starjeta As String)
            If sid <> Me.myId Then
                Exit Sub
            End If
            addInstruccion(rxHead & a.ay.hhc & separator & starjeta & rxTail)
        End Sub

        ''' <summary>
        ''' Relay commands are sent only when a traffic light is configured. The state field is
        ''' a.ay.dbc for True, the same marker the parsing constructor reads as True, and a.ay.dbb
        ''' otherwise.
        ''' </summary>
        Public Sub setReleStatus(sid As Integer, status As Boolean)
            If sid <> Me.myId Then
                Exit Sub
            End If
            If existSemaforo = False Then
                Exit Sub
            End If
            Dim estado As String = a.ay.dbb
            If status = True Then
                estado = a.ay.dbc
            End If
            addInstruccion(rxHead & a.ay.hhd & separator & estado & rxTail)
        End Sub

        ''' <summary>
        ''' The worker turns on the waiting flag when it sends a command containing a.ay.hhe, so
        ''' this command is followed by a read for the reply.
        ''' </summary>
        Public Sub setExternalSelection(sid As Integer)
            If sid <> Me.myId Then
                Exit Sub
            End If
            addInstruccion(rxHead & a.ay.hhe & rxTail)
        End Sub

        Public Sub setReset(sid As Integer)
            If sid <> Me.myId Then
                Exit Sub
            End If
            addInstruccion(rxHead & a.ay.hhf & rxTail)
        End Sub

        Private Sub addInstruccion(ByVal sinstr As String)
            SyncLock Instrucciones
                Instrucciones.Add(sinstr)
            End SyncLock
        End Sub


        ''' <summary>
        ''' Each outer pass opens a new TcpClient, marks the board connected, and reports progress 0
        ''' so that onChangeStatus fires. The inner loop sends at most one command per tick. The
        ''' connection is dropped after three send failures or when the remote end closes. The board
        ''' is then marked disconnected, and the worker waits before reconnecting.
        ''' </summary>
        Private Sub motorPLaca_dowork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles motorPlaca.DoWork
            Do Until CancelWorker
                myStatus = False
                Dim client As New Net.Sockets.TcpClient
                Dim intentos As Integer = 0
                Try
                    Dim ns As Net.Sockets.NetworkStream = Nothing
                    client.Connect(EthHost, EthPort)
                    ns = client.GetStream
                    ns.WriteTimeout = Timeout
                    ns.ReadTimeout = Timeout
                    intentos = 0
                    myStatus = True
                    motorPlaca.ReportProgress(0)
                    ' intentos is reset only when a connection is made, so failures add up over
                    ' that connection's lifetime.
                    Do Until CancelWorker Or intentos >= 3
                        Try
                            SyncLock Instrucciones
                            If Not Instrucciones.Count < 1 Then
                                ' ASCII encoding replaces any character outside ASCII with '?'
                                ' before sending.
                                ns.Write(Text.Encoding.ASCII.GetBytes(Instrucciones(0)), 0, Text.Encoding.ASCII.GetBytes(Instrucciones(0)).Length)
                                If Instrucciones(0).Contains(a.ay.hhe) Then
                                    esperandomatricula = True
                                End If
                                Instrucciones.RemoveAt(0)
                            End If
                            End SyncLock

                            ' Reply bytes are collected fresh on each tick, so a partial reply cut
                            ' off by a read timeout is discarded.
                            Dim line As String = a.ay.das
                            Try
                                ' Reads one byte at a time, waiting up to ReadTimeout for each. A
                                ' timeout throws into the inner catch, which does not count a
                                ' failure, so the flag stays set and the next tick reads again.
                                Do While (esperandomatricula)
                                    Dim b As Integer = ns.ReadByte
                                    ' ReadByte returns -1 when the remote side closed the stream;
                                    ' setting intentos to 3 ends the inner loop and forces a
                                    ' reconnect.
                                    If b = -1 Then
                                        intentos = 3
                                        Exit Do
                                    End If
                                    line &= Chr(b)
                                    ' Byte 3 ends a reply and is kept in the text passed on. The
                                    ' length check skips a reply made only of that byte.
                                    If b = 3 Then
                                        If line.Length > 1 Then
                                            motorPlaca.ReportProgress(2, line)
                                        End If
                                        Exit Do
                                    End If
                                Loop
                            Catch exx As Exception
                            End Try

                        Catch ex As Exception
                            intentos += 1
                        End Try
                        SyncLock Instrucciones
                        ' Applied only while connected: above 50 queued commands, the whole queue
                        ' is dropped rather than trimmed.
                        If Instrucciones.Count > 50 Then
                            Instrucciones.Clear()
                        End If
                        End SyncLock
                        ' Ticktime sets the pace; with the default of 250 ms, at most four
                        ' commands are sent per second.
                        System.Threading.Thread.Sleep(Ticktime)
                    Loop
                Catch ex As Exception
                Finally
                    Try
                        If client.Connected Then client.Client.Shutdown(Net.Sockets.SocketShutdown.Both)
                        client.Close()
                        myStatus = False
                        motorPlaca.ReportProgress(0)
                    Catch ex As Exception

                    End Try

                    ' Waits before reconnecting, for example 250 + 300 = 550 ms with the default
                    ' fields.
                    System.Threading.Thread.Sleep(Ticktime + Timeout)
                End Try
            Loop
        End Sub

        ''' <summary>
        ''' Code 0 raises the connection status and code 3 raises onMotorParado. Code 2 raises the
        ''' reply as a message, then parses it. The framing strings are removed, the text is split
        ''' on Chr(5), and the first field decides whether the second field goes to setCard or
        ''' setTerminal on the main form.
        ''' </summary>
        Private Sub motorPlaca_progresChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles motorPlaca.ProgressChanged
            Try
                Select Case e.ProgressPercentage
                    Case 0
                        RaiseEvent onChangeStatus(myId, myStatus)
                    Case 1
                        RaiseEvent onMessage(myId, e.UserState.ToString, True)
                    Case 2
                        RaiseEvent onMessage(myId, e.UserState.ToString, False)
                        Dim line As String = e.UserState.ToString
                        ' Replies whose first character differs from rxHead are only raised as
                        ' messages and not acted on.
                        If line.ElementAt(0) <> rxHead Then
                            Exit Sub
                        End If
                        ' Replace removes these framing strings anywhere in the reply, not only at
                        ' its ends.
                        line = line.Replace(a.ay.hef, a.ay.das).Replace(a.ay.heg, a.ay.das)
                        Dim paries() As String = line.Split(Chr(5))
                        Select Case paries.ElementAt(0)
                            Case a.ay.hhg
                                ' The card is forwarded together with this board's configured post
                                ' number. Clearing the waiting flag stops the worker's reads until
                                ' a step or command sets it again.
                                My.Forms.frmMain.basculas.setCard(myId, paries(1), posteSelected)
                                esperandomatricula = False
                            Case a.ay.hhh
                                My.Forms.frmMain.basculas.setTerminal(myId, paries(1))
                                esperandomatricula = False
                        End Select
                    Case 3
                        RaiseEvent onMotorParado(myId)
                    Case 4

                End Select
            Catch ex As Exception
            End Try
        End Sub

        Private Sub motorPlaca_complete(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles motorPlaca.RunWorkerCompleted

        End Sub

        ''' <summary>
        ''' Reports code 3 so that onMotorParado fires with this board's id.
        ''' </summary>
        Private Sub motorPlaca_Disposed(sender As Object, e As EventArgs) Handles motorPlaca.Disposed
            motorPlaca.ReportProgress(3)
        End Sub

        ''' <summary>
        ''' CancelWorker is cleared before the busy check, so calling this while a worker is running
        ''' also cancels a pending stop request. Progress reporting is enabled before the worker
        ''' starts, because the worker calls ReportProgress.
        ''' </summary>
        Private Function startWorker() As Boolean
            Try
                CancelWorker = False
                If motorPlaca.IsBusy = True Then
                    Return False
                End If
                motorPlaca.WorkerSupportsCancellation = True
                motorPlaca.WorkerReportsProgress = True
                motorPlaca.RunWorkerAsync()
                Return True
            Catch ex As Exception
            End Try
            Return False
        End Function

    End Class

End Class
