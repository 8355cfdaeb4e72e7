Imports System.Net.Sockets
Imports System.Text
Imports System.IO.Ports

Public Class myTinyScale


    ''' <summary>
    ''' Engine used only when tipoBascula is 4; ComStart creates it, and its events are translated
    ''' into this class's weight, tare, stability and counter fields by the handlers near the end of
    ''' the class.
    ''' </summary>
    Dim WithEvents ComEngine As epelsaOpenScale
    ''' <summary>
    ''' Engine used only when tipoBascula is 5; loadScaleFromFile creates it and stores the
    ''' configuration file path in its Text property, which ComStart later hands back to it for its
    ''' own load.
    ''' </summary>
    Dim WithEvents ComEngine2 As vipout
    ''' <summary>
    ''' Device number placed inside every polled command for types 2 and 3; it is read from the
    ''' configuration file only for those two types and otherwise stays 0.
    ''' </summary>
    Dim flagId As Integer = 0
    Public Event onCardReaded(scardReaded As Object)
    Public Event onProdReaded(scode As String)
    Public Event onWRecived(speso As Double)
    Public Event onConectionStatusChange(status As Boolean)
    Public Event onInputPushed(sinput As Integer)
    ''' <summary>
    ''' Current (inp) and previous (inpOld) state of four digital inputs decoded from the status
    ''' reply, kept so that only a change from off to on can set BlockVal.
    ''' </summary>
    Dim inp(3) As Boolean
    Dim inpOld(3) As Boolean
    ''' <summary>
    ''' Connection type read from the first configuration line: 0 and 1 are framed TCP and serial
    ''' readers, 2 and 3 are command and checksum TCP and serial links, 4 and 5 delegate to
    ''' ComEngine and ComEngine2; -1 means the file was not loaded.
    ''' </summary>
    Dim tipoBascula As Integer = -1

    Public RS As New cRs
    Public Eth As New cEth

    Public WithEvents Printer As New cPrinter
    Public WithEvents Printer2 As New cPrinter

    Public Trama As New cTrama

    Dim EthS2 As New cEth

    Dim lastW As Double = 0
    Dim lastStable As Boolean = False
    Dim lastMinState As Boolean = False
    ''' <summary>
    ''' Net weight, computed as gross (lasteWc) minus tare (lasteW), or set directly by the engine
    ''' handlers.
    ''' </summary>
    Dim lastWeight As Double = 0
    ''' <summary>
    ''' Tare that is subtracted from every gross reading; changed only by the two setWeightTare
    ''' overloads.
    ''' </summary>
    Dim lasteW As Double = 0
    ''' <summary>
    ''' Last gross reading; on the command protocol it becomes -88888 when the device reports more
    ''' than WMax.
    ''' </summary>
    Dim lasteWc As Double = 0
    ''' <summary>
    ''' Capacity used for the over-range check and as the denominator of lastPercent; for type 5
    ''' getMaxValue refreshes it from the engine.
    ''' </summary>
    Dim WMax As Double = 999999
    ''' <summary>
    ''' Minimum net weight. getMin compares against it, and the type 2/3 loops skip the status poll
    ''' while the weight is below it unless an input is configured.
    ''' </summary>
    Dim lastWMin As Double = 0
    Dim lastPercent As Integer = 0
    Dim lastZeroState As Boolean = True
    Dim lastConectionStatus As Boolean = False
    Public listId As Integer
    Public listName As String
    ''' <summary>
    ''' Stop flag shared with the worker thread; it starts true, ComStart clears it, and ComStop
    ''' sets it so that both the inner and outer loops of DoWork end at their next check.
    ''' </summary>
    Dim tinyscaleStop As Boolean = True
    ''' <summary>
    ''' Pause in milliseconds between polls, and also between reconnection attempts after a session
    ''' ends.
    ''' </summary>
    Dim speriod As Integer = 500
    Dim timeOut As Integer = 500
    ''' <summary>
    ''' listCmdName and listCmdValue are parallel lists filled from the "&lt;CmD&gt;" lines, so one
    ''' index selects both a command's name and its character string.
    ''' </summary>
    Dim listCmdName As New List(Of String)
    Dim listCmdValue As New List(Of String)
    ''' <summary>
    ''' Single slot for a user command on types 0 and 1; the worker writes it before the next
    ''' request and then clears it, so a second setCmd before that moment replaces the first.
    ''' </summary>
    Dim CmdToSend As String
    ''' <summary>
    ''' Raw text and per-character codes of the last reply, rebuilt on every read so a caller can
    ''' inspect what the device answered.
    ''' </summary>
    Public testAsciiResponse As String
    Public testCharResponse As String


    ''' <summary>
    ''' Manual weight; while it is non-zero, getWeight and getWeightNet return it instead of the
    ''' live reading.
    ''' </summary>
    Dim lastManW As Double = 0
    ''' <summary>
    ''' Number of readings after which an unchanged weight is reported again; ZeroWc counts down
    ''' from this value.
    ''' </summary>
    Dim ZeroW As Integer = 50
    Dim ZeroWc As Integer = 50

    ''' <summary>
    ''' Factor applied to reported weights; 1 in normal operation, otherwise a random value set by
    ''' setDemoMode.
    ''' </summary>
    Dim demomult As Double = 1
    Dim tieneContadorMH As Boolean = False
    Dim chkOnComResetFlag As Boolean = False

    Dim ReleVal As Integer = -1
    Dim placaVal As Integer = -1
    Dim RMode As Integer = -1
    ''' <summary>
    ''' Index (0 to 3) of the digital input that sets BlockVal; a value below zero turns off input
    ''' decoding and removes the "input configured" reason for the status poll.
    ''' </summary>
    Dim Entra As Integer = -1
    Dim desbl As Integer = -1

    ''' <summary>
    ''' Set true when the configured input goes from off to on; nothing in this class clears it
    ''' after loading except the Block setter.
    ''' </summary>
    Dim BlockVal As Boolean = False
    Dim FinEnvio As Boolean = False
    ''' <summary>
    ''' Worker that runs the polling loop for types 0 to 3; its ProgressChanged event is the path
    ''' through which readings reach this class's public events.
    ''' </summary>
    Private WithEvents bgwComEngine As New System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Stream field used by fSendData_toTCS for type 2; the type 0 branch of DoWork declares its
    ''' own local TnC and TnS, which hide these fields.
    ''' </summary>
    Dim TnC As TcpClient = Nothing
    Dim TnS As NetworkStream = Nothing

    ''' <summary>
    ''' TCP connection for type 2, opened in DoWork and read and written through fSendData_toTCS.
    ''' </summary>
    Dim TSrv2 As TcpClient
    Dim SendBuf2 As Byte()
    Dim ReadBuf2 As Byte()
    ''' <summary>
    ''' FIFO of commands waiting to be sent on types 2 and 3; callers add under a lock and the
    ''' worker removes the head after sending it.
    ''' </summary>
    Dim lstCmd2 As New List(Of cCmd)
    ''' <summary>
    ''' Queue entry: cmdId tells fSendData_toTCS how to interpret the reply, and value is the
    ''' command text without checksum or terminator.
    ''' </summary>
    Private Class cCmd
        Public value As String
        Public cmdId As Integer
        Sub New(cmdId As Integer, value As String)
            Me.value = value
            Me.cmdId = cmdId
        End Sub
    End Class
    ''' <summary>
    ''' Single characters taken from the 8-digit binary form of the status byte; the index chosen
    ''' for each is the one read in the status branch of fSendData_toTCS.
    ''' </summary>
    Dim bitEstable As String
    Dim bitTarjeta As String
    Dim bit3 As String
    Dim bit6 As String
    Dim bit7 As String
    Dim bit0 As String
    Dim modoPulseras As Boolean = False
    ''' <summary>
    ''' Card text decoded from the card reply; it is cleared whenever a status reply does not show
    ''' both stable and card bits.
    ''' </summary>
    Dim cardEntered As String = String.Empty
    Dim lastCodePLU As Integer = -1
    Dim AutoName_ As String = s288
    Dim lastPLUa As Integer = -1
    ''' <summary>
    ''' Gross weight last reported through ReportProgress(1), used to detect a change.
    ''' </summary>
    Dim lasteWChanged As Double = -1
    ''' <summary>
    ''' Result of an accumulation request; Pesar and PesarFromCHAT set it to -1 and wait until a
    ''' reply or engine event makes it non-negative.
    ''' </summary>
    Dim lasteeW As Double
    Dim lastNumMenHomo As Integer = 0

    ''' <summary>
    ''' Shortcut constructor that uses 0 as the list identifier.
    ''' </summary>
    Public Sub New(sfile As String, sname As String)
        Me.New(sfile, 0, sname)
    End Sub
    ''' <summary>
    ''' Stores the identifier and name, then loads the configuration; any load error is swallowed,
    ''' so the object may be left with tipoBascula = -1 and default settings.
    ''' </summary>
    Public Sub New(sfile As String, sid As Integer, sname As String)
        Try
            listId = sid
            listName = sname

            loadScaleFromFile(sfile)

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Reads a fixed-order "key=value" file. Only the text after the first "=" is used, so the
    ''' meaning of every line depends on its position. The first line selects the layout of the next
    ''' block. An error in the main block stops loading, but the Finally still closes the reader.
    ''' The later blocks each have their own Try, so a short file leaves their fields at their
    ''' defaults.
    ''' </summary>
    Public Sub loadScaleFromFile(s As String)
        Dim fileReader As System.IO.StreamReader = Nothing
        Try

            fileReader = New System.IO.StreamReader(s)
            Dim stringReader As String

            ' The connection type must be the first line; a missing "=" or a non-integer value
            ' throws and skips the whole load.
            tipoBascula = Integer.Parse(fileReader.ReadLine.Split("=")(1))
            Select Case tipoBascula
                ' Framed TCP: address, port, timeout, capacity, stable characters and their
                ' position, end code, start code and position, weight position and length, frame
                ' length, request characters, minimum, decimals, period and wristband flag, in
                ' this exact order.
                Case 0
                    Eth.IP = fileReader.ReadLine.Split("=")(1)
                    Eth.Port = fileReader.ReadLine.Split("=")(1)
                    timeOut = Integer.Parse(fileReader.ReadLine.Split("=")(1))
                    WMax = Double.Parse(fileReader.ReadLine.Split("=")(1))
                    ' The two arguments are read left to right: first the comma-separated stable
                    ' character codes, then their position in the frame.
                    Trama.setEstableChr(ConvertTEXT_To_chr(fileReader.ReadLine.Split("=")(1)), Integer.Parse(fileReader.ReadLine.Split("=")(1)))
                    Trama.setEndChr(Integer.Parse(fileReader.ReadLine.Split("=")(1)))
                    Trama.setIniChr(Integer.Parse(fileReader.ReadLine.Split("=")(1)), Integer.Parse(fileReader.ReadLine.Split("=")(1)))
                    Trama.setPeso(Integer.Parse(fileReader.ReadLine.Split("=")(1)), Integer.Parse(fileReader.ReadLine.Split("=")(1)))
                    Trama.setLenght(Integer.Parse(fileReader.ReadLine.Split("=")(1)))
                    Trama.setPeticion(ConvertTEXT_To_chr(fileReader.ReadLine.Split("=")(1)))
                    lastWMin = Double.Parse(fileReader.ReadLine.Split("=")(1))
                    Trama.setNdeci(Integer.Parse(fileReader.ReadLine.Split("=")(1)))
                    speriod = Integer.Parse(fileReader.ReadLine.Split("=")(1))
                    ' Wristband mode is on when the value contains s6; ElementAt(1) fails the same
                    ' way as (1) if the line has no "=".
                    modoPulseras = fileReader.ReadLine.Split("=").ElementAt(1).Contains(s6)

                Case 1
                    ' Serial framed reader: port settings come first, as integer indexes that the
                    ' cRs setters turn into enum values, followed by the same frame description as
                    ' type 0.
                    RS.setPortNombre(fileReader.ReadLine.Split("=")(1))
                    RS.setBaudRate(Integer.Parse(fileReader.ReadLine.Split("=")(1)))
                    RS.setParity(Integer.Parse(fileReader.ReadLine.Split("=")(1)))
                    RS.setDataBits(Integer.Parse(fileReader.ReadLine.Split("=")(1)))
                    RS.setStopBits(Integer.Parse(fileReader.ReadLine.Split("=")(1)))
                    RS.setHandShake(Integer.Parse(fileReader.ReadLine.Split("=")(1)))
                    timeOut = Integer.Parse(fileReader.ReadLine.Split("=")(1))
                    WMax = Double.Parse(fileReader.ReadLine.Split("=")(1))
                    Trama.setEstableChr(ConvertTEXT_To_chr(fileReader.ReadLine.Split("=")(1)), Integer.Parse(fileReader.ReadLine.Split("=")(1)))
                    Trama.setEndChr(Integer.Parse(fileReader.ReadLine.Split("=")(1)))
                    Trama.setIniChr(Integer.Parse(fileReader.ReadLine.Split("=")(1)), Integer.Parse(fileReader.ReadLine.Split("=")(1)))
                    Trama.setPeso(Integer.Parse(fileReader.ReadLine.Split("=")(1)), Integer.Parse(fileReader.ReadLine.Split("=")(1)))
                    Trama.setLenght(Integer.Parse(fileReader.ReadLine.Split("=")(1)))
                    Trama.setPeticion(ConvertTEXT_To_chr(fileReader.ReadLine.Split("=")(1)))
                    lastWMin = Double.Parse(fileReader.ReadLine.Split("=")(1))
                    Trama.setNdeci(Integer.Parse(fileReader.ReadLine.Split("=")(1)))
                    speriod = Integer.Parse(fileReader.ReadLine.Split("=")(1))
                    modoPulseras = fileReader.ReadLine.Split("=").ElementAt(1).Contains(s6)

                ' Command-protocol TCP: the field order differs from types 0 and 1 (the wristband
                ' flag comes before the capacity), and there is no frame description because
                ' replies are decoded in fSendData_toTCS.
                Case 2
                    Eth.IP = fileReader.ReadLine.Split("=").ElementAt(1)
                    Eth.Port = fileReader.ReadLine.Split("=").ElementAt(1)
                    timeOut = Integer.Parse(fileReader.ReadLine.Split("=")(1))
                    modoPulseras = fileReader.ReadLine.Split("=").ElementAt(1).Contains(s6)
                    WMax = Double.Parse(fileReader.ReadLine.Split("=").ElementAt(1))
                    lastWMin = Double.Parse(fileReader.ReadLine.Split("=")(1))
                    Trama.setNdeci(Integer.Parse(fileReader.ReadLine.Split("=").ElementAt(1)))
                    speriod = Integer.Parse(fileReader.ReadLine.Split("=")(1))
                    ' A value of 1 turns on the counter requests in Pesar and PesarFromCHAT; any
                    ' other value turns them off.
                    tieneContadorMH = Integer.Parse(fileReader.ReadLine.Split("=")(1)) = 1

                ' Command-protocol serial: only the port name is read; speed 9600, no parity, 8
                ' data bits, 1 stop bit and no handshake are fixed, and the timeout goes directly
                ' to the port.
                Case 3
                    RS.setPortNombre(fileReader.ReadLine.Split("=")(1))
                    RS.setBaudRate(9600)
                    RS.setParity(0)
                    RS.setDataBits(8)
                    RS.setStopBits(1)
                    RS.setHandShake(0)
                    RS.setTimeOut(Integer.Parse(fileReader.ReadLine.Split("=")(1)))
                    modoPulseras = fileReader.ReadLine.Split("=").ElementAt(1).Contains(s6)
                    WMax = Double.Parse(fileReader.ReadLine.Split("=").ElementAt(1))
                    lastWMin = Double.Parse(fileReader.ReadLine.Split("=")(1))
                    Trama.setNdeci(Integer.Parse(fileReader.ReadLine.Split("=").ElementAt(1)))
                    speriod = Integer.Parse(fileReader.ReadLine.Split("=")(1))
                    tieneContadorMH = Integer.Parse(fileReader.ReadLine.Split("=")(1)) = 1
                ' Only capacity, minimum and decimals are read; the counter is always enabled for
                ' this type because ComEngine reports a transaction number.
                Case 4
                    modoPulseras = False
                    WMax = Double.Parse(fileReader.ReadLine.Split("=").ElementAt(1))
                    lastWMin = Double.Parse(fileReader.ReadLine.Split("=")(1))
                    Trama.setNdeci(Integer.Parse(fileReader.ReadLine.Split("=").ElementAt(1)))
                    tieneContadorMH = True
                ' The engine reads its own settings later from the same file, so the eight lines
                ' it uses are skipped to keep the printer block at the right position.
                Case 5
                    ComEngine2 = New vipout
                    ComEngine2.Text = s
                    modoPulseras = False
                    tieneContadorMH = False
                    fileReader.ReadLine()
                    fileReader.ReadLine()
                    fileReader.ReadLine()
                    fileReader.ReadLine()
                    fileReader.ReadLine()
                    fileReader.ReadLine()
                    fileReader.ReadLine()
                    fileReader.ReadLine()


            End Select
            ' Printer block shared by all types; it must follow the type-specific lines
            ' immediately.
            With Printer
                .autoName = fileReader.ReadLine.Split("=")(1)
                .autoCopies = Integer.Parse(fileReader.ReadLine.Split("=")(1))
                .autoFormat = fileReader.ReadLine.Split("=")(1)
                .manualName = fileReader.ReadLine.Split("=")(1)
                .manualCopies = Integer.Parse(fileReader.ReadLine.Split("=")(1))
                ' 1 selects manual printer choice and 2 selects the system printer; any other
                ' value leaves both false.
                Dim Pmanual As Integer = Integer.Parse(fileReader.ReadLine.Split("=")(1))
                .manualSelection = Pmanual = 1
                .UseSystemPrinter = Pmanual = 2
                .manualShow = fileReader.ReadLine.Split("=")(1).Contains(s6)
                .manualFormat = fileReader.ReadLine.Split("=")(1)
                ' The three P1 lines are optional; if they are missing, the reader reaches the end
                ' of the file and the next blocks find no data.
                Try
                    .P1print = fileReader.ReadLine.Split("=")(1).Contains(s6)
                    .P1autoprintformat = fileReader.ReadLine.Split("=")(1)
                    .P1manualprintformat = fileReader.ReadLine.Split("=")(1)
                Catch ex As Exception
                End Try

            End With
            ' Optional blocks for relay, input and end-of-send settings; a missing line leaves the
            ' -1 or False defaults in place.
            Try

                placaVal = Integer.Parse(fileReader.ReadLine.Split("=")(1))
                ReleVal = Integer.Parse(fileReader.ReadLine.Split("=")(1))
                RMode = Integer.Parse(fileReader.ReadLine.Split("=")(1))
            Catch ex As Exception
            End Try
            Try
                BlockVal = False
                desbl = Integer.Parse(fileReader.ReadLine.Split("=")(1))
                Entra = Integer.Parse(fileReader.ReadLine.Split("=")(1))
            Catch ex As Exception
            End Try
            Try
                FinEnvio = fileReader.ReadLine.Split("=")(1).Contains(s6)
            Catch ex As Exception
            End Try
            Try
                ' This line is read only for types 2 and 3, so for other types the next line
                ' belongs to the second printer.
                If tipoBascula = 2 Or tipoBascula = 3 Then flagId = Integer.Parse(fileReader.ReadLine.Split("=")(1))
            Catch ex As Exception
            End Try
            ' Second printer: only its name and two formats come from the file; copies, manual
            ' options and P1 flags are copied from the first printer, so Printer must be loaded
            ' first.
            Try
                With Printer2
                    .autoName = fileReader.ReadLine.Split("=")(1)
                    .P1autoprintformat = fileReader.ReadLine.Split("=")(1)
                    .autoFormat = fileReader.ReadLine.Split("=")(1)
                    .autoCopies = Printer.autoCopies
                    .manualName = Printer.manualName
                    .manualCopies = Printer.manualCopies
                    ' The value is read only to advance past the line; manual selection is taken
                    ' from the first printer.
                    Dim Pmanual2 As Integer = Integer.Parse(fileReader.ReadLine.Split("=")(1))
                    .manualSelection = Printer.manualSelection
                    .UseSystemPrinter = Printer.UseSystemPrinter
                    .manualShow = Printer.manualShow
                    .manualFormat = Printer.manualFormat
                    .P1print = Printer.P1print
                    .P1manualprintformat = Printer.P1manualprintformat
                End With
            Catch ex As Exception
            End Try
            ' Remaining lines of the form "<CmD>name>codes" become user commands; the first empty
            ' line or the end of the file stops the loop.
            Do
                stringReader = fileReader.ReadLine()
                If String.IsNullOrEmpty(stringReader) Then Exit Do
                If stringReader.StartsWith("<CmD>") Then
                    ' Splitting "<CmD>Zero>90,13" on ">" gives "<CmD", "Zero" and "90,13", so
                    ' cmd(1) is the name and cmd(2) the comma-separated character codes.
                    Dim cmd = stringReader.Split(">")
                    listCmdName.Add(If(cmd(1), String.Empty))
                    ' A value with a non-numeric code becomes an empty string, and the name is
                    ' still added so that both lists keep the same length.
                    listCmdValue.Add(If(ConvertTEXT_To_chr(cmd(2)), String.Empty))
                End If
            Loop
        Catch ex As Exception
        Finally
            If fileReader IsNot Nothing Then fileReader.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Rnd returns a value in [0, 1), so the factor falls in [0.5, 1.5); an exact 1 is replaced
    ''' with 0.75 so that getDemoMode reports demo mode after this call.
    ''' </summary>
    Public Sub setDemoMode()
        Randomize()
        demomult = Rnd() + 0.5
        If demomult = 1 Then demomult = 0.75
    End Sub
    ''' <summary>
    ''' Rounds to the configured decimals; with 2 decimals, svalue 1.234 and factor 1, FormatNumber
    ''' gives "1.23" and the tare becomes 1.23.
    ''' </summary>
    Public Sub setWeightTare(svalue As Double)
        lasteW = Double.Parse(FormatNumber(svalue * demomult, Trama.getNdeci))
    End Sub
    ''' <summary>
    ''' Takes the current gross reading as the tare, so the next net weight computed by
    ''' ProcessWeight or fSendData_toTCS starts near zero.
    ''' </summary>
    Public Sub setWeightTare()
        lasteW = Double.Parse(FormatNumber(lasteWc * demomult, Trama.getNdeci))
    End Sub
    Public Sub setListChangeName(svalue As String)
        listName = svalue
    End Sub
    ''' <summary>
    ''' For type 5 the engine's own status is returned; other types return the flag maintained by
    ''' the worker loop or by the engine handler.
    ''' </summary>
    Public Function getConectionState() As Boolean
        If tipoBascula = 5 Then
            Return ComEngine2.ConectionStatus
        Else
            Return lastConectionStatus
        End If
    End Function
    ''' <summary>
    ''' Manual weight overrides the live value; live weight comes from ComEngine2 for type 5,
    ''' otherwise from lastWeight rounded to the configured decimals.
    ''' </summary>
    Public Function getWeight() As Double
        Try
            If lastManW = 0 Then

                If tipoBascula = 5 Then
                    Return ComEngine2.Display.WNeto * demomult
                End If
                Return Double.Parse(FormatNumber(lastWeight * demomult, Trama.getNdeci))
            Else
                Return Double.Parse(FormatNumber(lastManW * demomult, Trama.getNdeci))
            End If
        Catch ex As Exception
        End Try

    End Function
    ''' <summary>
    ''' Type 5 reads the engine's stable flag; the others return the last value set by
    ''' ProcessWeight, the status reply or the engine event.
    ''' </summary>
    Public Function getStable() As Boolean

        If tipoBascula = 5 Then
            Return ComEngine2.Display.FlagEstable
        End If
        Return lastStable
    End Function
    ''' <summary>
    ''' Any formatting or engine error returns 0 instead of throwing.
    ''' </summary>
    Public Function getWeightTare() As Double
        Try
            If tipoBascula = 5 Then
                Return ComEngine2.Display.WTara * demomult
            End If
            Return Double.Parse(FormatNumber(lasteW * demomult, Trama.getNdeci))
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Gross weight is the last reading before tare subtraction; for type 5 it comes from the
    ''' engine.
    ''' </summary>
    Public Function getWeightGros() As Double
        Try
            If tipoBascula = 5 Then
                Return ComEngine2.Display.WBruto * demomult
            End If
            Return Double.Parse(FormatNumber(lasteWc * demomult, Trama.getNdeci))
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Same source order as getWeight; getMin relies on this value for its comparison.
    ''' </summary>
    Public Function getWeightNet() As Double
        Try
            If lastManW = 0 Then

                If tipoBascula = 5 Then
                    Return ComEngine2.Display.WNeto
                End If
                Return Double.Parse(FormatNumber(lastWeight * demomult, Trama.getNdeci))
            Else
                Return Double.Parse(FormatNumber(lastManW * demomult, Trama.getNdeci))
            End If
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' For type 5 the minimum is recalculated as 20 steps, so a step of 0.005 gives 0.1; the result
    ''' is true while the net weight is below the minimum.
    ''' </summary>
    Public Function getMin() As Boolean
        If tipoBascula = 5 Then
            Dim wm = ComEngine2.Display.[Step] * 20
            lastWMin = wm
        End If
        If getWeightNet() < lastWMin Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' For type 5 the engine's capacity also replaces WMax, which later affects the over-range
    ''' check and the percent calculation.
    ''' </summary>
    Public Function getMaxValue() As Double
        If tipoBascula = 5 Then
            Dim wm = ComEngine2.Display.Wmax
            WMax = wm
        End If

        Return WMax
    End Function
    Public Function getId() As Integer
        Return listId
    End Function
    Public Function getName() As String
        Return listName
    End Function

    ''' <summary>
    ''' Returns the end-of-send flag read from the configuration file.
    ''' </summary>
    Function getWaitAndroid() As Boolean
        Return FinEnvio
    End Function
    ''' <summary>
    ''' True while the net weight is zero or negative, as computed after each reading.
    ''' </summary>
    Public Function getZeroState() As Boolean
        Return lastZeroState
    End Function

    ''' <summary>
    ''' Returns the internal list itself, so changes made by a caller affect the names used by
    ''' setCmd.
    ''' </summary>
    Public Function getCommandNamesList() As List(Of String)
        Try
            Return listCmdName
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Stores the manual weight with the demo factor and decimal rounding applied.
    ''' </summary>
    Public Sub setManualW(sw As Double)
        lastManW = Double.Parse(FormatNumber(sw * demomult, Trama.getNdeci))
    End Sub
    ''' <summary>
    ''' Assigning Nothing to a Double stores 0, which switches the weight getters back to the live
    ''' reading.
    ''' </summary>
    Public Sub setManualW()
        lastManW = Nothing
    End Sub
