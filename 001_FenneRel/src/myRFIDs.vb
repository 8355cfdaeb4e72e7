' Manages a set of RFID readers, each configured from a text file in the Resources\RFID folder
' under the application directory and polled over either a serial port or a TCP connection. At
' construction the outer class loads every file in that folder, wraps each one in a nested reader
' object, and re-raises that reader's connection and data events as its own. Each reader runs its
' polling loop on a BackgroundWorker that ComStart starts and ComStop stops. The loop cuts
' incoming characters into frames, checks and slices them using the Trama settings, and reports
' the data back through worker progress. saveAll writes each reader's settings back to a file
' named after the reader, in the same line order the loader reads them.
Imports System.IO
Imports System.IO.Ports
Imports System.ComponentModel
Imports System.Net.Sockets

Public Class myRFIDs
    ''' <summary>
    ''' Shared by the outer class and every reader: the folder is scanned at startup and is also
    ''' where each reader saves and deletes its file, with the reader's Name as the file name.
    ''' </summary>
    Shared sfilepath As String = My.Application.Info.DirectoryPath & "\Resources\RFID"
    Public Event onConectionStateChange(ByVal IDTerminal As Integer, ByVal sConectionState As Boolean)
    ''' <summary>
    ''' Data events carry the reader's Id, its Poste value and the sliced data, with Chr(2)
    ''' prepended by RaiseonDataRecived.
    ''' </summary>
    Public Event onDataRecived(ByVal IDTerminal As Integer, ByVal sposte As Integer, ByVal mensaje As String)

    Private _Lectores As New List(Of myRFID)
    Public Property Lectores() As List(Of myRFID)
        Get
            Return _Lectores
        End Get
        Set(ByVal value As List(Of myRFID))
            _Lectores = value
        End Set
    End Property
    ''' <summary>
    ''' Loads one reader per file found in the folder, in the order Directory.GetFiles returns them.
    ''' If the folder is missing it is created and the list starts empty. Errors from the directory
    ''' calls are swallowed, leaving whatever readers were already added.
    ''' </summary>
    Public Sub New()
        Try
            If Directory.Exists(sfilepath) Then
                For Each sfile In Directory.GetFiles(sfilepath)
                    addNew(sfile)
                Next
            Else
                Directory.CreateDirectory(sfilepath)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' An empty or omitted path adds a reader with default settings; otherwise the reader loads its
    ''' settings from that file.
    ''' </summary>
    Public Sub addNew(Optional ByVal s As String = "")
        If String.IsNullOrEmpty(s) Then
            _Lectores.Add(New myRFID)
        Else
            _Lectores.Add(New myRFID(s))
        End If

        ' Add appends, so the last index is the reader just created; its events are forwarded so
        ' callers only need to subscribe to this class.
        AddHandler _Lectores(_Lectores.Count - 1).onConectionStateChange, AddressOf RaiseonConectionStateChange
        AddHandler _Lectores(_Lectores.Count - 1).onDataRecived, AddressOf RaiseonDataRecived
    End Sub
    ''' <summary>
    ''' Removes only the reader's settings file; the reader stays in Lectores, so a later saveAll
    ''' writes its file again.
    ''' </summary>
    Public Sub deleteCard(ByVal sindex As Integer)
        _Lectores(sindex).delete()
    End Sub
    ''' <summary>
    ''' Each reader overwrites the file named after its Name, so two readers with the same Name
    ''' share one file and the later one in list order wins.
    ''' </summary>
    Public Sub saveAll()
        For Each item In _Lectores
            item.saveRFIDToFile()
        Next
    End Sub
    Public Function getListName() As String()
        Dim temp As New List(Of String)
        For Each item In _Lectores
            temp.Add(item.Name)
        Next
        Return temp.ToArray
    End Function
    ''' <summary>
    ''' Starts each reader's own worker; the readers then poll independently and in parallel.
    ''' </summary>
    Public Sub ComStart()
        For Each item In _Lectores
            item.ComStart()
        Next
    End Sub
    ''' <summary>
    ''' Only sets each reader's stop flag. The loops check it between frames, so a reader blocked in
    ''' a read keeps going until that read returns or times out.
    ''' </summary>
    Public Sub ComStop()
        For Each item In _Lectores
            item.ComStop()
        Next
    End Sub
    Private Sub RaiseonConectionStateChange(ByVal IDTerminal As Integer, ByVal sConectionState As Boolean)
        RaiseEvent onConectionStateChange(IDTerminal, sConectionState)
    End Sub
    Private Sub RaiseonDataRecived(ByVal IDTerminal As Integer, ByVal sposte As Integer, ByVal mensaje As String)
        ' Prepends an STX character (Chr(2)) to the sliced data before passing it on.
        RaiseEvent onDataRecived(IDTerminal, sposte, Chr(2) & mensaje)
    End Sub

    ''' <summary>
    ''' One reader: its frame and port settings, its file persistence, and a background polling loop
    ''' whose results surface as events raised from ProgressChanged.
    ''' </summary>
    Public Class myRFID
        Public Event onConectionStateChange(ByVal IDTerminal As Integer, ByVal sConectionState As Boolean)
