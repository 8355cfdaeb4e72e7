Public Class frmMain
    Public basculas As Object

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Start-up: the settings, the database migration, the style and the translations of the
    ''' window, then the clock.
    ''' </summary>
    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Globales.leerConfiguracion()
        Globales.updateSystem()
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
End Class
