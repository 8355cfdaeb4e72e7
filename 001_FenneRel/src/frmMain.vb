Public Class frmMain
    Public basculas As Object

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
        modToast.configurarToast()
        modToast.estilo.CargarTraducciones(Me.Name & ".xml")
        modToast.estilo.AplicarTraducciones(Me)
        modToast.estilo.pintaYColorea(Me)
        linfouser.Text = Environment.UserName
        mostrarPanel(pPesada)
        tmrReloj.Start()
    End Sub

    Private Sub tmrReloj_Tick(sender As Object, e As EventArgs) Handles tmrReloj.Tick
        linfohora.Text = Now.ToString("g")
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
    ''' exists, else an insert. Returns False when there is no screen for the table or nothing
    ''' was saved.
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
        End If
        f.Dispose()
        Return guardado
    End Function

    Private Sub frmMain_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Globales.log.ComEnd()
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
End Class