#Disable Warning BC42347 ' La variable "onDataRecived" se ha declarado explícitamente con la misma cadena que otro identificador de este contexto y ocultará el símbolo declarado previamente. Si esto fue intencional, serán necesarios un espacio de nombres o una clase para distinguir estos símbolos.
        Public Event onDataRecived(ByVal IDTerminal As Integer, ByVal sposte As Integer, ByVal mensaje As String)
#Enable Warning BC42347 ' La variable "onDataRecived" se ha declarado explícitamente con la misma cadena que otro identificador de este contexto y ocultará el símbolo declarado previamente. Si esto fue intencional, serán necesarios un espacio de nombres o una clase para distinguir estos símbolos.
        Sub New()
            _TickTime = 500
            _Timeout = 500
            ComModeIsRS232 = False

            ConectionStatus = False
            _Fin = False

            _Id = 0
            _Name = 0
            _TramaLargo = 14
            _TramaCaracterFinal = 13
            _TramaCaracterInicial = 2
            _TramaCaracterInicialPos = 1
            _TramaCharDatoInicial = 2
            _TramaCharDatoLargo = 11

            _PuertoRs = New SerialPort
            _EthHost = "127.0.0.1"
            _EthPort = "10000"

            _Dato = String.Empty

            poste = 0
        End Sub
        ''' <summary>
        ''' Instancia el RFID autoresponsivo
        ''' </summary>
        Sub New(sfile As String)
            ' Sets the same defaults as the parameterless constructor, so any setting the file
            ' fails to supply keeps its default value.
            _TickTime = 500
            _Timeout = 500
            ComModeIsRS232 = False

            ConectionStatus = False
            _Fin = False

            _Id = 0
            _Name = 0
            _TramaLargo = 14
            _TramaCaracterFinal = 13
            _TramaCaracterInicial = 2
            _TramaCaracterInicialPos = 1
            _TramaCharDatoInicial = 2
            _TramaCharDatoLargo = 11

            _PuertoRs = New SerialPort
            _EthHost = "127.0.0.1"
            _EthPort = "10000"

            _Dato = String.Empty

            poste = 0
            loadRFIDFromFile(sfile)
        End Sub
#Region "Propiedades Poxy SerialPort"
        ' Resumen:
        '     Establece el protocolo de verificación de paridad.
        '
        ' Parámetros:
        '   value:
        '     Una de las valores de System.IO.Ports.Parity. El valor predeterminado es None.
        Public Sub setParity(ByVal value As Integer)
            ' Accepts 0 to 4 as an index into the list below: 0 None, 1 Odd, 2 Even, 3 Mark, 4
            ' Space.
            If value > 4 Or value < 0 Then Throw New Exception("valor seleccionado no es permitido")
            Dim parityOptionList As List(Of Parity)

            parityOptionList = New List(Of Parity)()

            parityOptionList.Clear()

            parityOptionList.Add(Parity.None)

            parityOptionList.Add(Parity.Odd)

            parityOptionList.Add(Parity.Even)

            parityOptionList.Add(Parity.Mark)

            parityOptionList.Add(Parity.Space)

            _PuertoRs.Parity = parityOptionList(value)
        End Sub
        ''' <summary>
        ''' Inverse of setParity, so a saved number reloads to the same Parity; an unrecognised
        ''' value is saved as 0.
        ''' </summary>
        Private Function getParity() As Integer
            Select Case _PuertoRs.Parity
                Case Parity.None
                    Return 0
                Case Parity.Odd
                    Return 1
                Case Parity.Even
                    Return 2
                Case Parity.Mark
                    Return 3
                Case Parity.Space
                    Return 4
                Case Else
                    Return 0
            End Select
        End Function

        ' Resumen:
        '     Establece el número de bits de datos estándar por byte.
        '
        ' Parámetros:
        '   value:
        '     El número de bits de datos estándar por byte.
        Public Sub setDataBits(ByVal value As Integer)
            If value = 7 Or value = 8 Then
                _PuertoRs.DataBits = value
            Else
                Throw New ArgumentException("Dato solo puede ser de 7 u 8 bits")
            End If
        End Sub
        ' Resumen:
        '     Establece el bit de stop estándar por byte.
        '
        ' Parámetros:
        '   value:
        '     Uno de los valores de System.IO.Ports.StopBits que representa el número de
        '     bits de stop estándar por byte.
        Public Sub setStopBits(ByVal value As Integer)
            ' The value indexes the list below: 0 None, 1 One, 2 Two, 3 OnePointFive.
            If value > 4 Or value < 0 Then Throw New Exception("valor seleccionado no es permitido")

            Dim StopBitsOptionList As List(Of StopBits)

            StopBitsOptionList = New List(Of StopBits)()

            With StopBitsOptionList
                .Clear()
                .Add(StopBits.None)

                .Add(StopBits.One)

                .Add(StopBits.Two)

                .Add(StopBits.OnePointFive)

            End With

            _PuertoRs.StopBits = StopBitsOptionList(value)
        End Sub
        ''' <summary>
        ''' Inverse of setStopBits, used when saving so the loader maps the number back to the same
        ''' StopBits.
        ''' </summary>
        Private Function getStopBits() As Integer
            Select Case _PuertoRs.StopBits
                Case StopBits.None
                    Return 0
                Case StopBits.One
                    Return 1
                Case StopBits.Two
                    Return 2
                Case StopBits.OnePointFive
                    Return 3
                Case Else
                    Return 0
            End Select
        End Function

        ' Resumen:
        '     Establece el control del flujo de protocolo de internamiento.
        '
        ' Parámetros:
        '   value:
        '     Uno de los valores de System.IO.Ports.Handshake. El valor predeterminado es
        '     None.
        Public Sub setHandShake(ByVal value As Integer)
            ' Accepts 0 to 3: 0 None, 1 XOnXOff, 2 RequestToSend, 3 RequestToSendXOnXOff.
            If value < 0 Or value > 3 Then Throw New Exception("valor seleccionado no es permitido")

            Dim handShakeOptionList As List(Of Handshake)

            handShakeOptionList = New List(Of Handshake)()

            With handShakeOptionList
                .Clear()
                .Add(Handshake.None)

                .Add(Handshake.XOnXOff)

                .Add(Handshake.RequestToSend)

                .Add(Handshake.RequestToSendXOnXOff)
            End With

            _PuertoRs.Handshake = handShakeOptionList(value)
        End Sub
        ''' <summary>
        ''' Inverse of setHandShake, used when saving.
        ''' </summary>
        Private Function getHandShake() As Integer
            Select Case _PuertoRs.Handshake
                Case Handshake.None
                    Return 0
                Case Handshake.XOnXOff
                    Return 1
                Case Handshake.RequestToSend
                    Return 2
                Case Handshake.RequestToSendXOnXOff
                    Return 3
                Case Else
                    Return 0
            End Select

        End Function
