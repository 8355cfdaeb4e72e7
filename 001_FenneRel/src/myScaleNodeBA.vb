Imports System.ComponentModel
Imports System.Drawing.Imaging
Imports FenneRel.ioFileExport

''' <summary>
''' Keeps one scale node per non-empty line of a device file and fronts them for the UI, the chat
''' link, the plate cameras and the IO folders. Parameterless calls go to the node at index
''' seleccionada; indexed calls go to the node at that index. Node events come back through handlers
''' that raise this class's own events and send chat notices. Two BackgroundWorker loops run
''' alongside the UI: one reads IP cameras through VPAR to fill plates and open access relays, the
''' other polls per-scale IO files. After construction, ComStart starts the nodes, the plate reader
''' and the chat. close stops them. Most branches depend on modoNodo and on DistanciaY being
''' non-zero.
''' </summary>
Public Class myScaleNodeBA 'estan los metodos que son ejecutados por clases automaticas (sms, bd, lectura matriculas, botones, menus y desencadena los eventos en los nodos de bascula en ScaleNode
    Public soloEdicion As Boolean = False 'si es true la bascula es una copia de otra y sus variables no son reescritas desde el hilo de comunicciones

#Region "Variables"
    ''' <summary>
    ''' List position is the node id: the constructor passes each node its position, and every
    ''' indexed call in this class uses ElementAt or the indexer on this list.
    ''' </summary>
    Private basculas As New List(Of myScaleNode) 'coleccion de nodos de bascula
    ''' <summary>
    ''' setSelected stores any value without a range check. With an out-of-range value, the wrapped
    ''' calls fall into their Catch and return defaults, while the bare getters throw to their
    ''' caller.
    ''' </summary>
    Private seleccionada As Integer = 0 'indice de la bascula seleccionada, siempre 0 en mode standalone y 1 en modo slave, en modo hostMaster se cambia
    Private servidorChat As myServer = Nothing 'servidor de mensajes para los terminales en mode master y standalone
    ''' <summary>
    ''' Created only in chatStart, and only when modoNodo &gt; 0 and DistanciaY &lt;&gt; 0.
    ''' Otherwise it stays Nothing, and the sending helpers rely on their Try blocks when they use
    ''' it.
    ''' </summary>
    Private WithEvents chatCliente As myChatCliente = Nothing 'cliente de mensajes para modo slave
    ''' <summary>
    ''' Compared with the sender name of each incoming message to detect the echo of our own
    ''' messages; chatSetUser replaces it.
    ''' </summary>
    Private usuarioChat As String = ay.das() 'para mensajes echos localmentr indicamos el remntente, debe ser unico
    Private baseAccesos As myDB = Nothing 'basedatos del control de accesos
    ''' <summary>
    ''' Toggled by setChatTestMode. While true, every incoming chat line is also raised raw through
    ''' OnChatSmsRecived after its command has been handled.
    ''' </summary>
    Private chatTestMode As Boolean = False 'en testmode dia datos por chat que llegan al slave
    Private camInfo As String = String.Empty 'si estamos chat leyendo, explicacion del estado que salen en el setup 
    Private vparConectado As Boolean = False ' estado de la conexion a la camara de lectura de matriculas
    Private WithEvents basculaEnventos As myScaleNode 'bascula actual desde la que leemos los mensajes de la matricula reconocida
    Private ultimaMatricula As String = ay.das() 'ultima matricula detectada
    ''' <summary>
    ''' Checked by the camera loop only at the top of each pass. After lectorMatriculasStop, the
    ''' worker ends only once the current pass and its sleeps of up to several seconds are over.
    ''' </summary>
    Private pararLecturaCam As Boolean = False 'mientras que sea falso estamos en el bucle de lectura de cameras
    ''' <summary>
    ''' Written by leerCamara on the worker thread and read on the UI thread in the progress
    ''' handler, and cloned into access cameras by the loop.
    ''' </summary>
    Private ultimaFoto As Bitmap 'ultima foto leida por la camara
    Private ultimoMensajeCam As String = ay.das() 'ultimo mensaje de camara,foto - matriucla al momento de leer,siempre se muestra en el sidescreen
    Private WithEvents bgwAnal As BackgroundWorker = New BackgroundWorker ' el background de analisis de fotografias
    ''' <summary>
    ''' Pre-sized to 15 null characters and handed to VPAR.vparGetText for each plate; leerCamara
    ''' trims the null padding before using the text.
    ''' </summary>
    Private bufferMatricula As String = New String(vbNullChar, 15) 'buffer con toda la matrucula
    Private confianza As Single 'confianza global de la ultima lectura
    Private alturaCaracter As Single 'altura media de los caracteres de la ultima lectura
    ''' <summary>
    ''' Filled per plate index by vparGetRectangle inside leerCamara.
    ''' </summary>
    Private rectX0, rectY0, rectX1, rectY1 As Integer 'medidas del rectangulo encontrado
    Private restoMatricula As String = ay.das() ' resto de plate sin procesar
    ''' <summary>
    ''' modoLectura, tiempoBinarizacion and pixelesEliminar are the first three arguments startVpar
    ''' passes to vparInit.
    ''' </summary>
    Private modoLectura As Integer = 101 'modo de lectura
    Private tiempoBinarizacion As Integer = -1 'tiempo de binarizacion
    Private pixelesEliminar As Integer = 0 'pixel a eliminar de la foto
    ''' <summary>
    ''' leerCamara ignores any recognised text that begins with this character.
    ''' </summary>
    Private letraDescarte As Char = "R"c 'el atutomatic vpar no lee nada encontrado empieza por esta letrs
    ''' <summary>
    ''' Holds the diagnostic text built up to the latest plate read; the loop shows it in camInfo
    ''' when a read returns 0.
    ''' </summary>
    Private ultimoResultadoVpar As String 'si el vpar no leee ninguna matricula, se asigna el ultimo resultado de lod posibles postes libres
    ''' <summary>
    ''' Set only by startVpar when vparInit returns 1 and cleared by stopVpar. leerCamara returns -1
    ''' while it is false, and the loop restarts the engine when it finds it false.
    ''' </summary>
    Private vparIniciado As Boolean = False 'estado de vpar, si esta false no se esta procesando ninguna matricula
    ''' <summary>
    ''' Filled by setAccessCamsTable in file order; each camera's position equals the position and
    ''' Tag of its tile in frmMain.cat.
    ''' </summary>
    Private camarasAcceso As New List(Of MyAccesCam) 'lista de todas las camaras de control de accesos
    ''' <summary>
    ''' Set to True by close; the IO worker ends after finishing its current pass.
    ''' </summary>
    Private pararLecturaIO As Boolean = False 'mientras sea falso estamos en el bucle de lectura de ficheros io
#End Region

#Region "Eventos"
    ''' <summary>
    ''' Raised only when the reporting scale is the selected one, while the chat notice for it goes
    ''' out for any scale.
    ''' </summary>
    Public Event OnPesadaNoAutorizada(ByVal smatr As String) 'peso superior está la bascula en standby, nna bascula
    ''' <summary>
    ''' Raised for a first weighing on any scale, not only the selected one.
    ''' </summary>
    Public Event OnDataSet1PChange(ByVal smatr As String) 'llega una matricula nueva
    Public Event OnDataSet2PChange(ByVal smatr As String) 'se completa una pesada, lista de datos de tara-bruta-taradinamica
    Public Event OnChatSmsRecived(ByVal sms As String, ByVal ami As Boolean, ByVal userName As String) 'llega un sms, es slave o es cam o test
    Public Event OnChatRequestReload() 'envio mensaje de recarga de matricula al master
    Public Event OnChatLostConectionOnSlave() 'alguine se ha desconectado, informamos 
    Public Event OnMenHomOnSlaveHasChanged(ByVal snum As Integer) 'reflejamos que hay en la bascula el ultimo sistema homologado o homoclace utilizado, Es para saber si quierres guardar como pesada para control
    Public Event OnCardReaded(ByVal scard As String) 'llega un un numero, mirar donde es leido para ver donde entra en la tabla de poste

#End Region

