' Runs a chat client that holds a TCP connection to one server on a BackgroundWorker, reconnecting
' in a loop until close is called. Callers queue outgoing text with smsAdd into a synchronized
' list that the worker drains between reads. Each item is sent in ASCII as the user name,
' gn_SplitterChatClient and the text. The worker reports connection state, received chunks and
' sent messages as progress codes 0, 1 and 2, which ProgressChanged turns into the three events.
' _isClosed and _smsTosend are the state shared between callers and the worker thread.
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Public Class myChatCliente

    ''' <summary>
    ''' Evento que se activa cuando se ha recibido un sms
    ''' </summary>
    Public Event onMessageRecived(ByVal suserName As String, ByVal sms As String)
    Dim _sipServer As String = String.Empty
    Dim _portServer As Integer = 0
    Dim _userName As String = String.Empty
    Dim _lastMessageRecived As String = String.Empty
    Dim _isClosed As Boolean = False

    ''' <summary>
    ''' Evento que se activa cuando se ha enviado un sms
    ''' </summary>
    ''' <param name="suserName"></param>
    ''' <param name="sms"></param>
    Public Event onMessageSended(ByVal suserName As String, ByVal sms As String)

    ''' <summary>
    ''' Evento que se activa cuando cambia el estado de la conexion con el servidor
    ''' </summary>
    ''' <param name="suserName">Nombre del usuario</param>
    ''' <param name="status">Conectado / Desconectado</param>
    Public Event onConectionStatusChanged(ByVal suserName As String, ByVal status As Boolean)
    Private WithEvents bgwChatClient As New System.ComponentModel.BackgroundWorker()

    ''' <summary>
    ''' Starts as True, so the first successful connection raises no status event; only a change
    ''' does. A failed connect raises the event with False, further failed retries raise nothing,
    ''' and the next connect raises it with True.
    ''' </summary>
    Dim _lastConectionStatus As Object = True
    Dim _smsTosend As New SynchronizedCollection(Of String)
    ''' <summary>
    ''' Crear el cliente de chat
    ''' </summary>
    ''' <param name="suser"></param>
    ''' <param name="sip"></param>
    ''' <param name="sport"></param>
    Public Sub New(ByVal sid As Integer, ByVal suser As String, ByVal sip As String, ByVal sport As Integer)
        ' The worker starts at once, so connection attempts begin as soon as the object is built.
        ' User, server and port are stored first because the worker reads them.
        Try
            Me._userName = suser
            Me._sipServer = sip
            Me._portServer = sport
            Me._isClosed = False
            With Me.bgwChatClient
                .WorkerSupportsCancellation = True
                .WorkerReportsProgress = True
                .RunWorkerAsync()
            End With
        Catch ex As Exception
        End Try
    End Sub

    Private Sub bgwChatClient_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwChatClient.DoWork
        Try
            Dim client As TcpClient = Nothing
            ' Each pass makes one connection. When it fails or ends, the Finally closes it, status
            ' False is reported, and after 10 ms a new attempt starts, until _isClosed is set.
            While Not Me._isClosed

                Try
                    client = New TcpClient()
                    client.Connect(Me._sipServer, Me._portServer)
                    ' The 200 ms receive timeout makes the blocking read below return regularly,
                    ' which lets the loop get back to the send queue. The timeouts are set after
                    ' Connect, so they do not limit the connect itself.
                    client.ReceiveTimeout = 200
                    client.SendTimeout = 200
                    Dim stream As NetworkStream = client.GetStream()
                    Dim conectado As Boolean = True

                    Me.bgwChatClient.ReportProgress(0, True)
                    While Not Me._isClosed AndAlso conectado

                        If Me._smsTosend.Count > 0 Then
                            ' The count is taken once, and each pass sends and removes element 0.
                            ' Messages therefore leave in queue order, and items added meanwhile
                            ' wait for the next pass. ASCII encoding turns characters outside that
                            ' range into '?'.
                            For i = 0 To Me._smsTosend.Count - 1
                                Dim fullMessage As String = Me._userName & gn_SplitterChatClient & Me._smsTosend.ElementAt(0)
                                Dim data As Byte() = System.Text.[Encoding].ASCII.GetBytes(fullMessage)
                                stream.Write(data, 0, data.Length)
                                stream.Flush()
                                Me._smsTosend.RemoveAt(0)
                                Me.bgwChatClient.ReportProgress(2, fullMessage)
                                System.Threading.Thread.Sleep(10)
                            Next
                        End If

                        Try
                            While True
                                ' New Byte(100) has 101 elements, but at most 100 bytes are read
                                ' per call. GetString decodes the whole buffer, not just the bytes
                                ' read. A longer message arrives as several chunks, and each chunk
                                ' raises onMessageRecived.
                                Dim data As Byte() = New [Byte](100) {}
                                ' A read of 0 bytes is the server closing the connection: connect again.
                                If stream.Read(data, 0, 100) = 0 Then conectado = False : Exit While

                                Me._lastMessageRecived = System.Text.Encoding.ASCII.GetString(data)
                                Me.bgwChatClient.ReportProgress(1, Me._lastMessageRecived)
                                System.Threading.Thread.Sleep(10)
                            End While
                        Catch ex2 As Exception
                            ' Only the read timeout (TimedOut, or WouldBlock under Mono) keeps the
                            ' connection. Any other error means it broke: connect again.
                            Dim se = TryCast(ex2.InnerException, SocketException)
                            conectado = se IsNot Nothing AndAlso (se.SocketErrorCode = SocketError.TimedOut OrElse se.SocketErrorCode = SocketError.WouldBlock)
                        End Try
                    End While
                Catch ex3 As Exception
                Finally
                    Try
                        Try
                            client.Client.Shutdown(SocketShutdown.Both)
                        Catch ex As Exception
                        End Try
                        client.Close()
                    Catch ex As Exception
                    End Try
                End Try
                ' Reported after every ended or failed attempt, including the one that ends on
                ' close. ProgressChanged raises an event only when the status differs from the
                ' last one.
                Me.bgwChatClient.ReportProgress(0, False)
                System.Threading.Thread.Sleep(10)
            End While
        Catch ex As Exception
        End Try
    End Sub

    Private Sub bgwChatClient_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwChatClient.ProgressChanged
        Try
            Select Case e.ProgressPercentage
                Case 0
                    If Not Me._lastConectionStatus = e.UserState Then
                        Me._lastConectionStatus = e.UserState
                        RaiseEvent onConectionStatusChanged(Me._userName, CBool(e.UserState))
                    End If
                Case 1
                    'Mensaje recibido
                    RaiseEvent onMessageRecived(Me._userName, CStr(e.UserState))
                Case 2
                    'mensaje enviado
                    RaiseEvent onMessageSended(Me._userName, CStr(e.UserState))
            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Sub bgwChatClient_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwChatClient.RunWorkerCompleted
    End Sub

    ''' <summary>
    ''' Cerrar el chatCliente
    ''' </summary>
    Public Sub [close]()

        ' Setting the flag is what stops the worker, because DoWork never reads
        ' CancellationPending. The loops end at their next check, which the 200 ms read timeout
        ' keeps short.
        Me._isClosed = True
        Try
            Me.bgwChatClient.CancelAsync()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' añadir un SMS a la cola de envio
    ''' </summary>
    ''' <param name="ssms"></param>
    Public Sub smsAdd(ByVal ssms As String)
        Try
            ' Text is queued only while mdSession.clienteAct.CodeCliente is not 0. Otherwise it is
            ' dropped with no error or event.
            If Not mdSession.clienteAct.CodeCliente = 0 Then
                Me._smsTosend.Add(ssms)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Sub setChatUser(ByVal sname As String)
        Try
            ' The new name applies to messages sent afterwards and to the user name passed in
            ' later events. As in smsAdd, it is set only when CodeCliente is not 0.
            If Not mdSession.clienteAct.CodeCliente = 0 Then
                Me._userName = sname
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
