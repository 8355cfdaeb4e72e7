' Controls one weighbridge by combining a scale device, a camera and a database handle, and runs
' an automatic weighing cycle on a background worker. The worker wakes every 500 ms and moves the
' numbered step in autoStep forward through autoGetNewEtapa. Plates, cards, product codes and
' terminal commands arrive through the public setters and the device events, and they push the
' cycle on by writing autoStep or the flags that later steps read. A finished weighing becomes a
' first-weighing row in table 8 or a second-weighing row in table 16, followed by printing, export
' files, a camera snapshot and optional mail or PDF. Worker progress reports are turned into the
' class's public events, while autoStep, lastSavePlate and the binding-source positions of
' base.tablas are shared by the worker loop and the public methods.
Imports System.ComponentModel

''' <summary>
''' Construction already starts the automation worker, so the loop runs at once in step -1. ComStart
''' opens the scale and camera links, and close sets the flag that ends the loop.
''' </summary>
Public Class myScaleNode
    ''' <summary>
    ''' Index of this scale; it tags every raised event and board/status call, and it goes into
    ''' export file names as xid + 1.
    ''' </summary>
    Dim xid As Integer
    Dim xname As String
    ''' <summary>
    ''' Declared but never read or written in this class; the live weight is always fetched from
    ''' bascula.
    ''' </summary>
    Dim xpeso As Double
    ''' <summary>
    ''' Human-readable description of the current automatic step, rewritten by most steps and
    ''' exposed through getAutoInfo.
    ''' </summary>
    Dim xautoInfo As String
    ''' <summary>
    ''' Selects which printer configuration the print methods use: 0 uses bascula.Printer and any
    ''' other value uses bascula.Printer2.
    ''' </summary>
    Dim xcurrentPoste As Integer = 0
    ''' <summary>
    ''' First line of the customer filter file; it is reset when that file cannot be read.
    ''' </summary>
    Dim xfilter1p As String = cBD.cEST
    ''' <summary>
    ''' True only when the filter line is longer than 5 characters.
    ''' </summary>
    Dim xneedfilter1p As Boolean = False
    ''' <summary>
    ''' Scale device wrapper; its card, product and weight events are handled by the EventReciver
    ''' methods below.
    ''' </summary>
    Private WithEvents bascula As myTinyScale = Nothing
    Public base As myDB = Nothing
    Public Event onPrimeraPesada(ByVal sid As Integer, ByVal smat As String)
    Public Event onSegundaPesada(ByVal sid As Integer, ByVal smat As String)
    Public Event onPesadaNoAutorizada(ByVal sid As Integer, ByVal smat As String)
    Public Event onWRecived(ByVal sid As Integer, ByVal speso As Double)
    Public Event onCardReaded(ByVal sid As Integer, ByVal scard As String)
    Public Event onRequestUserInterface(ByVal sid As Integer, ByVal splate As String)
    Public Event onRequestActivateRele(ByVal sid As Integer)
    Public Event onRequestTerminalAndroidSendPlate(ByVal sid As Integer, ByVal splate As String)
    Public Event onRequestTerminalAndroidSendEnd(ByVal sid As Integer)
    Public Event onRequestUnblockScale(ByVal sindexScale As Integer)
    Dim visioCam As myVisioCam = Nothing
    Dim analisisCamList As New List(Of String)
    ''' <summary>
    ''' Marks the current weight as entered by hand. Records store a manual marker instead of the
    ''' homologated memory number while it is set.
    ''' </summary>
    Dim manualButton As Boolean = False
    ''' <summary>
    ''' Ticket number handed out by getNewNTKT during the last second-weighing record.
    ''' </summary>
    Dim lastSaveNtlt As Integer
    ''' <summary>
    ''' Automatic cycle state. -1 reloads tables, 0 waits for a vehicle, 1 prepares, 2 waits for a
    ''' plate, 3 validates, 4/5/6 create records, 99 is a parked wait, 100–105 are the end sequence,
    ''' 200/201 wait for the Android terminal and -30 signals a weight-reading error.
    ''' </summary>
    Dim autoStep As Integer = -1
    ''' <summary>
    ''' Loop condition of the worker: DoWork runs while this is False, and close sets it to True.
    ''' </summary>
    Dim autofSN As Boolean = False
    ''' <summary>
    ''' Step 3 holds while this is True, until the weight has stayed within tolerance of
    ''' millimitComienzo for waitMinContador consecutive ticks.
    ''' </summary>
    Dim confirmandoPeso As Boolean = False
    Dim millimitComienzo As Double = 0
    Dim waitMinContador As Integer = 0
    ''' <summary>
    ''' Ensures that step 200 raises the plate request to the Android terminal only once per
    ''' vehicle.
    ''' </summary>
    Dim esperandoCodigo As Boolean = False
    ''' <summary>
    ''' Countdown used by step 105; it is loaded from cAutoExtraCounter in step 102.
    ''' </summary>
    Dim autoMinCont As Integer = 0
    ''' <summary>
    ''' Counts the ticks of the alternating display in steps 102 and 104; at 500 ms per tick, 10
    ''' ticks last about 5 seconds.
    ''' </summary>
    Dim autoMiniCont2 As Integer = 0
    ''' <summary>
    ''' Flipped on every display tick so that steps 102 and 104 show two messages in turn.
    ''' </summary>
    Dim timerCodigoContadorCodigo As Boolean = True
    ''' <summary>
    ''' Countdown for the parked step 99. wait() loads 100, which is about 50 seconds at one
    ''' decrement per 500 ms tick.
    ''' </summary>
    Dim cambioEstadoContolAcesso As Integer
    ''' <summary>
    ''' Plate of the vehicle currently being handled. It drives the lookups in tables 8 and 6 and
    ''' names the printouts, photos and raised events.
    ''' </summary>
    Dim lastSavePlate As String = cBD.cSinDato
    Dim lastCard As String = cBD.cSinDato
    ''' <summary>
    ''' True when the plate came from a valid card, in which case somosEntradaRele trusts the table
    ''' 6 row that setCard already selected.
    ''' </summary>
    Dim isCard As Boolean = False
    ''' <summary>
    ''' While True, step 3 holds and waits for a product code; setProducto clears it.
    ''' </summary>
    Dim needPlaste1 As Boolean = False
    ''' <summary>
    ''' While True, step 3 hands over to steps 200/201 to wait for the Android terminal; setTerminal
    ''' clears it.
    ''' </summary>
    Dim esperandoRetiradaTarjeta As Boolean = False
    ''' <summary>
    ''' Text from the terminals that is appended to the relation string of each record. Steps 0 and
    ''' 100 clear it, setProducto/setPlate fill the first field and setTerminal fills the second.
    ''' </summary>
    Dim currentCodeTerminal1 As String = cBD.cEST
    Dim currentCodeTerminal2 As String = cBD.cEST
    ''' <summary>
    ''' Table indexes to reload on the next step 1. tablesReloadOnEndAuto_Clear always reseeds the
    ''' list with 8 and 7.
    ''' </summary>
    Dim tablesReloadOnEndAuto As New List(Of Integer)
    Private WithEvents bgwAtomatizacion As BackgroundWorker = New BackgroundWorker
    Dim printer As myImpresora = New myImpresora(My.Application.Info.DirectoryPath & cBD.cPrinterP1DLLName)
    ''' <summary>
    ''' Builds the database handle, scale and camera from the per-scale data folder named by spath,
    ''' then starts the worker. An exception anywhere is logged, and every step after the failing
    ''' one, including the worker start, is then skipped.
    ''' </summary>
    Public Sub New(ByVal sid As Integer, ByVal spath As String)
        Try
            xid = sid
            xname = spath
            base = New myDB(cBD.cMySqlClientAssemblyName)
            bascula = New myTinyScale(My.Application.Info.DirectoryPath & cBD.cDataFolderName & xname & cBD.cScaleDllFileName, xname)
            visioCam = New myVisioCam(My.Application.Info.DirectoryPath & cBD.cDataFolderName & xname & cBD.cComplementaryHardFolderName)
            ' Each line of the optional extra-variable file becomes one entry of analisisCamList;
            ' if the file is missing, the list stays empty.
            Try
                Dim sr As New System.IO.StreamReader(My.Application.Info.DirectoryPath & cBD.cDataFolderName & xname & cBD.cExtraInterfaceVariableFileName)
                Do Until sr.EndOfStream
                    analisisCamList.Add(sr.ReadLine & cBD.cEST)
                Loop
                sr.Close()
            Catch ex As Exception

            End Try
            configLoadNeedFilter1P(My.Application.Info.DirectoryPath & cBD.cDataFolderName & xname & cBD.cFilterCustomerFileName)
            autofSN = False
            bgwAtomatizacion.WorkerReportsProgress = True
            bgwAtomatizacion.WorkerSupportsCancellation = True
            bgwAtomatizacion.RunWorkerAsync()
        Catch ex As Exception
            Globales.log.addLogError(cBD.cSistema, ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Only the first line of the file counts. For example, a 6-character line turns filtering on
    ''' and a 3-character line does not. A missing file, or an empty file where ReadLine yields
    ''' Nothing and .Length throws, falls into the Catch that resets both values.
    ''' </summary>
    Private Sub configLoadNeedFilter1P(ByVal svalue As String)
        Try
            Dim inputFile As New System.IO.StreamReader(svalue)
            xfilter1p = inputFile.ReadLine
            xneedfilter1p = (xfilter1p.Length > 5)
            inputFile.Close()
        Catch ex As Exception
            xfilter1p = cBD.cEST
            xneedfilter1p = False
        End Try
    End Sub

    ''' <summary>
    ''' Clears the stop flag and opens both devices; any failure is logged and does not propagate.
    ''' </summary>
    Public Sub ComStart()
        Try
            autofSN = False
            bascula.ComStart()
            visioCam.comStart()
            Globales.log.addLogMessage(cBD.cSistema, Me.xname & cBD.cScaleOn)
        Catch ex As Exception
            Globales.log.addLogError(cBD.cSistema, ex.Message)
        End Try
    End Sub
    Public Sub StartVisioCamFromChat()
        Try
            visioCam.comStart()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sets the stop flag before closing the devices, so the worker loop ends after its current 500
    ''' ms pass.
    ''' </summary>
    Public Sub close()
        Try
            autofSN = True
            bascula.ComStop()
            visioCam.comEnd()
            Globales.log.addLogMessage(cBD.cSistema, Me.xname & cBD.cScaleOff)
        Catch ex As Exception
            Globales.log.addLogError(cBD.cSistema, xname & ex.Message)
        End Try
    End Sub
    Public Function getId() As Integer
        Return xid
    End Function
    Public Function getNombre() As String
        Return xname
    End Function
    Public Function getPeso() As Double
        Return bascula.getWeight
    End Function
    Public Function getStable() As Boolean
        Return bascula.getStable
    End Function
    Public Function getAutoPaso() As Integer
        Return autoStep
    End Function
    Public Function getAutoInfo() As String
        Return xautoInfo
    End Function
    ''' <summary>
    ''' Used by the state machine as the "no vehicle on the bridge" test.
    ''' </summary>
    Public Function getMin() As Boolean
        Return bascula.getMin
    End Function
    Public Function getCurrentPoste() As Integer
        Return xcurrentPoste
    End Function
    Public Function getCamAnalisis() As String()
        Return analisisCamList.ToArray
    End Function
    ''' <summary>
    ''' Checks whether the configured manual or automatic printer name contains the cEniPrinter
    ''' text; any failure, such as a missing printer configuration, yields False.
    ''' </summary>
    Public Function getPrinterIsENI(ByVal ismanualPrinter As Boolean) As Boolean
        Try
            If ismanualPrinter Then
                Return bascula.Printer.manualName.Contains(cBD.cEniPrinter)
            Else
                Return bascula.Printer.autoName.Contains(cBD.cEniPrinter)
            End If
        Catch ex As Exception

        End Try
        Return False
    End Function
    Public Function getBlockState() As Boolean
        Return bascula.Block
    End Function
    Public Function getFilter1p() As String
        Return xfilter1p
    End Function
    Public Function getNeedFilter1p() As Boolean
        Return xneedfilter1p
    End Function
    ''' <summary>
    ''' Step 3 holds in place while the scale's Block is set.
    ''' </summary>
    Public Sub setBlockState(ByVal sstate As Object)
        bascula.Block = sstate
    End Sub
    Public Function getLastSavePlate() As String
        Return lastSavePlate
    End Function
    Public Function getLastSavedNtlt() As Integer
        Return lastSaveNtlt
    End Function
    ''' <summary>
    ''' Demo mode always reports the manual button as pressed.
    ''' </summary>
    Public Function getManualButton() As Boolean
        If bascula.getDemoMode Then Return True
        Return manualButton
    End Function
    ''' <summary>
    ''' Changes only xname, which affects the log prefixes and the mail subject; the device paths
    ''' built in the constructor stay as they were.
    ''' </summary>
    Public Sub setDemoMode()
        Try
            bascula.setDemoMode()
            xname = cBD.cDEMOMode
        Catch ex As Exception

        End Try
    End Sub
    Public Sub setSelectedPoste(ByVal sposte As Integer)
        xcurrentPoste = sposte
    End Sub
    Public Sub setDisplayMessage(ByVal smessage As String, ByVal stime As Integer)
        Try
            bascula.setDisplayMessage(smessage, stime)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' A positive weight marks the button as manual only when it comes from the UI. Zero or a
    ''' negative weight always clears the mark, and a positive weight not from the UI leaves it
    ''' unchanged.
    ''' </summary>
    Public Sub setPeso(ByVal speso As Double, ByVal fromui As Boolean)
        Try
            bascula.setManualW(speso)
            If speso > 0 Then
                If fromui Then manualButton = True
            Else
                manualButton = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    Public Sub setManualButton(ByVal sb As Boolean)
        Try
            manualButton = sb
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Computes the next automatic step from autoStep and is called once per worker tick, except in
    ''' steps 2 and 99. Most cases return the new step; some assign autoStep and fall through to the
    ''' final Return autoStep. An exception is logged and returns the current step, so the same step
    ''' runs again on the next tick.
    ''' </summary>
    Private Function autoGetNewEtapa() As Integer
        Try
            ' Error step set by the worker when the scale reads -88888. It goes to 101 as soon as
            ' something is on the bridge; otherwise it shows the error message on every tick,
            ' matches no case and stays at -30.
            If autoStep = -30 Then
                If Not bascula.getMin Then Return 101
                setDisplayMessage(cBD.cERRORDisplayMessageEscaleraVeicle, 5)
            End If
            ' Any positive step, including the end sequence 100–105 and 200/201, is dropped back
            ' to 0 as soon as the scale reports an empty bridge.
            If bascula.getMin And (autoStep > 0) And (autoStep <> -30) Then  'si no hay un vehiculo que pesar salimos sin mas 
                Return 0
            End If
            Select Case autoStep
                ' Reloads every table except 11 and 16 and then waits for a vehicle.
                Case -1 'estado inicial y final de la automatizacion
                    xautoInfo = cBD.cFIN_DE_PROCESO_AUTOMATICO
                    loadTables(New Integer() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 12, 13, 14, 15})
                    Globales.log.addLogMessage(cBD.cSistemaAuto & xname, cBD.cEtapa & autoStep & cBD.cDosPuntos & xautoInfo)
                    Globales.pis.setPasoMessage(xid, -1)
                    Return 0
                Case 0
                    xautoInfo = cBD.cESPERANDO_INICIO_Y_AVISO_DE_VEHICULO
                    Globales.pis.setPasoMessage(xid, autoStep)
                    ' A vehicle on the bridge moves the cycle to step 1. Relay modes 0 and 1 both
                    ' switch the relay off here.
                    If Not bascula.getMin Then
                        Globales.log.addLogMessage(cBD.cSistemaAuto & xname, cBD.cEtapa & autoStep & cBD.cHAYVEHICULOSOBREELPUENTEPASOASIGUIENTEETAPA)
                        currentCodeTerminal1 = cBD.cEST
                        currentCodeTerminal2 = cBD.cEST
                        If bascula.ReleMode = 1 Then
                            Globales.boards.setOff(bascula.Placa, bascula.Rele)
                            Globales.pis.setReleStatus(xid, False)
                        End If
                        If bascula.ReleMode = 0 Then
                            Globales.boards.setOff(bascula.Placa, bascula.Rele)
                            Globales.pis.setReleStatus(xid, False)
                        End If
                        Return 1
                    End If
                ' Snapshots whether this vehicle needs a product code or the Android terminal,
                ' reloads the queued tables plus table 6 and reseeds the queue. In relay mode 0 it
                ' switches the relay on.
                Case 1
                    Globales.pis.setPasoMessage(xid, autoStep)
                    xautoInfo = cBD.cSE_HA_SUBIDO_VEHICULO
                    esperandoCodigo = False
                    needPlaste1 = bascula.needCodCode
                    esperandoRetiradaTarjeta = bascula.getWaitAndroid
                    loadTables(tablesReloadOnEndAuto.ToArray)
                    loadTables(New Integer() {6})
                    tablesReloadOnEndAuto_Clear()
                    xautoInfo = cBD.cESPERANDO_AVISO_DE_PESO
                    If bascula.ReleMode = 0 Then
                        Globales.boards.setOn(bascula.Placa, bascula.Rele)
                        Globales.pis.setReleStatus(xid, True)
                    End If
                    Return 2
                Case 2
                    isCard = False
                    xautoInfo = cBD.cESPERANDO_AVISO_DE_PESO
                    Globales.pis.setPasoMessage(xid, autoStep)
                ' Checks run in order: scale blocked, product code pending, Android wait (goes to
                ' 200), then weight stability. Only after all of them pass is the vehicle
                ' classified.
                Case 3
                    Globales.pis.setPasoMessage(xid, autoStep)
                    If bascula.Block Then Return 3
                    If needPlaste1 Then Return 3
                    If esperandoRetiradaTarjeta Then Return 200
                    If confirmandoPeso Then 'Espera
                        xautoInfo = cBD.cCONFIRMANDO_PESO_ESTABLE & getPeso() & cBD.cContador & waitMinContador
                        ' For example, with a tolerance of 20 and reference 10000, a reading of
                        ' 10015 counts down one tick. A reading of 10030 becomes the new reference
                        ' and restarts the count from cContadorComienzo.
                        If getPeso() < (millimitComienzo - X.lSet.cToleranciaPeso) Or getPeso() > (millimitComienzo + X.lSet.cToleranciaPeso) Then
                            millimitComienzo = getPeso()
                            waitMinContador = X.lSet.cContadorComienzo
                            Return 3
                        Else
                            waitMinContador -= 1
                            If waitMinContador <= 0 Then
                                confirmandoPeso = False
                            Else
                                Return 3
                            End If
                        End If
                    End If

                    Globales.log.addLogMessage(cBD.cSistemaAuto & xname, cBD.cEtapa & CStr(autoStep) & cBD.cHAI_VEHICULO_SOBRE_EL_PUENTE & xautoInfo)
                    ' An existing entry in table 8 means the vehicle is leaving. esEntrada has
                    ' already positioned table 8 on that row, so Current is the entry, and step 6
                    ' creates the second weighing.
                    If esEntrada() Then 'Entrada
                        xautoInfo = cBD.cHAY_VEHICULO_SOBRE_EL_PUENTE & lastSavePlate
                        Dim filaOnEntrada As DataRowView
                        filaOnEntrada = base.tablas(8).BindingSourceMy.Current
                        xautoInfo = cBD.cAutoSetingUpExistingPreReg
                        base.relationNew()
                        ' The relation key is the entry row's key plus cAutoRelationKeY plus both
                        ' terminal codes; if setting the relations fails, the step still goes to
                        ' 6.
                        xautoInfo = cBD.cAutoSetCurrentRelating & filaOnEntrada(cBD.cRelationKey) & cBD.cAutoRelationKeY & currentCodeTerminal1 & currentCodeTerminal2
                        Try
                            base.relationSetRelations(filaOnEntrada(cBD.cRelationKey) & cBD.cAutoRelationKeY & currentCodeTerminal1 & currentCodeTerminal2, True)
                        Catch ex As Exception

                        End Try
                        Return 6
                    Else
                        ' A pre-registered plate in table 6, or a valid card, copies that row's
                        ' columns 9–20 into the current positions of the 11 lookup tables.
                        If somosEntradaRele(isCard) Then
                            xautoInfo = cBD.cESPERANDO_SEGUNDA_PESADA & lastSavePlate
                            Dim actualDatarowView As DataRowView = base.tablas(6).BindingSourceMy.Current
                            Dim selectoor As Integer() = New Integer() {1, 3, 4, 5, 7, 9, 10, 12, 14, 15, 13}
                            Dim vals As String() = New String() {actualDatarowView(9), actualDatarowView(11), actualDatarowView(12), actualDatarowView(13), actualDatarowView(14), actualDatarowView(15), actualDatarowView(16), actualDatarowView(17), actualDatarowView(18), actualDatarowView(19), actualDatarowView(20)}
                            ' New Integer(10) {} creates 11 zeros, so each of the 11 tables in
                            ' selectoor is searched on its column 0 for the matching value.
                            base.setPosition(selectoor, New Integer(10) {}, vals)
                            ' When no product code is expected, the product in table 2 is also
                            ' taken from column 10 of the pre-registration.
                            If Not bascula.needCodCode Then
                                base.setPosition(New Integer() {2}, New Integer() {0}, New String() {actualDatarowView(10)})
                            End If
                            base.relationSetRelations(base.tablas(13).BindingSourceMy.Current(cBD.cRelationKey) & currentCodeTerminal1 & currentCodeTerminal2, True)
                            ' A truthy column 3 in the pre-registration leads to step 5, the
                            ' preprogrammed-tare record; otherwise step 4 creates a first
                            ' weighing.
                            If actualDatarowView(3) Then Return 5
                            Return 4
                        End If
                    End If
                    ' Reached only when the plate has neither an entry nor a pre-registration.
                    ' Impromptu printing still creates a first weighing. Otherwise the weighing is
                    ' reported as not authorised through progress 0, and the cycle goes to 104
                    ' when cNumTick is set or to 100 when it is not.
                    If X.lSet.cActivatePrintImpromtu Then
                        xautoInfo = cBD.cESPERANDO_CODIGO_DE_PRODUCTO
                        Return 4
                    Else
                        xautoInfo = cBD.cESPERANDO_IMPRESION_DE_MATRICULA_EN_PUNTO_VERDE & lastSavePlate
                        Globales.log.addLogMessage(cBD.cSistemaAuto & xname, cBD.cEtapa & autoStep & cBD.cDosPuntos & xautoInfo)
                        bgwAtomatizacion.ReportProgress(0)
                        setDisplayMessage(cBD.cDisplayPuntoVerde, 10)
                        If X.lSet.cNumTick <> 0 Then
                            Return 104
                        End If
                        Return 100
                    End If
                ' After the first-weighing record, the ticket is printed and the P1 export file is
                ' written from the freshly reloaded table 8 row. Setting autoStep to 101 here
                ' replaces the 100 set by crearRegistroPrimeraPesada.
                Case 4
                    Globales.pis.setPasoMessage(xid, autoStep)
                    xautoInfo = cBD.cCREANDO_REGISTRO_PRIMERA_PESADA & lastSavePlate
                    ' Both notes are passed as cDosPuntos, the free fields come from base.TextoIO
                    ' and all tares are zero.
                    crearRegistroPrimeraPesada(lastSavePlate, Me.base, cBD.cDosPuntos, cBD.cDosPuntos, lastCard, base.TextoIO, New Double() {0, 0, 0}, True)
                    System.Threading.Thread.Sleep(500)
                    If X.lSet.cActivatePrintImpromtu Then
                        xautoInfo = cBD.cIMPRIMIENDO_IMPROMPTU
                        Dim impresoraImpromtu As myImpresora = New myImpresora()
                        impresoraImpromtu.printNoMemo(base, cBD.cfolderImprovedPrint, True)
                    Else
                        printAuto1P(lastSavePlate)
                        Try
                            base.tablas(8).FillBindingSource()
                            Dim index As Integer = base.tablas(8).BindingSourceMy.Find(cBD.cMatricula, lastSavePlate)
                            base.tablas(8).BindingSourceMy.Position = index
                            Dim datarowOnExit As DataRowView = base.tablas(8).BindingSourceMy.Current
                            ' The export name uses the column cP1 followed by
                            ' cindexFormatImpromtu, so for example an index of 2 reads column cP1
                            ' & "2".
                            crearOUTfile(1, lastSavePlate, datarowOnExit(cBD.cP1 & X.lSet.cindexFormatImpromtu), cBD.cWEXIOMODE_WListForExport, Nothing)
                        Catch ex As Exception

                        End Try
                    End If
                    autoStep = 101
                ' The tare comes from the current pre-registration row. A ticket number above 0
                ' means the record was stored; -1 restarts the cycle at step -1.
                Case 5
                    xautoInfo = cBD.cCREANDO_REGISTRO_TARA_PREPROGRAMDA
                    Globales.pis.setPasoMessage(xid, autoStep)
                    Dim ntktlast As Integer = crearRegistroTaraPreprogramada(lastSavePlate, base, lastCard, New String() {cBD.cEST, cBD.cEST, cBD.cEST, cBD.cEST, cBD.cEST}, New Double() {0, 0, 0}, True, cBD.cEST, cBD.cEST, base.tablas(6).BindingSourceMy.Current(cBD.cTara))
                    If ntktlast > 0 Then
                        System.Threading.Thread.Sleep(500)
                        ' Reloads table 16 with the order built around the new ticket number, so
                        ' printAuto and the export read that ticket's row.
                        base.tablas(16).FillbyOrden(cBD.cOrdenExportAuto & ntktlast & cBD.cOrdenExportAuto2)
                        printAuto()
                        Try
                            Dim filaOnEntrada As DataRowView = base.tablas(16).BindingSourceMy.Current
                            ' The second-weighing export reads column cP2 with
                            ' cindexFormatImpromtu + 1, one index above the column cP1 uses for
                            ' the first weighing.
                            crearOUTfile(2, lastSavePlate, filaOnEntrada(cBD.cP2 & (X.lSet.cindexFormatImpromtu + 1)), cBD.cWEXIOMODE_OutExport, Nothing)
                        Catch ex As Exception

                        End Try
                        autoStep = 101
                    Else
                        autoStep = -1
                        Return -1
                    End If
                Case 6
                    Globales.pis.setPasoMessage(xid, autoStep)
                    xautoInfo = cBD.cCREANDO_REGISTRO_SEGUNDA_PESADA
                    ' A tvehiculo of 0 makes crearRegistroSegundaPesada look up the entry weight
                    ' in table 8 by plate.
                    Dim ntktlast As Integer = crearRegistroSegundaPesada(lastSavePlate, base, lastCard, New String() {cBD.cEST, cBD.cEST, cBD.cEST, cBD.cEST, cBD.cEST}, New Double() {0, 0, 0}, True, cBD.cEST, cBD.cEST, 0, 0)
                    If ntktlast > 0 Then
                        System.Threading.Thread.Sleep(500)
                        base.tablas(16).FillbyOrden(cBD.cOrdenExportAuto & ntktlast & cBD.cOrdenExportAuto2)
                        printAuto()
                        Try
                            Dim filaOnEntrada As DataRowView = base.tablas(16).BindingSourceMy.Current
                            crearOUTfile(2, lastSavePlate, filaOnEntrada(cBD.cP2 & (X.lSet.cindexFormatImpromtu + 1)), cBD.cWEXIOMODE_OutExport, Nothing)
                        Catch ex As Exception

                        End Try
                        autoStep = 101
                    Else
                        autoStep = -1
                        Return -1
                    End If
                ' Resets the reload queue and the terminal codes before the end sequence.
                Case 100
                    Globales.pis.setPasoMessage(xid, autoStep)
                    tablesReloadOnEndAuto_Clear()
                    currentCodeTerminal1 = cBD.cEST
                    currentCodeTerminal2 = cBD.cEST
                    autoStep = 101
                ' Progress 3 raises onRequestActivateRele on the ProgressChanged side. The relay
                ' is set the opposite way from steps 0/1: mode 0 switches it off and mode 1
                ' switches it on.
                Case 101
                    bgwAtomatizacion.ReportProgress(3)
                    Globales.pis.setPasoMessage(xid, autoStep)
                    xautoInfo = cBD.cESPERANDO_FIN_ESTABLE_DE_PROCESO_AUTOMATICO
                    clearcard()
                    If bascula.ReleMode = 0 Then
                        Globales.boards.setOff(bascula.Placa, bascula.Rele)
                        Globales.pis.setReleStatus(xid, False)
                    End If
                    If bascula.ReleMode = 1 Then
                        Globales.boards.setOn(bascula.Placa, bascula.Rele)
                        Globales.pis.setReleStatus(xid, True)
                    End If
                    autoStep = 102
                Case 102
                    Globales.pis.setPasoMessage(xid, autoStep)
                    ' For 10 ticks, about 5 seconds, the display alternates between the product
                    ' text (or cCustomPrinterData when set) and the net weight, then moves to 103.
                    If autoMiniCont2 < 10 Then
                        If timerCodigoContadorCodigo Then
                            If String.IsNullOrEmpty(X.lSet.cCustomPrinterData) Then
                                setDisplayMessage(base.getCurrentValue(12, 1) & cBD.cEST, 3)
                                Globales.pis.setDisplayMessage(xid, base.getCurrentValue(12, 1) & cBD.cEST)
                            Else
                                setDisplayMessage(X.lSet.cCustomPrinterData, 3)
                                Globales.pis.setDisplayMessage(xid, X.lSet.cCustomPrinterData)
                            End If
                        Else
                            setDisplayMessage(bascula.getWeightNet, 3)
                        End If
                        timerCodigoContadorCodigo = Not timerCodigoContadorCodigo
                        autoMiniCont2 += 1
                    Else
                        autoMiniCont2 = 0
                        autoStep = 103
                    End If
                    xautoInfo = cBD.cMOSTRANDO_PESO_NETO_EN_DISPLAY
                    Globales.log.addLogMessage(cBD.cSistemaAuto & xname, cBD.cEtapa & CStr(autoStep) & cBD.cDosPuntos & xautoInfo)
                    ' The unblock request is raised on every tick spent in 102 while
                    ' bascula.Desbloquear is 0 or more.
                    If bascula.Desbloquear >= 0 Then
                        RaiseEvent onRequestUnblockScale(bascula.Desbloquear)
                    End If
                    ' A non-zero extra counter switches to 105 on the first pass through 102, so
                    ' the 10-tick alternation does not run to the end.
                    If X.lSet.cAutoExtraCounter <> 0 Then
                        autoMinCont = X.lSet.cAutoExtraCounter
                        autoStep = 105
                    End If
                ' Stays at 103 until the bridge empties, when the check at the top returns 0.
                ' While the scale waits for Android, the end request is raised on every tick.
                Case 103
                    Try
                        Globales.pis.setPasoMessage(xid, autoStep)
                        If bascula.getWaitAndroid Then
                            RaiseEvent onRequestTerminalAndroidSendEnd(xid)
                        End If
                    Catch ex As Exception

                    End Try
                    xautoInfo = cBD.cESPERANDO_RETIRADA_DE_TARJTA_DE_AUTOMATICO
                ' Alternates two messages for 10 ticks, then resets its counter and stays in 104;
                ' it leaves only when the bridge empties.
                Case 104
                    If autoMiniCont2 < 10 Then
                        If timerCodigoContadorCodigo Then
                            setDisplayMessage(cBD.cRetireTaskForAhutoCaption, 3)
                            Globales.pis.setDisplayMessage(xid, cBD.cRetireTaskForAhutoCaption)
                        Else
                            setDisplayMessage(cBD.cAutoNumTick, 3)
                            Globales.pis.setDisplayMessage(xid, cBD.cAutoNumTick)
                        End If
                        timerCodigoContadorCodigo = Not timerCodigoContadorCodigo
                        autoMiniCont2 += 1
                    Else
                        autoMiniCont2 = 0
                        autoStep = 104
                    End If
                    xautoInfo = cBD.cMOSTANDO_ALERTA_DE_UTILIUAR_TARJETA_OUT
                    Globales.log.addLogMessage(cBD.cSistemaAuto & xname, cBD.cEtapa & CStr(autoStep) & cBD.cDosPuntos & xautoInfo)
                ' For example, a counter of 3 shows 2, 1 and 0 on three ticks and moves to step 0
                ' on the fourth.
                Case 105
                    Globales.pis.setPasoMessage(xid, autoStep)
                    xautoInfo = cBD.cWITING_EXTRACOUNTER & autoMinCont
                    If autoMinCont > 0 Then
                        autoMinCont -= 1
                    Else
                        autoStep = 0
                    End If
                    Globales.pis.setDisplayMessage(xid, cBD.cESPERANDO_CONTADOR_DE_FIN_PROCESO_AUTOMATICO & autoMinCont)
                ' Asks the Android terminal for the plate only when esEntrada differs from
                ' cAndroidEnEntrada. Otherwise it clears the wait, so step 201 returns straight to
                ' 3. esEntrada may delete the table 8 entry as a side effect.
                Case 200
                    If Not (esEntrada() = X.lSet.cAndroidEnEntrada) Then
                        If Not esperandoCodigo Then
                            Globales.pis.setExternalSeleccion(xid)
                            esperandoCodigo = True
                            xautoInfo = cBD.cESPERANDO_TERMINAL_ANDROID
                            Globales.log.addLogMessage(cBD.cSistemaAuto & xname, cBD.cEtapa & CStr(autoStep) & cBD.cDosPuntos & xautoInfo)
                            RaiseEvent onRequestTerminalAndroidSendPlate(xid, lastSavePlate)
                        End If
                    Else
                        esperandoRetiradaTarjeta = False
                    End If
                    Return 201
                ' Waits in 201 until setTerminal clears esperandoRetiradaTarjeta, then re-runs the
                ' checks of step 3.
                Case 201
                    If Not esperandoRetiradaTarjeta Then Return 3
            End Select
        Catch ex As Exception
            Globales.log.addLogError(cBD.cSistemaAuto & xname, cBD.cEtapa & CStr(autoStep) & cBD.cDosPuntos & ex.Message)
        End Try
        Return autoStep
    End Function
    ''' <summary>
    ''' Writes a two-line CSV-style text file, headers and then the translated current values of the
    ''' configured table/column pairs. Indexes 1 and 2 return True without writing when their export
    ''' setting is off. The file is overwritten each time, and any failure returns False.
    ''' </summary>
    Public Function crearOUTfile(ByVal outfileindex As Integer, ByVal smat As String, ByVal sname As String, ByVal stipoOut As String, Optional ByVal sb As myDB = Nothing) As Object
        Try
            If sb Is Nothing Then sb = base
            Select Case outfileindex
                Case 1
                    If Not X.lSet.cExportFileOnP1 Then Return True
                Case 2
                    If Not X.lSet.cExportFileOnP2 Then Return True
            End Select
            ' The name is built as plate, sname, xid + 1 and stipoOut joined by cGuionBajo, for
            ' example scale 0 gives ..._1_....
            Dim File As String = Globales.rutas(outfileindex).IoPath & cBD.cBarra & smat & cBD.cGuionBajo & sname & cBD.cGuionBajo & CStr(xid + 1) & cBD.cGuionBajo & stipoOut & cBD.cExtensionTXT
            Dim outfilesw As New System.IO.StreamWriter(File, False, System.Text.Encoding.Default)
            Dim titol As String = cBD.cEST
            For Each col As ioFileExport.ioCol In Globales.rutas(outfileindex).IoCols
                titol &= col.Header & cBD.cCOMA
            Next
            outfilesw.WriteLine(titol)
            titol = cBD.cEST
            For Each dr As ioFileExport.ioCol In Globales.rutas(outfileindex).IoCols
                titol &= Globales.traducciones.Traducir(dr.TableIndex, dr.ColIndex, sb.getCurrentValue(dr.TableIndex, dr.ColIndex)) & cBD.cCOMA
            Next
            outfilesw.WriteLine(titol)
            outfilesw.Close()
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Builds the table 8 insert list in column order, as the inline comments name them. autoStep
    ''' is 99 during the work, so the worker only counts down. On success it becomes 100. On failure
    ''' it stays 99 until the countdown reaches zero and resets it to 0, and the method returns
    ''' False.
    ''' </summary>
    Public Function crearRegistroPrimeraPesada(ByVal smatricula As String, ByVal sbase As myDB, ByVal snote1 As String, ByVal snote2 As String, ByVal scard As String, ByVal slibres() As String, ByVal stares() As Double, ByVal sprocesoAuto As Boolean) As Boolean
        Try
            autoStep = 99
            ' Pesar(0) runs before getWeight is read into the record.
            bascula.Pesar(0)
            Dim cmdSqlIns As New List(Of String)
            cmdSqlIns.Add(cBD.cVACIO) 'tC_IdEmpresa
            cmdSqlIns.Add(smatricula) 'tC_Matricula
            cmdSqlIns.Add(sbase.utilidadDateToStr(Now))  'tC_date1
            cmdSqlIns.Add(bascula.getWeight) 'tC_netWeight
            cmdSqlIns.Add(snote1 & cBD.cEST) 'notas1
            cmdSqlIns.Add(snote2 & cBD.cEST) 'notas2
            cmdSqlIns.Add(xid.ToString) 'poste
            If manualButton Then
                cmdSqlIns.Add(cBD.cMANUAL)  'manual1
            Else
                cmdSqlIns.Add(cBD.cVACIO) 'manual1
            End If
            cmdSqlIns.Add(scard & cBD.cEST) ' tC_Card
            cmdSqlIns.Add(cBD.cEST) 'tC_Card-end
            If manualButton Then
                ' A manual weighing gets no ticket number; otherwise the record stores the last
                ' homologated memory number from the scale.
                cmdSqlIns.Add(cBD.cVACIO) 'tC_Ntk
            Else
                cmdSqlIns.Add(CStr(bascula.getLastNumMenHomo))  'Ntk del sensor de man homologada
            End If
            Dim sbase2p As myDB = sbase
            sbase.relationNew()
            ' The id of the current row of each configured relation table is added as a relation
            ' movement when it is not empty.
            For Each tab As Integer In X.relacionesConfig.cTablasDeRelacionesAutomatica()
                Dim filaOnEntrada As DataRowView
                filaOnEntrada = sbase2p.tablas(tab).BindingSourceMy.Current
                If filaOnEntrada(0).ToString <> cBD.cVACIO Then
                    sbase2p.relationAddMovement(tab, 0, filaOnEntrada(0))
                End If
            Next
            If X.lSet.cindexTablePrimeraPesadaManual >= 0 Then
                Try
                    sbase2p.relationAddDato(X.lSet.cindexTablePrimeraPesadaManual, X.lSet.cindexCOLPrimeraPesadaManual, X.lSet.cValuePrimeraPesadaManual)
                Catch ex As Exception

                End Try

            End If
            ' Slot 9, added above as the empty card-end value, is overwritten with the full
            ' relation string plus both terminal codes.
            cmdSqlIns(9) = sbase2p.relationGetAllMachineRelation & currentCodeTerminal1 & currentCodeTerminal2
            Dim sExtras As String = cBD.cEST

            sExtras = cBD.cEST
            Try
                ' Each configured extra table adds its current row's column 0, cDespuesListado,
                ' column 1 and cPuntoYComa. A failure keeps whatever was built before it.
                For Each col As Integer In X.camposExtraConfig.cCAMPOSEXTRASUI_ALLOLDCOLS()
                    sExtras &= sbase.tablas(col).BindingSourceMy.Current(0) & cBD.cDespuesListado & sbase.tablas(col).BindingSourceMy.Current(1).ToString() & cBD.cPuntoYComa
                Next
            Catch ex As Exception

            End Try

            cmdSqlIns.Add(sExtras)
            Try
                ' Free fields and tares are appended in array order, so the number of values sent
                ' depends on the lengths of slibres and stares.
                For cols As Integer = 0 To slibres.Length - 1
                    cmdSqlIns.Add(slibres(cols) & cBD.cEST)  'tC_CampoLibre1...tC_CampoLibre6
                Next
            Catch ex As Exception
            End Try
            Try
                For cols As Integer = 0 To stares.Length - 1
                    cmdSqlIns.Add(stares(cols) & cBD.cEST)
                Next
            Catch ex As Exception
            End Try
            cmdSqlIns.Add(If(sprocesoAuto, cBD.cMANUAL, cBD.cVACIO)) ' automatica
            sbase2p.tablas(8).setCommandInsert(cmdSqlIns.ToArray)
            sbase2p = Nothing
            lastSavePlate = smatricula
            bgwAtomatizacion.ReportProgress(1)
            autoStep = 100
            Globales.log.addLogMessage(cBD.cSistemaAuto & xname, cBD.cCREANDO_REGISTRO_PRIMERA_PESADA & smatricula & cBD.cDosPuntos & cmdSqlIns(3))
            ' Passing a non-"0" name makes saveVisioCamImage store the photo as cFOTO_PRIMERA plus
            ' the plate.
            saveVisioCamImage(cBD.cCREANDO_REGISTRO_PRIMERA_PESADA & smatricula & cBD.cSLASH & cmdSqlIns(3), cBD.cFOTO_PRIMERA & smatricula)
            Return True
        Catch ex As Exception
            Globales.log.addLogError(cBD.cSistemaAuto & xname, cBD.cERRORCREANDOREGISTROPRIMERAPESADA & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Only in tare input mode 1, the scale receives the next number, for example 41 becomes 42.
    ''' </summary>
    Public Sub setNumMemHomo(ByVal snum As Integer)
        Try
            If X.lSet.cTareInputMode = 1 Then      'modo manual
                bascula.setNumMenHomo(snum + 1)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns 0, the Integer default, when the scale call throws.
    ''' </summary>
    Public Function getLastNumMemHomo() As Integer
        Try
            Return bascula.getLastNumMenHomo
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Creates the completed weighing in table 16 and returns its ticket number, or -1 on failure.
    ''' A tvehiculo of 0 means leaving and uses the entry in table 8. A non-zero value is a known
    ''' tare, and 88888 means weigh without a tare. Entry data fills the free fields of slibres,
    ''' which the caller also sees.
    ''' </summary>
    Public Function crearRegistroSegundaPesada(ByVal smatricula As String, ByVal sbase As myDB, ByVal starjeta As String, ByVal slibres() As String, ByVal stares() As Double, ByVal bauto2p As Boolean, ByVal snota1 As String, ByVal snota2 As String, ByVal tvehiculo As Double, ByVal tipoPesada As Integer) As Integer
        Try
            Dim nMinutes As Integer = 0
            Dim numfresa As Integer = 0
            Dim filaonExit As DataRowView = Nothing
            Dim tafo As Boolean = True
            If tvehiculo = 0 Then    'si se pasa un peso se acepta sin mas 
                sbase.tablas(8).FindBindingSource(1, smatricula)
                filaonExit = sbase.tablas(8).BindingSourceMy.Current
                ' The scale is given the entry weight; filaonExit stays Nothing for the known-tare
                ' path, which picks the branch at 712.
                bascula.Pesar(filaonExit(cBD.cN1EXIT))
                tafo = filaonExit(cBD.cTaraAuto)
                If String.IsNullOrEmpty(slibres(0)) Then slibres(0) = cBD.cEST & filaonExit(cBD.cCampoLibre1)
                If String.IsNullOrEmpty(slibres(1)) Then slibres(1) = cBD.cEST & filaonExit(cBD.cCampoLibre2)
                If String.IsNullOrEmpty(slibres(2)) Then slibres(2) = cBD.cEST & filaonExit(cBD.cCampoLibre3)
                If String.IsNullOrEmpty(slibres(3)) Then slibres(3) = cBD.cEST & filaonExit(cBD.cCampoLibre4)
                If String.IsNullOrEmpty(slibres(4)) Then slibres(4) = cBD.cEST & filaonExit(cBD.cCampoLibre5)
            Else
                bascula.Pesar(tvehiculo)
            End If
            ' After being passed to Pesar, the 88888 marker becomes 0, so the known-tare branch
            ' below treats the current weight as the heavier one.
            If tvehiculo = 88888 Then tvehiculo = 0

            Dim cmdSqlIns As New List(Of String)
            'llenamos la tabla con el contenido por defecto
            cmdSqlIns = sbase.tablas(16).getDefaultValues
            cmdSqlIns(0) = cBD.cVACIO
            cmdSqlIns(1) = smatricula
            cmdSqlIns(2) = sbase.utilidadDateToStr(Now) 'primera pesada
            cmdSqlIns(3) = sbase.utilidadDateToStr(Now) 'segunda pesada
            cmdSqlIns(4) = cBD.cVACIO  'tiempo de estancia
            cmdSqlIns(5) = sbase.tablas(2).getCurrentValue(cBD.tS_CODIGO) & cBD.cEST 'producto                    
            cmdSqlIns(6) = sbase.tablas(2).getCurrentValue(cBD.tS_DESCRIPCION) & cBD.cEST
            cmdSqlIns(7) = sbase.tablas(3).getCurrentValue(cBD.tS_CODIGO) & cBD.cEST   'Proveedor                  
            cmdSqlIns(8) = sbase.tablas(3).getCurrentValue(cBD.tS_DESCRIPCION) & cBD.cEST
            cmdSqlIns(9) = sbase.tablas(3).getCurrentValue(cBD.tS_COMPLEMENTARIO1) & cBD.cEST
            cmdSqlIns(10) = sbase.tablas(3).getCurrentValue(cBD.tS_TARA) & cBD.cEST
            cmdSqlIns(11) = sbase.tablas(4).getCurrentValue(cBD.tS_CODIGO) & cBD.cEST
            cmdSqlIns(12) = sbase.tablas(4).getCurrentValue(cBD.tS_DESCRIPCION) & cBD.cEST
            cmdSqlIns(13) = sbase.tablas(5).getCurrentValue(cBD.tS_CODIGO) & cBD.cEST
            cmdSqlIns(14) = sbase.tablas(5).getCurrentValue(cBD.tS_DESCRIPCION) & cBD.cEST
            cmdSqlIns(15) = snota1   'notas1
            cmdSqlIns(16) = snota2  'notas2
            cmdSqlIns(17) = sbase.tablas(9).getCurrentValue(cBD.tS_CODIGO) & cBD.cEST
            cmdSqlIns(18) = sbase.tablas(9).getCurrentValue(cBD.tS_COMPLEMENTARIO) & cBD.cEST
            cmdSqlIns(19) = sbase.tablas(10).getCurrentValue(cBD.tS_DESCRIPCION) & cBD.cEST
            cmdSqlIns(20) = base.tablas(10).getCurrentValue(cBD.tS_PORC_DESCUENTO) & cBD.cEST
            cmdSqlIns(21) = sbase.tablas(15).getCurrentValue(cBD.tS_CODIGO) & cBD.cEST
            cmdSqlIns(22) = sbase.tablas(15).getCurrentValue(cBD.tS_COMPLEMENTARIO) & cBD.cEST
            cmdSqlIns(23) = sbase.tablas(1).getCurrentValue(cBD.tS_TARA) & cBD.cEST
            cmdSqlIns(24) = cBD.cVACIO
            cmdSqlIns(25) = cBD.cVACIO
            cmdSqlIns(26) = cBD.cVACIO
            cmdSqlIns(27) = CStr(xid) & cBD.cEST
            cmdSqlIns(28) = CStr(xid) & cBD.cEST
            cmdSqlIns(29) = sbase.tablas(7).getCurrentValue(cBD.tS_COMPLEMENTARIO2) & cBD.cEST
            cmdSqlIns(30) = X.cCodigoInstalacion & cBD.cEST
            cmdSqlIns(31) = cBD.cVACIO
            cmdSqlIns(32) = cBD.cVACIO
            cmdSqlIns(33) = cBD.cVACIO
            cmdSqlIns(34) = cBD.cVACIO
            cmdSqlIns(35) = cBD.cVACIO
            cmdSqlIns(36) = cBD.cVACIO
            cmdSqlIns(37) = cBD.cVACIO
            ' The ticket counter is advanced before the insert, so a failed insert still uses up
            ' that number.
            lastSaveNtlt = getNewNTKT(sbase)
            cmdSqlIns(38) = CStr(lastSaveNtlt) & cBD.cEST
            cmdSqlIns(39) = starjeta & cBD.cEST
            cmdSqlIns(40) = sbase.tablas(12).getCurrentValue(cBD.tS_CODIGO) & cBD.cEST
            cmdSqlIns(41) = sbase.tablas(12).getCurrentValue(cBD.tS_COMPLEMENTARIO) & cBD.cEST
            cmdSqlIns(42) = cBD.cVACIO
            cmdSqlIns(43) = cBD.cVACIO
            cmdSqlIns(44) = CStr(tvehiculo) & cBD.cEST
            cmdSqlIns(45) = CStr(stares(0)) & cBD.cEST
            cmdSqlIns(46) = CStr(stares(1)) & cBD.cEST
            cmdSqlIns(47) = CStr(stares(2)) & cBD.cEST
            cmdSqlIns(48) = sbase.tablas(14).getCurrentValue(cBD.tS_DESCRIPCION) & cBD.cEST
            cmdSqlIns(49) = cBD.cVACIO
            cmdSqlIns(50) = cBD.cVACIO
            cmdSqlIns(51) = cBD.cPESADAAUTO
            ' Each free field comes from its linked table/column when LinkTable is not -1;
            ' otherwise it comes from slibres (fields 0–4) or stays blank (fields 5–9).
            cmdSqlIns(52) = CStr(If(modToast.campoLibre.Camposlibres(0).LinkTable = -1, slibres(0), sbase.getCurrentValue(modToast.campoLibre.Camposlibres(0).LinkTable, modToast.campoLibre.Camposlibres(0).LinkCol))) & cBD.cEST
            cmdSqlIns(53) = CStr(If(modToast.campoLibre.Camposlibres(1).LinkTable = -1, slibres(1), sbase.getCurrentValue(modToast.campoLibre.Camposlibres(1).LinkTable, modToast.campoLibre.Camposlibres(1).LinkCol))) & cBD.cEST
            cmdSqlIns(54) = CStr(If(modToast.campoLibre.Camposlibres(2).LinkTable = -1, slibres(2), sbase.getCurrentValue(modToast.campoLibre.Camposlibres(2).LinkTable, modToast.campoLibre.Camposlibres(2).LinkCol))) & cBD.cEST
            cmdSqlIns(55) = CStr(If(modToast.campoLibre.Camposlibres(3).LinkTable = -1, slibres(3), sbase.getCurrentValue(modToast.campoLibre.Camposlibres(3).LinkTable, modToast.campoLibre.Camposlibres(3).LinkCol))) & cBD.cEST
            cmdSqlIns(56) = CStr(If(modToast.campoLibre.Camposlibres(4).LinkTable = -1, slibres(4), sbase.getCurrentValue(modToast.campoLibre.Camposlibres(4).LinkTable, modToast.campoLibre.Camposlibres(4).LinkCol))) & cBD.cEST
            cmdSqlIns(57) = CStr(0) & cBD.cEST
            cmdSqlIns(58) = CStr(0) & cBD.cEST
            cmdSqlIns(59) = CStr(0) & cBD.cEST
            cmdSqlIns(60) = CStr(If(modToast.campoLibre.Camposlibres(5).LinkTable = -1, cBD.cEST, sbase.getCurrentValue(modToast.campoLibre.Camposlibres(5).LinkTable, modToast.campoLibre.Camposlibres(5).LinkCol))) & cBD.cEST
            cmdSqlIns(61) = CStr(If(modToast.campoLibre.Camposlibres(6).LinkTable = -1, cBD.cEST, sbase.getCurrentValue(modToast.campoLibre.Camposlibres(6).LinkTable, modToast.campoLibre.Camposlibres(6).LinkCol))) & cBD.cEST
            cmdSqlIns(62) = CStr(If(modToast.campoLibre.Camposlibres(7).LinkTable = -1, cBD.cEST, sbase.getCurrentValue(modToast.campoLibre.Camposlibres(7).LinkTable, modToast.campoLibre.Camposlibres(7).LinkCol))) & cBD.cEST
            cmdSqlIns(63) = CStr(If(modToast.campoLibre.Camposlibres(8).LinkTable = -1, cBD.cEST, sbase.getCurrentValue(modToast.campoLibre.Camposlibres(8).LinkTable, modToast.campoLibre.Camposlibres(8).LinkCol))) & cBD.cEST
            cmdSqlIns(64) = CStr(If(modToast.campoLibre.Camposlibres(9).LinkTable = -1, cBD.cEST, sbase.getCurrentValue(modToast.campoLibre.Camposlibres(9).LinkTable, modToast.campoLibre.Camposlibres(9).LinkCol))) & cBD.cEST
            cmdSqlIns(65) = CStr(If(tafo, cBD.cMANUAL, cBD.cVACIO)) & cBD.cEST
            cmdSqlIns(66) = CStr(If(bauto2p, cBD.cMANUAL, cBD.cVACIO)) & cBD.cEST
            cmdSqlIns(67) = CStr(tvehiculo) & cBD.cEST
            cmdSqlIns(68) = CStr(numfresa) & cBD.cEST
            cmdSqlIns(69) = sbase.utilidadDateToStr(X.reloj.ahora()) & cBD.cEST
            cmdSqlIns(70) = sbase.getCurrentValue(7, 16) & cBD.cEST
            Dim segPesada As Double = 0
            Dim primPesada As Double = 0
            Dim pesoANotar As Double = bascula.getWeight
            ' Leaving: date 1, notes, post and entry plate/ticket are taken from the entry, and
            ' slot 4 gets the stay in minutes.
            If Not IsNothing(filaonExit) Then ' es una salida , si hay regitros de entrada
                cmdSqlIns(2) = sbase.utilidadDateToStr(filaonExit(cBD.cFecha1)) & cBD.cEST
                cmdSqlIns(4) = CStr(Me.valorNetoHoras(cmdSqlIns(2), cmdSqlIns(3)))
                If String.IsNullOrEmpty(snota1) Then cmdSqlIns(15) = filaonExit(cBD.cNota1)
                If String.IsNullOrEmpty(snota2) Then cmdSqlIns(16) = filaonExit(cBD.cNota2)
                cmdSqlIns(27) = (cBD.cEST & filaonExit(cBD.cPoste))
                If X.lSet.cindexTablePrimeraPesadaManual >= 0 Then
                    Dim valsRelation As String() = sbase.relationGetSaveDataFromRelations(filaonExit, cBD.cRelationKey)
                    cmdSqlIns(21) = valsRelation(0) & cBD.cEST 'relation 0 
                    cmdSqlIns(22) = valsRelation(1) & cBD.cEST ' relation 1
                End If

                cmdSqlIns(31) = filaonExit(cBD.cMatricula_Ent)
                cmdSqlIns(42) = filaonExit(cBD.cNtkT)
                ' A single-line If/Else: a manual weighing fills slot 32 and otherwise the
                ' homologated number fills slot 43.
                If manualButton Then cmdSqlIns(32) = cBD.cMANUAL Else cmdSqlIns(43) = CStr(bascula.getLastNumMenHomo) & cBD.cEST

                ' The heavier of entry and current weight is primPesada. For example, entry 14000
                ' and now 32000 give prim 32000 and vehicle 14000. Entry 32000 and now 14000 give
                ' the same numbers, and the dates can be swapped. Integer.Parse throws when slot
                ' 10 is not an integer string, which fails the whole record with -1.
                If pesoANotar > filaonExit(cBD.cN1EXIT) Then
                    primPesada = pesoANotar
                    tvehiculo = filaonExit(cBD.cN1EXIT)
                    If Integer.Parse(cmdSqlIns(10)) = 0 Then cmdSqlIns(10) = cBD.cMANUAL
                Else
                    primPesada = CDbl(filaonExit(cBD.cN1EXIT))
                    tvehiculo = pesoANotar
                    If Integer.Parse(cmdSqlIns(10)) = 0 Then cmdSqlIns(10) = cBD.cCAMION
                    If X.lSet.cTenerEnCuentaPrimeraComoSegunda = 1 Then
                        Dim fisi As String = cmdSqlIns(2)
                        cmdSqlIns(2) = cmdSqlIns(3)  'invertimos las fechas por que en salida asumimos que el primer peso es el de salida                      
                        cmdSqlIns(3) = fisi
                    End If
                End If
            Else 'es una primera pesada
                cmdSqlIns(31) = cBD.cMANUAL
                cmdSqlIns(42) = cBD.cVACIO
                If manualButton Then cmdSqlIns(32) = cBD.cMANUAL Else cmdSqlIns(43) = CStr(bascula.getLastNumMenHomo) & cBD.cEST
                If pesoANotar > tvehiculo Then
                    primPesada = pesoANotar
                    cmdSqlIns(68) = CStr(pesoANotar) & cBD.cEST
                    If Integer.Parse(cmdSqlIns(10)) = 0 Then cmdSqlIns(10) = cBD.cMANUAL
                Else
                    primPesada = tvehiculo
                    tvehiculo = pesoANotar
                    If Integer.Parse(cmdSqlIns(10)) = 0 Then cmdSqlIns(10) = cBD.cCAMION
                End If
            End If
            ' Zero tares default from tables 14 and 10. For example, prim 32000, vehicle 14000 and
            ' tares 200, 0, 0 give seg 14200 and net 17800.
            If stares(0) = 0 Then stares(0) = sbase.tablas(14).getCurrentValue(cBD.cTara)
            If stares(1) = 0 Then stares(1) = sbase.tablas(10).getCurrentValue(cBD.cTara)
            segPesada = tvehiculo + stares(0) + stares(1) + stares(2)
            cmdSqlIns(24) = CStr(primPesada)
            cmdSqlIns(25) = CStr(segPesada)
            cmdSqlIns(26) = CStr(primPesada - segPesada)
            cmdSqlIns(44) = CStr(tvehiculo)
            cmdSqlIns(45) = CStr(stares(0))
            cmdSqlIns(46) = CStr(stares(1))
            cmdSqlIns(47) = CStr(stares(2))
            ' Slots 67/68 follow the order of the weighings. When the current reading is below
            ' prim, prim is stored first; otherwise seg is stored first.
            If pesoANotar < primPesada Then
                cmdSqlIns(67) = CStr(primPesada)
                cmdSqlIns(68) = CStr(segPesada)
            Else
                cmdSqlIns(67) = CStr(segPesada)
                cmdSqlIns(68) = CStr(primPesada)
            End If
            ' Any positive extra tare marks the record as manual in slot 32.
            For Each tara As Double In stares
                If tara > 0 Then cmdSqlIns(32) = cBD.cMANUAL
            Next
            If tipoPesada > 0 Then cmdSqlIns(10) = CStr(tipoPesada)
            Try
                Dim productoRow As DataRowView = sbase.tablas(2).BindingSourceMy.Current
                ' The amount is net times product column 17, and the base is amount / (1 + column
                ' 18 / 100). For example, 17800 × 0.05 = 890 and 890 / 1.21 ≈ 735.54, leaving ≈
                ' 154.46 tax. A failure leaves the default values.
                Dim importe As Double = Double.Parse(cmdSqlIns(26)) * productoRow(17)
                Dim baseImponible As Double = importe / (1 + productoRow(18) / 100)
                cmdSqlIns(33) = cBD.cVACIO & productoRow(17)
                cmdSqlIns(34) = cBD.cVACIO & productoRow(18)
                cmdSqlIns(35) = cBD.cVACIO & CStr(baseImponible)
                cmdSqlIns(36) = CStr(importe - baseImponible) & cBD.cEST
                cmdSqlIns(37) = CStr(importe) & cBD.cEST
            Catch ex As Exception

            End Try
            ' A failed insert returns -1 before the entry in table 8 is deleted.
            If sbase.tablas(16).setCommandInsert(cmdSqlIns.ToArray) = False Then
                Globales.log.addLogError(cBD.cERRORINSERTANDOREGISTROSEGUNDAPESADA & xname, cBD.cERRORGENERALSEGUNDAPEZDA & cmdSqlIns.ToArray.ToString)
                Return -1
            End If
            ' Removes the current table 8 row only on the leaving path, once the completed record
            ' is stored.
            If Not IsNothing(filaonExit) Then
                sbase.tablas(8).buttonDelete(0)
            End If
            lastSavePlate = smatricula
            bgwAtomatizacion.ReportProgress(2)
            autoStep = 100
            Globales.log.addLogMessage(cBD.cERRORINSERTANDOREGISTROSEGUNDAPESADA & xname, cBD.cENVIANDOSEGUNDAPESADA & smatricula & cBD.cPESO & cmdSqlIns(26) & cBD.cTICK & cmdSqlIns(38))
            saveVisioCamImage(cBD.cENVIANDOSEGUNDAPESADA & smatricula & cBD.cPESO & cmdSqlIns(26), limpiarTexto(cmdSqlIns(1) & cBD.cGuionBajo & cmdSqlIns(38)))
            sendMail(sbase, CStr(lastSaveNtlt))
            generarPdfTicket(sbase, CStr(lastSaveNtlt))
            ' The first-weighing photo is renamed after plate and ticket by copying and deleting;
            ' a missing photo is skipped.
            Try
                Dim fotoPrimera As String = X.lSet.cSaveResizedImgWithTextFolder & cBD.cBarraFotoPrimera & smatricula & cBD.cExtensionJPG
                If System.IO.File.Exists(fotoPrimera) Then
                    System.IO.File.Copy(fotoPrimera, X.lSet.cSaveResizedImgWithTextFolder & cBD.cBarraFotoPrimera & limpiarTexto(cmdSqlIns(1) & cBD.cGuionBajo & cmdSqlIns(38)) & cBD.cExtensionJPG)
                    System.IO.File.Delete(fotoPrimera)
                End If
            Catch ex As Exception

            End Try
            ' A pre-registration in entry mode 1 immediately opens a new first weighing for the
            ' same plate. crearRegistroPrimeraPesada sets autoStep to 100, and the calling step
            ' then overwrites it.
            Try
                If somosEntradaRele(False) Then
                    Dim filaRele As DataRowView = base.tablas(6).BindingSourceMy.Current
                    Select Case filaRele(cBD.cModoEntrada)
                        Case 0
                        Case 1
                            crearRegistroPrimeraPesada(lastSavePlate, base, cBD.cDosPuntos, cBD.cDosPuntos, lastCard, New String() {cBD.cEST, cBD.cEST, cBD.cEST, cBD.cEST, cBD.cEST}, New Double() {0, 0, 0}, True)
                    End Select
                End If
            Catch ex As Exception

            End Try

            ' Parses slot 38, which holds the ticket number from getNewNTKT.
            Return Integer.Parse(cmdSqlIns(38))
        Catch ex As Exception
            Globales.log.addLogError(cBD.cERRORINSERTANDOREGISTROSEGUNDAPESADA & xname, cBD.cERRORGENERALSEGUNDAPEZDA & ex.Message)
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' Replaces four configured characters with cGuionBajo so the text can be used in file names;
    ''' the input is returned as it is if a Replace throws.
    ''' </summary>
    Private Function limpiarTexto(ByVal c As String) As String
        Try
            c = c.Replace(cNTHLConstante0, cBD.cGuionBajo)
            c = c.Replace(cNTHLContante1, cBD.cGuionBajo)
            c = c.Replace(cBD.cCaracterInvalido1, cBD.cGuionBajo)
            c = c.Replace(cBD.cCaracterInvalido2, cBD.cGuionBajo)
            Return c
        Catch ex As Exception

        End Try
        Return c
    End Function
    ''' <summary>
    ''' Fills empty notes from the current pre-registration row. With no weight given, a true
    ''' cWebDoor2 and a tare of 0, it passes the 88888 marker so the record uses the current weight
    ''' without a tare. A tvehiculo that stays 0 makes crearRegistroSegundaPesada look for an entry
    ''' in table 8.
    ''' </summary>
    Public Function crearRegistroTaraPreprogramada(ByVal smatricula As String, ByVal sbase As myDB, ByVal starjeta As String, ByVal slibres() As String, ByVal stares() As Double, ByVal sauto As Boolean, Optional ByVal snota1 As String = "", Optional ByVal snota2 As String = "", Optional ByVal tvehiculo As Double = 0, Optional ByVal tipoPesada As Integer = 0) As Integer

        Try
            Dim ntkt As Integer = 0
            Dim db As DataRowView = sbase.tablas(6).BindingSourceMy.Current()
            If String.IsNullOrWhiteSpace(snota1) Then snota1 = cBD.cEST & db(cBD.cNota11)
            If String.IsNullOrWhiteSpace(snota2) Then snota2 = cBD.cEST & db(cBD.cNota22)
            If tvehiculo = 0 Then
                If CBool(db(cBD.cWebDoor2)) Then
                    If db(cBD.cTara) = 0 Then
                        tvehiculo = 88888
                    End If
                End If
            End If
            ntkt = crearRegistroSegundaPesada(smatricula, sbase, starjeta, slibres, stares, sauto, snota1, snota2, tvehiculo, tipoPesada)
            lastSavePlate = smatricula
            Return ntkt
        Catch ex As Exception
            Globales.log.addLogError(cBD.cERRORINSERTANDOREGISTROSEGUNDAPESADA & xname, cBD.cERRORGENERALSEGUNDAPEZDA & ex.Message)
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' Returns the minutes between the two date strings, rounded by the Double-to-Integer
    ''' conversion; for example, 10:00 to 11:30 gives 90. Unparsable dates give 0.
    ''' </summary>
    Private Function valorNetoHoras(ByVal c As String, ByVal d As String) As Integer
        Dim valfin As Integer = 0
        Try
            Dim fecha As TimeSpan = Convert.ToDateTime(d).Subtract(Convert.ToDateTime(c))
            valfin = fecha.TotalMinutes
        Catch ex As Exception

        End Try
        Return valfin
    End Function
    ''' <summary>
    ''' Reads the last ticket number of the current table 7 row, adds one and writes it back before
    ''' returning it; for example, 1523 returns 1524. A non-zero monthly-reset setting ends the
    ''' update with cordenBDNTKT8 instead of the row's own code.
    ''' </summary>
    Public Function getNewNTKT(ByVal sbase As myDB) As Integer
        Dim lastNtkTeorico As Integer = 0
        Try
            Dim dataRowWeb As DataRow = sbase.tablas(7).obtenerDataRowByOrden(cBD.cOrdenBDNTKT1 & sbase.tablas(7).getCurrentValue(cBD.tS_CODIGO) & cBD.cOrdenBDNTKT2)
            lastNtkTeorico = CInt(dataRowWeb.Item(cBD.tC_LastNtk))
            lastNtkTeorico += 1
            If X.lSet.cReseteoMensualNTKT <> 0 Then
                sbase.tablas(0).ejecutarOrden(cBD.cOrdenBDNTKT3 & CStr(lastNtkTeorico) & cBD.cordenBDNTKT8)
            Else
                sbase.tablas(0).ejecutarOrden(cBD.cOrdenBDNTKT3 & CStr(lastNtkTeorico) & cBD.cordenBDNTKT4 & sbase.tablas(7).getCurrentValue(cBD.tS_CODIGO) & cBD.cOrdenBDNTKT2)
            End If
            Return lastNtkTeorico
        Catch ex As Exception
            Globales.log.addLogError(cBD.cERRORINSERTANDOREGISTROSEGUNDAPESADA & xname, cBD.cERRORBUSCANDOELNUMEROTICKTEORICO & ex.Message)
        End Try
        Return 1                  'devolver un cero puede provocar llamadas posteriores con plate igual a 0
    End Function
    ''' <summary>
    ''' Works only in tare input mode 4 or higher. It collects the mail column of the current rows
    ''' of tables 3, 5 and 4 according to the three mail flags, builds the ticket PDF from the last
    ''' table 16 row with that ticket in column 38 and sends it over SMTP. No recipients or any
    ''' failure returns False.
    ''' </summary>
    Private Function sendMail(ByVal c As myDB, d As String) As Boolean
        Try
            If X.lSet.cTareInputMode < 4 Then Return False
            Dim cadenaDirecciones As String = cBD.cEST
            Dim rowselected As DataRowView
            If Globales.correo.EnviarAlFinalizar Then
                rowselected = c.tablas(3).BindingSourceMy.Current
                If Not String.IsNullOrEmpty(cBD.cEST & rowselected.Item(cBD.cMailCel)) Then cadenaDirecciones &= rowselected.Item(cBD.cMailCel) & cBD.cCOMA
            End If

            If Globales.correo.EnviarCopia Then
                rowselected = c.tablas(5).BindingSourceMy.Current
                If Not String.IsNullOrEmpty(cBD.cEST & rowselected.Item(cBD.cMailCel)) Then cadenaDirecciones &= rowselected.Item(cBD.cMailCel) & cBD.cCOMA
            End If

            If Globales.correo.AdjuntarInforme Then
                rowselected = c.tablas(4).BindingSourceMy.Current
                If Not String.IsNullOrEmpty(cBD.cEST & rowselected.Item(cBD.cMailCel)) Then cadenaDirecciones &= rowselected.Item(cBD.cMailCel) & cBD.cCOMA
            End If
            If String.IsNullOrWhiteSpace(cadenaDirecciones) Then Return False
            c.tablas(16).FillBindingSource(38, d) 'NticktT para el case
            c.tablas(16).BindingSourceMy.MoveLast()
            Dim tmprinter As myImpresora = New myImpresora()
            tmprinter.generatePdf(c)
            ' Drops the trailing cCOMA left by the loop above, so the list no longer ends with a
            ' separator.
            cadenaDirecciones = cadenaDirecciones.Substring(0, cadenaDirecciones.Length - 1)
            Dim smtp As New System.Net.Mail.SmtpClient
            Dim msg As New System.Net.Mail.MailMessage
            With smtp
                .Credentials = New System.Net.NetworkCredential(Globales.correo.Usuario, Globales.correo.Password)
                .Host = Globales.correo.Host
                .Port = Globales.correo.Puerto
                .EnableSsl = Globales.correo.EnableSsl
            End With
            With msg
                .To.Add(cadenaDirecciones)
                .From = New System.Net.Mail.MailAddress(Globales.correo.Usuario, My.Application.Info.AssemblyName, System.Text.Encoding.UTF8)
                .SubjectEncoding = System.Text.Encoding.UTF8
                .Subject = getNombre()
                .Body = cBD.cSlaseMsgMail
                .BodyEncoding = System.Text.Encoding.UTF8
                .Priority = System.Net.Mail.MailPriority.Normal
                .IsBodyHtml = False
                Try
                    .Attachments.Add(New System.Net.Mail.Attachment(cBD.cPDFPath & d & cBD.cEXTPDFFILE))
                Catch ex As Exception

                End Try
            End With
            smtp.Send(msg)
            msg.Dispose()
            Return True
        Catch ex As Exception

        End Try
        Return False
    End Function
    ''' <summary>
    ''' Builds the ticket PDF the same way as sendMail when the mode and setting allow it; the
    ''' result is always False.
    ''' </summary>
    Private Function generarPdfTicket(ByVal c As myDB, ByVal d As String) As Boolean
        Try
            If X.lSet.cTareInputMode < 4 Then Return False
            If Not X.lSet.cGenerarPdfSubidas Then Return False
            c.tablas(16).FillBindingSource(38, d)
            c.tablas(16).BindingSourceMy.MoveLast()
            Dim impresoraPdf As myImpresora = New myImpresora()
            impresoraPdf.generatePdf(c)
        Catch ex As Exception

        End Try
        Return False
    End Function
    ''' <summary>
    ''' Parks the cycle in step 99. The worker counts down 100 ticks, about 50 seconds, and then
    ''' returns to step 0.
    ''' </summary>
    Public Sub wait()
        autoStep = 99
        cambioEstadoContolAcesso = 100
    End Sub
    ''' <summary>
    ''' True when the plate has an entry in table 8, and it leaves table 8 positioned on that row.
    ''' Pre-registration mode 1 accepts the entry only if the vehicle is now heavier, and mode 2
    ''' only if it is lighter. Otherwise the entry is deleted and the result is False. Impromptu
    ''' printing or no entry gives False.
    ''' </summary>
    Private Function esEntrada() As Boolean
        Try
            If X.lSet.cActivatePrintImpromtu Then Return False
            Dim index As Integer = base.tablas(8).BindingSourceMy.Find(cBD.cMatricula, lastSavePlate)
            If index >= 0 Then
                base.tablas(8).BindingSourceMy.Position = index
                Dim filaEntrada As DataRowView = base.tablas(8).BindingSourceMy.Current
                If somosEntradaRele(False) Then
                    Dim filaRele As DataRowView = base.tablas(6).BindingSourceMy.Current
                    Select Case filaRele(cBD.cModoEntrada)
                        Case 0
                            Return True
                        Case 1
                            If bascula.getWeight > filaEntrada(cBD.cN1EXIT) Then Return True
                            base.tablas(8).buttonDelete(0)
                            Return False
                        Case 2
                            If bascula.getWeight < filaEntrada(cBD.cN1EXIT) Then Return True
                            base.tablas(8).buttonDelete(0)
                            Return False
                    End Select
                End If
                Return True
            End If
        Catch ex As Exception
            Globales.log.addLogError(cBD.cERRORINSERTANDOREGISTROSEGUNDAPESADA & xname, cBD.cERRORBUSCANDOENTRADA & ex.Message)
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Impromptu printing never counts as pre-registered. A card (c True) relies on the table 6 row
    ''' that setCard selected. Otherwise the plate is looked up in table 6 and the binding source is
    ''' moved to it.
    ''' </summary>
    Private Function somosEntradaRele(Optional ByVal c As Boolean = False) As Boolean
        If X.lSet.cActivatePrintImpromtu Then
            Return False
        ElseIf c Then
            Return True
        Else
            Try
                Dim index As Integer = base.tablas(6).BindingSourceMy.Find(cBD.cMatricula, lastSavePlate)
                If index >= 0 Then
                    base.tablas(6).BindingSourceMy.Position = index
                    Return True
                End If
            Catch ex As Exception
                Globales.log.addLogError(cBD.cERRORINSERTANDOREGISTROSEGUNDAPESADA & xname, cBD.cERRORBUSCANDOPREREGISTRO & ex.Message)
            End Try
            Return False
        End If
    End Function
    ''' <summary>
    ''' Acts only in step 2 and returns True without effect in every other step. New plates are
    ''' allowed by cPermitirMatriculaNueva, and plates already in table 8 by
    ''' cPermitirMatriculaConEntrada. A refused plate is logged and, when cNumTick is set, handed to
    ''' the main form. A blocked pre-registration returns False.
    ''' </summary>
    Public Function setPlate(ByVal smat As String, Optional ByVal fromCard As Boolean = False, Optional ByVal sRelations As String = "") As Boolean
        Try
            If autoStep = 2 Then
                Dim permitido As Boolean = X.lSet.cPermitirMatriculaNueva <> 0
                Try
                    If base.tablas(8).BindingSourceMy.Find(cBD.cMatricula, smat) >= 0 Then permitido = X.lSet.cPermitirMatriculaConEntrada <> 0
                Catch ex As Exception

                End Try
                lastSavePlate = smat
                If Not permitido Then
                    xautoInfo = cBD.cMATRICULA_NO_AUTORIZADA & smat & cBD.cMATRICULA_NO_AUTORIZADA2
                    Globales.log.addLogMessage(cBD.cSistemaBascula & xname, xautoInfo)
                    If X.lSet.cNumTick <> 0 Then
                        If Not My.Forms.frmMain.setPlate(smat) Then Return False
                    End If
                Else
                    isCard = fromCard
                    If somosEntradaRele(isCard) Then
                        If base.tablas(6).BindingSourceMy.Current(cBD.cBloqueada) Then
                            xautoInfo = cBD.cMATRICULA_BLOQUEADA & smat
                            Globales.log.addLogMessage(cBD.cSistemaBascula & xname, xautoInfo)
                            If X.lSet.cNumTick <> 0 Then
                                If Not My.Forms.frmMain.setPlate(smat) Then Return False
                            End If
                            Return False
                        End If
                    End If
                    ' Acceptance arms the stability check of step 3 with the current weight as
                    ' reference and moves the cycle to step 3 directly.
                    needPlaste1 = bascula.needCodCode
                    confirmandoPeso = True
                    waitMinContador = X.lSet.cContadorComienzo
                    millimitComienzo = getPeso()
                    If Not String.IsNullOrEmpty(sRelations) Then currentCodeTerminal1 = sRelations
                    autoStep = 3
                    xautoInfo = cBD.cMATRICULA_ACEPTADA & smat
                    Globales.log.addLogMessage(cBD.cSistemaBascula & xname, xautoInfo)
                End If
            End If
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Strips the card separators and, in hex mode, converts the value to decimal, for example 1A2B
    ''' becomes 6699. In step 2, a card found in table 6 enters its plate through setPlate, and an
    ''' unknown card signals the device. In any other step the card is only passed on through
    ''' onCardReaded.
    ''' </summary>
    Public Sub setCard(ByVal scard As String)
        Try
            scard = scard.Replace(cBD.cSeparadorTarjeta1, cBD.cEST).Replace(cBD.cSeparadorTarjeta2, cBD.cEST)
            If X.lSet.cTarjetaHexadecimal = 1 Then scard = Convert.ToUInt64(scard, 16).ToString()
            If autoStep = 2 Then
                Dim index As Integer = base.tablas(6).BindingSourceMy.Find(cBD.cTarjeta, scard)
                If index >= 0 Then
                    base.tablas(6).BindingSourceMy.Position = index
                    lastCard = scard
                    Globales.log.addLogMessage(cBD.cERRORINSERTANDOREGISTROSEGUNDAPESADA & xname, cBD.cTARJETA_VALIDA & CStr(index) & cBD.cTARJETA_VALIDA2 & scard)
                    setPlate(base.tablas(6).BindingSourceMy.Current(cBD.cMatricula), True)
                    Globales.pis.setTarjetaValida(xid, scard, base.tablas(6).BindingSourceMy.Current(cBD.cMatricula))
                Else
                    bascula.TarjetaNoValida()
                    xautoInfo = cBD.cTARJETA_NO_VALIDA & scard & cBD.cTARJETA_NO_VALIDA2
                    Globales.log.addLogMessage(cBD.cSistemaBascula & xname, xautoInfo)
                    lastCard = cBD.cSinDato
                    Globales.pis.setTarjetaNoValida(xid, scard)
                End If
            Else
                RaiseEvent onCardReaded(xid, scard)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Resets lastCard to cEST, while an unknown card in setCard uses cSinDato.
    ''' </summary>
    Public Sub clearcard()
        lastCard = cBD.cEST
    End Sub
    ''' <summary>
    ''' A known product code selects the product in table 2, records it as terminal code 1 and lets
    ''' step 3 continue. An unknown code signals the device and drops the cycle to step 0.
    ''' </summary>
    Public Sub setProducto(ByVal sproductoid As Integer)
        Try
            Dim index As Integer = base.tablas(2).BindingSourceMy.Find(cBD.tS_CODIGO, sproductoid)
            If index >= 0 Then
                base.tablas(2).BindingSourceMy.Position = index
                currentCodeTerminal1 = cBD.cPrefijoProducto & base.tablas(2).BindingSourceMy.Current(0)
                needPlaste1 = False
                Globales.log.addLogMessage(cBD.cSistemaBascula & xname, cBD.cPRODUCTO_VALIDO & CStr(sproductoid))
            Else
                bascula.CodigoNoValido()
                autoStep = 0
                Globales.log.addLogMessage(cBD.cSistemaBascula & xname, cBD.cPRODUCTO_NO_VALIDO & CStr(sproductoid))
            End If
        Catch ex As Exception
            Globales.log.addLogError(cBD.cERRORINSERTANDOREGISTROSEGUNDAPESADA & xname, cBD.cERRORSELECCIONANDOPRODUCTO & ex.Message)
        End Try
    End Sub
    Public Function getWaitAndroid() As Boolean
        Return bascula.getWaitAndroid
    End Function
    ''' <summary>
    ''' The command is split on '{'. If the first part carries the plate prefix, the prefix is
    ''' removed to give the plate, and the rest of the command is passed to setPlate as terminal
    ''' code 1. Otherwise the whole command becomes terminal code 2. Both cases clear the Android
    ''' wait, which releases step 201.
    ''' </summary>
    Public Sub setTerminal(ByVal scmd As String)
        Try
            Try
                Dim partes As String() = scmd.Split(New Char() {"{"c})
                If partes(0).Contains(cBD.cPrefijoMatricula) Then
                    Dim matricula As String = partes(0).Replace(cBD.cPrefijoMatricula, cBD.cEST)
                    scmd = scmd.Replace(cBD.cPrefijoMatricula & matricula, cBD.cEST)
                    setPlate(matricula, True, scmd)
                Else
                    currentCodeTerminal2 = scmd
                End If
                esperandoRetiradaTarjeta = False
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Queued tables are reloaded at the next step 1.
    ''' </summary>
    Public Sub tablaReloadAdd(ByVal stable As Integer)
        Try
            tablesReloadOnEndAuto.Add(stable)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Tables 8 and 7 are always seeded back into the queue, so entries and ticket counters are
    ''' refreshed on every cycle.
    ''' </summary>
    Private Sub tablesReloadOnEndAuto_Clear()
        Try
            tablesReloadOnEndAuto.Clear()
            tablesReloadOnEndAuto.Add(8)
            tablesReloadOnEndAuto.Add(7)
        Catch ex As Exception

        End Try
    End Sub
#Region "BG_Subidas_Automatico"
    ''' <summary>
    ''' Runs until close sets autofSN, with one pass every 500 ms. Steps 2 and 99 are handled here
    ''' and skip autoGetNewEtapa for that pass; every other step advances once per pass. Exceptions
    ''' are logged and the loop continues.
    ''' </summary>
    Private Sub bgwAtomatizacion_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwAtomatizacion.DoWork
        While autofSN = False
            Try
                Dim tlgbo As Boolean = False
                ' In step 2, an empty bridge cancels back to 0 and a reading of -88888 moves to
                ' -30. With impromptu printing, the fixed folder name is entered as the plate,
                ' which moves the cycle to step 3.
                If autoStep = 2 Then
                    tlgbo = True
                    If bascula.getWeight = -88888 Then autoStep = -30
                    If getMin() Then
                        autoStep = 0
                        tlgbo = False
                    Else
                        If X.lSet.cActivatePrintImpromtu Then setPlate(cBD.cfolderImprovedPrint, False)
                    End If
                    Globales.pis.setPasoMessage(xid, autoStep)
                End If
                ' Counts down the wait set by wait(); once it reaches zero or below, the cycle is
                ' released to step 0.
                If autoStep = 99 Then
                    cambioEstadoContolAcesso -= 1
                    If cambioEstadoContolAcesso <= 0 Then
                        Globales.log.addLogMessage(cBD.cSistemaBascula & xname, cBD.cEtapaEspera & CStr(autoStep) & cBD.cSinEtapaSuperiorLanzarError)
                        autoStep = 0
                    End If
                    tlgbo = True
                End If

                If tlgbo = False Then autoStep = autoGetNewEtapa()
                System.Threading.Thread.Sleep(500)
            Catch ex As Exception
                Globales.log.addLogError(cBD.cSistemaWorker & xname, cBD.cERRORENAUTO & ex.Message)
            End Try
        End While
    End Sub
    ''' <summary>
    ''' ReportProgress codes from the worker map to events: 0 not authorised, 1 first weighing, 2
    ''' second weighing, 3 activate relay. BackgroundWorker raises this handler on the
    ''' synchronisation context of the thread that created the worker.
    ''' </summary>
    Private Sub bgwAtomatizacion_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwAtomatizacion.ProgressChanged
        Try
            Select Case e.ProgressPercentage
                Case 0
                    RaiseEvent onPesadaNoAutorizada(xid, lastSavePlate)
                    Globales.log.addLogMessage(cBD.cSistemaBascula & xname, cBD.cTARAAUTOBCD1 & lastSavePlate)
                Case 1
                    RaiseEvent onPrimeraPesada(xid, lastSavePlate)
                    Globales.log.addLogMessage(cBD.cSistemaBascula & xname, cBD.cTARAAUTOBCD2 & lastSavePlate)
                Case 2
                    RaiseEvent onSegundaPesada(xid, lastSavePlate)
                    Globales.log.addLogMessage(cBD.cSistemaBascula & xname, cBD.cTARAAUTOBCD3 & lastSavePlate)
                Case 3
                    RaiseEvent onRequestActivateRele(xid)
            End Select
        Catch ex As Exception

        End Try
    End Sub
#End Region
    Public Sub loadTables()
        Try
            base.loadAllBindings()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Reloads only the given table indexes; failures are ignored.
    ''' </summary>
    Public Sub loadTables(ByVal stables As Integer())
        Try
            base.loadAllBindings(stables)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub EventReciverCardCode(ByVal c As Object) Handles bascula.onCardReaded
        Try
            setCard(CStr(c))
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' A product code that cannot be converted to an integer is dropped silently.
    ''' </summary>
    Private Sub EventReciverProdCode(ByVal c As String) Handles bascula.onProdReaded
        Try
            setProducto(CInt(c))
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Prints the current table 16 record on the printer selected by xcurrentPoste and logs it;
    ''' failures are ignored.
    ''' </summary>
    Public Sub printAuto()
        Try
            If xcurrentPoste = 0 Then
                printer.printAuto(base, bascula.Printer, xid, xcurrentPoste)
            Else
                printer.printAuto(base, bascula.Printer2, xid, xcurrentPoste)
            End If
            Globales.log.addLogMessage(cBD.cSistemaBascula & xname, cBD.cIMPRIMIENDO)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Prints the first-weighing ticket only when the main printer has P1print enabled.
    ''' </summary>
    Public Sub printAuto1P(ByVal smatri As String)
        Try
            If bascula.Printer.P1print Then
                printer.printAuto1p(base, bascula.Printer, smatri, xid, xcurrentPoste)
                Globales.log.addLogMessage(cBD.cSistemaBascula & xname, cBD.cIMPRIMIENDOPRIMERAPESADA)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Prints the manual record from the given database handle on the printer selected by
    ''' xcurrentPoste.
    ''' </summary>
    Public Sub printManual(ByVal sbase As myDB, ByVal ignoreConfig As Boolean)
        Try
            If xcurrentPoste = 0 Then
                printer.printManual(sbase, bascula.Printer, ignoreConfig, xid, xcurrentPoste)
            Else
                printer.printManual(sbase, bascula.Printer2, ignoreConfig, xid, xcurrentPoste)
            End If
            Globales.log.addLogMessage(cBD.cSistemaBascula & xname, cBD.cIMPRIMIENDO2PARADOMANUAL)
        Catch ex As Exception
        End Try
    End Sub
    Public Sub printManual1p(ByVal sbase As myDB, ByVal smatri As String)
        Try
            If bascula.Printer.P1print Then
                printer.printManual1p(sbase, bascula.Printer, smatri, xid, xcurrentPoste)
                Globales.log.addLogMessage(cBD.cSistemaBascula & xname, cBD.cIMPRIMIENDOPRIMERAMANUAL)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Reprints a ticket found by ticket number and plate, refused once the cycle is past step 2.
    ''' The plate is escaped for a quoted SQL literal, for example AB'12 becomes AB''12. The last
    ''' matching row positions the 11 lookup tables before printing.
    ''' </summary>
    Public Function printFromSlave(ByVal sntkt As Integer, ByVal splate As String, ByVal ignoreConfig As Boolean) As Boolean
        Try
            If autoStep > 2 Then
                Return False
            End If
            Dim splateSql As String = If(splate, "").Replace("\", "\\").Replace("'", "''")
            base.tablas(16).FillbyOrden(cBD.korden & sntkt & cBD.cordenCodeSubida & splateSql & cBD.cordenCodeSubida2)
            If base.tablas(16).BindingSourceMy.Count < 1 Then Return False
            base.tablas(16).BindingSourceMy.MoveLast()
            Dim ftas As DataRowView = base.tablas(16).BindingSourceMy.Current
            ' Each value is matched in the given column of the table at the same position: columns
            ' 1 or 0 of tables 1, 2, 3, 4, 5, 7, 9, 10, 12, 15 and 6.
            base.setPosition(New Integer() {1, 2, 3, 4, 5, 7, 9, 10, 12, 15, 6}, New Integer() {1, 0, 0, 0, 0, 1, 0, 1, 0, 0, 1}, New String() {ftas(cBD.cRecibo1), ftas(cBD.cRecibo2), ftas(cBD.cRecibo3), ftas(cBD.cRecibo4), ftas(cBD.cRecibo5), ftas(cBD.tS_COMPLEMENTARIO2), ftas(cBD.cRecibo7), ftas(cBD.cNombreCliente), ftas(cBD.cRecibo9), ftas(cBD.cRecibo10), ftas(cBD.cMatricula)})
            printAuto()
            Return True
        Catch ex As Exception

        End Try
        Return False
    End Function
    ''' <summary>
    ''' Reprints by record id, but only before step 3 or after 101; it returns False even when it
    ''' printed.
    ''' </summary>
    Public Function printFromSlave(ByVal sid As Integer, ByVal ismanual As Boolean, ByVal ignoreconfig As Boolean) As Object
        Try
            If Not (autoStep < 3 Or autoStep > 101) Then Return False
            base.tablas(16).FillbyOrden(cBD.cordenCodeid & CStr(sid) & cBD.cOrdenBDNTKT2)
            If base.tablas(16).BindingSourceMy.Count < 1 Then Return False
            Dim ftas As DataRowView = base.tablas(16).BindingSourceMy.Current
            base.setPosition(New Integer() {1, 2, 3, 4, 5, 7, 9, 10, 12, 15, 6}, New Integer() {1, 0, 0, 0, 0, 1, 0, 1, 0, 0, 1}, New String() {ftas(cBD.cRecibo1), ftas(cBD.cRecibo2), ftas(cBD.cRecibo3), ftas(cBD.cRecibo4), ftas(cBD.cRecibo5), ftas(cBD.tS_COMPLEMENTARIO2), ftas(cBD.cRecibo7), ftas(cBD.cNombreCliente), ftas(cBD.cRecibo9), ftas(cBD.cRecibo10), ftas(cBD.cMatricula)})
            If ismanual Then printManual(base, ignoreconfig) Else printAuto()
        Catch ex As Exception

        End Try
        Return False
    End Function
    ''' <summary>
    ''' Relays each weight reading with this scale's id.
    ''' </summary>
    Private Sub EventReciverW(ByVal speso As Double) Handles bascula.onWRecived
        Try
            RaiseEvent onWRecived(xid, speso)
        Catch ex As Exception

        End Try
    End Sub
    Public Function getVisioCamImage() As System.Drawing.Bitmap
        Try
            Return visioCam.getBitmap
        Catch ex As Exception

        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Works only when cSavePhotoVisioCamMode is 1. It stamps the text in 16 pt lime green at (10,
    ''' 10) and saves a JPEG named either after the scale and time (sntk "0") or after sntk. It
    ''' returns True even if saving fails.
    ''' </summary>
    Public Function saveVisioCamImage(ByVal stext As String, Optional ByVal sntk As String = "0") As Boolean
        Try
            If Not (X.lSet.cSavePhotoVisioCamMode = 1) Then Return False
            Dim bmp As System.Drawing.Bitmap = visioCam.getBitmap
            Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(bmp)
            Dim tfont As New System.Drawing.Font(My.Forms.frmMain.Font, 16)
            g.DrawString(stext, tfont, System.Drawing.Brushes.LimeGreen, New Point(10, 10))
            g.Flush()
            Dim lfin As String
            If (sntk = "0") Then
                lfin = (X.lSet.cSaveResizedImgWithTextFolder & cBD.cBarra & xname & cBD.cGuionBajo & Format(Now, "mm_dd_yyy_hh_mm_ss") & cBD.cExtensionJPG)
            Else
                lfin = (X.lSet.cSaveResizedImgWithTextFolder & cBD.cBarra & sntk & cBD.cExtensionJPG)
            End If
            ' Through a stream, so that the path is the program's own and not given to the native
            ' image library as it is.
            Using fs As New System.IO.FileStream(lfin, System.IO.FileMode.Create)
                bmp.Save(fs, System.Drawing.Imaging.ImageFormat.Jpeg)
            End Using
        Catch ex As Exception

        End Try
        Return True
    End Function
    ''' <summary>
    ''' The card is taken only before step 3.
    ''' </summary>
    Public Sub pillartarjeta()
        Try
            If autoStep < 3 Then bascula.pillarTarjeta()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Resets the scale link and the cycle only at step 3 or below, or after 101, so a record being
    ''' created is not interrupted.
    ''' </summary>
    Public Function Reset() As Boolean
        Try
            If autoStep <= 3 Or autoStep > 101 Then
                bascula.ComReset()
                autoStep = 0
                Return True
            End If

        Catch ex As Exception
            Return False
        End Try
        Return False
    End Function
    ''' <summary>
    ''' The zero key is sent only before step 3, and the result tells whether it was sent.
    ''' </summary>
    Public Function Zero() As Boolean
        If autoStep < 3 Then bascula.SetTeclaCero() : Return True
        Return False
    End Function
    ''' <summary>
    ''' Returns 0 when the scale call throws.
    ''' </summary>
    Public Function pesarFromCHAT() As Integer
        Try
            Return bascula.PesarFromCHAT
        Catch ex As Exception
            Return 0
        End Try

    End Function
    Public Function isMenHomo() As Boolean
        Return bascula.isMenHomo
    End Function
    Public Function needCodCode() As Boolean
        Return bascula.needCodCode
    End Function
    Public Function getConectionState() As Boolean
        Return bascula.getConectionState
    End Function
End Class
