' Loads relay boards and their relays from a semicolon-separated text file, writes them back, and
' drives each board over TCP. Lines with six fields become boards, and lines with four fields
' become relays of the board read just before them. On/off requests go to every board whose Id
' matches the group, and setStatus turns them into command strings on that board's queue. Each
' board's BackgroundWorker keeps a socket open and sends one queued string per tick. setComStart
' must run before anything leaves the queue, and setComEnd ends the worker loops after their
' current pass.
Imports FenneRel.a
Imports System.Net.Sockets
Imports System.Text
Imports System.ComponentModel


Public Class myBoards
    Private _myplacas As New List(Of myPlaca)
    ''' <summary>
    ''' The constructor replaces this with its argument, and saveToFile writes back to this path.
    ''' </summary>
    Private _filepath As String = ay.das

    ''' <summary>
    ''' Lines whose first character contains ay.dcd() are skipped, and other lines with neither four
    ''' nor six fields are ignored. Any exception stops reading, and the boards and relays read so
    ''' far stay in the list.
    ''' </summary>
    Public Sub New(ByVal srutaArchivo As String)
        Try
            _filepath = srutaArchivo
            Using arreaddoc As New System.IO.StreamReader(srutaArchivo)
            Do While arreaddoc.EndOfStream = False
                Dim sreadedline As String = arreaddoc.ReadLine
                If Not sreadedline.Substring(0, 1).Contains(ay.dcd()) Then
                    Dim scampos() As String = sreadedline.Split(";")
                    If scampos.Count = 4 Then 'Se agrega un rele a la ultima placa
                        ' Attaches to the board added last, so relay lines must follow their
                        ' board's line. For example, a six-field board line followed by
                        ' "2;Bomba;100;0" adds relay 2 to that board.
                        _myplacas(Boards.Count - 1).Rele.Add(New myRele(sreadedline))
                    End If

                    If scampos.Count = 6 Then 'Se agrega una nueva placa
                        _myplacas.Add(New myPlaca(sreadedline))
                    End If


                End If
            Loop
            End Using
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Writes each board's six fields and then its relays' four fields, joined with ay.dee, in the
    ''' order the myPlaca and myRele line constructors parse them. Overwrites the file and returns
    ''' True, or returns False if a write throws.
    ''' </summary>
    Public Function saveToFile()
        Try
            Dim mystream As New System.IO.StreamWriter(_filepath)
            For Each xp As myPlaca In Boards
                mystream.WriteLine(xp.Id & ay.dee & xp.Name & ay.dee & xp.EthHost & ay.dee & xp.EthPort & ay.dee & xp.Timeout & ay.dee & xp.Ticktime)
                For Each xr As myRele In xp.Rele
                    mystream.WriteLine(xr.Index & ay.dee & xr.Name & ay.dee & xr.Autooff & ay.dee & xr.Delay)
                Next
            Next
            mystream.Close()
            Return True
        Catch ex As Exception
        End Try
        Return False
    End Function

    Public Property Boards As List(Of myPlaca)
        Get
            Return _myplacas
        End Get
        Set(ByVal value As List(Of myPlaca))
            _myplacas = value
        End Set
    End Property

    ''' <summary>
    ''' A board whose worker is already running gets False back from setComStart and is left as it
    ''' is.
    ''' </summary>
    Public Sub ComStart()
        Try
            For Each sp As myPlaca In _myplacas
                sp.setComStart()
            Next
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Only raises each board's stop flag, so a board can still be online right after this returns,
    ''' until its worker finishes the current sleep.
    ''' </summary>
    Public Sub ComEnd()
        For Each sp As myPlaca In _myplacas
            sp.setComEnd()
        Next
    End Sub
    Public Function getBoardsNameList() As String()
        Try
            Dim arrlist As New List(Of String)
            arrlist.Clear()
            For Each xp As myPlaca In Boards
                arrlist.Add(xp.Name)
            Next
            Return arrlist.ToArray
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' sgroup is compared with each board's Id, so every board sharing that Id gets the request,
    ''' and sidrele selects relays by Index within each board.
    ''' </summary>
    Public Sub setOn(ByVal sgroup As Integer, ByVal sidrele As Integer)
        For Each sp As myPlaca In _myplacas
            If sp.Id = sgroup Then sp.setOn(sidrele)
        Next
    End Sub
    Public Sub setOff(ByVal sgroup As Integer, ByVal sidrele As Integer)
        For Each sp As myPlaca In _myplacas
            If sp.Id = sgroup Then sp.setOff(sidrele)
        Next
    End Sub


    ''' <summary>
    ''' Holds one board's connection settings, its relays and its command queue, which the worker
    ''' drains. The Category and Description attributes group and label the properties in a property
    ''' grid, and Browsable(False) hides Status there.
    ''' </summary>
    Public Class myPlaca
        Private _ethhost As String = ay.hgl
        ''' <summary>
        ''' These defaults survive a line constructor that stops early. For "1;Sala;host", reading
        ''' the fourth field throws, so the port stays 17494, the timeout 300 and the ticktime 250.
        ''' </summary>
        Private _portnumber As Integer = 17494
        Private _timeout As Integer = 300
        Private _ticktime As Integer = 250
        Private _id As Integer = 0
        Private _name As String = ay.hgm
        Private _myreles As New List(Of myRele)
        Private _onlinestatus As Boolean = False

        Public Event onMessage(ByVal sid As Integer, ByVal smessage As String, ByVal ismsgError As Boolean)
        Public Event onMotorParado(ByVal sid As Integer)
        Public Event onChangeStatus(ByVal sid As Integer, ByVal status As Boolean)
        ''' <summary>
        ''' Runs xOftheMotorPlaca, and its ProgressChanged and Disposed handlers turn worker reports
        ''' into the public events.
        ''' </summary>
        WithEvents motorPlaca As BackgroundWorker = New BackgroundWorker()
        ''' <summary>
        ''' Checked by both loops in the worker and set by setComEnd.
        ''' </summary>
        Private cerrandoMotorPlaca As Boolean = False
        Private _waittick As String() = New String() {ay.hgn, ay.hgo}
        ''' <summary>
        ''' setStatus and sdelay append to this queue, and the worker sends and removes item 0, so
        ''' commands go out in the order they were added.
        ''' </summary>
        Private _mymessagelist As New List(Of String)


        <ComponentModel.Category("ETH"), ComponentModel.Description("Establece la ip de la placa")>
        Public Property EthHost() As String
            Get
                Return _ethhost
            End Get
            Set(ByVal value As String)
                _ethhost = value
            End Set
        End Property
        <ComponentModel.Category("ETH"), ComponentModel.Description("Establece el puerto de la placa")>
        Public Property EthPort() As Integer
            Get
                Return _portnumber
            End Get
            Set(ByVal value As Integer)
                _portnumber = value
            End Set
        End Property
        <ComponentModel.Category("ETH"), ComponentModel.Description("Establece el tiempo máximo de espera en ms")>
        Public Property Timeout() As Integer
            Get
                Return _timeout
            End Get
            Set(ByVal value As Integer)
                _timeout = value
            End Set
        End Property
        <ComponentModel.Category("Zona"), ComponentModel.Description("Establece la zona a la que pertenenece")>
        Public Property Id() As Integer
            Get
                Return _id
            End Get
            Set(ByVal value As Integer)
                _id = value
            End Set
        End Property
        <ComponentModel.Category("Identificador"), ComponentModel.Description("Establece el nombre de la placa")>
        Public Property Name() As String
            Get
                Return _name
            End Get
            Set(ByVal value As String)
                _name = value
            End Set
        End Property
        <ComponentModel.Category("Reles"), ComponentModel.Description("Agrega/Elimina o configura los reles de la placa")>
        Public Property Rele() As List(Of myRele)
            Get
                Return _myreles
            End Get
            Set(ByVal value As List(Of myRele))
                _myreles = value
            End Set
        End Property
        <ComponentModel.Category("Identificador"), ComponentModel.Description("Establece el estado de conexion de la placa"),
         ComponentModel.Browsable(False)>
        Public ReadOnly Property Status() As Boolean
            Get
                Return _onlinestatus
            End Get
        End Property
        <ComponentModel.Category("Reles"), ComponentModel.Description("Establece el tiempo de reposo entre ordenes")>
        Public Property Ticktime() As Integer
            Get
                Return _ticktime
            End Get
            Set(ByVal value As Integer)
                _ticktime = value
            End Set
        End Property
        Public Function getRelesNameList() As String()
            Dim arrlist As New List(Of String)
            Try

                arrlist.Clear()
                For Each xp As myRele In _myreles
                    arrlist.Add(xp.Name)
                Next
            Catch ex As Exception

            End Try
            Return arrlist.ToArray
        End Function
        ''' <summary>
        ''' Parses id, name, host, port, timeout and ticktime in that order. If a parse fails, the
        ''' fields before it keep their parsed values.
        ''' </summary>
        Public Sub New(ByVal sline As String)
            Try
                Dim scampos() As String = sline.Split(";")
                _id = Integer.Parse(scampos(0))
                _name = scampos(1)
                _ethhost = scampos(2)
                _portnumber = Integer.Parse(scampos(3))
                _timeout = Integer.Parse(scampos(4))
                _ticktime = Integer.Parse(scampos(5))
            Catch ex As Exception

            End Try
        End Sub
        ''' <summary>
        ''' Port 1000 and a 10 ms timeout replace the field defaults, while ticktime stays 250.
        ''' </summary>
        Public Sub New()
            Try
                _id = 0
                _name = ay.hgp
                _ethhost = ay.gfd
                _portnumber = 1000
                _timeout = 10
            Catch ex As Exception
            End Try
        End Sub
        Public Function setComStart() As Boolean
            Return xrun_motor_placa()
        End Function
        Public Sub setComEnd()
            cerrandoMotorPlaca = True
        End Sub
        Public Sub setOn(ByVal sid As Integer)
            setStatus(sid, True)
        End Sub
        Public Sub setOff(ByVal sid As Integer)
            setStatus(sid, False)
        End Sub
        ''' <summary>
        ''' Acts on every relay whose Index equals sid. Turning off, or on with Delay 0, queues the
        ''' command at once. Turning on with a nonzero Delay starts a thread that queues it Delay ms
        ''' later. With Delay 1500, an on followed at once by an off queues the off first and the on
        ''' about 1.5 s later.
        ''' </summary>
        Public Sub setStatus(ByVal sid As Integer, ByVal sencendido As Boolean)
            For Each xr As myRele In _myreles
                If xr.Index = sid Then
                    If xr.Delay = 0 Then
                        _mymessagelist.Add(xr.CommandStatus(sencendido))
                    Else
                        If sencendido Then
                            Dim sth As New System.Threading.Thread(AddressOf sdelay)
                            sth.Start(xr)
                        Else
                            _mymessagelist.Add(xr.CommandStatus(sencendido))
                        End If
                    End If
                End If
            Next
        End Sub
        ''' <summary>
        ''' Runs on its own thread, with the relay passed to Thread.Start.
        ''' </summary>
        Private Sub sdelay(ByVal _srele As myRele)
            System.Threading.Thread.Sleep(_srele.Delay)
            _mymessagelist.Add(_srele.CommandStatus(True))
        End Sub

        ''' <summary>
        ''' Each pass of the outer loop is one connection. It connects, applies Timeout in ms to
        ''' reads and writes, marks the board online and reports 0. Three caught send errors or the
        ''' stop flag end the inner loop, and a failed connect goes straight to Finally. Finally
        ''' marks the board offline, reports 0 and waits Ticktime before the next attempt.
        ''' </summary>
        Private Sub xOftheMotorPlaca(sender As Object, e As DoWorkEventArgs) Handles motorPlaca.DoWork
            Do While cerrandoMotorPlaca = False
                _onlinestatus = False
                Dim eth As New TcpClient()
                Dim contador As Integer = 0
                Try
                    Dim netstream As NetworkStream = Nothing
                    eth.Connect(EthHost, EthPort)
                    netstream = eth.GetStream()
                    netstream.WriteTimeout = Timeout
                    netstream.ReadTimeout = Timeout
                    contador = 0
                    _onlinestatus = True
                    motorPlaca.ReportProgress(0)
                    ' Sends at most one command per pass, so ten queued commands take about ten
                    ' Ticktime waits, roughly 2.5 s at 250 ms.
                    Do While cerrandoMotorPlaca = False And contador < 3
                        Try
                            If _mymessagelist.Count >= 1 Then
                                ' Code page 1252, the one Chr uses for the relay and auto-off
                                ' characters, so values above 127 go out as their own byte.
                                netstream.Write(Encoding.GetEncoding(1252).GetBytes(_mymessagelist(0)), 0, Encoding.GetEncoding(1252).GetBytes(_mymessagelist(0)).Length)
                                ' Removed only after Write returns, so a failed send leaves the
                                ' command first in line for the next tick.
                                _mymessagelist.RemoveAt(0)
                            End If
                        Catch ex As Exception
                            contador += 1
                        End Try
                        ' A backlog above 25 unsent commands is dropped whole, for example while
                        ' sends keep failing.
                        If _mymessagelist.Count > 25 Then _mymessagelist.Clear()
                        Threading.Thread.Sleep(_ticktime)
                    Loop
                Catch ex As Exception
                Finally
                    Try
                        ' A board that refused or dropped the connection has no connected socket
                        ' to shut down; it is still closed and the pause below still runs.
                        Try
                            eth.Client.Shutdown(SocketShutdown.Both)
                        Catch ex As Exception
                        End Try
                        eth.Close()
                        _onlinestatus = False
                        motorPlaca.ReportProgress(0)
                        Threading.Thread.Sleep(Me.Ticktime)
                    Catch ex As Exception
                    End Try
                End Try

            Loop

        End Sub
        ''' <summary>
        ''' Turns progress codes into events: 0 is a connection status change, 1 an error message, 2
        ''' a plain message and 3 a stop. For codes 1 and 2 the text comes from UserState. Since
        ''' these arrive through ProgressChanged, listeners run on the context that called
        ''' RunWorkerAsync, when there is one.
        ''' </summary>
        Private Sub xChange(sender As Object, e As ProgressChangedEventArgs) Handles motorPlaca.ProgressChanged
            Try
                Select Case e.ProgressPercentage
                    Case 0
                        RaiseEvent onChangeStatus(Id, _onlinestatus)
                    Case 1
                        RaiseEvent onMessage(Id, e.UserState.ToString, True)
                    Case 2
                        RaiseEvent onMessage(Id, e.UserState.ToString, False)
                    Case 3
                        RaiseEvent onMotorParado(Id)
                End Select
            Catch ex As Exception

            End Try
        End Sub
        Private Sub xStop(sender As Object, e As RunWorkerCompletedEventArgs) Handles motorPlaca.RunWorkerCompleted
        End Sub
        Private Sub mydispose(sender As Object, e As EventArgs) Handles motorPlaca.Disposed
            motorPlaca.ReportProgress(3)
        End Sub
        ''' <summary>
        ''' WorkerReportsProgress has to be True before the worker calls ReportProgress, which
        ''' otherwise throws. Returns False if the worker is already busy or fails to start.
        ''' </summary>
        Private Function xrun_motor_placa() As Boolean
            Try
                If motorPlaca.IsBusy Then Return False
                motorPlaca.WorkerSupportsCancellation = True
                motorPlaca.WorkerReportsProgress = True
                motorPlaca.RunWorkerAsync()
                Return True
            Catch ex As Exception

            End Try
            Return False
        End Function

    End Class
    ''' <summary>
    ''' Holds one relay: its index, name, auto-off value and on-delay in ms, plus the command string
    ''' that switches it.
    ''' </summary>
    Public Class myRele
        Private _index As Integer = 0
        Private _name As String = ay.hgq
        Private _autooff As Integer = 0
        Private _delay As Integer = 0

        Public Sub New(ByVal sid As Integer, ByVal snombre As String)
            _index = sid
            _name = snombre
            _autooff = 0
            _delay = 0
        End Sub
        ''' <summary>
        ''' Reads the line as index;name;autooff;delay. This constructor caps autooff at 255 so Chr
        ''' yields one single-byte character, so "4;Riego;300;0" gives 255.
        ''' </summary>
        Public Sub New(ByVal sreadedline As String)
            Try
                Dim scampos() As String = sreadedline.Split(";")
                _index = Integer.Parse(scampos(0))
                _name = scampos(1)
                _autooff = Integer.Parse(scampos(2))
                If _autooff > 255 Then _autooff = 255
                _delay = Integer.Parse(scampos(3))
            Catch ex As Exception
            End Try
        End Sub
        ''' <summary>
        ''' A new relay defaults to index 0 and an auto-off value of 200.
        ''' </summary>
        Public Sub New()
            Try
                _index = 0
                _name = ay.hgr
                _autooff = 200
                _delay = 0
            Catch ex As Exception
            End Try
        End Sub

        Public Property Index() As Integer
            Get
                Return _index
            End Get
            Set(ByVal value As Integer)
                _index = value
            End Set
        End Property
        Public Property Name() As String
            Get
                Return _name
            End Get
            Set(ByVal value As String)
                _name = value
            End Set
        End Property
        Public Property Autooff() As Integer
            Get
                Return _autooff
            End Get
            Set(ByVal value As Integer)
                _autooff = value
            End Set
        End Property
        Public Property Delay() As Integer
            Get
                Return _delay
            End Get
            Set(ByVal value As Integer)
                _delay = value
            End Set
        End Property

        ''' <summary>
        ''' Index 0 uses fixed strings: ay.dev followed by Chr(255) for on, and ay.hgs for off. Any
        ''' other index is sent as a character after ay.dce, followed by Chr(_autooff) to turn on,
        ''' or after ay.dei with ay.dnx to turn off. Index 3 with autooff 50, turned on, gives
        ''' ay.dce &amp; Chr(3) &amp; Chr(50).
        ''' </summary>
        Public Function CommandStatus(ByVal _sstatus As Boolean) As String
            If _sstatus Then
                If _index = 0 Then
                    Return ay.dev & Chr(255)
                Else
                    Return ay.dce & Chr(_index) & Chr(_autooff)
                End If
            Else
                If _index = 0 Then
                    Return ay.hgs
                Else
                    Return ay.dei & Chr(_index) & ay.dnx
                End If
            End If

        End Function
    End Class
End Class
