' Talks to a weighing scale that also reports price and amount, over a serial port. Public methods
' queue numbered commands, and a BackgroundWorker started by ComStart opens the port, writes each
' queued frame, reads the reply up to byte 3 and passes it to analizeCommandReceive. The Com*
' properties push each setting straight into the SerialPort, and loadScaleFromFile and
' saveScaleToFile keep them in a fixed-order key=value file. Each connection queues function 501,
' whose reply queues 324 to read the scale range into Display; whenever the queue is empty,
' function 111 is queued, so the display is polled once per SleepTime. Replies update the shared
' valuesDisplays object and are raised to callers through ReportProgress and onTestTextRecived,
' and ComStop queues function 500 before setting bRun, which ends both worker loops.
Imports System.ComponentModel
Imports System.IO
Imports System.IO.Ports
Imports System.Threading

Public Class vipout
    ''' <summary>
    ''' Created in both constructors; WithEvents binds the DoWork and ProgressChanged handlers
    ''' below, so the loop and the event marshalling both hang on this one worker.
    ''' </summary>
    Private WithEvents bgwMotor As BackgroundWorker
    ''' <summary>
    ''' Configured only through the Com* property setters and opened and closed only inside
    ''' bgwMotor_DoWork, once per reconnection pass.
    ''' </summary>
    Private ComProt As New SerialPort
    ''' <summary>
    ''' Works as a stop request: False lets both worker loops run, ComStop sets it True and ComStart
    ''' clears it again before starting the worker. The worker polls it between commands, so a stop
    ''' takes effect only after the current reply or timeout.
    ''' </summary>
    Private bRun As Boolean = False
    ''' <summary>
    ''' Callers append from their own thread while the worker takes and removes only from the head,
    ''' so every change takes the collection's lock.
    ''' </summary>
    Private ComandosToSend As New SynchronizedCollection(Of comandoG)
    ''' <summary>
    ''' The defaults in these fields are not copied into ComProt when the object is built; ComProt
    ''' keeps its own defaults until the matching property setter runs, for example through
    ''' loadScaleFromFile.
    ''' </summary>
    Private sComPortName As String = ""
    Private iComBautrate As Integer = 9600
    Private iComParity As Integer = 0
    Private iComDatabits As Integer = 8
    Private iComStopbits As Integer = 1
    Private iComHandshaking As Integer = 0
    Private iComTimeout As Integer = 1000
    Private iScaleSleepTimetoRead As Integer = 250
    ''' <summary>
    ''' True only between a successful ComProt.Open and the Close in the worker's Finally block, so
    ''' it reads False while the worker waits to reconnect.
    ''' </summary>
    Private bScaleConectionStatus As Boolean = False
    ''' <summary>
    ''' The worker writes its parsed readings into whichever instance this field holds at that
    ''' moment, so an object assigned through Display receives later updates.
    ''' </summary>
    Private oValuesDisplayOn As New valuesDisplays
    Private sRecivedText As String = ""

    Public Event onTestTextRecived(stext As String)
    ''' <summary>
    ''' SerialPort refuses a PortName change while the port is open, so set this only while the
    ''' worker is stopped.
    ''' </summary>
    Public Property ComPortName As String
        Get
            Return sComPortName
        End Get
        Set(value As String)
            sComPortName = value
            ComProt.PortName = sComPortName
        End Set
    End Property

    Public Property ComBautrate As Integer
        Get
            Return iComBautrate
        End Get
        Set(value As Integer)
            iComBautrate = value
            ComProt.BaudRate = iComBautrate
        End Set
    End Property

    Public Property ComParity As Integer
        Get
            Return iComParity
        End Get
        Set(value As Integer)
            'NONE
            '  EVEN	Parity bit is 0 if the number of 1 bits are even.
            '  MARK	Parity bit is always 1.
            '  ODD	Parity bit is 0 if the number of 1 bits are odd.
            '  SPACE	Parity bit is always 0.

            iComParity = value
            ' The file numbers follow the order in the comment above (0 None, 1 Even, 2 Mark, 3
            ' Odd, 4 Space), not the numeric values of the Parity enum; any other number is stored
            ' but leaves ComProt.Parity unchanged.
            Select Case iComParity
                Case 0
                    ComProt.Parity = Parity.None
                Case 1
                    ComProt.Parity = Parity.Even
                Case 2
                    ComProt.Parity = Parity.Mark
                Case 3
                    ComProt.Parity = Parity.Odd
                Case 4
                    ComProt.Parity = Parity.Space
            End Select
        End Set
    End Property

    Public Property ComDatabits As Integer
        Get
            Return iComDatabits
        End Get
        Set(value As Integer)
            iComDatabits = value
            ComProt.DataBits = iComDatabits
        End Set
    End Property

    Public Property ComStopbits As Integer
        Get
            Return iComStopbits
        End Get
        Set(value As Integer)
            iComStopbits = value
            '  One	One stop bit is used.
            '  OnePointFive	One and half stop bits are used.
            '  Two	Two stop bits are used.
            Select Case iComStopbits
                ' Numbers 0 to 3 map to None, One, Two and OnePointFive; any other value is stored
                ' in iComStopbits while ComProt keeps its previous setting.
                Case 0
                    ComProt.StopBits = StopBits.None
                Case 1
                    ComProt.StopBits = StopBits.One
                Case 2
                    ComProt.StopBits = StopBits.Two
                Case 3
                    ComProt.StopBits = StopBits.OnePointFive
            End Select
        End Set
    End Property

    Public Property ComHandshaking As Integer
        Get
            Return iComHandshaking
        End Get
        Set(value As Integer)
            iComHandshaking = value
            'none
            '  RequestToSend	RTS/CTS hardware flow control.
            '  RequestToSendXOnXOff	RTS/CTS + XON/XOFF software flow control.
            '  XOnXOff	XON/XOFF software flow control.
            Select Case iComHandshaking
                ' The stored number is not the Handshake enum value: 1 selects RequestToSend, 2
                ' RequestToSendXOnXOff and 3 XOnXOff, so a saved file must use this numbering.
                Case 0
                    ComProt.Handshake = Handshake.None
                Case 1
                    ComProt.Handshake = Handshake.RequestToSend
                Case 2
                    ComProt.Handshake = Handshake.RequestToSendXOnXOff
                Case 3
                    ComProt.Handshake = Handshake.XOnXOff
            End Select
        End Set
    End Property

    ''' <summary>
    ''' One value in milliseconds serves as both read and write timeout; a ReadByte that waits
    ''' longer throws, and the worker counts that as one failed try.
    ''' </summary>
    Public Property ComTimeout As Integer
        Get
            Return iComTimeout
        End Get
        Set(value As Integer)
            iComTimeout = value
            ComProt.ReadTimeout = value
            ComProt.WriteTimeout = value
        End Set
    End Property

    ''' <summary>
    ''' Milliseconds the worker sleeps after each pass of the inner loop and again before each
    ''' reconnection attempt, which sets the display polling rate.
    ''' </summary>
    Public Property SleepTime As Integer
        Get
            Return iScaleSleepTimetoRead
        End Get
        Set(value As Integer)
            iScaleSleepTimetoRead = value
        End Set
    End Property

    Public ReadOnly Property ConectionStatus As Boolean
        Get
            Return bScaleConectionStatus
        End Get
    End Property

    ''' <summary>
    ''' Replacing this object redirects where the worker stores later readings; the scale range read
    ''' by function 324 stays in the old object.
    ''' </summary>
    Public Property Display As valuesDisplays
        Get
            Return oValuesDisplayOn
        End Get
        Set(value As valuesDisplays)
            oValuesDisplayOn = value
        End Set
    End Property
    Public Property Text As String
        Get
            Return sRecivedText
        End Get
        Set(value As String)
            sRecivedText = value
        End Set
    End Property
    ''' <summary>
    ''' Leaves ComProt with SerialPort's own defaults; no port name is set, so ComPortName must be
    ''' assigned before ComStart or the first Open fails and the worker keeps retrying.
    ''' </summary>
    Public Sub New()
        bgwMotor = New BackgroundWorker
    End Sub

    ''' <summary>
    ''' Any exception from loading is swallowed, so the object is built even if the file is missing
    ''' and the port settings stay at their defaults.
    ''' </summary>
    Public Sub New(sfile As String)
        bgwMotor = New BackgroundWorker
        Try
            loadScaleFromFile(sfile)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A second call while the worker runs does nothing; otherwise the stop flag is cleared before
    ''' RunWorkerAsync so the new run's loops are allowed to start.
    ''' </summary>
    Public Sub ComStart()
        If bgwMotor.IsBusy Then Exit Sub
        bRun = False
        bgwMotor.WorkerSupportsCancellation = True
        bgwMotor.WorkerReportsProgress = True
        bgwMotor.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' setFuntionComStop queues function 500 and then blocks the caller for one second before bRun
    ''' is set, giving the worker that much time to send 500 before the loops end.
    ''' </summary>
    Public Sub ComStop()
        setFuntionComStop()
        bRun = True
    End Sub
