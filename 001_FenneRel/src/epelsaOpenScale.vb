' Drives a scale over TCP from a BackgroundWorker. Connection settings come from a key=value file,
' and the public set* methods queue command strings that the worker sends one at a time. Each
' reply is parsed into a GenericResponse or CumulativeResponse and surfaced as an event. When the
' queue is empty, the worker sends one keep-alive and then repeated status requests, whose replies
' become noOIMLw readings. Results cross from the worker to callers only through ReportProgress:
' 100 carries connection status, 0 a status reading, and any other value the command id.
' _ComsQueue and _cancel are the state shared between caller threads and the worker.
Imports System.Net, System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports System.ComponentModel

Public Class epelsaOpenScale
  Public Eth As New cEth
  ''' <summary>
  ''' Starts True so nothing runs until ComStart clears it; both the reconnect loop and the command
  ''' loop test it on every pass.
  ''' </summary>
  Private _cancel As Boolean = True
  ''' <summary>
  ''' Milliseconds slept after every command-loop pass and between reconnect attempts.
  ''' </summary>
  Private _timeMsTaskLoop As Integer = 500
  ''' <summary>
  ''' Serves as both read and write timeout on the stream, so a silent device makes ns.Read throw
  ''' after this many milliseconds.
  ''' </summary>
  Private _timeMsReadInterval As Integer = 500
  ''' <summary>
  ''' Ensures each successful connection produces exactly one True status report and, when it ends,
  ''' one False report.
  ''' </summary>
  Private _connectionned As Boolean = False
  ' Callers queue from their own threads while the worker removes the head: every change takes
  ' the collection's lock.
  Private _ComsQueue As New SynchronizedCollection(Of Commando)
  ''' <summary>
  ''' Shared, so the last file loaded sets it for every instance. The nested response classes read
  ''' it to scale tare and weight fields, and the tare formatting in outgoing commands uses it too.
  ''' </summary>
  Private Shared _decimalData As Integer = 3
  Private _WaitForKeepAlive As Integer

  ''' <summary>
  ''' Raised from ProgressChanged, which BackgroundWorker raises on the synchronization context that
  ''' was current when RunWorkerAsync was called.
  ''' </summary>
  Public Event onConectionStatusChange(ByVal status As Boolean)
  Public Event onGenericResponse(ByVal cmdid As Integer, ByVal genResponse As GenericResponse)
  Public Event onAcumulativeResponse(ByVal cmdid As Integer, ByVal cumResponse As CumulativeResponse)
  Public Event onNOIMLwChanged(ByVal genNoOIMLw As noOIMLw)
  Private WithEvents bgwComEngine As BackgroundWorker
  Public lastResponse As String

  ''' <summary>
  ''' The worker is created before the file is read. If loading fails, the engine is not started and
  ''' the caller must load a file and call ComStart itself.
  ''' </summary>
  Sub New(ByVal sfile As String)

    Me.bgwComEngine = New BackgroundWorker
    lastResponse = String.Empty


    If loadScaleFromFile(sfile) Then
      ComStart()
    End If
  End Sub


  Sub New()
    Me.New(My.msConfiguracionBalanza)
  End Sub

  Public Sub close()
    ComStop()
  End Sub
  ''' <summary>
  ''' Expects five lines in fixed order: address, port, read interval, loop time, decimals. Each
  ''' value is the text after the first "=", so "ReadInterval=500" yields "500". A missing line or
  ''' non-integer value throws and returns False, but fields assigned before the failing line keep
  ''' their new values.
  ''' </summary>
  Public Function loadScaleFromFile(ByVal s As String) As Boolean
    Try
      Dim fileReader As System.IO.StreamReader
      fileReader = New System.IO.StreamReader(s)
      Dim mystring As String = String.Empty
      Eth.IP = fileReader.ReadLine().Split("=")(1)
      Eth.Port = fileReader.ReadLine().Split("=")(1)
      _timeMsReadInterval = Integer.Parse(fileReader.ReadLine().Split("=")(1))
      _timeMsTaskLoop = Integer.Parse(fileReader.ReadLine().Split("=")(1))
      _decimalData = Integer.Parse(fileReader.ReadLine().Split("=")(1))
      fileReader.Close()

    Catch ex As Exception
      Return False
    End Try

    Return True
  End Function


  ''' <summary>
  ''' Does nothing while the worker is already busy, so repeated calls start only one loop; any
  ''' exception here is swallowed.
  ''' </summary>
  Public Sub ComStart()

    Try
      If Not bgwComEngine.IsBusy Then
        Me._cancel = False
        bgwComEngine.WorkerSupportsCancellation = True
        bgwComEngine.WorkerReportsProgress = True
        bgwComEngine.RunWorkerAsync()
      End If

    Catch ex As Exception

    End Try
  End Sub
  ''' <summary>
  ''' Only raises the flag. The worker notices at its next loop test, which can be after a pending
  ''' read timeout plus one or two sleeps.
  ''' </summary>
  Public Sub ComStop()
    Me._cancel = True
  End Sub

  Private Sub bgwComEngine_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwComEngine.DoWork

    Me._connectionned = False
    ' Reports disconnected before the first attempt so listeners start from a known state.
    bgwComEngine.ReportProgress(100, False)
    Me._connectionned = False

    ' Each pass of this loop is one connection attempt with a fresh TcpClient.
    While Not Me._cancel
      ' Commands queued while disconnected are discarded here, before every connection attempt.
      Me._ComsQueue.Clear()
      Dim smsg As String = String.Empty
      Dim keepgoing As Boolean = False
      Try
        ' The code calling connect should be in a Try/Catch block.
        '   the most common error is that the remote device is not
        '   listening on the configured port
        Dim ns As NetworkStream = Nothing
        Dim tcpClient As TcpClient = Nothing
        Try
          tcpClient = New TcpClient()
          smsg = String.Empty

          ' Eth.Port is text and is converted to the Integer port implicitly. A refused connection
          ' throws to the Catch below, which falls through to cleanup and a sleep before the next
          ' attempt.
          tcpClient.Connect(Eth.IP, Eth.Port)
          If Not Me._connectionned Then
            bgwComEngine.ReportProgress(100, True)
            Me._connectionned = True
          End If
          ns = tcpClient.GetStream()
          ns.WriteTimeout = Me._timeMsReadInterval
          ns.ReadTimeout = Me._timeMsReadInterval

          Dim data As [Byte]()
          Dim error_counter As Integer = 0
          Dim keepalive_error_counter As Integer = 0
          Do While Not Me._cancel
            Dim trycomand As Boolean = False
            Dim thispaso As Integer = 0
            Dim thiscmd As String = String.Empty
            Try
              ' The head is only read here, not removed, so a write or read that throws leaves the
              ' same command to be retried on the next pass.
              If _ComsQueue.Count > 0 Then
                thispaso = _ComsQueue.ElementAt(0).paso
                thiscmd = _ComsQueue.ElementAt(0).comando

                ' Entries with paso 0 are the keep-alive markers inserted by ComsQueueAdd; any
                ' other paso expects a reply.
                If thispaso > 0 Then
                  ns.Write(System.Text.Encoding.ASCII.GetBytes(thiscmd), 0, System.Text.Encoding.ASCII.GetBytes(thiscmd).Length)
                  ' New Byte(128) allocates 129 bytes. A single Read returns whatever has arrived,
                  ' so a reply split across packets is seen only in part.
                  data = New [Byte](128) {}
                  Dim bytes As Int32 = ns.Read(data, 0, data.Length)
                  smsg = System.Text.Encoding.ASCII.GetString(data, 0, bytes)
                  ' A reply counts as complete only if it contains the end-of-line marker;
                  ' otherwise the command is reported as invalid.
                  If smsg.Contains(My.msFinLinea) Then
                    ' Ids 13, 19 and 21 are the ones queued by the three accumulate methods, and
                    ' their replies use the longer cumulative layout.
                    If thispaso = 13 Or thispaso = 19 Or thispaso = 21 Then
                      bgwComEngine.ReportProgress(thispaso, New CumulativeResponse(smsg))
                    Else
                      bgwComEngine.ReportProgress(thispaso, New GenericResponse(smsg))
                    End If

                    _ComsQueue.RemoveAt(0)

                    ' Emptying the queue makes the next idle pass send a keep-alive before
                    ' resuming status requests.
                    If _ComsQueue.Count <= 0 Then
                      keepgoing = False
                    End If
                  Else
                    bgwComEngine.ReportProgress(thispaso, My.msComandoInvalido)
                    ' After three incomplete replies the head is dropped and the counter reset, so
                    ' each command is attempted at most three times. The counter is not reset when
                    ' a command completes, so earlier incomplete replies count toward the next
                    ' command.
                    keepalive_error_counter = keepalive_error_counter + 1
                    If keepalive_error_counter >= 3 Then
                      _ComsQueue.RemoveAt(0)
                      keepalive_error_counter = 0
                    End If

                  End If
                  ' Any exchange that returned data resets the consecutive-failure count used to
                  ' force a reconnect.
                  error_counter = 0

                Else
                  ' Keep-alive markers are written without waiting for a reply and removed
                  ' immediately.
                  ns.Write(System.Text.Encoding.ASCII.GetBytes(My.msMantenerVivo), 0, System.Text.Encoding.ASCII.GetBytes(My.msMantenerVivo).Length)
                  _ComsQueue.RemoveAt(0)
                  keepgoing = False
                End If


              Else
                ' keepgoing stays True after the first idle keep-alive, so every later idle pass
                ' takes the status-request branch until a command or reconnect clears it.
                If keepgoing = False Then
                  keepgoing = True
                  ns.Write(System.Text.Encoding.ASCII.GetBytes(My.msMantenerVivo), 0, System.Text.Encoding.ASCII.GetBytes(My.msMantenerVivo).Length)
                Else


                  ns.Write(System.Text.Encoding.ASCII.GetBytes(My.msPedirEstado), 0, System.Text.Encoding.ASCII.GetBytes(My.msPedirEstado).Length)

                  data = New [Byte](128) {}
                  ' Read the first batch of the TcpServer response bytes.
                  Dim bytes As Int32 = ns.Read(data, 0, data.Length)
                  smsg = Encoding.ASCII.GetString(data, 0, bytes)

                  ' Progress value 0 routes this reading to onNOIMLwChanged.
                  bgwComEngine.ReportProgress(0, New noOIMLw(smsg))
                  error_counter = 0

                End If

              End If


            Catch ex2 As Exception
              ' Five consecutive exceptions, such as read timeouts, exit the loop, close the
              ' socket and reconnect. With both intervals at 500 ms, a device that never answers
              ' status requests is dropped after about five seconds.
              error_counter = error_counter + 1
              If error_counter >= 5 Then
                Exit Do
              End If
            End Try
            Thread.Sleep(Me._timeMsTaskLoop)
          Loop


        Catch ex As Exception


        Finally
          ' Cleanup
          Try
            Try
              ' Kept in its own Try so Close still runs when Shutdown throws on a socket that
              ' never connected.
              tcpClient.Client.Shutdown(SocketShutdown.Both)
            Catch ex As Exception
            End Try
            tcpClient.Close()
          Catch ex As Exception
          End Try
          ' A False report is sent only if a True report was sent for this connection.
          If Me._connectionned Then
            bgwComEngine.ReportProgress(100, False)
            Me._connectionned = False
          End If
          keepgoing = False
        End Try

      Catch ex As Exception
        Thread.Sleep(Me._timeMsTaskLoop)
      End Try
      ' Paces reconnect attempts; when the outer Catch has also run, the wait doubles.
      Thread.Sleep(Me._timeMsTaskLoop)
    End While

  End Sub

  ''' <summary>
  ''' Dispatches on the progress value. 100 raises the connection event; 0 goes to onNOIMLwChanged;
  ''' 13, 19 and 21 go to onAcumulativeResponse; any other value goes to onGenericResponse. A
  ''' failing cast is swallowed, so a UserState of the wrong type raises nothing.
  ''' </summary>
  Private Sub bgwComEngine_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwComEngine.ProgressChanged
    Try
      If e.ProgressPercentage < 0 Then
        Exit Sub
      End If


      If e.ProgressPercentage = 100 Then
        RaiseEvent onConectionStatusChange(CBool(e.UserState))

      End If
      If e.ProgressPercentage = 0 Then
        RaiseEvent onNOIMLwChanged(CType(e.UserState, noOIMLw))
      ElseIf e.ProgressPercentage = 13 Or e.ProgressPercentage = 19 Or e.ProgressPercentage = 21 Then
        RaiseEvent onAcumulativeResponse(e.ProgressPercentage, CType(e.UserState, CumulativeResponse))
      Else
        RaiseEvent onGenericResponse(e.ProgressPercentage, CType(e.UserState, GenericResponse))
      End If
    Catch ex As Exception

    End Try

  End Sub

  ''' <summary>
  ''' Every command is preceded by a paso-0 keep-alive entry, so the worker writes a keep-alive and
  ''' then, one loop sleep later, the command. The end-of-command marker is appended here, and the
  ''' function returns True whatever happens.
  ''' </summary>
  Private Function ComsQueueAdd(ByVal commandId As Integer, ByVal scmddata As String) As Boolean
    _ComsQueue.Add(New Commando(0, My.msMantenerVivo))
    _ComsQueue.Add(New Commando(commandId, scmddata & My.msFinComando))
    Return True
  End Function


  Public Sub setWAskForDisplay()
    ComsQueueAdd(1, My.msPedirDisplay)
  End Sub
  Public Sub setWWeighingTare()
    ComsQueueAdd(2, My.msTaraPesada)
  End Sub
  Public Sub setWFixedTare()
    ComsQueueAdd(3, My.msTaraFija)
  End Sub
  Public Sub setWNumericTare(ByVal stare As Double)
    ' After separator replacement and zero padding to at least five characters, only the first
    ' five are kept, so a longer result such as "1234567" is cut to "12345" rather than rounded.
    Dim sTareText As String = Mid(FormatNumber(stare, _decimalData).Replace(My.sspDecimal1, My.sspDecimal2).Replace(My.sspDecimal3, My.sspDecimal2).PadLeft(5, "0"), 1, 5)
    ComsQueueAdd(4, My.msTaraNumeric & sTareText)
  End Sub
  Public Sub setWEraseTare()
    ' Shares id 6 with setFExpandColapse, so replies to either arrive with cmdid 6.
    ComsQueueAdd(6, My.msBorrarTaras)
  End Sub
  Public Sub setFExpandColapse()
    ComsQueueAdd(6, My.msExpandirColapsar)
  End Sub
  Public Sub setFSpecialFormButton()
    ComsQueueAdd(7, My.msFBotonEspecial)
  End Sub
  Public Sub setWZero()
    ComsQueueAdd(8, My.msCero)
  End Sub
  Public Sub setMCashDrawerOpen()
    ComsQueueAdd(9, My.msAbreCajon)
  End Sub
  ''' <summary>
  ''' Builds the record as prefix, price, a name padded or cut to exactly 16 characters, a
  ''' five-character tare and a fixed/loose key marker. Any formatting exception is swallowed and
  ''' nothing is queued.
  ''' </summary>
  Public Sub setMPLUWeighing(ByVal sname As String, ByVal sprice As Double, ByVal stare As Double, ByVal sfix As Boolean)
    Try
      sname = Mid(sname.PadRight(16, " "), 1, 16)
      ' Unlike the tare, the price is padded to at least five characters but never truncated, so
      ' long prices lengthen the record.
      Dim sPriceText As String = Format(sprice, My.msFormatPrecioMultipleFix).Replace(My.sspDecimal1, My.sspDecimal2).Replace(My.sspDecimal3, My.sspDecimal2).PadLeft(5, "0")
      Dim sTareText As String = Mid(FormatNumber(stare, _decimalData).Replace(My.sspDecimal1, My.sspDecimal2).Replace(My.sspDecimal3, My.sspDecimal2).PadLeft(5, "0"), 1, 5)
      Dim sFixText As String = My.msTeclasSueltas
      If sfix Then
        sFixText = My.msTeclasFijas
      End If
      ComsQueueAdd(10, My.msPLUPesada & sPriceText & sname & sTareText & sFixText)
    Catch ex As Exception

    End Try
  End Sub
  ''' <summary>
  ''' Same record shape as setMPLUWeighing, but a formatted unit count takes the tare's place and
  ''' comes before the price.
  ''' </summary>
  Public Sub setMPLUnoWeighing(ByVal sname As String, ByVal sprice As Double, ByVal sunit As Integer, ByVal sfix As Boolean)

    Try
      sname = Mid(sname.PadRight(16, " "), 1, 16)
      Dim sPriceText As String = Format(sprice, My.msFormatPrecioMultipleFix).Replace(My.sspDecimal1, My.sspDecimal2).Replace(My.sspDecimal3, My.sspDecimal2).PadLeft(5, "0")
      Dim sUnits As String = Format(sunit, My.msFormatCantidadMult)
      Dim sFixText As String = My.msTeclasSueltas
      If sfix Then
        sFixText = My.msTeclasFijas
      End If
      ComsQueueAdd(12, My.msPLUnoPesada & sUnits & sPriceText & sname & sFixText)
    Catch ex As Exception

    End Try
  End Sub
  Public Sub setFReloadSkin()
    ComsQueueAdd(14, My.msReloadSkin)
  End Sub
  Public Sub setFWriteDisplay(ByVal sline1 As String, ByVal sline2 As String)
    ' The first display line is fixed at 18 characters and the second at 16, padded with spaces or
    ' cut.
    sline1 = Mid(sline1.PadRight(18, " "), 1, 18)
    sline2 = Mid(sline2.PadRight(16, " "), 1, 16)
    ComsQueueAdd(17, My.msEscribirDisplay & sline1 & sline2)
  End Sub
  Public Sub setFClearDisplay()
    ComsQueueAdd(18, My.msLimpiarDisplay)
  End Sub
  Public Sub setFMaximized()
    ComsQueueAdd(52, My.msMaximizarForms)
  End Sub
  Public Sub setFMinimized()
    ComsQueueAdd(53, My.msMinimiarForms)
  End Sub
  Public Sub setFBeep()
    ComsQueueAdd(61, My.msBeep)
  End Sub
  Public Sub setFPositionTop()
    ComsQueueAdd(62, My.msSituarForms)
  End Sub
  Public Sub setFPositionButton()
    ComsQueueAdd(63, My.msColocarForms)
  End Sub
  Public Sub setMAccumTransaction()
    ' Id 13 makes the worker parse the reply as a CumulativeResponse.
    ComsQueueAdd(13, My.msAcumularTransa)
  End Sub
  ''' <summary>
  ''' Queued under id 19, so the reply is parsed with the cumulative layout; the record itself
  ''' matches setMPLUWeighing's.
  ''' </summary>
  Public Sub setMAccumPLUWeighing(ByVal sname As String, ByVal sprice As Double, ByVal stare As Double, ByVal sfix As Boolean)

    Try
      sname = Mid(sname.PadRight(16, " "), 1, 16)
      Dim sPriceText As String = Format(sprice, My.msFormatPrecioMultipleFix).Replace(My.sspDecimal1, My.sspDecimal2).Replace(My.sspDecimal3, My.sspDecimal2).PadLeft(5, "0")
      Dim sTareText As String = Mid(FormatNumber(stare, _decimalData).Replace(My.sspDecimal1, My.sspDecimal2).Replace(My.sspDecimal3, My.sspDecimal2).PadLeft(5, "0"), 1, 5)
      Dim sFixText As String = My.msTeclasSueltas
      If sfix Then
        sFixText = My.msTeclasFijas
      End If
      ComsQueueAdd(19, My.msAcumulaPLUPesada & sPriceText & sname & sTareText & sFixText)
    Catch ex As Exception

    End Try

  End Sub
  ''' <summary>
  ''' Queued under id 21, with the cumulative reply layout; the record matches setMPLUnoWeighing's.
  ''' </summary>
  Public Sub setMAccumPLUnoWeighing(ByVal sname As String, ByVal sprice As Double, ByVal sunit As Integer, ByVal sfix As Boolean)
    Try
      sname = Mid(sname.PadRight(16, " "), 1, 16)
      Dim sPriceText As String = Format(sprice, My.msFormatPrecioMultipleFix).Replace(My.sspDecimal1, My.sspDecimal2).Replace(My.sspDecimal3, My.sspDecimal2).PadLeft(5, "0")
      Dim sUnits As String = Format(sunit, My.msFormatCantidadMult)
      Dim sFixText As String = My.msTeclasSueltas
      If sfix Then
        sFixText = My.msTeclasFijas
      End If
      ComsQueueAdd(21, My.msAcumulaPLUnoPesada & sUnits & sPriceText & sname & sFixText)
    Catch ex As Exception

    End Try
  End Sub

  ''' <summary>
  ''' One queued step: paso is the command id, with 0 marking a keep-alive. The constructor stores
  ''' the text as given, whereas assigning comando through the property appends an end-of-command
  ''' marker to it.
  ''' </summary>
  Public Class Commando
    Private _paso As Integer = -1
    Private _comando As String = String.Empty
    Public Property paso As Integer
      Get
        Return _paso
      End Get
      Set(ByVal value As Integer)
        _paso = value
      End Set
    End Property
    Public Property comando As String
      Get
        Return _comando
      End Get
      Set(ByVal value As String)
        _comando = value & My.msFinComando
      End Set
    End Property
    Public Sub New(ByVal spaso As Integer, ByVal scmd As String)
      _paso = spaso
      _comando = scmd
    End Sub
  End Class

  ''' <summary>
  ''' Holds the address and port as text; the port is converted only when connecting.
  ''' </summary>
  Public Class cEth
    Private _IP As String
    Private _Port As String
    Public Sub New()

    End Sub
    Public Property IP() As String
      Get
        Return _IP
      End Get
      Set(ByVal value As String)

        _IP = value
      End Set
    End Property
    Public Property Port() As String
      Get
        Return _Port
      End Get
      Set(ByVal value As String)

        _Port = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Parses the short reply by fixed 1-based Mid columns: 1-6 command, 7-12 tare, 13-28 display,
  ''' 29-33 flags, 34 sold type, 35-36 end marker, 37-39 error.
  ''' </summary>
  Public Class GenericResponse
    Private _Cmd As String
    Private _Tare As Double
    Private _Display As String
    Private _TareNumeric As Boolean
    Private _TareFixed As Boolean
    Private _ZeroLed As Boolean
    Private _StableLed As Boolean
    Private _NetLed As Boolean
    Private _SoldTipe As Integer
    Private _IsOk As Boolean
    Private _Error As String

    Public Sub New(ByVal sgenericresponse As String)
      Try
        _Cmd = Mid(sgenericresponse, 1, 6)
        ' The tare digits are scaled by _decimalData, so "001500" with 3 decimals becomes 1500 /
        ' 1000 = 1.5.
        _Tare = Double.Parse(Mid(sgenericresponse, 7, 6)) / Math.Pow(10, _decimalData)
        _Display = Mid(sgenericresponse, 13, 16)
        ' Each flag is true when its single column holds the same marker that outgoing commands
        ' use for fixed keys.
        _TareNumeric = Mid(sgenericresponse, 29, 1).Contains(My.msTeclasFijas)
        _TareFixed = Mid(sgenericresponse, 30, 1).Contains(My.msTeclasFijas)
        _ZeroLed = Mid(sgenericresponse, 31, 1).Contains(My.msTeclasFijas)
        _StableLed = Mid(sgenericresponse, 32, 1).Contains(My.msTeclasFijas)
        _NetLed = Mid(sgenericresponse, 33, 1).Contains(My.msTeclasFijas)
        ' A parse failure stops the constructor at that field: earlier fields keep their values
        ' and later ones stay at defaults.
        _SoldTipe = Integer.Parse(Mid(sgenericresponse, 34, 1))
        _IsOk = Mid(sgenericresponse, 35, 2).Contains(My.msFinLinea)
        _Error = Mid(sgenericresponse, 37, 3)
      Catch ex As Exception

      End Try
    End Sub
    Public ReadOnly Property Cmd() As String
      Get
        Return _Cmd
      End Get
    End Property
    Public ReadOnly Property Tare() As Double
      Get
        Return _Tare
      End Get
    End Property
    Public ReadOnly Property Display() As String
      Get
        Return _Display
      End Get
    End Property
    Public ReadOnly Property TareNumeric() As Boolean
      Get
        Return _TareNumeric
      End Get
    End Property
    Public ReadOnly Property TareFixed() As Boolean
      Get
        Return _TareFixed
      End Get
    End Property
    Public ReadOnly Property ZeroLed() As Boolean
      Get
        Return _ZeroLed
      End Get
    End Property
    Public ReadOnly Property StableLed() As Boolean
      Get
        Return _StableLed
      End Get
    End Property
    Public ReadOnly Property NetLed() As Boolean
      Get
        Return _NetLed
      End Get
    End Property
    Public ReadOnly Property SoldTipe() As Integer
      Get
        Return _SoldTipe
      End Get
    End Property
    Public ReadOnly Property IsOk() As Boolean
      Get
        Return _IsOk
      End Get
    End Property
    Public ReadOnly Property [Error]() As String
      Get
        Return _Error
      End Get
    End Property
  End Class

  ''' <summary>
  ''' The cumulative reply has its own column order: 7-13 net weight, 14-15 units, 16-23 price,
  ''' 24-32 amount, 33-37 transaction, 38-43 tare, 44-59 display, 60-64 flags, 65 sold type, 66-67
  ''' end marker, 68-70 error.
  ''' </summary>
  Public Class CumulativeResponse
    Private _Cmd As String
    Private _Transaction As Double
    Private _Units As Integer
    Private _Price As Double
    Private _Import As Double
    Private _Wnet As Double
    Private _Wtare As Double
    Private _Display As String
    Private _TareNumeric As Boolean
    Private _TareFixed As Boolean
    Private _ZeroLed As Boolean
    Private _StableLed As Boolean
    Private _NetLed As Boolean
    Private _SoldTipe As Integer
    Private _IsOk As Boolean
    Private _Error As String

    Public Sub New(ByVal scumulativeresponse As String)
      Try
        _Cmd = Mid(scumulativeresponse, 1, 6)
        _Transaction = Double.Parse(Mid(scumulativeresponse, 33, 5))
        _Units = Integer.Parse(Mid(scumulativeresponse, 14, 2))
        ' Money fields always carry two implied decimals, so "00012345" becomes 123.45; only the
        ' weights use _decimalData.
        _Price = Double.Parse(Mid(scumulativeresponse, 16, 8)) / Math.Pow(10, 2)
        _Import = Double.Parse(Mid(scumulativeresponse, 24, 9)) / Math.Pow(10, 2)
        _Wnet = Double.Parse(Mid(scumulativeresponse, 7, 7)) / Math.Pow(10, _decimalData)
        _Wtare = Double.Parse(Mid(scumulativeresponse, 38, 6)) / Math.Pow(10, _decimalData)
        _Display = Mid(scumulativeresponse, 44, 16)
        _TareNumeric = Mid(scumulativeresponse, 60, 1).Contains(My.msTeclasFijas)
        _TareFixed = Mid(scumulativeresponse, 61, 1).Contains(My.msTeclasFijas)
        _ZeroLed = Mid(scumulativeresponse, 62, 1).Contains(My.msTeclasFijas)
        _StableLed = Mid(scumulativeresponse, 63, 1).Contains(My.msTeclasFijas)
        _NetLed = Mid(scumulativeresponse, 64, 1).Contains(My.msTeclasFijas)
        _SoldTipe = Integer.Parse(Mid(scumulativeresponse, 65, 1))
        _IsOk = Mid(scumulativeresponse, 66, 2).Contains(My.msFinLinea)
        _Error = Mid(scumulativeresponse, 68, 3)
      Catch ex As Exception

      End Try
    End Sub
    Public ReadOnly Property Cmd() As String
      Get
        Return _Cmd
      End Get
    End Property
    Public ReadOnly Property Transaction() As Double
      Get
        Return _Transaction
      End Get
    End Property
    Public ReadOnly Property Units() As Integer
      Get
        Return _Units
      End Get
    End Property
    Public ReadOnly Property Price() As Double
      Get
        Return _Price
      End Get
    End Property
    Public ReadOnly Property Import() As Double
      Get
        Return _Import
      End Get
    End Property
    Public ReadOnly Property Wnet() As Double
      Get
        Return _Wnet
      End Get
    End Property
    Public ReadOnly Property Wtare() As Double
      Get
        Return _Wtare
      End Get
    End Property
    Public ReadOnly Property Display() As String
      Get
        Return _Display
      End Get

    End Property
    Public ReadOnly Property TareNumeric() As Boolean
      Get
        Return _TareNumeric
      End Get
    End Property
    Public ReadOnly Property TareFixed() As Boolean
      Get
        Return _TareFixed
      End Get
    End Property
    Public ReadOnly Property ZeroLed() As Boolean
      Get
        Return _ZeroLed
      End Get
    End Property
    Public ReadOnly Property StableLed() As Boolean
      Get
        Return _StableLed
      End Get
    End Property
    Public ReadOnly Property NetLed() As Boolean
      Get
        Return _NetLed
      End Get
    End Property
    Public ReadOnly Property SoldTipe() As Integer
      Get
        Return _SoldTipe
      End Get
    End Property
    Public ReadOnly Property IsOk() As Boolean
      Get
        Return _IsOk
      End Get
    End Property
    Public ReadOnly Property [Error]() As String
      Get
        Return _Error
      End Get
    End Property
  End Class

  ''' <summary>
  ''' Parses a status reply whose status character is at column 2 and whose weight is at columns
  ''' 4-11.
  ''' </summary>
  Public Class noOIMLw
    Private _peso As Double = 0.0
    Private _stable As Boolean = False
    Private _ZeroLed As Boolean = False
    Private _GrossLed As Boolean = False
    Private _NetLed As Boolean = False

    Public Sub New(ByVal sresponse As String)
      Try
        ' Val reads leading numeric characters with a period as the decimal point and returns 0
        ' when there are none, so an unparsable weight gives 0 rather than throwing.
        _peso = Val(Mid(sresponse, 4, 8))
        Dim sStatus As String = Mid(sresponse, 2, 1)
        _ZeroLed = sStatus.Contains(My.msEstadoCero)
        _GrossLed = sStatus.Contains(My.msPL)
        _NetLed = sStatus.Contains(My.msRcv)
        ' Counts as stable whenever any of the three status markers is present.
        _stable = _ZeroLed Or _GrossLed Or _NetLed
      Catch ex As Exception

      End Try
    End Sub

    Public ReadOnly Property Peso() As Double
      Get
        Return _peso
      End Get
    End Property
    Public ReadOnly Property StableLed() As Boolean
      Get
        Return _stable
      End Get
    End Property
    Public ReadOnly Property ZeroLed() As Boolean
      Get
        Return _ZeroLed
      End Get
    End Property
    Public ReadOnly Property GrossLed() As Boolean
      Get
        Return _GrossLed
      End Get
    End Property
    Public ReadOnly Property NetLed() As Boolean
      Get
        Return _NetLed
      End Get
    End Property

  End Class


End Class