#End Region
        ''' <summary>
        ''' Milliseconds slept after each frame, and after each ended session before reconnecting.
        ''' </summary>
        Public Property TickTime() As Integer = 500
        ''' <summary>
        ''' Milliseconds used as both the read and the write timeout on the serial port or network
        ''' stream; a read that exceeds it ends the current session.
        ''' </summary>
        Public Property Timeout() As Integer = 500


        ''' <summary>
        ''' True polls the serial port; False connects by TCP to EthHost and EthPort.
        ''' </summary>
        Public Property ComModeIsRS232() As Boolean
        Public Property ConectionStatus() As Boolean = False                                           'Estado de la conexión con el temrinal

        Public Property Id() As Integer
        Public Property Name() As String
        ''' <summary>
        ''' Stop flag checked by the polling loops; ComStart clears it and ComStop sets it.
        ''' </summary>
        Public Property Fin() As Boolean = True
        ''' <summary>
        ''' Reading stops at TramaCaracterFinal or after TramaLargo characters. TramaCaracterInicial
        ''' and its 1-based position check the frame's start, and the data are the
        ''' TramaCharDatoLargo characters starting at 1-based position TramaCharDatoInicial.
        ''' </summary>
        Public Property TramaLargo() As Integer
        Public Property TramaCaracterFinal() As Integer
        Public Property TramaCaracterInicial() As Integer
        Public Property TramaCaracterInicialPos() As Integer
        Public Property TramaCharDatoInicial() As Integer
        Public Property TramaCharDatoLargo() As Integer

        Public Property PuertoRs() As SerialPort = New SerialPort
        Public Property EthHost() As String
        Public Property EthPort() As String


        ''' <summary>
        ''' Holds the last data slice extracted by printTrama.
        ''' </summary>
        Public Property Dato() As String
        ''' <summary>
        ''' Passed unchanged with every data event.
        ''' </summary>
        Public Property Poste() As Integer = 0
        ''' <summary>
        ''' Reads lines strictly in the order saveRFIDToFile writes them and takes the second
        ''' '='-separated field of each line, ignoring the key, so line order alone decides which
        ''' setting gets which value. The first line that fails to parse stops the load silently,
        ''' leaving defaults for it and for every later setting.
        ''' </summary>
        Public Sub loadRFIDFromFile(ByVal s As String)
            Dim sr As StreamReader = Nothing
            Try
                sr = New StreamReader(s)
                _Id = Integer.Parse(sr.ReadLine().Split("=")(1))
                _Name = sr.ReadLine().Split("=")(1)
                _TickTime = Integer.Parse(sr.ReadLine().Split("=")(1))
                _Timeout = Integer.Parse(sr.ReadLine().Split("=")(1))

                ' Any mode text containing RS232 selects serial; the saved RS422 text, or anything
                ' else, selects TCP.
                ComModeIsRS232 = sr.ReadLine().Split("=")(1).Contains("RS232")
                ConectionStatus = False
                _Fin = False

                _TramaLargo = Integer.Parse(sr.ReadLine().Split("=")(1))
                _TramaCaracterFinal = Integer.Parse(sr.ReadLine().Split("=")(1))
                _TramaCaracterInicial = Integer.Parse(sr.ReadLine().Split("=")(1))
                _TramaCaracterInicialPos = Integer.Parse(sr.ReadLine().Split("=")(1))
                _TramaCharDatoInicial = Integer.Parse(sr.ReadLine().Split("=")(1))
                _TramaCharDatoLargo = Integer.Parse(sr.ReadLine().Split("=")(1))

                ' A fresh port is created before the setters run, because setParity and the other
                ' setters write into _PuertoRs.
                _PuertoRs = New SerialPort
                With _PuertoRs
                    .PortName = sr.ReadLine().Split("=")(1)
                    .BaudRate = Integer.Parse(sr.ReadLine().Split("=")(1))
                    setParity(Integer.Parse(sr.ReadLine().Split("=")(1)))
                    setDataBits(Integer.Parse(sr.ReadLine().Split("=")(1)))
                    setStopBits(Integer.Parse(sr.ReadLine().Split("=")(1)))
                    setHandShake(Integer.Parse(sr.ReadLine().Split("=")(1)))
                End With

                _EthHost = sr.ReadLine().Split("=")(1)
                _EthPort = sr.ReadLine().Split("=")(1)

                _Dato = String.Empty

                _Poste = CInt(sr.ReadLine().Split("=")(1))

            Catch ex As Exception
            Finally
                If sr IsNot Nothing Then sr.Close()

            End Try
        End Sub

        ''' <summary>
        ''' Writes one #Key=value line per setting to a file named after the reader, in the order
        ''' loadRFIDFromFile reads them; returns False if any step throws.
        ''' </summary>
        Public Function saveRFIDToFile() As Boolean
            Try
                Dim sw As StreamWriter = New StreamWriter(sfilepath & "\" & _Name)
                sw.WriteLine("#Id=" & _Id)
                sw.WriteLine("#Name=" & _Name)
                sw.WriteLine("#TickTime=" & _TickTime)
                sw.WriteLine("#Timeout=" & _Timeout)

                ' The mode is saved as the text RS232 or RS422, which the loader turns back into
                ' the Boolean.
                sw.WriteLine("#ComMode=" & getModoCon(Me.ComModeIsRS232))

                sw.WriteLine("#TramaLargo=" & _TramaLargo)
                sw.WriteLine("#TramaCaracterFinal=" & _TramaCaracterFinal)
                sw.WriteLine("#TramaCaracterInicial=" & _TramaCaracterInicial)
                sw.WriteLine("#TramaCaracterInicialPos=" & _TramaCaracterInicialPos)
                sw.WriteLine("#TramaCharDatoInicial=" & _TramaCharDatoInicial)
                sw.WriteLine("#TramaCharDatoLargo=" & _TramaCharDatoLargo)
                With _PuertoRs
                    sw.WriteLine("#PortName=" & _PuertoRs.PortName)
                    sw.WriteLine("#BaudRate=" & _PuertoRs.BaudRate)
                    sw.WriteLine("#Parity=" & getParity)
                    sw.WriteLine("#DataBits=" & _PuertoRs.DataBits)
                    sw.WriteLine("#StopBits=" & getStopBits)
                    sw.WriteLine("#HandShake=" & getHandShake)
                End With

                sw.WriteLine("#IP=" & _EthHost)
                sw.WriteLine("#Port=" & _EthPort)

                sw.WriteLine("#Poste=" & _Poste)

                sw.Close()
                Return True
            Catch ex As Exception
            End Try
            Return False
        End Function

        Public Sub delete()
            Try
                ' Any error from the delete is swallowed.
                IO.File.Delete(sfilepath & "\" & _Name)
            Catch ex As Exception
            End Try
        End Sub

        Private Function getModoCon(ByVal c As Boolean) As String
            If c Then
                Return "RS232"
            Else
                Return "RS422"
            End If
        End Function

        Private WithEvents bgwComEngine As New BackgroundWorker

        ''' <summary>
        ''' Clears the stop flag and starts the loop. If the worker is still running from an earlier
        ''' start, RunWorkerAsync throws and the exception is swallowed, so the running loop simply
        ''' continues with Fin cleared.
        ''' </summary>
        Public Sub ComStart()
            Try
                Fin = False
                bgwComEngine.WorkerSupportsCancellation = True
                bgwComEngine.WorkerReportsProgress = True
                bgwComEngine.RunWorkerAsync()
            Catch ex As Exception

            End Try

        End Sub

        Public Sub ComStop()
            Fin = True
        End Sub

        ''' <summary>
        ''' Runs on the worker thread until Fin is set. Each pass opens one session, serial or TCP,
        ''' and reads frames until Fin is set or any error occurs. The session is then closed, the
        ''' worker sleeps for TickTime and the outer loop reconnects, so timeouts and dropped links
        ''' become automatic retries.
        ''' </summary>
        Private Sub bgwComEngine_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwComEngine.DoWork
            Dim dato As String
            While Not Fin()
                dato = String.Empty
                Try
                    'proceso
                    If ComModeIsRS232 = True Then
                        Try
                            With PuertoRs
                                .WriteTimeout = Timeout
                                .ReadTimeout = Timeout
                                .Open()
                                While Not Fin()
                                    _ConectionStatus = True

                                    ' Bytes that arrived during the previous sleep are dropped, so
                                    ' each frame is read from fresh input rather than a backlog.
                                    .DiscardInBuffer()
                                    .DiscardOutBuffer()
                                    dato = String.Empty
                                    Dim hexa As String = String.Empty
                                    ' Example with the defaults: code 2, eleven data characters,
                                    ' then code 13 ends the loop at the 13th character, and here
                                    ' the terminator is kept in dato. A ReadChar timeout throws
                                    ' and ends the session.
                                    For i = 0 To TramaLargo - 1
                                        Dim c As Integer = .ReadChar()

                                        dato += Chr(c)
                                        hexa += "<" + c.ToString + ">"

                                        If c = TramaCaracterFinal Then Exit For
                                        If dato.Length >= TramaLargo Then Exit For
                                    Next
                                    ' Single-character reads, such as a lone terminator, are not
                                    ' passed on.
                                    If dato.Length > 1 Then
                                        printTrama(dato)
                                    End If
                                    Threading.Thread.Sleep(TickTime)
                                End While
                            End With
                        Catch ex As Exception
                        Finally
                            Try
                                _ConectionStatus = False
                                PuertoRs.Close()
                            Catch ex As Exception
                            End Try
                        End Try
                    Else
                        Dim networkStream As NetworkStream = Nothing
                        Dim client As TcpClient = Nothing
                        Try
                            client = New TcpClient()
                            dato = String.Empty
                            client.Connect(EthHost, EthPort)
                            _ConectionStatus = True
                            ' Connection changes are reported only from this TCP branch; serial
                            ' mode sets ConectionStatus but raises no state event.
                            bgwComEngine.ReportProgress(0, True)
                            networkStream = client.GetStream()

                            networkStream.WriteTimeout = Timeout
                            networkStream.ReadTimeout = Timeout

                            While Not Fin()
                                dato = String.Empty
                                Dim data As [Byte]()
                                For i = 0 To TramaLargo - 1
                                    ' Reads one byte at a time. A read past Timeout throws and
                                    ' ends the session; a closed connection returns zero bytes,
                                    ' which makes Substring throw and also ends it.
                                    data = New [Byte](0) {}

                                    Dim bytesRead As Integer = networkStream.Read(data, 0, data.Length)

                                    Dim responseData As [String] = System.Text.Encoding.ASCII.GetString(data, 0, bytesRead)

                                    Dim c As Integer = Asc(responseData.Substring(0, 1))

                                    ' Unlike the serial branch, the terminator is checked before
                                    ' appending, so it never enters dato, and an empty frame is
                                    ' still passed to printTrama.
                                    If c = TramaCaracterFinal Then Exit For
                                    If dato.Length >= TramaLargo Then Exit For
                                    dato += Chr(c)
                                Next
                                printTrama(dato)
                                Threading.Thread.Sleep(TickTime)
                            End While

                        Catch ex As Exception
                        Finally
                            Try
                                Try
                                    client.Client.Shutdown(SocketShutdown.Both)
                                Finally
                                    client.Close()
                                End Try
                                bgwComEngine.ReportProgress(0, False)

                            Catch ex As Exception
                            End Try
                            _ConectionStatus = False
                        End Try
                    End If
                Catch ex As Exception
                End Try

                Threading.Thread.Sleep(TickTime)
            End While
        End Sub
        ''' <summary>
        ''' Checks the frame's start character and publishes the data slice; Mid is 1-based. With
        ''' the defaults, the frame Chr(2) &amp; "ABCDEFGHIJK" &amp; Chr(13) passes because position
        ''' 1 holds code 2, and Mid(trama, 2, 11) yields ABCDEFGHIJK. Returns False only when an
        ''' exception occurs, for example when a data start of 0 is passed to Mid.
        ''' </summary>
        Private Function printTrama(trama As String) As Boolean
            Try
                Dim valido As Boolean = False

                ' A zero start character or zero position disables the start check, so every frame
                ' is accepted.
                If _TramaCaracterInicial = 0 Or _TramaCaracterInicialPos = 0 Then
                    valido = True
                ElseIf Chr(_TramaCaracterInicial) = Mid(trama, _TramaCaracterInicialPos, 1) Then
                    valido = True
                End If

                If valido Then
                    Dim temp As String = String.Empty
                    temp = Mid(trama, _TramaCharDatoInicial, _TramaCharDatoLargo)

                    _Dato = temp
                    ' The event reads this UserState, so a newer frame in _Dato does not replace
                    ' it.
                    bgwComEngine.ReportProgress(1, _Dato)
                End If

            Catch ex As Exception
                Return False
            End Try
            Return True
        End Function

        ''' <summary>
        ''' Progress 0 carries the connection state in UserState. Progress 1 carries new data in
        ''' UserState.
        ''' </summary>
        Private Sub bgwComEngine_ProgressChanged(ByVal sender As Object, ByVal e As ProgressChangedEventArgs) Handles bgwComEngine.ProgressChanged
            ' Runs on the context captured by RunWorkerAsync, so handlers for a UI thread that
            ' called ComStart run on that thread.
            Select Case e.ProgressPercentage
                Case 0
                    RaiseEvent onConectionStateChange(_Id, CBool(e.UserState))
                Case 1
                    RaiseEvent onDataRecived(_Id, _Poste, CStr(e.UserState))
            End Select
        End Sub
    End Class
End Class