#Region "CALIBRACION"

#End Region
#Region "temas bsc"

    ''' <summary>
    ''' Reads lines purely by position: the first line is skipped and only the text after "=" is
    ''' used, so the key names are ignored and the order must match what saveScaleToFile writes.
    ''' With On Error Resume Next, a line that fails to read or parse is skipped and that property
    ''' keeps its current value.
    ''' </summary>
    Public Function loadScaleFromFile(sfile As String, Optional othertype As Integer = 0) As Boolean
        On Error Resume Next
        Dim oReader As New StreamReader(sfile)
        'el archivo debe ser
        '[header]
        'comport=COMX
        'bautrate=UU
        'parity=U
        'databits=U
        'stopbits=U
        'hadshaking=U
        'timeout=Uu
        'sleeptime=UuU
        oReader.ReadLine()
        ' Each assignment goes through a property setter, so the values reach ComProt immediately,
        ' not only the backing fields.
        ComPortName = oReader.ReadLine.Split("=")(1)
        ComBautrate = Integer.Parse(oReader.ReadLine.Split("=")(1))
        ComParity = Integer.Parse(oReader.ReadLine.Split("=")(1))
        ComDatabits = Integer.Parse(oReader.ReadLine.Split("=")(1))
        ComStopbits = Integer.Parse(oReader.ReadLine.Split("=")(1))
        ComHandshaking = Integer.Parse(oReader.ReadLine.Split("=")(1))
        ComTimeout = Integer.Parse(oReader.ReadLine.Split("=")(1))
        SleepTime = Integer.Parse(oReader.ReadLine.Split("=")(1))

        oReader.Close()
        Return True
    End Function

    ''' <summary>
    ''' Writes the same nine lines in the order loadScaleFromFile reads them; any exception makes it
    ''' return False.
    ''' </summary>
    Public Function saveScaleToFile(sfile As String) As Boolean
        Try
            Dim ofile As New StreamWriter(sfile)
            ofile.WriteLine("[header]")
            ofile.WriteLine("comport=" & ComPortName)
            ofile.WriteLine("bautrate=" & ComBautrate)
            ofile.WriteLine("parity=" & ComParity)
            ofile.WriteLine("databits=" & ComDatabits)
            ofile.WriteLine("stopbits=" & ComStopbits)
            ofile.WriteLine("hadshaking=" & ComHandshaking)
            ofile.WriteLine("timeout=" & ComTimeout)
            ofile.WriteLine("sleeptime=" & SleepTime)
            ofile.Close()
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
#End Region