#Region "Objetos"

    ''' <summary>
    ''' Reads the device file line by line and skips empty lines. For lines "A", "", "B" the nodes
    ''' get ids 0 and 1, so ids stay contiguous. It wires nine node events to handlers here, then
    ''' creates the image folder and starts the optional subsystems by mode. An exception anywhere
    ''' stops the remaining steps but keeps the nodes already added.
    ''' </summary>
    Public Sub New() 'carramos devices
        Try
            Dim sr As New IO.StreamReader(My.Application.Info.DirectoryPath & ay.dnh)
            Dim cont As Integer = 0
            seleccionada = 0
            Dim ob As myScaleNode
            Do While Not sr.EndOfStream
                Dim stxt As String = sr.ReadLine()
                If Not String.IsNullOrEmpty(stxt) Then
                    ob = New myScaleNode(cont, stxt)
                    ' These handlers bring node activity back into this class, which turns it into
                    ' UI events, chat messages or relay and terminal actions.
                    AddHandler ob.onPesadaNoAutorizada, AddressOf Me.rebePesadaNoAutorizada
                    AddHandler ob.onPrimeraPesada, AddressOf Me.rebreDatosPesada1p
                    AddHandler ob.onSegundaPesada, AddressOf Me.rpDataSet2P
                    AddHandler ob.onWRecived, AddressOf rebeNewWeight
                    AddHandler ob.onCardReaded, AddressOf rebeCardReaded
                    AddHandler ob.onRequestActivateRele, AddressOf rpSetState
                    AddHandler ob.onRequestTerminalAndroidSendPlate, AddressOf restOnWaitAndroid
                    AddHandler ob.onRequestTerminalAndroidSendEnd, AddressOf rebeRequestTerminalAndroidSendEnd
                    AddHandler ob.onRequestUnblockScale, AddressOf reberockaccess
                    Me.basculas.Add(ob)
                    Dim lf = Me.basculas.ElementAt(Me.basculas.Count - 1)
                    cont = cont + 1
                End If
            Loop
            sr.Close()
            ' Makes sure the folder under textoPie exists before anything is written beneath it.
            If IO.Directory.Exists(Globales.configuracionScript.textoPie & ay.dni) = False Then
                IO.Directory.CreateDirectory(Globales.configuracionScript.textoPie & ay.dni)
            End If
            ' Mode thresholds: above 1 the relay boards start, above 4 the access-control database
            ' and cameras are loaded, and from 4 upward IO-file polling starts.
            If Globales.configuracionScript.modoNodo > 1 Then Globales.boards.ComStart()
            If Globales.configuracionScript.modoNodo > 4 Then
                ' Table 17 must be filled before the camera loop asks accesoPermitido about a
                ' plate, because the lookup searches its binding source.
                baseAccesos = New myDB(ay.dia)
                baseAccesos.tablas(17).FillBindingSource()
                setAccessCamsTable(My.Application.Info.DirectoryPath & ay.dnj)
            End If
            ' startIOReadFile only launches the worker when Cono1 is set and the first IO path is
            ' not blank.
            If Globales.configuracionScript.modoNodo >= 4 Then Me.startIOReadFile()
        Catch ex As Exception
            Globales.log.addLogError(ay.dnk, ay.dnl)
        End Try
    End Sub
    ''' <summary>
    ''' Starts every node first, then the plate reader (which itself acts only from modoNodo 4),
    ''' then the chat. If any node's ComStart throws, the reader and the chat are not started.
    ''' </summary>
    Public Sub ComStart()
        Try
            For i As Integer = 0 To Me.basculas.Count - 1
                Me.basculas.ElementAt(i).ComStart()
            Next
            lectorMatriculasStart()
            chatStart()
            Globales.log.addLogMessage(ay.dnk, ay.dnm)
        Catch ex As Exception
            Globales.log.addLogError(ay.dnk, ay.dnn & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The chat server is ended first, then both worker loops are flagged to stop, then every node
    ''' is closed. The loops only see their flags on their next check, so they may still run briefly
    ''' after close returns.
    ''' </summary>
    Public Sub close()
        Try
            If Me.servidorChat IsNot Nothing Then
                Me.servidorChat.ComEnd()
            End If
            lectorMatriculasStop()
            Me.pararLecturaIO = True
            For i As Integer = 0 To Me.basculas.Count - 1
                Me.basculas(i).close()
            Next
            Globales.log.addLogMessage(ay.dnk, ay.dno)
        Catch ex As Exception
            Globales.log.addLogError(ay.dnk, ay.dnp & ex.Message)
        End Try
    End Sub
    Public Sub setDemoMode()
        For i As Integer = 0 To Me.basculas.Count - 1
            Me.basculas.ElementAt(i).setDemoMode()
        Next
    End Sub
    ''' <summary>
    ''' No range check; see seleccionada.
    ''' </summary>
    Public Sub setSelected(ByVal ss As Integer)
        Me.seleccionada = ss
    End Sub
    ''' <summary>
    ''' Errors such as a bad index are swallowed, so the message is simply not shown.
    ''' </summary>
    Public Sub setDisplayMessage(ByVal sindex As Integer, ByVal smessage As String, ByVal stime As Integer)
        Try
            Me.basculas.ElementAt(sindex).setDisplayMessage(smessage, stime)
        Catch ex As Exception
        End Try
    End Sub
    Public Sub setDisplayMessage(ByVal smessage As String, ByVal stime As Integer)
        Try
            Me.basculas.ElementAt(Me.seleccionada).setDisplayMessage(smessage, stime)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Always targets the selected node and passes ItemNlucResultados as the second argument.
    ''' </summary>
    Public Sub setPlate(ByVal splate As String, Optional fromCameras As Boolean = False)
        Try
            Me.basculas.ElementAt(Me.seleccionada).setPlate(splate, Globales.configuracionScript.ItemNlucResultados, ay.das)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The selected node gets the weight, and the same index and weight go out as a manual-weight
    ''' chat message.
    ''' </summary>
    Public Sub setPeso(ByVal speso As Double, ByVal sfromui As Boolean)
        Try
            Me.basculas.ElementAt(Me.seleccionada).setPeso(speso, sfromui)
            chatSetManual(Me.seleccionada, speso)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Queues the table index on every node's reload list, not just the selected one.
    ''' </summary>
    Public Sub setIndexToRefresh(ByVal sindex As Integer)
        Try
            For i As Integer = 0 To Me.basculas.Count - 1
                Me.basculas.ElementAt(i).tablaReloadAdd(sindex)
            Next
        Catch ex As Exception
        End Try
    End Sub
    Public Sub setChatTestMode()
        Try
            Me.chatTestMode = Not Me.chatTestMode
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' No Try here or in the following bare getters: an invalid seleccionada or index throws to the
    ''' caller.
    ''' </summary>
    Public Function getFilter1p() As String
        Return Me.basculas.ElementAt(Me.seleccionada).getFilter1p 'DIA DATOS BASCULA
    End Function
    Public Function getNeedFilter1p() As Boolean
        Return Me.basculas.ElementAt(Me.seleccionada).getNeedFilter1p 'DIA DATOS BASCULA
    End Function
    Public Function getSelected() As Integer
        Try
            Return Me.seleccionada
        Catch ex As Exception
            Return -1
        End Try
    End Function
    Public Function getCount() As Integer
        Try
            Return Me.basculas.Count
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Returns Nothing instead of throwing for an out-of-range index.
    ''' </summary>
    Public Function getElementAt(ByVal index As Integer) As myScaleNode
        Try
            Return Me.basculas.ElementAt(index)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    Public Function getNombre(ByVal sindex As Integer) As String
        Try
            Return Me.basculas.ElementAt(sindex).getNombre
        Catch ex As Exception
            Return ay.das()
        End Try
    End Function
    Public Function getNombre() As String
        Try
            Return Me.basculas.ElementAt(Me.seleccionada).getNombre
        Catch ex As Exception
            Return ay.das()
        End Try
    End Function
    ''' <summary>
    ''' On failure returns a one-element array rather than an empty one.
    ''' </summary>
    Public Function getNombres() As String()
        Try
            Dim lista As New List(Of String)
            For Each bascula As myScaleNode In Me.basculas
                lista.Add(bascula.getNombre)
            Next
            Return lista.ToArray
        Catch ex As Exception
            Return New String() {ay.das()}
        End Try
    End Function
    ''' <summary>
    ''' Like the other bare getters, an index outside 0 to Count-1 throws
    ''' ArgumentOutOfRangeException to the caller.
    ''' </summary>
    Public Function getPeso(ByVal sindex As Integer) As Double
        Return Me.basculas.ElementAt(sindex).getPeso
    End Function
    Public Function getPeso() As Double
        Return Me.basculas.ElementAt(Me.seleccionada).getPeso
    End Function
    Public Function getPaso() As Integer
        Return Me.basculas.ElementAt(Me.seleccionada).getAutoPaso
    End Function
    Public Function getStable(ByVal sindex As Integer) As Boolean
        Return Me.basculas.ElementAt(sindex).getStable
    End Function
    Public Function getStable() As Boolean
        Return Me.basculas.ElementAt(Me.seleccionada).getStable
    End Function
    Public Function getAutoInfo(ByVal sindex As Integer) As String
        Return Me.basculas.ElementAt(sindex).getAutoInfo
    End Function
    Public Function getAutoInfo() As String
        Return Me.basculas.ElementAt(Me.seleccionada).getAutoInfo

    End Function
    Public Function getCamInfo() As String
        Return Me.camInfo
    End Function
    Public Function getMin() As Boolean
        Return Me.basculas.ElementAt(Me.seleccionada).getMin
    End Function
    ''' <summary>
    ''' Reports the flag the camera worker sets true while VPAR is running and false when it has to
    ''' restart it.
    ''' </summary>
    Public Function getVparStatus() As Boolean

        Return Me.vparConectado
    End Function
    Public Function getConectionState(ByVal sind As Integer) As Boolean
        Return Me.basculas(sind).getConectionState
    End Function

#End Region

#Region "Pesada"
    ''' <summary>
    ''' Receives the nodes' relay-activation requests but does nothing with them.
    ''' </summary>
    Private Sub rpSetState(ByVal sindex As Integer)
        'Nada que hacer
    End Sub
    ''' <summary>
    ''' The UI event and its log line happen only for the selected scale. The chat notice with the
    ''' scale name and plate is sent for every scale.
    ''' </summary>
    Private Sub rebePesadaNoAutorizada(ByVal sindex As Integer, smatricula As String)
        Try
            If Me.seleccionada = sindex Then
                RaiseEvent OnPesadaNoAutorizada(smatricula)
                Globales.log.addLogMessage(ay.dnk, ay.dnq & smatricula)
            End If
            chatSetMessage(ay.dnr & Me.basculas.ElementAt(sindex).getNombre & ay.dns & smatricula)
        Catch ex As Exception
            Globales.log.addLogError(ay.dnk, ay.dnt & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' After a first weighing, zero is sent to chat (only when DistanciaY is non-zero) and the
    ''' node's weight is reset to 0 without the UI flag, then the event is logged and broadcast.
    ''' </summary>
    Private Sub rebreDatosPesada1p(ByVal sindex As Integer, smatricula As String) 'rebemos notificaciones de carga del valor
        Try
            RaiseEvent OnDataSet1PChange(smatricula)
            If Globales.configuracionScript.DistanciaY <> 0 Then chatSetManual(sindex, 0)
            Me.basculas.ElementAt(sindex).setPeso(0, False)
            Globales.log.addLogMessage(ay.dnk, ay.dnu & sindex & ay.dnv & smatricula)
            chatSetMessage(ay.dnu & Me.basculas.ElementAt(sindex).getNombre & ay.dns & smatricula)

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same reset and broadcast as the first-weighing handler, but the zero weight goes to chat
    ''' without the DistanciaY check here, since chatSetManual applies that check itself.
    ''' </summary>
    Private Sub rpDataSet2P(ByVal sindex As Integer, smatricula As String) 'rebemos notificaciones de carga del valor
        Try
            RaiseEvent OnDataSet2PChange(smatricula)
            chatSetManual(sindex, 0)
            Me.basculas.ElementAt(sindex).setPeso(0, False)
            Globales.log.addLogMessage(ay.dnk, ay.dnw & sindex & ay.dnv & smatricula)
            chatSetMessage(ay.dnw & Me.basculas.ElementAt(sindex).getNombre & ay.dns & smatricula)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Removes ay.dnx from the plate before forwarding. Returns the node's result, or False when
    ''' anything throws.
    ''' </summary>
    Public Function printFromSlave(ByVal nbascula As Integer, ByVal nntkt As Integer, ByVal nplate As String, ByVal ignoreconfig As Boolean)
        Try
            nplate = nplate.Replace(ay.dnx, ay.das)
            Return Me.basculas.ElementAt(nbascula).printFromSlave(nntkt, nplate, ignoreconfig)
        Catch ex As Exception
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Takes the scale index from column ay.dny and the ticket number from column ay.dki of the
    ''' row. On a slave whose printer check says ENI, it asks the master by chat to print and
    ''' returns True. Otherwise the node prints locally. Parse or index errors return False.
    ''' </summary>
    Public Function Reprinttkt(ByVal dr As DataRowView, ByVal ismanual As Boolean, ByVal ignoreconfig As Boolean) As Boolean
        Try
            Dim nbascula As Integer = Integer.Parse(dr(ay.dny))
            If Globales.configuracionScript.modoNodo = 1 Then ' si soy slave, la impresion la realiza la bascula en la que se ha pesado y mando un mensaje para que imprima
                If Me.basculas.ElementAt(nbascula).getPrinterIsENI(ismanual) Then
                    Me.chatCliente.smsAdd(ay.dnz & nbascula & ay.dam & Integer.Parse(dr(ay.dki)))
                    Return True
                End If
            End If
            Me.basculas.ElementAt(nbascula).printFromSlave(Integer.Parse(dr(ay.dki)), ismanual, ignoreconfig)
            Return True
        Catch ex As Exception
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Prints on the node named by the row, without the slave-to-master redirection that Reprinttkt
    ''' does.
    ''' </summary>
    Public Function ReprinttktAlternative(ByVal dr As DataRowView, ByVal ismanual As Boolean, ByVal ignoreconfig As Boolean) As Boolean
        Try
            Dim nbascula As Integer = Integer.Parse(dr(ay.dny))
            Me.basculas.ElementAt(nbascula).printFromSlave(Integer.Parse(dr(ay.dki)), ismanual, ignoreconfig)
            Return True
        Catch ex As Exception
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Forwards to the selected node; any exception gives False.
    ''' </summary>
    Public Function crearRegistroPrimeraPesada(ByVal smatricula As String, ByVal sbase As myDB, ByVal snote1 As String, ByVal snote2 As String, ByVal scard As String, ByVal slibres() As String, ByVal stares() As Double, ByVal spauto As Boolean) As Boolean
        Try
            Return Me.basculas.ElementAt(Me.seleccionada).crearRegistroPrimeraPesada(smatricula, sbase, snote1, snote2, ay.das, slibres, stares, spauto)
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Forwards to the selected node; any exception gives 0.
    ''' </summary>
    Public Function crearRegistroSegundaPesada(ByVal smatricula As String, ByVal sbase As myDB, ByVal scard As String, ByVal slibres() As String, ByVal stares() As Double, ByVal sauto As Boolean, ByVal snota1 As String, ByVal snota2 As String, ByVal tvehiculo As Double, ByVal tipoPesada As Integer) As Integer
        Try
            Return Me.basculas.ElementAt(Me.seleccionada).crearRegistroSegundaPesada(smatricula, sbase, scard, slibres, stares, sauto, snota1, snota2, tvehiculo, tipoPesada)
        Catch ex As Exception
            Return 0
        End Try
    End Function
    Public Function crearRegistroTaraPreprogramada(ByVal smatricula As String, ByVal sbase As myDB, ByVal scard As String, ByVal slibres() As String, ByVal stares() As Double, Optional ByVal snota1 As String = "", Optional ByVal snota2 As String = "", Optional ByVal tvehiculo As Double = 0, Optional tipoPesada As Integer = 0) As Integer
        Try
            Return Me.basculas.ElementAt(Me.seleccionada).crearRegistroTaraPreprogramada(smatricula, sbase, scard, slibres, stares, False, snota1, snota2, tvehiculo, tipoPesada)
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' On a slave whose manual printer check says ENI, it sends the selected index, last saved
    ''' ticket and last saved plate joined by ay.dam over chat and prints nothing here. Otherwise
    ''' the selected node prints manually.
    ''' </summary>
    Public Sub docManualPrint(ByVal sbase As myDB)
        Try
            If (Globales.configuracionScript.modoNodo = 1) Then
                If Me.basculas.ElementAt(Me.seleccionada).getPrinterIsENI(True) Then
                    Me.chatCliente.smsAdd(ay.doa & Me.seleccionada & ay.dam & Me.basculas.ElementAt(Me.seleccionada).getLastSavedNtlt & ay.dam & Me.basculas.ElementAt(Me.seleccionada).getLastSavePlate)
                    Exit Sub
                End If
            End If
            Me.basculas.ElementAt(Me.seleccionada).printManual(sbase, False)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same slave redirection as docManualPrint with a different message prefix; otherwise it
    ''' prints the first-weighing document for the given plate.
    ''' </summary>
    Public Sub docManualPrint1p(ByVal sbase As myDB, ByVal smatricula As String)
        Try
            If (Globales.configuracionScript.modoNodo = 1) Then
                If Me.basculas.ElementAt(Me.seleccionada).getPrinterIsENI(True) Then
                    Me.chatCliente.smsAdd(ay.dob & Me.seleccionada & ay.dam & Me.basculas.ElementAt(Me.seleccionada).getLastSavedNtlt & ay.dam & Me.basculas.ElementAt(Me.seleccionada).getLastSavePlate)
                    Exit Sub
                End If
            End If
            Me.basculas.ElementAt(Me.seleccionada).printManual1p(sbase, smatricula)
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Chat"

    ''' <summary>
    ''' With DistanciaY at 0 no chat is started. Modes above 1 host the server on puertoChat, and
    ''' every mode above 0 also creates a client to direccionChat. A master or standalone node
    ''' therefore both serves and connects as a client.
    ''' </summary>
    Public Sub chatStart()
        Try
            If (Globales.configuracionScript.modoNodo > 1) Then ' maasster and standByone
                If Globales.configuracionScript.DistanciaY <> 0 Then ' ni tipo terminal,ni sin chat 
                    Me.servidorChat = New myServer(Globales.configuracionScript.puertoChat)
                    Me.servidorChat.Escuchar()
                    Globales.log.addLogMessage(ay.doc, ay.dod)
                End If
            End If
            If (Globales.configuracionScript.modoNodo > 0) Then 'slave
                If Globales.configuracionScript.DistanciaY <> 0 Then 'ni tipo terminal,ni sin chat 
                    Me.chatCliente = New myChatCliente(0, usuarioChat, Globales.configuracionScript.direccionChat, CInt(Globales.configuracionScript.puertoChat))
                    Globales.log.addLogMessage(ay.doc, ay.doe)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Only a slave (modoNodo 1) reports a dropped connection to the UI; other modes ignore it.
    ''' </summary>
    Private Sub rebeConexionChat(suser As String, sconectado As Boolean) Handles chatCliente.onConectionStatusChanged
        Try
            If Globales.configuracionScript.modoNodo = 1 And sconectado = False Then 'solo en modo slave
                RaiseEvent OnChatLostConectionOnSlave()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Splits the line on '$'. Field 1, with ay.dnx removed, selects the command, and fields 2
    ''' onward are its arguments, usually a scale index then a value. If the split gives "1" and
    ''' "250" in fields 2 and 3, a weight command sets scale 1 to 250. Parse errors and missing
    ''' fields end handling through the outer Catch.
    ''' </summary>
    Private Sub reberOnMessageRecived(ByVal suser As String, ByVal smensaje As String) Handles chatCliente.onMessageRecived
        Try
            Dim dat() As String = smensaje.Split(CChar("$"))
            ' A message whose sender equals our own chat user name is the echo of something we
            ' sent.
            Dim ami As Boolean = (suser = usuarioChat) 'eco de mi mismo
            Select Case dat(1).Replace(ay.dnx, ay.das) 'qu es lo que ha llegado
                Case ay.dof
                    RaiseEvent OnChatSmsRecived(dat(2), ami, suser)
                Case ay.dog 'recojemos el peso desde los clientes
                    ' Live weights are applied only on a slave. They are stored without the UI
                    ' flag.
                    If Globales.configuracionScript.modoNodo = 1 Then Me.basculas.ElementAt(Integer.Parse(dat(2))).setPeso(Double.Parse(dat(3)), False)
                Case ay.doh 'recojemos el peso desde los clientes, es el peso final despues de que se pare
                    Dim peso As Double = Double.Parse(dat(3))
                    ' The final weight is applied in every mode. It is flagged as coming from the
                    ' UI unless it is 0.
                    Me.basculas.ElementAt(Integer.Parse(dat(2))).setPeso(peso, Not (peso = 0))
                Case ay.doi
                    RaiseEvent OnChatRequestReload()
                Case ay.doj 'dia tabla
                    ' A master or standalone node prints the ticket a slave asked for: field 2 is
                    ' the scale, field 3 the ticket, field 4 the plate.
                    If Globales.configuracionScript.modoNodo > 1 Then printFromSlave(CInt(dat(2)), CInt(dat(3)), dat(4), False)
                Case ay.dok 'Master Update Device (desconectamos el usuario)
                    If Globales.configuracionScript.modoNodo = 1 Then RaiseEvent OnChatLostConectionOnSlave()
                Case ay.dol 'reimprimir
                    Me.basculas.ElementAt(Integer.Parse(dat(2))).printFromSlave(Integer.Parse(dat(3)), False, False)
                Case ay.dom 'pesar desde un slave
                    If Globales.configuracionScript.modoNodo > 1 Then
                        ' A master or standalone node weighs on the named scale and replies with
                        ' the scale index and the integer result, each followed by ay.dam.
                        Dim resultado As Integer = Me.basculas.ElementAt(Integer.Parse(dat(2))).pesarFromCHAT()
                        Me.chatCliente.smsAdd(ay.dor & dat(2) & ay.dam & resultado.ToString() & ay.dam)
                    End If
                Case ay.don 'cambiamos el indicador de sitema homologado en bascula master/standaPone
                    ' A slave records the homologated memory number from field 3 on the scale from
                    ' field 2 and tells the UI.
                    If Globales.configuracionScript.modoNodo = 1 Then
                        Dim num As Integer = Integer.Parse(dat(3))
                        Me.basculas.ElementAt(CInt(dat(2))).setNumMemHomo(num)
                        RaiseEvent OnMenHomOnSlaveHasChanged(num)
                    End If
                Case ay.doo 'petcion de versiu
                    If Globales.configuracionScript.modoNodo >= 3 Then
                        Me.chatCliente.smsAdd(ay.dos)
                    End If
                Case ay.dop 'StartCam
                    ' A slave starts the visio camera on every node, not just the selected one.
                    If Globales.configuracionScript.modoNodo = 1 Then
                        For i As Integer = 0 To Me.basculas.Count - 1
                            Me.basculas.ElementAt(i).StartVisioCamFromChat()
                        Next
                    End If
                Case ay.doq
                    Try
                        ' Has its own Try so a bad index or missing field does not jump past the
                        ' test-mode echo below.
                        Me.basculas(Integer.Parse(dat.ElementAt(2))).setTerminal(dat.ElementAt(3))
                    Catch ex As Exception
                    End Try
            End Select
            ' Runs after the command is handled, so a parse failure in an earlier case skips this
            ' echo too.
            If Me.chatTestMode Then RaiseEvent OnChatSmsRecived(smensaje, False, ay.dot)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' This and the following send helpers do nothing when DistanciaY is 0, and rely on their Try
    ''' when chatCliente was never created.
    ''' </summary>
    Public Sub chatReloadTransito()
        Try
            If Globales.configuracionScript.DistanciaY <> 0 Then Me.chatCliente.smsAdd(ay.doi)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Does nothing when there is no client, so the name used for echo detection then stays
    ''' unchanged.
    ''' </summary>
    Public Sub chatSetUser(ByVal ssuser As String)
        Try
            If Globales.configuracionScript.DistanciaY <> 0 Then 'si es terminal no
                If Me.chatCliente Is Nothing Then Exit Sub
                Me.usuarioChat = ssuser
                Me.chatCliente.setChatUser(ssuser)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Only a slave sends this request; the scale index in it is always 0.
    ''' </summary>
    Public Sub chatRequestVisioCam()
        Try
            If Globales.configuracionScript.DistanciaY <> 0 Then 'si es terminal no
                If Globales.configuracionScript.modoNodo = 1 Then ' soy slave 
                    'enviamso request visiocam al master
                    Me.chatCliente.smsAdd(ay.dou & 0 & ay.dov)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    Public Sub chatSetMessage(ByVal smessage As String)
        Try
            If Globales.configuracionScript.DistanciaY <> 0 Then 'si es terminal no
                Me.chatCliente.smsAdd(ay.dow & smessage)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Public Sub chatSetPull()
        Try
            If Globales.configuracionScript.DistanciaY <> 0 Then 'si es terminal no
                Me.chatCliente.smsAdd(ay.dox)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Public Sub chatClose()
        Try
            If Globales.configuracionScript.DistanciaY <> 0 Then 'si es terminal no
                Me.chatCliente.smsAdd(ay.doy)
            End If
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Sends the weight read from the node at send time, not the value that triggered the call.
    ''' </summary>
    Public Sub chatSetPeso(ByVal sindex As Integer)
        Dim nns As String = ay.das
        Try
            If Globales.configuracionScript.DistanciaY <> 0 Then 'si es terminal no
                Me.chatCliente.smsAdd(ay.doz & sindex & ay.dam & Me.basculas.ElementAt(sindex).getPeso)
            End If
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Sent only when the selected node is in homologated memory, chat is enabled and this node is
    ''' a slave; it carries the selected index followed by ay.dam.
    ''' </summary>
    Public Sub chatSetPesarHomologada()
        Try
            If Me.basculas.ElementAt(Me.seleccionada).isMenHomo = True Then
                If Globales.configuracionScript.DistanciaY <> 0 Then 'si es terminal no
                    If (Globales.configuracionScript.modoNodo = 1) Then 'solo cuano somos slave 
                        Me.chatCliente.smsAdd(ay.dpa & Me.seleccionada & ay.dam)
                    End If
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Message format is ay.dpb, the scale index, ay.dam, then the weight.
    ''' </summary>
    Public Sub chatSetManual(ByVal sindex As Integer, ByVal speso As Double)
        Try
            If Globales.configuracionScript.DistanciaY <> 0 Then 'si es terminal no
                Me.chatCliente.smsAdd(ay.dpb & sindex & ay.dam & speso)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' A master or standalone node relays every new weight to chat. Every mode updates the pis
    ''' display for that scale with the weight plus ay.dpc.
    ''' </summary>
    Private Sub rebeNewWeight(ByVal sindex As Integer, ByVal speso As Double)
        Try
            If Globales.configuracionScript.modoNodo > 1 Then
                If Globales.configuracionScript.DistanciaY <> 0 Then 'si es terminal no
                    chatSetPeso(sindex)
                End If
            End If
            Globales.pis.setPesoMessage(sindex, CStr(speso) & ay.dpc)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub rebeCardReadedSms(ByVal sindex As Integer, scard As String)
        Try
            Me.chatCliente.smsAdd(ay.dpd & sindex & ay.dam & scard)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns Nothing when there are no nodes or the selected index fails.
    ''' </summary>
    Public Function getVisioCamImage() As Bitmap
        Try
            If Not Me.basculas.Count > 0 Then Return Nothing
            Return Me.basculas.ElementAt(Me.seleccionada).getVisioCamImage
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

#End Region

#Region "Lector Matriculas"
    ''' <summary>
    ''' Raised on the UI thread from the progress handler with a scale index, the last photo and the
    ''' last camera message.
    ''' </summary>
    Public Event onAnalisisSetPlate(sidScale As Integer, sfoto As Bitmap, stexto As String)

    ''' <summary>
    ''' Runs only from modoNodo 4. If the worker is already busy, RunWorkerAsync throws and the
    ''' Catch leaves the running loop untouched.
    ''' </summary>
    Public Sub lectorMatriculasStart()
        Try
            If Globales.configuracionScript.modoNodo >= 4 Then
                pararLecturaCam = False
                Me.bgwAnal.WorkerReportsProgress = True
                Me.bgwAnal.WorkerSupportsCancellation = True
                Me.bgwAnal.RunWorkerAsync()
                Globales.log.addLogMessage(ay.doc, ay.dpe)
                camInfo = ay.dpf
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sets the flag only; the worker does not look at CancellationPending.
    ''' </summary>
    Public Sub lectorMatriculasStop()
        pararLecturaCam = True
    End Sub
    ''' <summary>
    ''' Each pass works in two stages once VPAR is running. First, every node waiting for a plate
    ''' has its cameras tried in order. Then, above mode 4 with lights active, every access camera
    ''' is read. If VPAR is not running, the pass stops it, waits a second and starts it again.
    ''' Every pass ends with a five-second pause, and exceptions inside a pass are swallowed so the
    ''' loop keeps going.
    ''' </summary>
    Private Sub rebeDOWorkAnal(negre As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwAnal.DoWork
        Dim item As MyAccesCam
        Do While Not pararLecturaCam
            Try
                If Me.vparIniciado Then
                    Me.vparConectado = True
                    For ibas As Integer = 0 To (Me.basculas.Count - 1)
                        Try
                            Dim selected As Integer = Me.basculas.ElementAt(ibas).getAutoPaso
                            ' Auto step 2 is the step where the node waits for a plate; other
                            ' steps only update camInfo.
                            If selected = 2 Then ' estamos en nesesidad de leer
                                Dim poste As Integer = 0
                                For Each camStrin As String In Me.basculas.ElementAt(ibas).getCamAnalisis
                                    ' The first ';' field of a camera entry is its URL. An entry
                                    ' with fewer than 5 characters there is skipped, but poste
                                    ' still counts it.
                                    If camStrin.Split(";")(0).Length >= 5 Then
                                        'Miramos el matriculas valida
                                        Select Case leerCamara(camStrin, ibas)
                                            Case -1 ' error
                                                camInfo = ay.dpg & ibas & ay.dph
                                                If Globales.configuracionScript.itemNLuzTablaPiramide = 1 Then Globales.log.addLogMessage(ay.doc, ay.dpi & Me.camInfo)
                                                ' Clears vparIniciado, so the next pass takes the
                                                ' restart branch. Exit For also stops trying this
                                                ' node's remaining cameras.
                                                stopVpar()
                                                Exit For
                                            Case 0 'foto no buena
                                                Me.camInfo = ay.dpj & ibas & ay.dpk & Me.ultimoResultadoVpar
                                                If Globales.configuracionScript.itemNLuzTablaPiramide = 1 Then Globales.log.addLogMessage(ay.doc, ay.dpi & Me.camInfo)

                                            Case 1 'matricula leida, la ponemos en el poste
                                                ' Selects the poste whose camera read the plate;
                                                ' poste is that camera's position in the node's
                                                ' camera list.
                                                Me.basculas.ElementAt(ibas).setSelectedPoste(poste)
                                                camInfo = ay.dpl & ibas & ay.dpm & poste & ay.des
                                                If Globales.configuracionScript.itemNLuzTablaPiramide = 1 Then Globales.log.addLogMessage(ay.doc, ay.dpi & Me.camInfo)
                                                Exit For
                                        End Select
                                        ' Half a second between camera attempts on the same node;
                                        ' the Exit For cases skip it.
                                        Threading.Thread.Sleep(500)
                                    End If
                                    ' Counts every entry, including skipped ones, so poste keeps
                                    ' matching the camera's list position.
                                    poste += 1
                                Next


                            Else ' no estamos esperando matricula
                                ' Outside step 2, camInfo only reports whether this node has any
                                ' cameras.
                                If Me.basculas.ElementAt(ibas).getCamAnalisis.Count = 0 Then
                                    camInfo = ay.dpn & ibas & ay.dpo
                                Else
                                    camInfo = ay.dpp & ibas & ay.dpo
                                End If
                            End If
                        Catch ex As Exception
                        End Try
                    Next
                    If Globales.configuracionScript.modoNodo > 4 Then
                        If Globales.usarLuces.activar Then
                            For Each item In Me.camarasAcceso
                                ' False during the cooldown started by setActivation, so that
                                ' camera is not read again until it ends.
                                If item.allowActivation Then
                                    'leerCamara pensada para leer matricula,no para rele, modificacion para activar imagenes
                                    Select Case leerCamara(item.source & ay.dee & item.user & ay.dee & item.password, -1)
                                        Case -1 'ERRROR de cmara , analisis en proceso

                                            stopVpar()
                                            Exit For
                                        Case 0 'no se coneect con la cmara

                                            ' Shows the last frame with a failure message on the
                                            ' tile by reporting progress 100.
                                            item.foto = CType(Me.ultimaFoto.Clone(), Bitmap)
                                            Me.ultimoMensajeCam = ay.dpq
                                            camInfo = ay.dpr
                                            If Globales.configuracionScript.itemNLuzTablaPiramide = 1 Then Globales.log.addLogMessage(ay.doc, ay.dps & Me.camInfo)
                                            Me.bgwAnal.ReportProgress(100, item)
                                        ' Result 1 cannot come from a -1 scale read, so nothing is
                                        ' done here.
                                        Case 1 ' lo que he rrecivido no son 6 caracteres, no lo tentemos en cuenta 

                                        Case 2 'reles son activdos, informamos y ponemos imagen
                                            ' The cooldown starts before the authorisation check,
                                            ' so a refused plate also blocks this camera for
                                            ' sleepSecons.
                                            item.foto = CType(Me.ultimaFoto.Clone(), Bitmap)
                                            item.setActivation()
                                            ' When the plate is authorised, the relay of the
                                            ' camera's group and number is switched on. A log row
                                            ' is then inserted into table 18: ay.dbb, the current
                                            ' time, the plate, columns 1 to 3 of the matched
                                            ' access row, and the camera name.
                                            If Me.accesoPermitido(Me.bufferMatricula) Then
                                                Globales.boards.setOn(item.grupo, item.releNumero)
                                                Dim lista As New List(Of String)
                                                ' Current is the row accesoPermitido positioned on,
                                                ' so the log copies the matched record.
                                                Dim dr As DataRowView = CType(Me.baseAccesos.tablas(17).BindingSourceMy.Current, DataRowView)
                                                lista.Add(ay.dbb)
                                                lista.Add(myDB.utilDateToStr(Now))
                                                lista.Add(Me.bufferMatricula)
                                                lista.Add(dr.Item(1))
                                                lista.Add(dr.Item(2))
                                                lista.Add(dr.Item(3))
                                                lista.Add(item.nombre)
                                                baseAccesos.tablas(18).buttonSaveInsert(lista, 0)
                                                camInfo = ay.dpt & item.grupo
                                                If Globales.configuracionScript.itemNLuzTablaPiramide = 1 Then Globales.log.addLogMessage(ay.doc, ay.dps & Me.camInfo)
                                            Else
                                                Me.ultimoMensajeCam = ay.dpu
                                                If Globales.configuracionScript.itemNLuzTablaPiramide = 1 Then Globales.log.addLogMessage(ay.doc, ay.dps & Me.camInfo)
                                            End If
                                            ' Progress 100 marks a tile update; smaller values are
                                            ' scale indexes reported by leerCamara.
                                            Me.bgwAnal.ReportProgress(100, item)

                                    End Select
                                End If
                                ' Half a second after every access camera, including ones skipped
                                ' for cooldown.
                                Threading.Thread.Sleep(500)

                            Next
                        End If
                    End If
                Else
                    ' The engine is not running: the pass reports disconnection, then stops and
                    ' restarts VPAR, and the next pass uses it if vparInit returned 1.
                    Me.vparConectado = False
                    camInfo = ay.dpv
                    If Globales.configuracionScript.itemNLuzTablaPiramide = 1 Then Globales.log.addLogMessage(ay.doc, ay.dpw & Me.camInfo)
                    stopVpar()

                    Threading.Thread.Sleep(1000)
                    startVpar()
                End If
                ' Five seconds between passes, on top of any per-camera pauses.
                Threading.Thread.Sleep(5000)
            Catch ex As Exception
            End Try
        Loop
    End Sub
    Private Sub rebeProgressChangedAnal(negre As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwAnal.ProgressChanged
        ' This method will run on the main thread
        Try
            ' Progress 100 comes from the access-camera stage. The camera's list position picks
            ' the tile in frmMain.cat, because setAccessCamsTable adds tiles in the same order.
            If e.ProgressPercentage = 100 Then
                'es un proressreport de foto, no de control de destino
                Try

                    Dim liacceso As itemControlAcceso
                    Dim objaCambiar As MyAccesCam = CType(e.UserState, MyAccesCam)
                    liacceso = CType(My.Forms.frmMain.cat.Controls.Item(Me.camarasAcceso.IndexOf(objaCambiar)), itemControlAcceso)
                    liacceso.Label1.Text = objaCambiar.nombre & ay.dan & Me.ultimoMensajeCam
                    liacceso.PictureBox1.BackgroundImage = objaCambiar.foto
                Catch ex As Exception
                End Try


            Else
                ' Any other percentage is a scale index. The photo and message are read when this
                ' handler runs, so they may already hold a newer read.
                RaiseEvent onAnalisisSetPlate(e.ProgressPercentage, Me.ultimaFoto, Me.ultimoMensajeCam)
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Splits the camera string on ';' into URL, user and password, downloads the photo with those
    ''' credentials and runs VPAR on it. Each plate found is checked in turn, and the first one that
    ''' passes ends the call. With margen 20 and altoFila 70, "1234ABC" at height 25 and confidence
    ''' 80 passes and returns 1 for scale 0. At height 18 the sharpness note is added and the next
    ''' plate is tried. With no plate passing, the result is 0.
    ''' </summary>
    Private Function leerCamara(ByVal scamara As String, ByVal sidScale As Integer) As Integer 'leemos una foto de una camara ip
        Dim err As String = ay.das()
        Dim sdt() As String = scamara.Split(";")
        ' Checked before any network call, so a stopped engine returns -1 right away.
        If Not Me.vparIniciado Then Return -1
        Dim bmp As Bitmap 'nueva instancia de la foto
        Try
            err = String.Empty
            Dim rq As System.Net.HttpWebRequest = CType(System.Net.WebRequest.Create(sdt.ElementAt(0)), System.Net.HttpWebRequest)
            rq = CType(System.Net.WebRequest.Create(sdt.ElementAt(0)), System.Net.HttpWebRequest)
            rq.Credentials = New System.Net.NetworkCredential(sdt.ElementAt(1), sdt.ElementAt(2))

            ' The photo is copied out so the response is closed and its connection freed; the
            ' bitmap keeps reading from the copy.
            Dim flujo As New IO.MemoryStream
            Using rp As System.Net.WebResponse = rq.GetResponse()
                rp.GetResponseStream.CopyTo(flujo)
            End Using
            bmp = CType(Image.FromStream(flujo), Bitmap)
            ' A negative result from analizarFoto counts as a bad photo (0), not as an error.
            If Me.analizarFoto(bmp) < 0 Then ' error al leer
                Return 0

            End If
            ' VPAR reports plate counts from 1, so zero plates give -1 and the loop body never
            ' runs.
            Dim nplates As Integer = VPAR.vparGetNumberOfPlates - 1
            For i As Integer = 0 To nplates
                VPAR.vparGetText(Me.bufferMatricula, i) ' txto leido

                VPAR.vparGetRectangle(Me.rectX0, Me.rectY0, Me.rectX1, Me.rectY1, i)

                Me.confianza = CSng(VPAR.vparGetGlobalConfidence(i))
                Me.alturaCaracter = CSng(VPAR.vparGetAverageCharacterHeight(i))
                ' Strips the null padding left in the fixed-size buffer.
                Dim resplate As String = Me.bufferMatricula.Trim(vbNullChar)

                err = err & ay.dpx & resplate & ay.dan
                ' ay.dnx is removed only after the raw text went into the diagnostics.
                resplate = resplate.Replace(ay.dnx, ay.das)
                err = err & ay.dpy & Me.confianza & ay.dce
                err = err & ay.dpz & Me.alturaCaracter & ay.dan

                ' Overwritten for every plate, so it holds the diagnostics accumulated up to this
                ' plate.
                Me.ultimoResultadoVpar = err 'cada vez que leemnos, lo guardamos para si al final de  vparanalisis no lee nada
                Dim min As Integer = Globales.configuracionScript.margen
                If Not resplate.StartsWith(Me.letraDescarte) Then ' si el texto leido no empieza por la letra que le hemos dicho
                    ' Updated for any text not starting with the discard letter, even if height or
                    ' confidence later reject it.
                    Me.ultimaMatricula = resplate 'LA ULTIMA DETECTADA

                    ' margen is the minimum average character height and altoFila the minimum
                    ' confidence; both must be met.
                    If Me.alturaCaracter > min Then ' tienee la suficiente nitidez
                        If (Me.confianza >= Globales.configuracionScript.altoFila) Then 'tiene confidencia suficiente al detectar caracteres
                            ' The image name is textoPie, ay.dqa, the formatted time, ay.dgf, the
                            ' plate and ay.dgg. The confidence passed for the label is rounded by
                            ' CInt.
                            RectaglePlate(bmp, resplate, CInt(Me.confianza), Globales.configuracionScript.textoPie & ay.dqa & Format(Now, ay.dqb) & ay.dgf & resplate & ay.dgg, i)
                            err = err & ay.dqc
                            ' Cloned after drawing, so the shared photo shows the box and label.
                            Me.ultimaFoto = CType(bmp.Clone(), Bitmap)
                            Me.ultimoMensajeCam = err 'Guardamos la nueva cuando todo esta acabado
                            ' A scale index of 0 or more reports to that scale. Access reads pass
                            ' -1 and get 2.
                            If sidScale >= 0 Then
                                Me.bgwAnal.ReportProgress(sidScale)
                                ' A plate of four characters or fewer returns -1, which makes the
                                ' caller handle it like an error and stop VPAR.
                                If resplate.Length > 4 Then
                                    Return 1
                                Else
                                    Return -1
                                End If

                            Else
                                Return 2
                            End If

                        Else
                            err = err & ay.dqd 'baja Confidencia
                        End If
                    Else
                        err = err & ay.dqe ' no hay nitidez 'NO EXISTE ALTURA
                    End If
                End If
                err = err & ay.dan
            Next
            ' Stores a fixed message when the photo had no plates at all.
            If nplates = -1 Then
                Me.ultimoResultadoVpar = ay.dqf
            End If
        Catch ex As Exception
            Return -1
        End Try
        ' Reached when no plate passed; the plain photo still becomes the last one shown.
        Me.ultimaFoto = CType(bmp.Clone(), Bitmap)
        Return 0
    End Function
    ''' <summary>
    ''' Locks the bitmap and passes its first scan line to the VPAR reader that matches the pixel
    ''' format: 24-bit RGB, the three 32-bit formats, or 8-bit indexed. Any other format calls no
    ''' reader and returns 0. An exception returns -1.
    ''' </summary>
    Private Function analizarFoto(ByVal sfoto As Bitmap) As Integer

        Dim ret As Integer = 0
        Dim myVparByteFormat As Integer = 0
        Dim myImageSize As Rectangle
        Dim mybmpData As BitmapData
        Dim myBitmapTop As IntPtr
        Try

            myImageSize = New Rectangle(0, 0, sfoto.Width, sfoto.Height)
            mybmpData = sfoto.LockBits(myImageSize, Imaging.ImageLockMode.ReadWrite, sfoto.PixelFormat)
            myBitmapTop = mybmpData.Scan0

            ' The bits stay locked, at a fixed address, until the reader is done with them.
            Select Case sfoto.PixelFormat
                Case PixelFormat.Format24bppRgb
                    myVparByteFormat = 0
                    ret = VPAR.vparReadRGB24(sfoto.Width, sfoto.Height, myBitmapTop, myVparByteFormat)
                Case PixelFormat.Format32bppArgb, PixelFormat.Format32bppPArgb, PixelFormat.Format32bppRgb
                    myVparByteFormat = 0
                    ret = VPAR.vparReadRGB32(sfoto.Width, sfoto.Height, myBitmapTop, myVparByteFormat)
                Case PixelFormat.Format8bppIndexed
                    ret = VPAR.vparRead(sfoto.Width, sfoto.Height, myBitmapTop)
            End Select
        Catch ex As Exception
            ret = -1
        Finally
            ' mybmpData is Nothing when LockBits itself failed, so only a successful lock is
            ' released.
            If mybmpData IsNot Nothing Then sfoto.UnlockBits(mybmpData)
        End Try
        Return ret
    End Function
    ''' <summary>
    ''' Draws the plate box in 3-pixel lime green and writes the plate and confidence at (10,10) in
    ''' the main form's font. The image is saved only when itemNLuzTablaBoleras is 1. Always returns
    ''' True, because both Try blocks swallow errors.
    ''' </summary>
    Public Function RectaglePlate(ByVal sbmp As Bitmap, ByVal splate As String, ByVal lastConfidence As Integer, ByVal spathtosave As String, ByVal sindice As Integer) As Boolean
        Try

            Dim graf As Graphics
            Dim lapiz As Pen
            lapiz = New Pen(Color.LimeGreen, 3)
            Dim x0 As Integer = 0
            Dim y0 As Integer = 0
            Dim x1 As Integer = 0
            Dim y1 As Integer = 0

            Try
                'la siguinete linea registra todos los cuadrados encotrados, los devuele en x0,y0 x1 y1 i se queda con el ultimo

                VPAR.vparGetRectangle(x0, y0, x1, y1, sindice)
                graf = Graphics.FromImage(sbmp)
                ' The four lines join the corners (x0,y0) and (x1,y1) into a rectangle.
                graf.DrawLine(lapiz, x0, y0, x1, y0)
                graf.DrawLine(lapiz, x0, y0, x0, y1)
                graf.DrawLine(lapiz, x1, y1, x1, y0)
                graf.DrawLine(lapiz, x1, y1, x0, y1)
                Dim sstext As String
                sstext = splate & ay.dqg & lastConfidence & ay.dqh

                'aixo posa text a la foto
                graf.DrawString(sstext, My.Forms.frmMain.Font, Brushes.LimeGreen, New Point(10, 10))
                'cerramos 
                graf.Flush()
                If Globales.configuracionScript.itemNLuzTablaBoleras = 1 Then sbmp.Save(spathtosave) ' guarda imagenes
            Catch ex As Exception
            End Try
            lapiz.Dispose()


        Catch ex As Exception
        End Try
        Return True
    End Function


    ''' <summary>
    ''' Returns False when the engine was not running, so repeated calls end it only once.
    ''' </summary>
    Private Function stopVpar() As Boolean
        Try
            If Me.vparIniciado = False Then Return False
            VPAR.vparEnd()
            Me.vparIniciado = False
            If Globales.configuracionScript.itemNLuzTablaPiramide = 1 Then Globales.log.addLogMessage(ay.dqi, ay.dqj)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' vparIniciado becomes true only when vparInit returns 1; an exception leaves it false.
    ''' </summary>
    Private Function startVpar() As Boolean
        Try

            Me.vparIniciado = (VPAR.vparInit(Me.modoLectura, Me.tiempoBinarizacion, Me.pixelesEliminar, 1, 0, 0) = 1)
        Catch ex As Exception
            If Globales.configuracionScript.itemNLuzTablaPiramide = 1 Then Globales.log.addLogError(ay.dqk, ay.dql & ex.Message)
            Me.vparIniciado = False
        End Try
        Return Me.vparIniciado

    End Function

#Region "Control de acceso"
    ''' <summary>
    ''' Built from a line "source;user;password;sleep;name;group;relay;relayTime". Parsing stops at
    ''' the first missing or invalid field and leaves the rest at their defaults. A line with only
    ''' five fields keeps grupo and releNumero at -1 and releTiempo at 100.
    ''' </summary>
    Public Class MyAccesCam
        Public Sub New(ByVal s As String)
            Try
                Dim sd As String() = s.Split(";")
                Me.source = sd(0)
                Me.user = sd(1)
                Me.password = sd(2)
                Me.sleepSecons = sd(3)
                Me.nombre = sd(4)
                Me.grupo = Integer.Parse(sd(5))
                Me.releNumero = Integer.Parse(sd(6))
                Me.releTiempo = Integer.Parse(sd(7))
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' Set by the camera loop just before a tile update is reported, then shown on the tile.
        ''' </summary>
        Public Property foto As Bitmap

        ''' <summary>
        ''' Cooldown length in seconds used by setActivation; a non-numeric fourth field in the
        ''' constructor throws there.
        ''' </summary>
        Public Property sleepSecons As Integer = 60
        Private activacionPermitida As Boolean = True
        Public ReadOnly Property allowActivation As Boolean
            Get
                Return Me.activacionPermitida
            End Get
        End Property

        Public Property source As String = ay.das
        Public Property user As String = ay.das
        Public Property password As String = ay.das

        ''' <summary>
        ''' Blocks activation and starts a thread that re-allows it after sleepSecons * 1000 ms.
        ''' Each call starts its own thread, and the first to wake re-allows it. Calls at 0 s and 30
        ''' s with 60 s cooldown re-enable at 60 s.
        ''' </summary>
        Public Sub setActivation()
            Me.activacionPermitida = False
            Dim ht As New System.Threading.Thread(AddressOf hilillo)
            ht.Start()
        End Sub
        Public Sub hilillo()
            Threading.Thread.Sleep(Me.sleepSecons * 1000)
            Me.activacionPermitida = True
        End Sub

        Public ReadOnly Property nombre As String = ay.das
        Public ReadOnly Property grupo As Integer = -1
        Public ReadOnly Property releNumero As Integer = -1
        Public ReadOnly Property releTiempo As Integer = 100
    End Class ' objeto que contiene los elementos de una camara o lector

    ''' <summary>
    ''' Opens the relay of the camera at index sid and starts its cooldown, without any plate check
    ''' or log row. A bad index is ignored.
    ''' </summary>
    Public Sub accesControlAbreManual(ByVal sid As Integer) 'sid: el tile, su sitio en la lista de camaras (su Tag)
        Try
            Dim cam As MyAccesCam = Me.camarasAcceso(sid)
            cam.setActivation()
            Globales.boards.setOn(cam.grupo, cam.releNumero)
        Catch ex As Exception
        End Try
    End Sub

#End Region

#End Region

#Region "Base de Datos (sobre DataBaseManager)"

#Region "Control de acceso"

    ''' <summary>
    ''' Clears and refills camarasAcceso from the file, then rebuilds the tiles in frmMain.cat, one
    ''' per camera in the same order with Tag set to its index. The progress handler and
    ''' accesControlAbreManual rely on that order.
    ''' </summary>
    Private Sub setAccessCamsTable(ByVal spath As String)
        Try
            Dim objetoLectura As New IO.StreamReader(spath)
            Dim slinea As String = String.Empty
            camarasAcceso.Clear() 'limpiamos la lista de camaras
            Do While Not objetoLectura.EndOfStream
                slinea = objetoLectura.ReadLine
                If String.IsNullOrEmpty(slinea) = False Then 'si hay texto
                    camarasAcceso.Add(New MyAccesCam(slinea)) ' interpretamos el codigo 
                End If
            Loop
            objetoLectura.Close()
            My.Forms.frmMain.cat.Controls.Clear() 'vaciamos el control
            For i As Integer = 0 To camarasAcceso.Count - 1 'añadimos las nuevas 
                Dim nuevoItemControl As New itemControlAcceso
                Dim childForm As itemControlAcceso = nuevoItemControl
                With childForm
                    .TopLevel = False
                    .Label1.Text = camarasAcceso.ElementAt(i).nombre
                    .Visible = True
                    .Tag = i
                End With
                My.Forms.frmMain.cat.Controls.Add(nuevoItemControl)
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Refills table 17 so later plate checks see changed permissions.
    ''' </summary>
    Public Sub accesControlBDRefres()
        Try
            baseAccesos.tablas(17).FillBindingSource()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Searches column ay.dki of table 17 for the plate. When found, it moves Position there so the
    ''' camera loop's Current is that row. It returns True only when column ay.dqm of that row
    ''' equals 1. When the plate is not found, Position stays on the first row and the result is
    ''' False.
    ''' </summary>
    Private Function accesoPermitido(ByVal smatricula As String) As Boolean
        Try
            baseAccesos.tablas(17).BindingSourceMy.MoveFirst()
            Dim ndef As Integer = baseAccesos.tablas(17).BindingSourceMy.Find(ay.dki, smatricula)
            If ndef >= 0 Then
                baseAccesos.tablas(17).BindingSourceMy.Position = ndef
                Return (baseAccesos.tablas(17).BindingSourceMy.Current(ay.dqm) = 1)
            End If
        Catch ex As Exception
        End Try
        Return False
    End Function

#End Region

#Region "Visio Card Time out"
    ''' <summary>
    ''' No Try, so an invalid selected index throws to the caller.
    ''' </summary>
    Public Sub pillartarjeta()
        Me.basculas.ElementAt(Me.seleccionada).pillartarjeta()
    End Sub

#End Region

#End Region


    ''' <summary>
    ''' The UI event fires only for the selected scale; the chat notice with the card and scale name
    ''' goes out for every scale.
    ''' </summary>
    Private Sub rebeCardReaded(ByVal sindex As Integer, scard As String)
        Try
            If Me.seleccionada = sindex Then RaiseEvent OnCardReaded(scard)
            chatSetMessage(ay.dqn & scard & ay.dqo & Me.basculas.ElementAt(sindex).getNombre)
        Catch ex As Exception
        End Try
    End Sub
    Public Function getManualButton(ByVal ind As Integer) As Boolean
        Return Me.basculas.ElementAt(ind).getManualButton
    End Function
    ''' <summary>
    ''' Tells pis to reset the selected index before resetting the node; any exception returns
    ''' False.
    ''' </summary>
    Public Function Reset() As Boolean
        Try
            Globales.pis.setReset(Me.seleccionada)
            Return Me.basculas.ElementAt(Me.seleccionada).Reset

        Catch ex As Exception
        End Try
        Return False
    End Function
    Public Function Zero() As Boolean
        Try
            Return Me.basculas.ElementAt(Me.seleccionada).Zero
        Catch ex As Exception
        End Try
        Return False
    End Function
    Public Function getLastNumMenHomo() As Integer
        Return Me.basculas(Me.seleccionada).getLastNumMemHomo
    End Function
    Public Function getIsMenHomo() As Boolean
        Return Me.basculas(Me.seleccionada).isMenHomo
    End Function

    Public Function getLastReadedPlate() As String
        Return Me.ultimaMatricula
    End Function

    ''' <summary>
    ''' Selects the poste on the given node and then hands it the card; failures are ignored.
    ''' </summary>
    Public Sub setCard(ByVal sindice As Integer, ByVal scard As String, ByVal sposte As Integer) 'asignamos una tarje trivial a una postea 
        Try
            Me.basculas(sindice).setSelectedPoste(sposte)
            Me.basculas(sindice).setCard(scard)
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Sends the plate with the scale index over chat only when chat is enabled and that node is
    ''' waiting for the Android terminal.
    ''' </summary>
    Private Sub restOnWaitAndroid(sindex As Integer, smatricula As String)
        Try
            If (Globales.configuracionScript.DistanciaY <> 0) Then 'si es terminal no
                If Me.basculas(sindex).getWaitAndroid Then
                    Me.chatCliente.smsAdd(ay.dpd & sindex & ay.dam & smatricula)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The node index comes from Globales.cuadrillas.NumeroBoleras. There is no Try, so a bad index
    ''' throws.
    ''' </summary>
    Public Sub setTerminal(ByVal smesage As String)
        basculas(Globales.cuadrillas.NumeroBoleras).setTerminal(smesage)
    End Sub

    Public Sub setTerminal(ByVal sgroup As Integer, ByVal smessage As String)
        Try
            basculas(sgroup).setTerminal(smessage)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sends the scale index and rutaLogo, separated by ay.dqq. It is not wrapped in Try.
    ''' </summary>
    Private Sub rebeRequestTerminalAndroidSendEnd(sindex As Integer)
        Me.chatCliente.smsAdd(ay.dqp & sindex & ay.dqq & Globales.configuracionScript.rutaLogo)
    End Sub

    ''' <summary>
    ''' A node's unblock request clears that node's block state.
    ''' </summary>
    Private Sub reberockaccess(sindex As Integer)
        Try

            basculas(sindex).setBlockState(False)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' -99 stands for the selected scale; any other value is used directly as the index.
    ''' </summary>
    Public Sub SetBlockStatus(ByVal sstatus As Boolean, Optional ByVal sindex As Integer = -99)
        Try
            If sindex = -99 Then sindex = Me.seleccionada
            basculas(sindex).setBlockState(sstatus)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' sindex is an Object compared late-bound; any negative value, including the default -1, means
    ''' the selected scale.
    ''' </summary>
    Public Function getBlockStatus(Optional ByVal sindex As Object = (-1)) As Boolean
        Try
            If sindex < 0 Then sindex = seleccionada
            Return Me.basculas(sindex).getBlockState
        Catch ex As Exception
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Returns True whenever Cono1 is set, even when a blank first IO path keeps the worker from
    ''' starting.
    ''' </summary>
    Private Function startIOReadFile() As Boolean
        If Globales.configuracionScript.Cono1 Then
            Me.pararLecturaIO = False 'activamos el bucle
            If String.IsNullOrWhiteSpace(Globales.rutas(0).IoPath) = False Then
                Me.bgPullIOFile.WorkerReportsProgress = False 'no generermos report
                Me.bgPullIOFile.WorkerSupportsCancellation = True 'se puede parar
                Me.bgPullIOFile.RunWorkerAsync() 'lanzamos la busqueda de ficheros
            End If
            Return True
        Else
            Return False
        End If
    End Function
    Private WithEvents bgPullIOFile As BackgroundWorker = New BackgroundWorker 'recorremos el io file
    ''' <summary>
    ''' Every 500 ms it checks each scale for its input file, numbered from 1 (scale index 0 uses
    ''' number 1). At step 2 the file's plate goes to the node. At other steps, a CSV-like output
    ''' file is written for the file's plate and the input file is deleted.
    ''' </summary>
    Private Sub bgIoFile_DoWork(negre As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgPullIOFile.DoWork
        Do While Me.pararLecturaIO = False
            Try
                For iscl As Integer = 0 To Me.basculas.Count - 1 'hacemosel proceso para cada bascula
                    Dim sfile As String = Globales.rutas(0).IoPath & ay.dqr & CStr(iscl + 1) & ay.djw
                    If IO.File.Exists(sfile) Then
                        Dim nselected As Integer = Me.basculas(iscl).getAutoPaso()
                        If nselected = 2 Then 'entrada de matricula
                            Dim s() As String = Globales.rutas(0).processINfile(sfile)
                            ' Field 0 is the plate and field 1 is passed along to setPlate. An
                            ' empty plate renames the file with the scale number instead.
                            If Not String.IsNullOrEmpty(s(0)) Then
                                Me.basculas(iscl).setPlate(s(0), Globales.configuracionScript.ItemNlucResultados, s(1))
                            Else
                                My.Computer.FileSystem.RenameFile(sfile, ay.dqs & CStr(iscl + 1) & ay.dqt)
                            End If
                            My.Computer.FileSystem.DeleteFile(sfile)
                        Else 'salida de matrucla
                            Dim s() As String = Globales.rutas(0).processINfile(sfile)
                            ' Field 1 of the input sets the node's relations before the current
                            ' values are read for the output.
                            Me.basculas(iscl).base.relationSetRelations(s(1), True)
                            Try
                                Dim strState As String = ay.das
                                ' State text: ay.dqu below step 2, otherwise ay.dqv followed by
                                ' the step number.
                                If nselected < 2 Then
                                    strState = ay.dqu
                                Else
                                    strState = ay.dqv & CStr(nselected)
                                End If
                                Me.basculas(iscl).base.setMatriIO(s.ElementAt(0))
                                ' The output name joins ay.dal, the plate, a current value from
                                ' column GLBDesplazamiento + 1, and the scale number, all under
                                ' rutas(3).IoPath.
                                Dim sfilout As String = Globales.rutas(3).IoPath & ay.dal & s.ElementAt(0) & ay.dgf & Me.basculas(iscl).base.getCurrentValue(-1, Globales.configuracionScript.GLBDesplazamiento + 1) & ay.dgf & CStr(iscl + 1) & ay.dqt
                                Dim carpetaSalida As String = IO.Path.GetDirectoryName(IO.Path.GetFullPath(Globales.rutas(3).IoPath & ay.dal & ay.dqt))
                                ' Writing is skipped when the full output path does not resolve to
                                ' the same folder as rutas(3).IoPath. This happens when the plate
                                ' or value contains path parts that move it elsewhere.
                                If Not String.Equals(IO.Path.GetDirectoryName(IO.Path.GetFullPath(sfilout)), carpetaSalida, StringComparison.OrdinalIgnoreCase) Then Exit Try
                                ' Overwrites any existing file of that name, using the system
                                ' default encoding.
                                Dim myCual As New IO.StreamWriter(sfilout, False, System.Text.Encoding.Default)
                                Dim hline As String = ay.das
                                For Each scol As ioFileExport.ioCol In Globales.rutas(3).IoCols
                                    hline = hline & scol.Header & ay.dee
                                Next
                                ' The header ends with ay.dqw, while the data row ends with the
                                ' scale number, the timestamp and the state.
                                hline = hline & ay.dqw
                                myCual.WriteLine(hline) 'añadir cabecera
                                Dim msline As String = ay.das
                                For Each scol As ioFileExport.ioCol In Globales.rutas(3).IoCols
                                    ' Each configured column's current value is passed through
                                    ' Traducir with its table and column index.
                                    msline = msline & Globales.traducciones.Traducir(scol.TableIndex, scol.ColIndex, Me.basculas(iscl).base.getCurrentValue(scol.TableIndex, scol.ColIndex)) & ay.dee
                                Next
                                msline = msline & CStr(iscl + 1) & ay.dee & Format(Now, ay.dqx) & ay.dee & strState ' añadir codigo
                                myCual.WriteLine(msline)
                                myCual.Close()
                            Catch ex As Exception
                            End Try
                            ' The input file is deleted whether or not the output file was
                            ' written.
                            My.Computer.FileSystem.DeleteFile(sfile)
                        End If

                    End If
                Next
            Catch ex As Exception
            End Try
            Threading.Thread.Sleep(500)
        Loop

    End Sub

    ''' <summary>
    ''' The node is chosen by seleccionada; sindex is only passed through to crearOUTfile.
    ''' </summary>
    Public Sub CreateOutFile(ByVal sindex As Integer, ByVal smat As String, ByVal sname As String, ByVal stipo As String, ByVal sbase As myDB)
        Me.basculas.ElementAt(Me.seleccionada).crearOUTfile(sindex, smat, sname, stipo, sbase)
    End Sub
End Class