#Region "METODOS DE COMUNICACION  USO EN WITHEVENT"


    ''' <summary>
    ''' Clears the stop flag and starts the engine that matches tipoBascula; types 0 to 3 run on the
    ''' background worker. RunWorkerAsync throws while the worker is still busy, and that exception
    ''' is swallowed here, so a second start before the previous loop ends has no effect.
    ''' </summary>
    Public Sub ComStart()
        Try
            tinyscaleStop = False
            Select Case tipoBascula
                Case 4
                    ComEngine = New epelsaOpenScale
                    ComEngine.setFPositionButton()
                Case 5
                    ' Reloads the type 5 engine from the file path stored in its Text property by
                    ' loadScaleFromFile.
                    ComEngine2.loadScaleFromFile(ComEngine2.Text, 0)
                    ComEngine2.ComStart()
                Case Else
                    bgwComEngine.WorkerSupportsCancellation = True
                    bgwComEngine.WorkerReportsProgress = True
                    bgwComEngine.RunWorkerAsync()
            End Select

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Types 0 to 3 only set the stop flag; the worker ends after its current blocking read or
    ''' sleep, which can take up to timeOut plus speriod milliseconds.
    ''' </summary>
    Public Sub ComStop()
        Select Case tipoBascula
            Case 4
                ComEngine.ComStop()
            Case 5
                ComEngine2.ComStop()
            Case Else
                tinyscaleStop = True
        End Select
    End Sub
    ''' <summary>
    ''' For types 0 to 3 the flag makes the inner loop exit, close the port or socket, and let the
    ''' outer loop reconnect.
    ''' </summary>
    Public Sub ComReset()

        Select Case tipoBascula
            Case 4
                ComEngine.setFClearDisplay()
            Case 5
                ComEngine2.setFuncionClearDisplay()
            Case Else
                chkOnComResetFlag = True
        End Select
    End Sub
    ''' <summary>
    ''' Outer loop: opens one session per pass, runs the inner poll loop until the stop flag, the
    ''' reset flag or an exception ends it, closes the connection in Finally, then waits speriod
    ''' milliseconds and starts over. Connection changes are reported through ReportProgress(0),
    ''' weight through ReportProgress(1).
    ''' </summary>
    Private Sub bgwComEngine_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwComEngine.DoWork
        Try
            While tinyscaleStop = False
                Dim buffer As String = String.Empty
                chkOnComResetFlag = False
                Try
                    Select Case tipoBascula
                        ' Serial framed polling: send any pending user command, send the request
                        ' if one is configured, then read one frame character by character.
                        Case 1
                            Try
                                RS.setTimeOut(timeOut)
                                RS.Open()
                                lastConectionStatus = True
                                bgwComEngine.ReportProgress(0)
                                While tinyscaleStop = False
                                    chkOnComResetFlag = False
                                    ' Clearing both buffers before each write drops stale bytes,
                                    ' so the frame that is read belongs to this request.
                                    RS.CleanBuffer()
                                    If Not String.IsNullOrEmpty(CmdToSend) Then
                                        RS.Write(CmdToSend)
                                        CmdToSend = String.Empty
                                    End If
                                    RS.CleanBuffer()
                                    If Not Trama.getAsk().Length < 1 Then RS.Write(Trama.getAsk())
                                    buffer = String.Empty
                                    testAsciiResponse = String.Empty
                                    testCharResponse = String.Empty

                                    Dim bufferTest As String = String.Empty
                                    ' The read stops at the end code or at the configured frame
                                    ' length; a timeout makes ReadChar throw and ends the session.
                                    For indice = 0 To Trama.getLenght - 1
                                        Dim inread = RS.ReadChar
                                        buffer &= Chr(inread)
                                        bufferTest &= s259 & inread.ToString & s260
                                        If inread = Trama.getEndChr Then Exit For
                                        If buffer.Length >= Trama.getLenght Then Exit For
                                    Next

                                    testAsciiResponse = buffer
                                    testCharResponse = bufferTest

                                    ' A one-character buffer, such as a bare end code, is not
                                    ' treated as a reading.
                                    If buffer.Length > 1 Then ProcessWeight(buffer)

                                    If chkOnComResetFlag = True Then Exit While
                                    Threading.Thread.Sleep(speriod)
                                End While
                            Catch ex As Exception
                            Finally
                                ' Runs on every exit path so that the port is closed and the
                                ' disconnect is reported before the outer loop reconnects.
                                Try
                                    lastConectionStatus = False
                                    RS.Cerrar()
                                    bgwComEngine.ReportProgress(0)

                                Catch ex As Exception
                                End Try
                            End Try

                        ' Framed TCP polling: the same frame logic as the serial branch, but the
                        ' bytes come from a network stream with timeOut applied to both reads and
                        ' writes.
                        Case 0
                            Dim TnS As NetworkStream = Nothing
                            Dim TnC As TcpClient = Nothing
                            Try
                                TnC = New TcpClient
                                buffer = String.Empty
                                TnC.Connect(Eth.IP, Eth.Port)
                                lastConectionStatus = True
                                bgwComEngine.ReportProgress(0)
                                TnS = TnC.GetStream()
                                TnS.WriteTimeout = timeOut
                                TnS.ReadTimeout = timeOut
                                While tinyscaleStop = False
                                    If Not String.IsNullOrEmpty(CmdToSend) Then
                                        TnS.Write(Encoding.ASCII.GetBytes(CmdToSend), 0, Encoding.ASCII.GetBytes(CmdToSend).Length)
                                        CmdToSend = String.Empty
                                    End If

                                    If Not Trama.getAsk().Length < 1 Then TnS.Write(Encoding.ASCII.GetBytes(Trama.getAsk()), 0, Encoding.ASCII.GetBytes(Trama.getAsk()).Length)
                                    buffer = String.Empty
                                    testAsciiResponse = String.Empty
                                    testCharResponse = String.Empty

                                    Dim ReceiveBuff As Byte()
                                    Dim TestBuffer As String = String.Empty
                                    For indice = 0 To Trama.getLenght - 1
                                        ' A one-byte buffer makes each Read return a single
                                        ' character so that the end code can be checked after
                                        ' every byte.
                                        ReceiveBuff = New [Byte](0) {}

                                        Dim ReadBytes As Integer = TnS.Read(ReceiveBuff, 0, ReceiveBuff.Length)
                                        Dim bytesAsString As String = Encoding.ASCII.GetString(ReceiveBuff, 0, ReadBytes)
                                        ' A zero-byte read, which the stream returns when the peer
                                        ' closes, leaves the string empty; Substring then throws,
                                        ' the session ends and the outer loop reconnects.
                                        Dim incode = Asc(bytesAsString.Substring(0, 1))
                                        buffer &= Chr(incode)
                                        TestBuffer &= s261 & incode.ToString & s262
                                        If incode = Trama.getEndChr Then Exit For
                                        If buffer.Length >= Trama.getLenght Then Exit For
                                    Next

                                    testAsciiResponse = buffer
                                    testCharResponse = TestBuffer

                                    ' Unlike the serial branch, every buffer is passed on,
                                    ' including a short one; ProcessWeight applies the
                                    ' start-character check.
                                    ProcessWeight(buffer)
                                    If chkOnComResetFlag = True Then Exit While

                                    Threading.Thread.Sleep(speriod)
                                End While
                            Catch ex As Exception
                            Finally

                                ' Shutdown is attempted separately so that a socket that is
                                ' already closed still reaches Close and the status report.
                                Try
                                    Try
                                        TnC.Client.Shutdown(SocketShutdown.Both)
                                    Catch ex As Exception
                                    End Try
                                    TnC.Close()
                                    lastConectionStatus = False
                                    bgwComEngine.ReportProgress(0)
                                Catch ex As Exception
                                End Try
                                lastConectionStatus = False
                            End Try
                        ' Command-protocol TCP: each pass sends either one queued command or a
                        ' weight poll followed by an optional status poll, and every request is
                        ' framed with the device number, a checksum and s98.
                        Case 2
                            Try
                                TSrv2 = New TcpClient
                                TSrv2.ReceiveTimeout = timeOut
                                TSrv2.Connect(Eth.IP, Eth.Port)
                                lastConectionStatus = True
                                While tinyscaleStop = False
                                    ' Queued commands go before polling, so a long queue (for
                                    ' example a print job) delays weight updates until it is
                                    ' empty.
                                    If lstCmd2.Count > 0 Then
                                        sendQueuedCmd()
                                        Threading.Thread.Sleep(100)
                                    Else


                                        Dim CmD As String = s264 & flagId & s279
                                        ' A false result means the reported gross weight exceeded
                                        ' WMax; the session is closed and reopened.
                                        If fSendData_toTCS(1, CmD & fChkSum(CmD) & s98) = False Then Exit While

                                        ' The status poll is skipped while the net weight is below
                                        ' the minimum, unless a digital input is configured to be
                                        ' watched.
                                        If getMin() = False Or Entrada >= 0 Then
                                            CmD = s264 & flagId & s280
                                            fSendData_toTCS(2, CmD & fChkSum(CmD) & s98)
                                        End If
                                        If chkOnComResetFlag = True Then Exit While
                                        Threading.Thread.Sleep(speriod)
                                    End If
                                End While
                            Catch ex As Exception
                            End Try


                            Try

                                lastConectionStatus = False
                                TSrv2.Close()
                                bgwComEngine.ReportProgress(0)
                            Catch ex As Exception
                            End Try


                            ' A further pause after the TCP cleanup, added to the one at the end
                            ' of the outer loop.
                            Threading.Thread.Sleep(speriod)
                        ' Command-protocol serial: the same sequence as type 2, with a short pause
                        ' between the weight and status polls, and the over-range result ignored.
                        Case 3

                            Try
                                RS.setTimeOut(timeOut)
                                RS.Open()
                                lastConectionStatus = True
                                bgwComEngine.ReportProgress(0)


                                While tinyscaleStop = False
                                    If lstCmd2.Count > 0 Then
                                        sendQueuedCmd()
                                        Threading.Thread.Sleep(250)
                                    Else
                                        Dim CmD As String = s264 & flagId & s279

                                        fSendData_toTCS(1, CmD & fChkSum(CmD) & s98)
                                        If getMin() = False Or Entrada >= 0 Then
                                            Threading.Thread.Sleep(100)
                                            CmD = s264 & flagId & s280
                                            fSendData_toTCS(2, CmD & fChkSum(CmD) & s98)
                                        End If
                                        If chkOnComResetFlag = True Then Exit While

                                        Threading.Thread.Sleep(speriod)
                                    End If
                                End While

                            Catch exd As Exception
                            Finally
                                Try
                                    lastConectionStatus = False
                                    RS.Cerrar()
                                    bgwComEngine.ReportProgress(0)
                                Catch ex As Exception

                                End Try
                            End Try
                    End Select
                Catch ex As Exception
                End Try
                ' Delay between reconnection attempts; with speriod 500 a device that is
                ' unreachable is retried roughly twice a second, plus the connect timeout.
                Threading.Thread.Sleep(speriod)
            End While
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Parses one frame from the type 0/1 reader into stability, gross and net weight, zero state
    ''' and percent of capacity. A frame whose start character does not match is ignored, and the
    ''' stored values stay unchanged. The result is true unless an unexpected exception occurs.
    ''' </summary>
    Private Function ProcessWeight(c As String) As Boolean
        Try
            Dim fGetWeight As Boolean = False

            ' A start code or start position of 0 disables the start-character check; Mid uses
            ' 1-based positions.
            If Trama.getIniChr = 0 Or Trama.getIniChrPos = 0 Then
                fGetWeight = True
            Else
                If Chr(Trama.getIniChr) = Mid(c, Trama.getIniChrPos, 1) Then fGetWeight = True
            End If

            If fGetWeight = True Then
                Dim flagEST As Boolean = False


                ' Position 0 means every frame counts as stable; otherwise the frame is stable
                ' when its character at that position equals any of the configured stable
                ' characters.
                If Trama.getStbChrPos = 0 Then
                    flagEST = True
                Else
                    Dim chkstable As New List(Of String)
                    chkstable.AddRange(Trama.getStbChr().Select(Function(ch) CStr(ch)))
                    For Each s In chkstable
                        If Mid(c, Trama.getStbChrPos(), 1) = s Then flagEST = True
                    Next
                End If
                lastStable = flagEST

                Dim valAux As String = String.Empty

                ' Val reads the leading number and ignores spaces, so a weight field " 0012.5"
                ' gives 12.5; non-numeric text gives 0.
                valAux = Val(Mid(c.Replace(s208, s210), Trama.getPesoChrPos, Trama.getPesoLenght)).ToString.Replace(s208, s210)

                Try
                    lasteWc = Val(valAux)
                    ' Net weight is gross minus the tare set through setWeightTare.
                    lastWeight = lasteWc - lasteW
                Catch ex As Exception
                End Try
                ' The weight is reported when it changes, and otherwise once every ZeroW readings;
                ' with ZeroW 50 and speriod 500, an unchanged weight is still reported about every
                ' 25 seconds or more.
                ZeroWc -= 1
                If lasteWc <> lasteWChanged Or ZeroWc <= 0 Then
                    lasteWChanged = lasteWc
                    ZeroWc = ZeroW
                    bgwComEngine.ReportProgress(1)
                End If
                If lastWeight <= 0 Then
                    lastZeroState = True
                Else
                    lastZeroState = False
                End If
                Try
                    ' Gross as a percent of capacity, limited to 0 to 100: 1500 of 3000 gives 50,
                    ' and 4000 of 3000 gives 133, which is limited to 100.
                    lastPercent = CInt((lasteWc * 100) / WMax)
                    If lastPercent < 0 Then lastPercent = 0
                    If lastPercent > 100 Then lastPercent = 100
                    lastMinState = lastWeight <= lastWMin
                Catch ex As Exception
                    lastPercent = 0
                End Try
            End If
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Builds the two-hex-digit checksum of a command string; it returns Nothing if the text cannot
    ''' be split into valid pairs.
    ''' </summary>
    Private Function fChkSum(c As String) As String
        Try
            ' Both removed strings are excluded from the checksum, so callers may pass the command
            ' with or without them.
            c = c.Replace(s258, Nothing).Replace(s263, String.Empty)
            Dim fCks As String = Nothing
            Dim incb10 = 0
            ' Each two-character slice, prefixed with s268, is converted by Val and added to the
            ' total; an odd length makes the last Substring throw.
            For i = 0 To c.Length - 1 Step 2
                incb10 = CInt((incb10 + Val(s268 & c.Substring(i, 2))))
            Next
            ' The total is subtracted from Val(s256) and only the last two hex digits are kept, so
            ' a result wider than one byte is reduced to its low byte.
            fCks = Hex(Val(s256) - incb10).ToString.PadLeft(2, "0"c)
            Return (fCks.Substring(fCks.Length - 2))
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
#End Region