#Region "Communications"
    ''' <summary>
    ''' The outer loop is one connection attempt per pass: open and clear the port, run the command
    ''' loop until a stop or three failures, close, mark disconnected and sleep before trying again.
    ''' Exceptions from Open are swallowed, so a missing port just repeats this cycle every
    ''' SleepTime.
    ''' </summary>
    Private Sub bgwMotor_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwMotor.DoWork
        While Not bRun
            Dim ireaded As Integer = 0
            bScaleConectionStatus = False
            Try
                Dim sread As String = String.Empty
                'conectar
                ComProt.Open()
                ' Both buffers are discarded right after Open so leftover bytes from an earlier
                ' session cannot be taken as the reply to the first command.
                ComProt.DiscardInBuffer()
                ComProt.DiscardOutBuffer()
                bScaleConectionStatus = True
                Dim serrortries As Integer = 0 'error en el envio 3 maximo
                ' Queued at the start of every connection, so each reconnection repeats the 501
                ' then 324 handshake and refreshes the scale range in Display.
                setFuncionComStart()
                'leer
                While Not bRun
                    Try
                        'escribir de la lista si hay algo que escribir
                        If ComandosToSend.Count = 0 Then
                            getFunctionDisplayPPI()
                        End If
                        ' ComStop's 500 is sent here like any other command; commands queued by
                        ' callers during the drain are picked up in the same pass.
                        While ComandosToSend.Count <> 0

                            ' Entries already marked for erasure are dropped without being sent.
                            If ComandosToSend.ElementAt(0).ToErase Then
                                ComandosToSend.RemoveAt(0)
                            Else
                                If ComandosToSend.ElementAt(0).[Function] = 4105 Then
                                    Dim dsff As Integer = 0
                                End If
                                ' ToSend already holds the full frame built by comandoG, with
                                ' start text, checksum and terminator.
                                ComProt.Write(ComandosToSend.ElementAt(0).ToSend)
                                sread = String.Empty
                                ' Bytes are collected until byte value 3, which is kept as the
                                ' last character of the reply; a read timeout throws out of this
                                ' loop into the Catch below.
                                While True
                                    Dim sc As Integer
                                    sc = ComProt.ReadByte
                                    sread &= Chr(sc)
                                    If sc = 3 Then
                                        Exit While
                                    End If
                                End While
                                ' The reply is stored on the command itself so
                                ' analizeCommandReceive can parse it; the try counter is reset
                                ' only after a full reply arrives.
                                ComandosToSend.ElementAt(0).Recived = sread
                                serrortries = 0
                                'analzar
                                analizeCommandReceive(ComandosToSend.ElementAt(0))
                                'retirar de la lista
                                If ComandosToSend.ElementAt(0).ToErase Then
                                    ComandosToSend.RemoveAt(0)
                                End If
                            End If
                        End While
                        'si todo es ok limpiar la lista y tomar las muestras
                        sendSincCMD()
                    Catch ex As Exception
                        ' The count is declared inside the connection pass, so it restarts at zero
                        ' on every reconnect. On the third consecutive failure the head command is
                        ' removed and the inner loop exits, which closes and reopens the port.
                        serrortries += 1
                        If serrortries >= 3 Then
                            'si hay demaciados error quitarlo de la lista
                            ComandosToSend.RemoveAt(0)
                            Exit While
                        End If

                        'eso es demaciada perdida de tiempo
                    End Try
                    ' Runs after every pass, including failed ones, so retries of the same head
                    ' command are spaced by SleepTime.
                    Thread.Sleep(iScaleSleepTimetoRead)
                End While
            Catch ex As Exception

            Finally
                ' Close runs even when Open failed, and its own exceptions are swallowed so the
                ' outer loop can keep retrying.
                Try
                    'desconectar
                    ComProt.Close()
                Catch exa As Exception

                End Try
            End Try
            bScaleConectionStatus = False
            Thread.Sleep(iScaleSleepTimetoRead)
        End While

    End Sub

    ''' <summary>
    ''' BackgroundWorker raises this on the thread that started the worker, so onTestTextRecived
    ''' handlers can update UI; only progress 0 carries reply text.
    ''' </summary>
    Private Sub bgwMotor_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles bgwMotor.ProgressChanged

        'intercambio de datos en el bgw
        'si progress es 0 es una respuesta

        If e.ProgressPercentage = 0 Then
            RaiseEvent onTestTextRecived(CStr(e.UserState))
        End If

    End Sub

