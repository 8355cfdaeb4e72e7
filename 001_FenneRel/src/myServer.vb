''' <summary>
''' A TCP relay: each accepted socket gets its own thread, and every message received from any
''' client is sent to all connected clients.
''' </summary>
Public Class myServer
    'Se declara la variable que va a contener el listener del servidor
    Private Servidor As Net.Sockets.TcpListener
    'La tabla Hash que almacena los eventos y conexiones con los clientes
    Private TablaHash As Hashtable
    'El hilo que se encarga de escuchar
    Private ThreadServidor As Threading.Thread
    'La dirección ip y el puerto del Servidor
    Private IPServidor As System.Net.IPEndPoint
    'Declaramos el puerto que va a contener el servidor
    Private listenPort As String
    'Declaramos una variable que determine el fin de la comunicación
    Private Fin As Boolean = False

    Public Sub New(ByVal slistenPort As String)
        TablaHash = New Hashtable
        listenPort = slistenPort
    End Sub
    Public Property PuertoDeEscucha() As String
        Get
            Return (listenPort)
        End Get

        Set(ByVal slistenPort As String)
            listenPort = slistenPort
        End Set
    End Property
    ''' <summary>
    ''' Stops the listener, so the port is free for the next Escuchar and the listening thread
    ''' ends. A client thread blocked in Receive keeps waiting until data arrives.
    ''' </summary>
    Public Sub ComEnd()
        Fin = True  'Cuando pasa a verdadero el ciclo se termina y se sale
        If Servidor IsNot Nothing Then Servidor.Stop()
    End Sub
    Public Sub Escuchar()
        Try
            Fin = False
            'Instanciamos el listener
            Servidor = New System.Net.Sockets.TcpListener(PuertoDeEscucha)
            'Indicamos que el Servidor empezará a escuchar peticiones de los clientes
            Servidor.Start()
            'Instanciamos el hilo y le pasamos la función que va a ejecutar al ser abierto el servidor
            ThreadServidor = New Threading.Thread(AddressOf Escuchando)
            'Se empieza a escuchar
            ThreadServidor.Start()
        Catch ex As Exception
            ' A port in use or not valid: the server does not listen.
            Globales.log.addLogError(NameOf(myServer), ex.Message)
        End Try
    End Sub
    Private Sub Escuchando()
        ' TcpClient here is the private Structure below, not System.Net.Sockets.TcpClient.
        Dim clienteNuevo As TcpClient
        Try
            While Fin = False
                'Esperamos una conexión y cuando se produzca la aceptamos
                clienteNuevo.Client = Servidor.AcceptSocket()
                'Obtenemos la IP del cliente
                IPServidor = clienteNuevo.Client.RemoteEndPoint
                'Iniciamos el hilo que va a estar pendiente de el cliente 
                clienteNuevo.hilo = New Threading.Thread(AddressOf Servidor_Cliente)
                ' The table is keyed by remote endpoint. The entry must be stored before the
                ' thread starts, because Servidor_Cliente looks itself up by the endpoint it is
                ' handed (IPServidor is the next client's once another connects).
                SyncLock Me
                    'Almacenamos el Socket del cliente
                    TablaHash.Add(IPServidor, clienteNuevo)
                End SyncLock
                clienteNuevo.hilo.Start(IPServidor)
            End While
        Catch ex As Exception
        End Try

    End Sub
    Private Sub Servidor_Cliente(ByVal IDCliente As Object)
        Try
            'Variable que contiene los datos recibidos del cliente
            Dim PuertoServidor As System.Net.IPEndPoint
            Dim Datos() As Byte
            'Variable que contiene el número de bytes recibidos del cliente
            Dim Bytes As Integer = 0
            Dim Cliente As TcpClient
            'Almacenamos el IP del cliente
            PuertoServidor = IDCliente
            ' TcpClient is a Structure, so Cliente is a copy, and changes to Datos must be written
            ' back, as is done below.
            Cliente = TablaHash(PuertoServidor)
            While Fin = False
                'Si el socket está conectado
                If Cliente.Client.Connected Then
                    'Inicializamos el array
                    ReDim Datos(100)
                    Try
                        'Recibimos los datos del cliente
                        Bytes = Cliente.Client.Receive(Datos, Datos.Length, Net.Sockets.SocketFlags.None)
                        'Si se han recibido datos
                        If Bytes > 0 Then
                            ' ASCII decoding turns bytes above 127 into '?'.
                            Cliente.Datos = System.Text.ASCIIEncoding.ASCII.GetString(Datos, 0, Bytes)
                            SyncLock Me
                                TablaHash(PuertoServidor) = Cliente
                            End SyncLock
                            ' The message is also sent back to the client that sent it.
                            EnviarDatos(Cliente.Datos)
                        Else
                            'Si no se han recibido datos salimos
                            Exit While
                        End If
                    Catch ex As Exception
                        Exit While
                    End Try
                End If
            End While
            Servidor_Cerrar(PuertoServidor)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Servidor_Cerrar(ByVal IDCliente As System.Net.IPEndPoint)
        Try
            'Cerramos la conexión con un cliente
            Dim Cliente As TcpClient
            Cliente = TablaHash(IDCliente)
            Try
                ' This runs on the client's own thread, so Abort raises ThreadAbortException here.
                ' The Catch removes the entry, and the abort is raised again when that block ends.
                Cliente.hilo.Abort()
            Catch ex As Exception
                SyncLock Me
                    TablaHash.Remove(IDCliente)
                End SyncLock
            End Try
        Catch ex As Exception
        End Try
    End Sub
    Public Function ObtenerDatos(ByVal IDCliente As System.Net.IPEndPoint) As String
        Try
            Dim Cliente As TcpClient
            Cliente = TablaHash(IDCliente)
            Return (Cliente.Datos)
        Catch ex As Exception
        End Try
    End Function
    Public Sub Cerrar(ByVal IDCliente As System.Net.IPEndPoint)
        Try
            'Cerramos la conexión con un cliente
            Dim Cliente As TcpClient
            Cliente = TablaHash(IDCliente)
            ' Closing the socket makes that client's blocked Receive fail, which ends its loop,
            ' and its own thread then removes the table entry.
            Cliente.Client.Close()
        Catch ex As Exception
        End Try
    End Sub
    Public Sub Cerrar()
        Try
            'Recorremos todos los elementos de la tabla

            For Each Cliente As TcpClient In New ArrayList(TablaHash.Values)
                Cerrar(Cliente.Client.RemoteEndPoint)
            Next

        Catch ex As Exception
        End Try
    End Sub
    Private Structure TcpClient
        Public Client As System.Net.Sockets.Socket
        Public hilo As Threading.Thread
        Public Datos As String
    End Structure
    Public Sub EnviarDatos(ByVal IDCliente As System.Net.IPEndPoint, ByVal Datos As String)
        Try
            'Enviamos datos a un cliente
            Dim Cliente As TcpClient
            Cliente = TablaHash(IDCliente)
            ' ASCII encoding sends characters outside ASCII as '?'.
            Cliente.Client.Send(System.Text.UTF8Encoding.ASCII.GetBytes(Datos))
        Catch ex As Exception
        End Try

    End Sub
    Public Sub EnviarDatos(ByVal Datos As String)
        Try
            'Recorremos todos los elementos de la tabla
            'y enviamos los datos a todos los clientes
            ' A copy is walked: the clients' threads change the table meanwhile.
            For Each Cliente As TcpClient In New ArrayList(TablaHash.Values)
                ' IPEndPoint compares by address and port, so RemoteEndPoint finds the entry
                ' stored when the client was accepted.
                EnviarDatos(Cliente.Client.RemoteEndPoint, Datos)
            Next
        Catch ex As Exception

        End Try
    End Sub

End Class