#Region "FUNCIONES ALL IN ONE"

    ''' <summary>
    ''' True whenever setDemoMode has changed the factor away from 1.
    ''' </summary>
    Public Function getDemoMode() As Boolean
        Return demomult <> 1
    End Function

    Public Property Rele As Integer
        Get
            Return ReleVal
        End Get
        Set(value As Integer)
            ReleVal = value
        End Set
    End Property

    Public Property Placa As Integer
        Get
            Return placaVal
        End Get
        Set(value As Integer)
            placaVal = value
        End Set
    End Property

    Public Property ReleMode As Integer
        Get
            Return RMode
        End Get
        Set(value As Integer)
            RMode = value
        End Set
    End Property

    ''' <summary>
    ''' Below zero turns off input decoding in the status reply; 0 to 3 selects the input whose
    ''' rising edge sets Block.
    ''' </summary>
    Public Property Entrada As Integer
        Get
            Return Entra
        End Get
        Set(value As Integer)
            Entra = value
        End Set
    End Property

    Public Property Desbloquear As Integer
        Get
            Return desbl
        End Get
        Set(value As Integer)
            desbl = value
        End Set
    End Property

    Public Property Block As Boolean
        Get
            Return BlockVal
        End Get
        Set(value As Boolean)
            BlockVal = value
        End Set
    End Property

    ''' <summary>
    ''' Returns 0 when the device has no counter, so callers do not depend on a stale value.
    ''' </summary>
    Public Function getLastNumMenHomo() As Integer
        Try
            If tieneContadorMH Then
                Return lastNumMenHomo
            Else
                Return 0
            End If
        Catch ex As Exception
            Return 0
        End Try
    End Function
    Public Sub setNumMenHomo(snum As Integer)
        lastNumMenHomo = snum
    End Sub
    ''' <summary>
    ''' Sends one command and interprets the reply according to cmdId: 1 weight, 2 status bits, 3
    ''' card, 4 accumulation, 5 counter, 6 product, 7 sub-status; 99 sends without interpreting.
    ''' Communication errors are not caught here, so they end the worker session. The result is
    ''' false only for over-range weight or an unsupported type.
    ''' </summary>
    Private Function fSendData_toTCS(cmd As Integer, data As String) As Boolean

        Dim cmdRecive As String = String.Empty
        Select Case tipoBascula
            Case 2
                SendBuf2 = Encoding.ASCII.GetBytes(data)
                TnS = TSrv2.GetStream()
                TnS.Write(SendBuf2, 0, SendBuf2.Length)
                ' New [Byte](1024) creates 1025 bytes; a single Read is taken as the whole reply.
                ReadBuf2 = New [Byte](1024) {}
                Dim bytesread As Integer = TnS.Read(ReadBuf2, 0, ReadBuf2.Length)
                Dim reply As String = Encoding.ASCII.GetString(ReadBuf2, 0, bytesread)
                cmdRecive = Encoding.ASCII.GetString(ReadBuf2, 0, bytesread).ToString
            ' The serial reply is read until a carriage return (13) or until 1025 characters,
            ' whichever comes first.
            Case 3
                RS.CleanBuffer()

                If Not data.Length < 1 Then RS.Write(data)
                cmdRecive = String.Empty
                testAsciiResponse = String.Empty
                testCharResponse = String.Empty

                Dim bufferTest As String = String.Empty
                Dim index As Integer = 0
                Do
                    Dim inread = RS.ReadChar
                    cmdRecive &= Chr(inread)
                    bufferTest &= s259 & inread.ToString & s260
                    If inread = 13 Then Exit Do
                    index += 1
                    If index > 1024 Then Exit Do
                Loop

                testAsciiResponse = cmdRecive
                testCharResponse = bufferTest
            ' Types other than 2 and 3 send nothing.
            Case Else
                Return False
        End Select
        Dim sCmd As String = cmdRecive

        Select Case cmd
            Case 1
                ' Reply characters 8 to 15 (zero-based index 7) hold the weight as eight hex
                ' digits; "000005DC" gives 1500.
                Dim lastWeightAUX As Double = Convert.ToInt32(sCmd.Substring(7, 8).ToString(), 16)
                ' Over capacity, both gross and net are set to -88888 and reported once, and the
                ' false result makes the TCP loop reconnect.
                If lastWeightAUX > WMax Then
                    lastWeight = -88888
                    lasteWc = -88888
                    bgwComEngine.ReportProgress(1)
                    Return False
                End If
                lasteWc = lastWeightAUX
                lastWeight = lasteWc - lasteW
                ZeroWc -= 1
                If lasteWc <> lasteWChanged Or ZeroWc <= 0 Then
                    lasteWChanged = lasteWc
                    ZeroWc = ZeroW
                    bgwComEngine.ReportProgress(1)
                End If

            ' Decodes the status reply: one status byte, written as decimal digits, and one input
            ' byte whose two digits are reversed before conversion.
            Case 2
                ' Convert.ToInt32 without a base reads the text as decimal, so "37" becomes 37,
                ' binary "00100101".
                Dim s As Integer = Convert.ToInt32(sCmd.Substring(7, 2)) 'data1
                Dim w As Integer = Convert.ToInt32(StrReverse(sCmd.Substring(9, 2))) 'data2

                ' Index 0 of the padded string is the most significant bit; in "00100101", index 2
                ' (value 32) is '1' and index 5 (value 4) is '1'.
                Dim s_BIN As String = Convert.ToString(s, 2).PadLeft(8, "0"c)
                Dim w_BIN As String = Convert.ToString(w, 2).PadLeft(8, "0"c)
                Dim B_String As String = s_BIN
                bitEstable = B_String.ElementAt(2)
                bit3 = B_String.ElementAt(3)
                bitTarjeta = B_String.ElementAt(5)
                bit7 = B_String.ElementAt(7)
                bit6 = B_String.ElementAt(6)
                bit0 = B_String.ElementAt(0)
                B_String = Nothing
                ' Input x is the x-th bit from the right; only a change to on for the configured
                ' input sets BlockVal, so holding the input on does not set it again.
                If Not Entra < 0 Then
                    For x = 0 To 3
                        inp(x) = w_BIN.ElementAt(w_BIN.Length - x - 1) = s6
                        If Not inp(x) = inpOld(x) Then
                            If inp(x) = True Then
                                If Entra = x Then BlockVal = True
                            End If
                            inpOld(x) = inp(x)
                        End If
                    Next
                End If
                lastStable = bitEstable.Contains(s6)
                If bitTarjeta = s6 Then cardEntered = cardEntered
                ' When stable with a card present, a card read is queued (and a product read in
                ' wristband mode); its reply arrives as cmdId 3 and later 6.
                If bitEstable = s6 And bitTarjeta = s6 Then
                    queueCmd(3, s285)
                    If modoPulseras Then
                        queueCmd(6, s286)
                    End If
                Else
                    cardEntered = String.Empty
                    ' Stable with the card bit equal to s1 in wristband mode queues a sub-status
                    ' request whose reply is handled as cmdId 7.
                    If bitEstable = s6 And bitTarjeta = s1 And modoPulseras Then
                        queueCmd(7, s287)
                    End If
                End If
            ' Characters from index 7 to 30 are read as 12 hex pairs, each turned into one
            ' character, which gives a 12-character card text that is then reported through
            ' ReportProgress(2).
            Case 3
                Dim uno As String = sCmd.Substring(7, 24).ToString()

                Dim shex As String = String.Empty

                For i = 0 To uno.Length - 1 Step 2
                    shex &= ChrW(CInt(s268 & uno.Substring(i, 2)))
                Next

                cardEntered = shex
                AutoName_ = cardEntered
                bgwComEngine.ReportProgress(2)

            ' Setting a non-negative value here releases the wait loop in Pesar or PesarFromCHAT.
            Case 4
                lasteeW = Convert.ToInt32(sCmd.Substring(7, 8).ToString(), 16)
            ' The stored counter is one more than the value read, so it refers to the next
            ' transaction.
            Case 5
                lastNumMenHomo = Convert.ToInt32(sCmd.Substring(7, 8).ToString(), 16)
                lastNumMenHomo += 1
            ' The product code is read as eight hex digits and reported through ReportProgress(3).
            Case 6
                Dim sprod As String = sCmd.Substring(7, 8).ToString()
                lastCodePLU = Convert.ToInt32(sprod.ToString(), 16)
                lastPLUa = lastCodePLU
                bgwComEngine.ReportProgress(3)
            ' A sub-status of 5 queues the product read, as for a stable card in wristband mode.
            Case 7
                Dim sprod As Integer = Convert.ToInt32(sCmd.Substring(7, 2).ToString(), 16)
                If sprod = 5 Then
                    queueCmd(6, s286)
                End If
        End Select
        Return True
    End Function
    ''' <summary>
    ''' Zero key for types 3, 4 and 5 only; for type 3 the command waits in the queue until the
    ''' worker sends it.
    ''' </summary>
    Public Sub setTecla()
        Try
            Select Case tipoBascula
                Case 3
                    queueCmd(99, s12)
                Case 4
                    ComEngine.setWZero()
                Case 5
                    ComEngine2.setFuncionTeclaZero()
            End Select


        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Types 0 and 1 send the first configured user command, if one exists; types 2 and 3 queue a
    ''' command for the device.
    ''' </summary>
    Public Sub SetTeclaCero()
        Try

            Select Case tipoBascula
                Case 4
                    ComEngine.setWZero()
                Case 5
                    ComEngine2.setFuncionTeclaZero()
                Case Else
                    If tipoBascula < 2 Then
                        If listCmdValue.Count > 0 Then setCmd(0)
                    Else
                        queueCmd(99, s12)
                    End If
            End Select

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Asks the device to accumulate the current weight and waits for the result in lasteeW. For
    ''' the queued types, after accumulating it updates the counter and sends the weight difference
    ''' from speso1p. It returns -1 on timeout or when weighing is not supported, and type 5 returns
    ''' -1 at once.
    ''' </summary>
    Public Function Pesar(speso1p As Integer) As Double
        Try

            Select Case tipoBascula
                Case 4
                    ' The engine event sets lasteeW; the loop waits up to 100 × 200 ms, about 20
                    ' seconds.
                    lasteeW = -1
                    ComEngine.setMAccumPLUWeighing(s797, 0, 0, True)
                    Dim cont42 As Integer = 0
                    While lasteeW < 0
                        Threading.Thread.Sleep(200)
                        cont42 += 1
                        If cont42 > 100 Then
                            Return -1
                        End If
                    End While
                    ComEngine.setFClearDisplay()
                    Return lasteeW
                Case 5
                    lasteeW = -1
                    ComEngine2.setFunctionAcumular()
                    Return -1
                Case Else
                    ' A global weighing mode below 2, or a framed-reader type, returns -1 without
                    ' sending anything.
                    If modGlobal.Config.ModoPesaje < 2 Then Return -1
                    If tipoBascula < 2 Then Return -1
                    lasteeW = -1
                    ' The worker must be running for the queued command to be sent; without it the
                    ' loop waits about 10 seconds (100 × 100 ms) and returns -1.
                    queueCmd(4, s265)
                    Dim cont42 As Integer = 0
                    While lasteeW < 0
                        Threading.Thread.Sleep(100)
                        cont42 += 1
                        If cont42 > 100 Then
                            Return -1
                        End If
                    End While
                    If tieneContadorMH Then
                        queueCmd(5, s266)
                        Threading.Thread.Sleep(500)
                    End If
                    If speso1p = 0 Then
                        queueCmd(99, s281)
                    Else
                        ' The difference is sent as eight hex digits: lasteeW 1500 and speso1p
                        ' 1000 give 500, which is sent as "000001F4".
                        Dim asb = Math.Abs(lasteeW - speso1p)
                        queueCmd(99, s267 & Hex(asb).PadLeft(8, "0"c))
                        queueCmd(99, s282)
                    End If
                    If tieneContadorMH Then
                        queueCmd(99, s283)
                        Threading.Thread.Sleep(500)
                    End If
            End Select
        Catch ex As Exception
        End Try
        Return lasteeW
    End Function
    ''' <summary>
    ''' Accumulates without waiting for the weight, except on devices with a counter, and returns
    ''' the next transaction number from getLastNumMenHomo (0 without a counter, -1 on timeout or
    ''' for type 5).
    ''' </summary>
    Public Function PesarFromCHAT() As Integer
        Try

            Select Case tipoBascula
                Case 4
                    lasteeW = -1
                    ComEngine.setMPLUWeighing(s797, 1, 0, False)
                    ComEngine.setMAccumTransaction()
                    Dim cont42 As Integer = 0
                    While lasteeW < 0
                        Threading.Thread.Sleep(100)
                        cont42 += 1
                        If cont42 > 100 Then
                            Return -1
                        End If
                    End While
                    ComEngine.setFClearDisplay()
                Case 5
                    lasteeW = -1
                    ComEngine2.setFunctionAcumular()
                    Return -1
                Case Else
                    ' Returns 0 instead of -1 when weighing is not supported, so callers can tell
                    ' this apart from a timeout.
                    If modGlobal.Config.ModoPesaje < 2 Then Return 0
                    If tipoBascula < 2 Then Return 0
                    lasteeW = -1
                    queueCmd(4, s265)
                    If tieneContadorMH Then
                        queueCmd(5, s266)
                        Dim cont42 As Integer = 0
                        While lasteeW < 0
                            Threading.Thread.Sleep(100)
                            cont42 += 1
                            If cont42 > 100 Then
                                Return -1
                            End If
                        End While
                    End If
                    queueCmd(99, s282)
                    If tieneContadorMH Then queueCmd(99, s283)
            End Select
        Catch ex As Exception

        End Try
        Return getLastNumMenHomo()
    End Function
    ''' <summary>
    ''' Sends the invalid-card notice to queue-based devices; types 0, 1 and 4 do nothing.
    ''' </summary>
    Public Sub TarjetaNoValida()
        Try
            Select Case tipoBascula
                Case 4
                    Return
                Case Else
                    If tipoBascula < 2 Then Return
                    queueCmd(99, s270)
                    Return
            End Select
        Catch ex As Exception
        End Try
    End Sub
    Public Function isMenHomo() As Boolean
        Return tieneContadorMH
    End Function
    Public Sub CodigoNoValido()
        queueCmd(99, s271)
    End Sub
    ''' <summary>
    ''' Every path returns the wristband setting, which is false for types 4 and 5.
    ''' </summary>
    Public Function needCodCode() As Boolean
        Try
            If tipoBascula = 2 Or 3 Then
                Return modoPulseras
            End If
            Return modoPulseras
        Catch ex As Exception
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Queues a full print job once per configured automatic copy. The sleeps between groups give
    ''' the worker time to send each group before the next one is added; the call blocks the caller
    ''' for several seconds per copy. Types 0, 1, 4 and 5 print nothing here.
    ''' </summary>
    Public Sub docPrint()
        Try

            Select Case tipoBascula
                Case 4
                Case 5
                Case Else
                    If tipoBascula < 2 Then Return
                    For IT = 0 To Printer.autoCopies - 1
                        setDisplayMessage(s272, 5)
                        Threading.Thread.Sleep(1000)
                        queueCmd(99, s2)
                        Threading.Thread.Sleep(1500)
                        queueCmd(99, s3)
                        Threading.Thread.Sleep(1500)
                        ' The lines are the hex-encoded commands built by cPrinter.docAddLine
                        ' since the last docNew.
                        For Each line In Printer.docGet()
                            queueCmd(99, line)
                        Next
                        Threading.Thread.Sleep(2000)
                        queueCmd(99, s4)
                        Threading.Thread.Sleep(1500)
                        queueCmd(99, s270)
                    Next
                    Threading.Thread.Sleep(2000)
                    setDisplayMessage(s273, 5)
            End Select
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Hex digits padded on the left; 500 with width 4 gives "01F4".
    ''' </summary>
    Private Function getHEX(c As Integer, d As Integer) As String
        Return Hex(c).PadLeft(d, "0"c)
    End Function
    ''' <summary>
    ''' Queues the same two commands that start each copy in docPrint.
    ''' </summary>
    Public Sub setBorrarBuffer()
        queueCmd(99, s2)
        queueCmd(99, s3)
    End Sub
    ''' <summary>
    ''' Locked because callers add from their own thread while the worker removes items.
    ''' </summary>
    Private Sub queueCmd(cmdId As Integer, value As String)
        SyncLock lstCmd2
            lstCmd2.Add(New cCmd(cmdId, value))
        End SyncLock
    End Sub
    ''' <summary>
    ''' Sends the oldest queued command, then takes it off the queue.
    ''' </summary>
    Private Sub sendQueuedCmd()
        Dim qc As cCmd
        SyncLock lstCmd2
            qc = lstCmd2.ElementAt(0)
        End SyncLock
        ' Only the worker removes items, so the head read under the first lock is still the head
        ' when it is removed. If sending throws, the removal is skipped and the same command is
        ' sent again after reconnecting.
        fSendData_toTCS(qc.cmdId, qc.value & fChkSum(qc.value.Replace(s263, String.Empty)) & s98)
        SyncLock lstCmd2
            lstCmd2.RemoveAt(0)
        End SyncLock
    End Sub
    ''' <summary>
    ''' For queue-based devices this queues a duration command followed by the text; the message
    ''' only appears once the worker has sent both.
    ''' </summary>
    Public Sub setDisplayMessage(smessage As String, sTimeSeg As Byte)
        Select Case tipoBascula
            Case 4
                ComEngine.setFWriteDisplay(smessage, s274)
            Case 5
                ComEngine2.setPrecioDescriptivo(1, smessage, 2, False, 1)
            Case Else
                If tipoBascula < 2 Then Return
                ' The time is given in hundredths of a second: 5 seconds becomes 500, sent as
                ' "01F4".
                Dim t As String = getHEX(sTimeSeg * 100, 4)
                queueCmd(99, s275 & t)
                queueCmd(99, s276 & getHEX(smessage, 7) & s277)
        End Select
    End Sub
    ''' <summary>
    ''' Fits the text to exactly CantChr characters by padding on the left and cutting on the right,
    ''' so "AB" with 7 becomes five spaces plus "AB", then encodes each character with format s278.
    ''' </summary>
    Private Function getHEX(c As String, CantChr As Integer) As String
        Try


            Dim cmd As String = String.Empty
            c = c.PadLeft(CantChr, " "c)
            Dim ccs As String = c.Substring(0, CantChr)
            Dim bf As String = String.Empty

            For i = 0 To ccs.Length - 1
                bf &= Asc(ccs.Substring(i, 1)).ToString(s278).ToUpper
            Next
            Return (bf)
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Encodes the whole text character by character with the same format as getHEX, without
    ''' padding or cutting.
    ''' </summary>
    Public Function converTEXT_To_HEX(stext As String) As String

        Try
            Dim retorno As String = String.Empty
            Dim switextoADD As String = stext
            Dim bf As String = String.Empty

            For i = 0 To switextoADD.Length - 1
                bf &= Asc(switextoADD.Substring(i, 1)).ToString(s278).ToUpper
            Next
            Return (bf)
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Turns comma-separated decimal codes into characters: "48,49" gives "01"; any piece that is
    ''' not an integer makes the whole result empty.
    ''' </summary>
    Private Function ConvertTEXT_To_chr(c As String) As String
        Try
            Dim r As String = String.Empty
            Try
                Dim dicet = c.Split(",")
                For Each s In dicet
                    r &= ChrW(Integer.Parse(s))
                Next
            Catch
                r = String.Empty
            End Try
            Return (r)
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function
    Public Function getCmdNames() As List(Of String)
        Return listCmdName
    End Function
    Public Function getCmdValues() As List(Of String)
        Return listCmdValue
    End Function
    ''' <summary>
    ''' Selects a user command by index for the next type 0/1 poll and returns its name; an index
    ''' out of range clears the pending command and returns an empty string.
    ''' </summary>
    Public Function setCmd(sindex As Object) As String
        Try
            CmdToSend = getCmdValues()(sindex)
            Return listCmdName(sindex)
        Catch ex As Exception
            CmdToSend = String.Empty
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Raised by the BackgroundWorker on the thread that started it when that thread has a
    ''' synchronization context, so these events normally reach the caller on that thread; the code
    ''' chooses which value to publish.
    ''' </summary>
    Private Sub bgwComEngine_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwComEngine.ProgressChanged
        Try
            Select Case e.ProgressPercentage
                Case 0
                    RaiseEvent onConectionStatusChange(lastConectionStatus)
                Case 1
                    RaiseEvent onWRecived(lastWeight)
                Case 2
                    ' A card text that starts and ends with s23 is not published.
                    If cardEntered.ElementAt(0) = s23 Then
                        If cardEntered.ElementAt(cardEntered.Length - 1) = s23 Then Return
                    End If
                    RaiseEvent onCardReaded(cardEntered)
                Case 3
                    RaiseEvent onProdReaded(lastCodePLU)
                Case 4
                    RaiseEvent onInputPushed(e.UserState)
            End Select
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' docEnd on the printer raises this event, so docPrint runs on whatever thread called docEnd
    ''' and blocks it during the sleeps.
    ''' </summary>
    Private Sub Printer_needToPrint() Handles Printer.needToPrint
        docPrint()
    End Sub

    ''' <summary>
    ''' Queues the same card read that a stable card status triggers.
    ''' </summary>
    Public Sub pillarTarjeta()
        queueCmd(3, s285)

    End Sub

    ''' <summary>
    ''' Maps the type 4 engine's accumulation result onto the shared fields: transaction number,
    ''' gross (net plus tare), net, stability, and lasteeW to release Pesar. It then applies the
    ''' same change or keep-alive reporting, zero state and percent rules as ProcessWeight.
    ''' </summary>
    Private Sub ComEngine_onAcumulativeResponse(Int As Integer, E As epelsaOpenScale.CumulativeResponse) Handles ComEngine.onAcumulativeResponse
        Try
            Try
                lastNumMenHomo = CInt(E.Transaction)

                ' Shows s284 followed by the transaction number on the device display.
                ComEngine.setFWriteDisplay(s284 & lastNumMenHomo.ToString, String.Empty)

            Catch ex As Exception
            End Try
            lasteWc = E.Wnet + E.Wtare
            lastWeight = E.Wnet
            lastStable = E.StableLed
            lasteeW = lasteWc
            ZeroWc -= 1
            If lasteWc <> lasteWChanged Or ZeroWc <= 0 Then
                lasteWChanged = lasteWc
                ZeroWc = ZeroW
                bgwComEngine.ReportProgress(1)
            End If
            If lastWeight <= 0 Then
                lastZeroState = True
            Else
                lastZeroState = False
            End If
            Try
                lastPercent = CInt((lasteWc * 100) / WMax)
                If lastPercent < 0 Then lastPercent = 0
                If lastPercent > 100 Then lastPercent = 100
                lastMinState = lastWeight <= lastWMin
            Catch ex As Exception
                lastPercent = 0
            End Try
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Forwards the status at once; after connecting it resets the engine's button layout and
    ''' clears its display.
    ''' </summary>
    Private Sub ComEngine_onConectionStatusChange(status As Boolean) Handles ComEngine.onConectionStatusChange
        RaiseEvent onConectionStatusChange(status)
        If status = True Then
            ComEngine.setFPositionButton()
            ComEngine.setFClearDisplay()
        End If
    End Sub

    Private Sub ComEngine_onGenericResponse(Int As Integer, E As epelsaOpenScale.GenericResponse) Handles ComEngine.onGenericResponse
    End Sub

    ''' <summary>
    ''' Publishes the weight directly on the thread that raised the engine event, without going
    ''' through the worker.
    ''' </summary>
    Private Sub ComEngine_onNOIMLwChanged(E As epelsaOpenScale.noOIMLw) Handles ComEngine.onNOIMLwChanged
        lastWeight = E.Peso
        RaiseEvent onWRecived(lastWeight)
    End Sub

#End Region

    ''' <summary>
    ''' Frame description for types 0 and 1: length, end code, start code and position, weight
    ''' position and length, stable characters and position, request text, and decimals; positions
    ''' are 1-based.
    ''' </summary>
    Public Class cTrama
        Dim lenght As Integer
        Dim endChr As Integer
        Dim iniChr As Integer
        Dim iniChrPos As Integer
        Dim pesoChrPos As Integer
        Dim pesoLenght As Integer
        Dim peticion As String
        Dim stbChr As String
        Dim stbChrPos As Integer
        Dim ndeci As Integer

        Public Sub setLenght(value As Integer)
            lenght = value
        End Sub
        Public Sub setEndChr(value As Integer)
            endChr = value
        End Sub
        Public Sub setIniChr(value As Integer, pos As Integer)
            iniChr = value
            iniChrPos = pos
        End Sub
        Public Sub setPeso(chrini As Integer, slenght As Integer)
            pesoChrPos = chrini
            pesoLenght = slenght
        End Sub
        Public Sub setPeticion(value As String)
            peticion = value
        End Sub
        ''' <summary>
        ''' The position arrives as text and is converted with CInt.
        ''' </summary>
        Public Sub setEstableChr(value As String, pos As String)
            stbChr = value
            stbChrPos = CInt(pos)
        End Sub
        Public Sub setNdeci(value As Integer)
            ndeci = value
        End Sub
        Public Function getLenght() As Integer
            Return lenght
        End Function
        Public Function getEndChr() As Integer
            Return endChr
        End Function
        Public Function getIniChr() As Integer
            Return iniChr
        End Function
        Public Function getIniChrPos() As Integer
            Return iniChrPos
        End Function
        Public Function getPesoChrPos() As Integer
            Return pesoChrPos
        End Function
        Public Function getPesoLenght() As Integer
            Return pesoLenght
        End Function
        ''' <summary>
        ''' getAsk and getPeticion return the same request text.
        ''' </summary>
        Public Function getAsk() As String
            Return peticion
        End Function
        Public Function getStbChr() As String
            Return stbChr
        End Function
        Public Function getStbChrPos() As Integer
            Return stbChrPos
        End Function
        Public Function getPeticion() As String
            Return peticion
        End Function
        Public Function getNdeci() As Integer
            Return ndeci
        End Function
    End Class

    ''' <summary>
    ''' Wraps a SerialPort; the integer setters translate configuration indexes into enum values and
    ''' reject values outside their range.
    ''' </summary>
    Public Class cRs
        Public puertors As New SerialPort

        Public Sub setPortNombre(value As String)
            Try
                puertors.PortName = value
            Catch ex As Exception
            End Try
        End Sub
        Public Sub setBaudRate(value As Integer)
            puertors.BaudRate = value
        End Sub
        ''' <summary>
        ''' Index order: 0 None, 1 Odd, 2 Even, 3 Mark, 4 Space.
        ''' </summary>
        Public Sub setParity(value As Integer)
            If value > 4 Or value < 0 Then Throw New Exception(s289)
            Dim lst As New List(Of Parity)
            lst.Clear()
            lst.Add(Parity.None)
            lst.Add(Parity.Odd)
            lst.Add(Parity.Even)
            lst.Add(Parity.Mark)
            lst.Add(Parity.Space)
            puertors.Parity = lst(value)
        End Sub
        Public Sub setParity(value As Parity)
            puertors.Parity = value
        End Sub
        ''' <summary>
        ''' Only 7 or 8 data bits are accepted.
        ''' </summary>
        Public Sub setDataBits(value As Integer)
            If value = 7 Or value = 8 Then
                puertors.DataBits = value
            Else
                Throw New ArgumentException(s290)
            End If
        End Sub
        ''' <summary>
        ''' Index order: 0 None, 1 One, 2 Two, 3 OnePointFive.
        ''' </summary>
        Public Sub setStopBits(value As Integer)
            If value > 4 Or value < 0 Then Throw New Exception(s289)
            Dim lst As New List(Of StopBits)
            With lst
                .Clear()
                .Add(StopBits.None)
                .Add(StopBits.One)
                .Add(StopBits.Two)
                .Add(StopBits.OnePointFive)
            End With
            puertors.StopBits = lst(value)
        End Sub
        Public Sub setStopBits(value As StopBits)
            puertors.StopBits = value
        End Sub
        ''' <summary>
        ''' Index order: 0 None, 1 XOnXOff, 2 RequestToSend, 3 RequestToSendXOnXOff.
        ''' </summary>
        Public Sub setHandShake(value As Integer)
            If value < 0 Or value > 3 Then Throw New Exception(s291)
            Dim lst As New List(Of Handshake)
            With lst
                .Clear()
                .Add(Handshake.None)
                .Add(Handshake.XOnXOff)
                .Add(Handshake.RequestToSend)
                .Add(Handshake.RequestToSendXOnXOff)
            End With
            puertors.Handshake = lst(value)
        End Sub
        Public Sub setHandShake(value As Handshake)
            puertors.Handshake = value
        End Sub
        ''' <summary>
        ''' Applies the settings in the same order loadScaleFromFile reads them, so an invalid index
        ''' throws before the later settings are applied.
        ''' </summary>
        Public Sub setPort(sname As String, sbaudrate As Integer, sparity As Integer, sdatabits As Integer, sstopbit As Integer, shandshake As Integer)
            setPortNombre(sname)
            setBaudRate(sbaudrate)
            setParity(sparity)
            setDataBits(sdatabits)
            setStopBits(sstopbit)
            setHandShake(shandshake)
        End Sub
        Public Sub setPort(sname As String, sbaudrate As Integer, sparity As Parity, sdatabits As Integer, sstopbit As StopBits, shandshake As Handshake)
            setPortNombre(sname)
            setBaudRate(sbaudrate)
            setParity(sparity)
            setDataBits(sdatabits)
            setStopBits(sstopbit)
            setHandShake(shandshake)
        End Sub
        ''' <summary>
        ''' One value sets both read and write timeouts in milliseconds; a ReadChar that waits
        ''' longer throws TimeoutException, which ends the worker session.
        ''' </summary>
        Public Sub setTimeOut(value As Integer)
            puertors.WriteTimeout = value
            puertors.ReadTimeout = value
        End Sub
        Public Function getPortNamesList() As List(Of String)
            Dim lst As New List(Of String)
            lst.Clear()
            For Each sp As String In My.Computer.Ports.SerialPortNames
                lst.Add(sp)
            Next
            Return lst
        End Function
        Public Function getBautrateList() As List(Of String)
            Dim lst As New List(Of String)
            With lst
                .Clear()
                .Add(s292)
                .Add(s293)
                .Add(s294)
                .Add(s295)
            End With
            Return lst
        End Function
        Public Function getParityList() As List(Of String)
            Dim lst As New List(Of String)
            With lst
                .Clear()
                .Add(Parity.None.ToString())
                .Add(Parity.Odd.ToString())
                .Add(Parity.Even.ToString())
                .Add(Parity.Mark.ToString())
                .Add(Parity.Space.ToString())
            End With
            Return lst
        End Function
        Public Function getDataBitsList() As List(Of String)
            Dim lst As New List(Of String)
            With lst
                .Clear()
                .Add(s296)
                .Add(s297)
            End With
            Return lst
        End Function
        Public Function getStopBitsList() As List(Of String)
            Dim lst As New List(Of String)
            With lst
                .Clear()
                .Add(StopBits.None.ToString())
                .Add(StopBits.One.ToString())
                .Add(StopBits.Two.ToString())
                .Add(StopBits.OnePointFive.ToString())
            End With
            Return lst
        End Function
        Public Function getHandShakeList() As List(Of String)
            Dim lst As New List(Of String)
            With lst
                .Clear()
                .Clear()
                .Add(Handshake.None.ToString())
                .Add(Handshake.XOnXOff.ToString())
                .Add(Handshake.RequestToSend.ToString())
                .Add(Handshake.RequestToSendXOnXOff.ToString())
            End With
            Return lst
        End Function
        Public Sub Open()
            puertors.Open()
        End Sub
        ''' <summary>
        ''' Discards unread input and unsent output so that the next reply matches the next request.
        ''' </summary>
        Public Sub CleanBuffer()
            puertors.DiscardInBuffer()
            puertors.DiscardOutBuffer()
        End Sub
        Public Sub Write(s As String)
            puertors.Write(s)
        End Sub
        ''' <summary>
        ''' Blocks until one character arrives or the read timeout expires.
        ''' </summary>
        Public Function ReadChar() As Integer
            Return puertors.ReadChar()
        End Function
        Public Sub Cerrar()
            puertors.Close()
        End Sub
    End Class

    ''' <summary>
    ''' The port is kept as text and converted to a number when it is passed to TcpClient.Connect.
    ''' </summary>
    Public Class cEth
        Dim mIP As String
        Dim mPort As String

        Public Property IP As String
            Get
                Return mIP
            End Get
            Set(value As String)
                mIP = value
            End Set
        End Property
        Public Property Port As String
            Get
                Return mPort
            End Get
            Set(value As String)
                mPort = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Printer settings loaded from the configuration file, plus the list of encoded lines for the
    ''' next automatic print.
    ''' </summary>
    Public Class cPrinter
        Dim mAutoName As String
        Dim mAutoCopies As Integer
        Dim mManualName As String
        Dim mManualCopies As Integer
        Dim mManualFormat As String
        Dim mManualSelection As Boolean
        Dim mManualShow As Boolean
        Dim mAutoFormat As String
        Dim mP1print As Boolean
        Dim mP1manualprintformat As String
        Dim mP1autoprintformat As String
        Dim mUseSystemPrinter As Boolean
        Dim doc As New List(Of String)

        Public Property manualShow As Boolean
            Get
                Return mManualShow
            End Get
            Set(value As Boolean)
                mManualShow = value
            End Set
        End Property
        Public Property manualSelection As Boolean
            Get
                Return mManualSelection
            End Get
            Set(value As Boolean)
                mManualSelection = value
            End Set
        End Property
        Public Property manualCopies As Integer
            Get
                Return mManualCopies
            End Get
            Set(value As Integer)
                mManualCopies = value
            End Set
        End Property
        Public Property manualName As String
            Get
                Return mManualName
            End Get
            Set(value As String)
                mManualName = value
            End Set
        End Property
        Public Property autoName As String
            Get
                Return mAutoName
            End Get
            Set(value As String)
                mAutoName = value
            End Set
        End Property
        Public Property autoCopies As Integer
            Get
                Return mAutoCopies
            End Get
            Set(value As Integer)
                mAutoCopies = value
            End Set
        End Property
        Public Property manualFormat As String
            Get
                Return mManualFormat
            End Get
            Set(value As String)
                mManualFormat = value
            End Set
        End Property
        Public Property autoFormat As String
            Get
                Return mAutoFormat
            End Get
            Set(value As String)
                mAutoFormat = value
            End Set
        End Property
        Public Property P1print As Boolean
            Get
                Return mP1print
            End Get
            Set(value As Boolean)
                mP1print = value
            End Set
        End Property
        Public Property P1manualprintformat As String
            Get
                Return mP1manualprintformat
            End Get
            Set(value As String)
                mP1manualprintformat = value
            End Set
        End Property
        Public Property P1autoprintformat As String
            Get
                Return mP1autoprintformat
            End Get
            Set(value As String)
                mP1autoprintformat = value
            End Set
        End Property
        Public Property UseSystemPrinter As Boolean
            Get
                Return mUseSystemPrinter
            End Get
            Set(value As Boolean)
                mUseSystemPrinter = value
            End Set
        End Property

        Public Function docGet() As List(Of String)
            Return doc
        End Function
        ''' <summary>
        ''' Starts a new document; lines already handed out by docGet stay in the old list.
        ''' </summary>
        Public Sub docNew()
            doc = New List(Of String)
        End Sub
        ''' <summary>
        ''' Pads the line to 38 characters (longer lines are kept whole), encodes it, and prefixes
        ''' it with the command for the chosen size; a size other than 0 to 2 adds nothing.
        ''' </summary>
        Public Sub docAddLine(sline As String, stam As Integer)
            Select Case stam
                Case 0
                    doc.Add(s298 & toHex(sline.PadRight(38, " "c)))
                Case 1
                    doc.Add(s299 & toHex(sline.PadRight(38, " "c)))
                Case 2
                    doc.Add(s300 & toHex(sline.PadRight(38, " "c)))
            End Select
        End Sub
        ''' <summary>
        ''' Encodes each character's code with format s278 in upper case, the same encoding as
        ''' getHEX.
        ''' </summary>
        Private Function toHex(c As String) As String
            Dim retorno As String = String.Empty
            Dim txt As String = c
            Dim bf As String = String.Empty
            For i = 0 To txt.Length - 1
                bf &= Asc(txt.Substring(i, 1)).ToString(s278).ToUpper
            Next
            Return bf
        End Function

        Public Event needToPrint()

        ''' <summary>
        ''' Raising needToPrint makes the owning scale send the document through docPrint.
        ''' </summary>
        Public Sub docEnd()
            RaiseEvent needToPrint()
        End Sub
    End Class
End Class
