Public Class frmMain
    Public WithEvents basculas As myScaleNodeBA

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Start-up: the log, the settings, the database, the style and the translations of the window,
    ''' then the clock.
    ''' </summary>
    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Globales.log.ComStart()
        Globales.leerConfiguracion()
        abrirBaseDatos()
        iniciarBasculas()
        modToast.configurarToast()
        modToast.estilo.CargarTraducciones(Me.Name & ".xml")
        modToast.estilo.AplicarTraducciones(Me)
        modToast.estilo.pintaYColorea(Me)
        linfouser.Text = Environment.UserName
        mostrarPanel(pPesada)
        ' The post terminals and the RFID readers, started here so that what they read reaches
        ' basculas on this thread.
        Globales.pis.ComStart()
        lectores.ComStart()
        tmrReloj.Start()
    End Sub

    Private Sub tmrReloj_Tick(sender As Object, e As EventArgs) Handles tmrReloj.Tick
        linfohora.Text = Now.ToString("g")
        refrescarBasculas()
    End Sub

    Private Sub mostrarPanel(panel As Panel)
        For Each p As Panel In {pPesada, pAcceso, pChat}
            p.Visible = p Is panel
        Next
    End Sub

    ''' <summary>
    ''' Shows a screen of the menu over the main window and disposes of it when it closes.
    ''' </summary>
    Private Sub abrir(f As Form)
        Using f
            f.ShowDialog(Me)
        End Using
    End Sub

    ''' <summary>
    ''' The record screens: an entry for each table that has one, to add a record or edit one.
    ''' </summary>
    Private Sub ebfichas_Click(sender As Object, e As EventArgs) Handles ebfichas.Click
        Dim menu As New ContextMenuStrip()
        For Each i In {0, 1, 2, 4, 5, 7, 9, 10, 12, 13, 14, 17}
            Dim tabla = i
            Dim item As New ToolStripMenuItem(dbEdicion.tablas(tabla).descriptivo)
            item.DropDownItems.Add("Nuevo", Nothing, Sub() abrirFicha(tabla, True))
            item.DropDownItems.Add("Editar", Nothing, Sub() abrirFicha(tabla))
            menu.Items.Add(item)
        Next
        menu.Show(ebfichas, New Point(ebfichas.Width, 0))
    End Sub

    Private Sub eptabpesada_Click(sender As Object, e As EventArgs) Handles eptabpesada.Click
        mostrarPanel(pPesada)
    End Sub

    Private Sub eptabacceso_Click(sender As Object, e As EventArgs) Handles eptabacceso.Click
        mostrarPanel(pAcceso)
    End Sub

    Private Sub eptabchat_Click(sender As Object, e As EventArgs) Handles eptabchat.Click
        mostrarPanel(pChat)
    End Sub

    Private Sub ebhelplicencia_Click(sender As Object, e As EventArgs) Handles ebhelplicencia.Click
        abrir(New frmLicencia1())
    End Sub

    Private Sub ebhelptipolice_Click(sender As Object, e As EventArgs) Handles ebhelptipolice.Click
        abrir(New frmActivacionApp())
    End Sub

    Private Sub ebhelpacerca_Click(sender As Object, e As EventArgs) Handles ebhelpacerca.Click
        abrir(New frmAcercaDe())
    End Sub

    ''' <summary>
    ''' The program ends only once the exit PIN is accepted.
    ''' </summary>
    Private Sub ebhelpsalir_Click(sender As Object, e As EventArgs) Handles ebhelpsalir.Click
        Using f As New frmKeyExit()
            If f.ShowDialog(Me) = DialogResult.OK Then Me.Close()
        End Using
    End Sub

    ''' <summary>
    ''' The program's one open database (the config file beside the program), shared as
    ''' Globales.dbsqlite; the start-up opens it with abrirBaseDatos.
    ''' </summary>
    Public dbEdicion As myDB
    ''' <summary>
    ''' The table picker of the record screens.
    ''' </summary>
    Public el As New frmPicker

    Public Sub abrirBaseDatos()
        dbEdicion = New myDB(cBD.cMySqlClientAssemblyName)
        Globales.dbsqlite = dbEdicion
        dbEdicion.loadAllBindings()
    End Sub

    ''' <summary>
    ''' Opens the record screen of a table: a new record, or the row picked in the table's list.
    ''' What the screen returns in lreg is saved by its code (column 0): an update when the code
    ''' exists, else an insert, and the scale nodes reload the table at their next cycle. Returns
    ''' False when there is no screen for the table or nothing was saved.
    ''' </summary>
    Public Function abrirFicha(tabla As Integer, Optional nuevo As Boolean = False) As Boolean
        Dim f As Object
        Select Case tabla
            Case 0 : f = New FichaUsuarios
            Case 1 : f = New FichaPesada
            Case 2 : f = New FichaProducto
            Case 4 : f = New FichaTransportista
            Case 5 : f = New FichaConductor
            Case 7 : f = New FichaEmpresa
            Case 9, 12 : f = New FichaLugar
            Case 10 : f = New FichaRemolque
            Case 13 : f = New frmEditRelations : f.base = dbEdicion
            Case 14 : f = New FichaContenedor
            Case 17 : f = New FichaVehiculoControlAcceso
            Case Else : Return False
        End Select
        Dim guardado As Boolean = False
        If Not nuevo Then
            el.base = dbEdicion
            el.indexf = tabla
            If el.ShowDialog() <> DialogResult.OK Then Return False
            f.dr = dbEdicion.tablas(tabla).BindingSourceMy.Current
        End If
        If f.ShowDialog() = DialogResult.OK Then
            guardado = dbEdicion.tablas(tabla).buttonSave(f.lreg, 0)
            If guardado Then basculas.setIndexToRefresh(tabla)
        End If
        f.Dispose()
        Return guardado
    End Function

    ''' <summary>
    ''' The ticket template designer. Its labels and panels reach it through My.Forms, so it opens
    ''' as that instance.
    ''' </summary>
    Private Sub ebtickets_Click(sender As Object, e As EventArgs) Handles ebtickets.Click
        abrir(My.Forms.frmEditTkt)
    End Sub

    Private Sub ebconfajustes_Click(sender As Object, e As EventArgs) Handles ebconfajustes.Click
        abrir(New frmSettings)
    End Sub

    Private Sub ebconfficheros_Click(sender As Object, e As EventArgs) Handles ebconfficheros.Click
        abrir(New frmInOut)
    End Sub

    Private Sub ebconfnodos_Click(sender As Object, e As EventArgs) Handles ebconfnodos.Click
        abrir(New frmNodeEditor)
    End Sub

    ''' <summary>
    ''' The scale nodes of the node list, started at start-up: the post terminals they report to,
    ''' one itemBascula per node in the weighing tab (a click selects the node) and the pending
    ''' first weighings.
    ''' </summary>
    Public Sub iniciarBasculas()
        Globales.pis = New mypis(My.Application.Info.DirectoryPath & ay.iwv())
        basculas = New myScaleNodeBA()
        basculas.ComStart()
        flpBasculas.Controls.Clear()
        Dim nombres As String() = basculas.getNombres()
        For i As Integer = 0 To basculas.getCount() - 1
            Dim item As New itemBascula With {.Indice = i, .Nombre = nombres(i), .AutoSize = False,
                .FontIcon = modToast.estilo.getFontIcon(p_con._fcl_Size_Font_Normal_),
                .FontPeso = modToast.estilo.getFontDigital(p_con._fcl_Size_Font_Big_),
                .SelectedColor = modToast.estilo.ColorSelecionado}
            AddHandler item.Click, Sub(s As Object, e As EventArgs) basculas.setSelected(CType(s, itemBascula).Indice)
            flpBasculas.Controls.Add(item)
        Next
        refrescarBasculas()
        refrescarPrimerasPesadas()
    End Sub

    ''' <summary>
    ''' Live weight and connection state of each node, and the step and info of the selected one.
    ''' </summary>
    Private Sub refrescarBasculas()
        If basculas Is Nothing Then Return
        For Each item As itemBascula In flpBasculas.Controls.OfType(Of itemBascula)()
            item.Peso = CStr(basculas.getPeso(item.Indice))
            item.IconCom = If(basculas.getConectionState(item.Indice), cBD.cScaleOn, cBD.cScaleOff)
            item.setCurrentSelected(basculas.getSelected())
            item.Repintar()
        Next
        If basculas.getCount() = 0 Then Return
        linfopasos.Text = CStr(basculas.getPaso())
        linfoinfo.Text = basculas.getAutoInfo()
    End Sub

    ''' <summary>
    ''' One itemPrimeraPesada tile per pending first weighing (table 8).
    ''' </summary>
    Private Sub refrescarPrimerasPesadas()
        flp1p.Controls.Clear()
        dbEdicion.tablas(8).FillBindingSource()
        For Each fila As DataRowView In dbEdicion.tablas(8).BindingSourceMy
            Dim tile As New itemPrimeraPesada With {.TopLevel = False, .Visible = True}
            tile.lmatri.Text = cBD.cEST & fila(cBD.cMatricula)
            tile.lpeso.Text = cBD.cEST & fila(cBD.cN1EXIT)
            tile.lfecha.Text = cBD.cEST & fila(cBD.cFecha1)
            tile.linfo.Text = cBD.cEST & fila(cBD.cNota1)
            flp1p.Controls.Add(tile)
        Next
    End Sub

    ''' <summary>
    ''' A picked first weighing's plate goes to the selected node.
    ''' </summary>
    Public Sub flp1p_onClickListener(smat As String)
        basculas.setPlate(smat)
    End Sub

    ''' <summary>
    ''' A plate the selected node refused or found blocked (with cNumTick set) is shown to the
    ''' operator; the node's worker calls it.
    ''' </summary>
    Public Function setPlate(smat As String) As Boolean
        BeginInvoke(Sub() modToast.toast.mostrar(smat))
        Return True
    End Function

    ''' <summary>
    ''' The open button of an access-control tile opens its group's barrier.
    ''' </summary>
    Public Sub setAccesControlManualRele(sid As Integer)
        basculas.accesControlAbreManual(sid)
    End Sub

    Private Sub basculas_OnPesadaNoAutorizada(smatr As String) Handles basculas.OnPesadaNoAutorizada
        modToast.toast.mostrar(cBD.cMATRICULA_NO_AUTORIZADA & smatr & cBD.cMATRICULA_NO_AUTORIZADA2)
    End Sub

    Private Sub basculas_OnDataSetChange(smatr As String) Handles basculas.OnDataSet1PChange, basculas.OnDataSet2PChange
        refrescarPrimerasPesadas()
    End Sub

    Private Sub basculas_OnCardReaded(scard As String) Handles basculas.OnCardReaded
        linfoinfo.Text = cBD.cTarjeta & cBD.cDosPuntos & scard
    End Sub

    Private Sub ebCero_Click(sender As Object, e As EventArgs) Handles ebCero.Click
        basculas.Zero()
    End Sub

    Private Sub ebutilReset_Click(sender As Object, e As EventArgs) Handles ebutilReset.Click
        basculas.Reset()
    End Sub

    Private Sub ebutilBloquear_Click(sender As Object, e As EventArgs) Handles ebutilBloquear.Click
        basculas.SetBlockStatus(True)
    End Sub

    Private Sub ebutilDesbloquear_Click(sender As Object, e As EventArgs) Handles ebutilDesbloquear.Click
        basculas.SetBlockStatus(False)
    End Sub

    Private Sub ebhelpModoDemo_Click(sender As Object, e As EventArgs) Handles ebhelpModoDemo.Click
        basculas.setDemoMode()
    End Sub

    ''' <summary>
    ''' The nodes' workers and connections end with the window.
    ''' </summary>
    Private Sub frmMain_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        basculas.close()
        Globales.pis.ComEnd()
        Globales.boards.ComEnd()
        lectores.ComStop()
        Globales.log.ComEnd()
    End Sub

    ''' <summary>
    ''' The relay boards' test screen.
    ''' </summary>
    Private Sub ebhelptest_Click(sender As Object, e As EventArgs) Handles ebhelptest.Click
        abrir(New FichaTest())
    End Sub

    ''' <summary>
    ''' The card test: it asks the selected scale for the card and shows what is read.
    ''' </summary>
    Private Sub ebutilTestTarjeta_Click(sender As Object, e As EventArgs) Handles ebutilTestTarjeta.Click
        abrir(New frmTestTarjeta())
    End Sub

    ''' <summary>
    ''' The RFID readers' settings (Resources\RFID).
    ''' </summary>
    Private Sub ebutilTarjetero_Click(sender As Object, e As EventArgs) Handles ebutilTarjetero.Click
        abrir(New frmEdicionTarjetero())
    End Sub

    ''' <summary>
    ''' The RFID readers: a card read is the card of its reader's scale node, at its post.
    ''' </summary>
    Private WithEvents lectores As New myRFIDs()

    Private Sub lectores_onDataRecived(IDTerminal As Integer, sposte As Integer, mensaje As String) Handles lectores.onDataRecived
        basculas.setCard(IDTerminal, mensaje, sposte)
    End Sub

    Private Sub ebutilBdImportar_Click(sender As Object, e As EventArgs) Handles ebutilBdImportar.Click
        abrir(New frmUtilImportacion())
    End Sub

    ''' <summary>
    ''' Runs the database migration steps from the stored version up to versionActual.
    ''' </summary>
    Private Sub ebutilBdMigrar_Click(sender As Object, e As EventArgs) Handles ebutilBdMigrar.Click
        Globales.updateSystem()
    End Sub

    ''' <summary>
    ''' The chat tab: the messages between terminals, and the typed one sent on its action.
    ''' </summary>
    Private Sub basculas_OnChatSmsRecived(sms As String, ami As Boolean, userName As String) Handles basculas.OnChatSmsRecived
        lbChat.Items.Add(userName & cBD.cDosPuntos & sms)
    End Sub

    Private Sub etchattosend_ActionClick(sender As Object, e As EventArgs) Handles etchattosend.ActionClick
        basculas.chatSetMessage(etchattosend.Text)
        etchattosend.Text = String.Empty
    End Sub

    ''' <summary>
    ''' A slave asked for the pending first weighings again.
    ''' </summary>
    Private Sub basculas_OnChatRequestReload() Handles basculas.OnChatRequestReload
        refrescarPrimerasPesadas()
    End Sub

    Private Sub basculas_OnChatLostConectionOnSlave() Handles basculas.OnChatLostConectionOnSlave
        linfoinfo.Text = cBD.cScaleOff
    End Sub

    Private Sub basculas_OnMenHomOnSlaveHasChanged(snum As Integer) Handles basculas.OnMenHomOnSlaveHasChanged
        linfopasos.Text = CStr(snum)
    End Sub

    ''' <summary>
    ''' The weighing history, on table 16 of the open database.
    ''' </summary>
    Private Sub ebhistorico_Click(sender As Object, e As EventArgs) Handles ebhistorico.Click
        abrir(New frmHistorico With {.base = dbEdicion})
    End Sub

    ''' <summary>
    ''' A manual weighing of the last plate read, which the user may change.
    ''' </summary>
    Private Sub ebpesadamanual_Click(sender As Object, e As EventArgs) Handles ebpesadamanual.Click
        Dim p As PickerDatos2 = mdforms.PickerDatos
        p.setBase(dbEdicion)
        p.setMatricula(basculas.getLastReadedPlate())
        abrir(p)
    End Sub
End Class