#Region "comandos"
    ''' <summary>
    ''' Function 111 with no data; its reply fills oValuesDisplayOn in analizeCommandReceive.
    ''' </summary>
    Public Sub getFunctionDisplayPPI()
        ComandosToSend.Add(New comandoG(111))
    End Sub

    Public Sub getFunctionGranTotal()
        ComandosToSend.Add(New comandoG(15))
    End Sub

    ''' <summary>
    ''' Queued automatically after the 501 reply; its answer sets Wmax, Unidad, Step, Min and Ndeci,
    ''' which the other commands and UnderMin depend on.
    ''' </summary>
    Public Sub getFunctionScaleInformation()
        ComandosToSend.Add(New comandoG(324, clsScreenTextsV.GetScreenText(99)))
    End Sub

    ''' <summary>
    ''' Data is text 279, or text 281 when fijarTara is set, followed by text 70, sent as function
    ''' 4101.
    ''' </summary>
    Public Sub setFuncionTara(Optional fijarTara As Boolean = False)
        Dim sd As String = clsScreenTextsV.GetScreenText(279)
        If fijarTara Then
            sd = clsScreenTextsV.GetScreenText(281)
        End If
        sd &= clsScreenTextsV.GetScreenText(70) 'terminador
        ComandosToSend.Add(New comandoG(4101, sd))
    End Sub

    ''' <summary>
    ''' The tare is padded with zeros to five digits, so 25 becomes 00025; longer values are sent in
    ''' full, not cut.
    ''' </summary>
    Public Sub setFuncionTaraNumerica(stara As Integer, Optional fijarTara As Boolean = False)
        Dim sd As String = clsScreenTextsV.GetScreenText(279)
        If fijarTara Then
            sd = clsScreenTextsV.GetScreenText(281)
        End If

        sd &= stara.ToString.PadLeft(5, "0")
        ComandosToSend.Add(New comandoG(4102, sd))
    End Sub

    ''' <summary>
    ''' A zero tare sends the erase command 4105 in place of a numeric tare of zero.
    ''' </summary>
    Public Sub setFuncionTaraNumerica(stara As Double, Optional fijarTara As Boolean = False)
        If stara = 0 Then
            setFuncionTaraErase()
            Exit Sub
        End If

        Dim sd As String = clsScreenTextsV.GetScreenText(279)
        If fijarTara Then
            sd = clsScreenTextsV.GetScreenText(281)
        End If

        ' Formats with text 305 followed by Display.Ndeci, so the decimals follow the scale step
        ' read by function 324, then removes texts 338 and 337 by replacing them with text 99
        ' before zero-padding to five characters.
        sd &= stara.ToString(clsScreenTextsV.GetScreenText(305) & Display.Ndeci).Replace(clsScreenTextsV.GetScreenText(338), clsScreenTextsV.GetScreenText(99)).Replace(clsScreenTextsV.GetScreenText(337), clsScreenTextsV.GetScreenText(99)).PadLeft(5, "0")

        ComandosToSend.Add(New comandoG(4102, sd))
    End Sub

    ''' <summary>
    ''' Function 4105 carries text 279 then text 70, the same shape as setFuncionTara without the
    ''' fixed-tare choice.
    ''' </summary>
    Public Sub setFuncionTaraErase()
        Dim sd As String = clsScreenTextsV.GetScreenText(279)

        sd &= clsScreenTextsV.GetScreenText(70)
        ComandosToSend.Add(New comandoG(4105, sd))
    End Sub


    Public Sub setFuncionTeclaZero()
        ComandosToSend.Add(New comandoG(40))
    End Sub

    Public Sub setFuncionComStart()
        ComandosToSend.Add(New comandoG(501))
    End Sub

    ''' <summary>
    ''' The one-second sleep runs on the caller's thread, before ComStop sets the stop flag.
    ''' </summary>
    Public Sub setFuntionComStop()
        ComandosToSend.Add(New comandoG(500))
        Thread.Sleep(1000)
    End Sub

    ''' <summary>
    ''' Builds function 12 data in fixed columns: a sign digit, the price padded to six, two unit
    ''' digits, a unit marker text and a sixteen-character description followed by text 280.
    ''' </summary>
    Public Sub setPrecioDescriptivo(sprecio As Double, sdesc As String, deciMoneda As Integer, es100g As Boolean, Optional unidades As Integer = 0)
        'acepta precio negativo
        'tiene unidades

        Dim sd As String = clsScreenTextsV.GetScreenText(99)
        Dim sprecioss As String = clsScreenTextsV.GetScreenText(99)
        Dim isnegative As Integer = 0
        'cambiar el separador de miles por punto o coma segun se requiera
        If sprecio < 0 Then
            isnegative = 1
            sprecio = sprecio * -1
        End If
        ' Format text 305 followed by deciMoneda sets the decimals, and texts 338 and 337 are
        ' replaced by text 99 just as in the numeric tare.
        sprecioss = sprecio.ToString(clsScreenTextsV.GetScreenText(305) & deciMoneda).Replace(clsScreenTextsV.GetScreenText(338), clsScreenTextsV.GetScreenText(99)).Replace(clsScreenTextsV.GetScreenText(337), clsScreenTextsV.GetScreenText(99))
        sd = isnegative.ToString
        ' Padded with spaces, not zeros, to six characters; a longer price string is not
        ' shortened.
        sd &= sprecioss.PadLeft(6)
        ' Units above 99 are capped so they fit two digits, for example 150 becomes 99, sent as
        ' 99, and 7 becomes 07.
        If unidades > 99 Then unidades = 99
        sd &= unidades.ToString.PadLeft(2, "0")
        ' With no units the marker is text 276 when es100g is set, else text 280; any unit count
        ' sends text 300.
        If unidades = 0 Then
            If es100g Then
                sd &= clsScreenTextsV.GetScreenText(276)
            Else
                sd &= clsScreenTextsV.GetScreenText(280)
            End If
        Else
            sd &= clsScreenTextsV.GetScreenText(300)
        End If
        ' Descriptions are cut to 16 characters and right-aligned with leading spaces, so "Queso"
        ' is sent as 11 spaces followed by Queso.
        If sdesc.Length > 16 Then sdesc = sdesc.Substring(0, 16)
        sdesc = sdesc.PadLeft(16, " ") & clsScreenTextsV.GetScreenText(280) 'todo caracter agregar terminador 0x20
        sd &= sdesc
        ComandosToSend.Add(New comandoG(12, sd))
    End Sub

    Public Sub setFuncionClearDisplay()
        ComandosToSend.Add(New comandoG(120))
    End Sub
    Public Sub setFunctionAcumular()
        ComandosToSend.Add(New comandoG(14))
    End Sub

    Public Sub setEraseGranTotal()
        ComandosToSend.Add(New comandoG(16))
    End Sub

    ''' <summary>
    ''' The beep type is clamped to 0 to 5, so 9 sends 5 and -2 sends 0, and is appended as a digit
    ''' after text 284.
    ''' </summary>
    Public Sub setFuncionBeep(Optional stipo As Integer = 0)
        If stipo > 5 Then stipo = 5
        If stipo < 0 Then stipo = 0
        Dim s As String = clsScreenTextsV.GetScreenText(284) & stipo
        ComandosToSend.Add(New comandoG(5, s))
    End Sub
#End Region

#Region "analizar comandos"

    ''' <summary>
    ''' Interprets a reply by function number and marks the command for removal. A reply that does
    ''' not parse is removed as well, so it is not sent again; only then is False returned.
    ''' </summary>
    Private Function analizeCommandReceive(cmd As comandoG) As Boolean
        ' Each branch relies on fixed positions in the reply split by ":", ";", "/" and "("; any
        ' missing part throws into the outer Catch, except for function 111, which has its own
        ' Try.
        Try
            Select Case cmd.[Function]
                ' The 501 reply is not parsed; it only triggers the scale information request.
                Case 501 'comiezo de conmunicacion
                    getFunctionScaleInformation()
                Case 324 'response de information
                    Dim sread As String = cmd.Recived
                    Dim sps() As String = cmd.Recived.Split(";")
                    ' The number of divisions is taken from after the ":" in the first ";" field.
                    Dim ndiv As Integer = Integer.Parse(sps(0).Split(":")(1))

                    ' The second ";" field has the form capacity/unit; the unit part has each of
                    ' the listed texts replaced by text 99 before it is stored in Unidad.
                    Display.Wmax = Double.Parse(sps(1).Split("/")(0))
                    sread = sps(1).Split("/")(1)
                    sread = sread.Replace(clsScreenTextsV.GetScreenText(280), clsScreenTextsV.GetScreenText(99))
                    sread = sread.Replace(clsScreenTextsV.GetScreenText(276), clsScreenTextsV.GetScreenText(99))
                    sread = sread.Replace(clsScreenTextsV.GetScreenText(300), clsScreenTextsV.GetScreenText(99))
                    sread = sread.Replace(clsScreenTextsV.GetScreenText(325), clsScreenTextsV.GetScreenText(99))
                    sread = sread.Replace(clsScreenTextsV.GetScreenText(326), clsScreenTextsV.GetScreenText(99))
                    sread = sread.Replace(clsScreenTextsV.GetScreenText(327), clsScreenTextsV.GetScreenText(99))
                    sread = sread.Replace(clsScreenTextsV.GetScreenText(328), clsScreenTextsV.GetScreenText(99))
                    sread = sread.Replace(clsScreenTextsV.GetScreenText(329), clsScreenTextsV.GetScreenText(99))
                    sread = sread.Replace(clsScreenTextsV.GetScreenText(330), clsScreenTextsV.GetScreenText(99))
                    sread = sread.Replace(clsScreenTextsV.GetScreenText(331), clsScreenTextsV.GetScreenText(99))
                    Display.Unidad = sread

                    ' Step is capacity divided by divisions and Min is twenty steps; for example
                    ' 15 over 3000 gives a step of 0.005 and Min 0.1.
                    sread = (Display.Wmax / ndiv).ToString
                    Display.[Step] = CType(sread, Double)
                    Display.Min = Double.Parse(sread) * 20
                    sread = sread.Replace(clsScreenTextsV.GetScreenText(338), clsScreenTextsV.GetScreenText(337))
                    'contar el numero de decimales
                    If sread.Contains(clsScreenTextsV.GetScreenText(337)) Then
                        ' Ndeci is the number of characters after the last text-337 separator, so
                        ' a step printed as 0.005 gives 3; a whole-number step gives 0.
                        Display.Ndeci = sread.Substring(sread.LastIndexOf(clsScreenTextsV.GetScreenText(337))).Length - 1
                    Else
                        Display.Ndeci = 0
                    End If

                Case 111 'response de display
                    Try
                        ' The raw reply is reported before parsing, so listeners get it even if
                        ' parsing then fails.
                        bgwMotor.ReportProgress(0, cmd.Recived)
                        ' After the first ":", the ";" fields are: 0 the hex flag word, 1 net and
                        ' tare split at "(", 3 price, 4 amount and 5 display text of at least 16
                        ' characters.
                        Dim sread As String = cmd.Recived.Split(":")(1)
                        Dim ssplit() As String = sread.Split(";")
                        Dim ssplit2() As String = ssplit(1).Split("(")
                        oValuesDisplayOn.WNeto = Double.Parse(ssplit2(0).Replace(clsScreenTextsV.GetScreenText(344), clsScreenTextsV.GetScreenText(99)))
                        oValuesDisplayOn.WTara = Double.Parse(ssplit2(1).Replace(clsScreenTextsV.GetScreenText(344), clsScreenTextsV.GetScreenText(99)).Replace(clsScreenTextsV.GetScreenText(345), clsScreenTextsV.GetScreenText(99)))
                        ' Gross is not read from the reply; it is computed as net plus tare.
                        oValuesDisplayOn.WBruto = oValuesDisplayOn.WNeto + oValuesDisplayOn.WTara
                        oValuesDisplayOn.Display0 = ssplit(5).Substring(0, 16)

                        ' A parse failure stops this update partway, so fields set before the
                        ' failure keep their new values and the rest keep the previous reading.
                        sread = ssplit(0)
                        Dim ssflags As String = clsScreenTextsV.GetScreenText(99)

                        ' Each hex digit becomes four bits, most significant first; for example
                        ' "3" becomes "0011".
                        For Each c As Char In sread
                            ssflags &= Convert.ToString(Convert.ToInt32(CStr(c), 16), 2).PadLeft(4, "0")
                        Next
                        ' Reversing the whole string puts the lowest bit of the last hex digit at
                        ' index 0, so Substring(n, 1) is bit n. Bit 20 needs at least six hex
                        ' digits, or the Substring calls throw.
                        ssflags = StrReverse(ssflags)
                        With oValuesDisplayOn
                            .FlagZero = ssflags.Substring(0, 1).Contains("1") 'bit0=cero number 1
                            .FlagEstable = ssflags.Substring(1, 1).Contains("1") 'bit1=estable
                            .FlagTara = ssflags.Substring(2, 1).Contains("1") 'bit2=tara
                            .FlagTaraNumerica = ssflags.Substring(3, 1).Contains("1") 'bit3 = tara numerica
                            .FlagTaraFija = ssflags.Substring(4, 1).Contains("1") 'bit4 =tara fija
                            .FlagServicio = ssflags.Substring(5, 1).Contains("1") 'bit5 = servicio
                            .FlagAltaResoluciona = ssflags.Substring(6, 1).Contains("1") 'bit6 = altaresolucion
                            .FlagTextoEnLinea2 = ssflags.Substring(15, 1).Contains("1") 'bit15 = texto
                            .FlagModoScreen = ssflags.Substring(16, 1).Contains("1") 'bit16 = modo screen
                            .FlagCeroArranque = ssflags.Substring(19, 1).Contains("1") 'bit19 = cero arranque
                            .FlagAccionEnProceso = ssflags.Substring(20, 1).Contains("1") 'bit20 = en progreso
                            ' Compares against Min from the 324 reply; Min is 0 until that reply
                            ' arrives, so UnderMin stays False for non-negative weights until
                            ' then.
                            .UnderMin = .WNeto < .Min
                        End With

                        oValuesDisplayOn.Precio = Double.Parse(ssplit(3).Replace(clsScreenTextsV.GetScreenText(344), clsScreenTextsV.GetScreenText(99)))
                        oValuesDisplayOn.Importe = Double.Parse(ssplit(4).Replace(clsScreenTextsV.GetScreenText(344), clsScreenTextsV.GetScreenText(99)))

                    Catch ez As Exception

                    End Try
                Case 14 'total adquisicion
                    bgwMotor.ReportProgress(0, cmd.Recived)
                Case 15 'total granttotal
                    bgwMotor.ReportProgress(0, cmd.Recived)
                Case Else
                    bgwMotor.ReportProgress(0, cmd.Recived)
            End Select
            ' Every parsed reply marks its command for erasure, so the worker removes it from the
            ' queue right after analysis.
            cmd.ToErase = True
            Return True
        Catch ex As Exception
            cmd.ToErase = True
        End Try
        Return False
    End Function

    Private Function sendSincCMD() As Boolean
        Try
            'mandar la info del peso
            Return True
        Catch ex As Exception

        End Try

        Return False
    End Function

#End Region
#End Region

    ''' <summary>
    ''' Queues any function number with no data; its reply falls to Case Else and reaches callers
    ''' only through onTestTextRecived.
    ''' </summary>
    Public Function setFuntionTest(sdatos As Integer) As Boolean
        ComandosToSend.Add(New comandoG(sdatos))
        Return True
    End Function
#Region "clases Auxiliares"
    ''' <summary>
    ''' One queued request: the frame built at construction, the reply text the worker stores, and
    ''' the erase mark that tells the worker to drop it.
    ''' </summary>
    Public Class comandoG
        Private sToSend As String = ""
        Private bSended As Boolean = False
        Private sRecived As String = ""
        Private bToErase As Boolean = False
        Private iFunction As Integer = -1
        Private sDatasend As String = ""

        ''' <summary>
        ''' The payload is the function number's digits followed by the data, so function 4101 with
        ''' data D becomes "4101D" before framing.
        ''' </summary>
        Public Sub New(sfun As Integer, Optional datos As String = "")
            iFunction = sfun
            sDatasend = ""
            Dim s As String = sfun & datos
            sToSend = addCounterData(s)
        End Sub

        Public Property ToSend As String
            Get
                Return sToSend
            End Get
            Set(value As String)
                sToSend = value
            End Set
        End Property
        Public Property Sended As Boolean
            Get
                Return bSended
            End Get
            Set(value As Boolean)
                bSended = value
            End Set
        End Property
        Public Property Recived As String
            Get
                Return sRecived
            End Get
            Set(value As String)
                sRecived = value
            End Set
        End Property
        Public Property ToErase As Boolean
            Get
                Return bToErase
            End Get
            Set(value As Boolean)
                bToErase = value
            End Set
        End Property

        Public Property [Function] As Integer
            Get
                Return iFunction
            End Get
            Set(value As Integer)
                iFunction = value
            End Set
        End Property

        '
        '	 La funcin de suma de verificacin es el valor de ASCII 0 a F (hex).
        ' Implemente la suma de verificacin como esta: Suma de verificacin = datos aleatorios + longitud
        ' de datos. Cuando la longitud de los datos es mayor que 48 bytes, los datos restantes son irrelevantes y para calcular la longitud de
        ' los datos en la suma de verificacin slo se utilizan 48 bytes.

        ' <STX><funcion> - [Data][checksum][CR]
        ' checksum = datalength + data

        Private Function addCounterData(scadena As String) As String
            ' Frame is text 241, the payload, four checksum characters and text 242. The checksum
            ' starts at the payload length and adds, for each character, its code minus 48 when
            ' the code is 48 or more, or its full code otherwise, over every character of the
            ' payload.
            Try
                Dim blength As Integer = scadena.Length
                Dim ivalue As Integer = blength
                Dim ssendText As String = clsScreenTextsV.GetScreenText(241)
                'calculo del contador de datos 
                For iddata As Integer = 0 To blength - 1
                    Dim ccscha As Integer = Asc(scadena(iddata))
                    If ccscha >= Asc("0") Then
                        ivalue += ccscha - Asc("0")
                    Else
                        ivalue += ccscha
                    End If
                    ssendText = ssendText & scadena(iddata)
                Next
                ' Each hex nibble of the low 16 bits is added to 0x30, so digits above 9 become
                ' the characters after "9": 6 gives "0006" and 26 (0x1A) gives "001:".
                ssendText = ssendText & ChrW((ivalue And &HF000) / &H1000 + &H30)
                ssendText = ssendText & ChrW((ivalue And &HF00) / &H100 + &H30)
                ssendText = ssendText & ChrW((ivalue And &HF0) / &H10 + &H30)
                ssendText = ssendText & ChrW((ivalue And &HF) + &H30)
                'terminador
                ssendText = ssendText & clsScreenTextsV.GetScreenText(242) '<cr>
                Return ssendText
            Catch ex As Exception

            End Try
            ' On any exception the frame becomes text 99 in place of a built frame.
            Return clsScreenTextsV.GetScreenText(99)
        End Function
    End Class

    ''' <summary>
    ''' Plain holder for the latest reading: analizeCommandReceive writes its fields one by one on
    ''' the worker thread with no lock, so a reader on another thread can see values from two
    ''' different replies.
    ''' </summary>
    Public Class valuesDisplays
        Private bFlagZero As Boolean = False
        'bit1
        Private bFlagEstable As Boolean = False
        'bit2
        Private bFlagTara As Boolean = False
        'bit3
        Private bFlagTaraNumerica As Boolean = False
        'bit4
        Private bFlagTaraFija As Boolean = False
        'bit5
        Private bFlagServicio As Boolean = False
        'bit6
        Private bFlagAltaResoluciona As Boolean = False
        'bit15
        Private bFlagTextoEnLinea2 As Boolean = False
        'bit16
        Private bFlagModoScreen As Boolean = False
        'bit17
        Private bFlagModoAjuste As Boolean = False
        'bit18
        Private bFlagAccionEnProceso As Boolean = False
        'bit20
        Private bFlagCeroArranque As Boolean = False
        'bit7
        Private dWNeto As Double = 0
        Private dWTara As Double = 0
        Private dWBruto As Double = 0
        Private dPrecio As Double = 0
        Private dImporte As Double = 0
        Private dWmax As Double
        Private dMin As Double
        Private iNdeci As Integer
        Private sUnidad As String
        Private dStep As Double

        ''' <summary>
        ''' Starts True, so UnderMin reads True until the first display reply is parsed.
        ''' </summary>
        Private bunderMin As Boolean = True
        '#6	FlagZero		 Gross weight has no units indicated. The scale rejects gross weight as being less than the value of the [1 x d] center of zero range and only when motion is absent it shows gross zero
        ' *#12	FlagEstable		 Weight is within the center of zero range limits and without motion
        ' #15	WTara			 Tare value has been entered either from the keyboard or from the RS -232C interface
        ' #17	FlagTaraNumerica Tare has been entered from keyboard
        ' #18	FlagTaraPre	     Preset tare value has been used (Units added to the pertinent value)
        ' #24	FlagServicio	 Service function or calibration function have been entered by means of the special mode "71RIC"(See chapter 5 ..
        ' #25 SL100 resolution (1/2000) selected as per calibration use(see chapter 4.7 ... And section on service functions)
        'Reserved
        'Reserved
        '#54	FlagTextoEnLinea2	Text displayed in the second screen line
        '#55	FlagModoScreen		Screen mode (scale weighing) is activated
        '#56	FlagModoAjuste		Calibration mode is activated
        '#59	Reserved			
        '#60	FlagAccionEnProceso	One of the following is running: zeroing, tare, taring, printing, calibration shift, access to the lower service level or all
        ' #63	Reserved		
        '#68	CeroArranque
        Public Property FlagZero As Boolean
            Get
                Return bFlagZero
            End Get
            Set(value As Boolean)
                bFlagZero = value
            End Set
        End Property
        Public Property FlagEstable As Boolean
            Get
                Return bFlagEstable
            End Get
            Set(value As Boolean)
                bFlagEstable = value
            End Set
        End Property
        Public Property FlagTara As Boolean
            Get
                Return bFlagTara
            End Get
            Set(value As Boolean)
                bFlagTara = value
            End Set
        End Property
        Public Property FlagTaraNumerica As Boolean
            Get
                Return bFlagTaraNumerica
            End Get
            Set(value As Boolean)
                bFlagTaraNumerica = value
            End Set
        End Property
        Public Property FlagTaraFija As Boolean
            Get
                Return bFlagTaraFija
            End Get
            Set(value As Boolean)
                bFlagTaraFija = value
            End Set
        End Property
        Public Property FlagServicio As Boolean
            Get
                Return bFlagServicio
            End Get
            Set(value As Boolean)
                bFlagServicio = value
            End Set
        End Property
        Public Property FlagAltaResoluciona As Boolean
            Get
                Return bFlagAltaResoluciona
            End Get
            Set(value As Boolean)
                bFlagAltaResoluciona = value
            End Set
        End Property
        Public Property FlagTextoEnLinea2 As Boolean
            Get
                Return bFlagTextoEnLinea2
            End Get
            Set(value As Boolean)
                bFlagTextoEnLinea2 = value
            End Set
        End Property
        Public Property FlagModoScreen As Boolean
            Get
                Return bFlagModoScreen
            End Get
            Set(value As Boolean)
                bFlagModoScreen = value
            End Set
        End Property
        Public Property FlagModoAjuste As Boolean
            Get
                Return bFlagModoAjuste
            End Get
            Set(value As Boolean)
                bFlagModoAjuste = value
            End Set
        End Property
        Public Property FlagAccionEnProceso As Boolean
            Get
                Return bFlagAccionEnProceso
            End Get
            Set(value As Boolean)
                bFlagAccionEnProceso = value
            End Set
        End Property
        Public Property FlagCeroArranque As Boolean
            Get
                Return bFlagCeroArranque
            End Get
            Set(value As Boolean)
                bFlagCeroArranque = value
            End Set
        End Property

        Public Property WNeto As Double
            Get
                Return dWNeto
            End Get
            Set(value As Double)
                dWNeto = value
            End Set
        End Property

        Public Property WTara As Double
            Get
                Return dWTara
            End Get
            Set(value As Double)
                dWTara = value
            End Set
        End Property

        Public Property WBruto As Double
            Get
                Return dWBruto
            End Get
            Set(value As Double)
                dWBruto = value
            End Set
        End Property

        Public Property Precio As Double
            Get
                Return dPrecio
            End Get
            Set(value As Double)
                dPrecio = value
            End Set
        End Property

        Public Property Importe As Double
            Get
                Return dImporte
            End Get
            Set(value As Double)
                dImporte = value
            End Set
        End Property

        ''' <summary>
        ''' Filled from the first 16 characters of the sixth reply field; until the first reply it
        ''' holds text 99.
        ''' </summary>
        Private sDisplay0 As String = clsScreenTextsV.GetScreenText(99)
        Public Property Display0 As String
            Get
                Return sDisplay0
            End Get
            Set(value As String)
                sDisplay0 = value
            End Set
        End Property

        Public Property Wmax As Double
            Get
                Return dWmax
            End Get
            Set(value As Double)
                dWmax = value
            End Set
        End Property

        ''' <summary>
        ''' Set to twenty times Step from the scale information reply; UnderMin compares net weight
        ''' against it.
        ''' </summary>
        Public Property Min As Double
            Get
                Return dMin
            End Get
            Set(value As Double)
                dMin = value
            End Set
        End Property

        ''' <summary>
        ''' Count of decimals in Step, which setFuncionTaraNumerica uses to format a Double tare.
        ''' </summary>
        Public Property Ndeci As Integer
            Get
                Return iNdeci
            End Get
            Set(value As Integer)
                iNdeci = value
            End Set
        End Property

        Public Property Unidad As String
            Get
                Return sUnidad
            End Get
            Set(value As String)
                sUnidad = value
            End Set
        End Property

        ''' <summary>
        ''' Weight per division, capacity divided by the division count read by function 324.
        ''' </summary>
        Public Property [Step] As Double
            Get
                Return dStep
            End Get
            Set(value As Double)
                dStep = value
            End Set
        End Property

        Public Property UnderMin As Boolean
            Get
                Return bunderMin
            End Get
            Set(value As Boolean)
                bunderMin = value
            End Set
        End Property
    End Class
#End Region

End Class
