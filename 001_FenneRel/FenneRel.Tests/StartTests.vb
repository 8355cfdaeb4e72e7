''' <summary>
''' The start: the access screen with its licence check, the main window and its menu.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub MainWindowOpensAndItsTabsSwitchPanels()
        Using f As New frmMain()
            f.Show()
            Assert.True(f.pPesada.Visible)
            f.eptabacceso.PerformClick()
            Assert.True(f.pAcceso.Visible)
            Assert.False(f.pPesada.Visible)
            f.eptabchat.PerformClick()
            Assert.True(f.pChat.Visible)
            Assert.False(f.pAcceso.Visible)
            f.eptabpesada.PerformClick()
            Assert.True(f.pPesada.Visible)
            f.Close()
        End Using
    End Sub

    ''' <summary>
    ''' The main window as the start opens it (the style, then My.Forms.frmMain): its menu and tab
    ''' buttons show the captions of its translation file.
    ''' </summary>
    <Fact>
    Public Sub MainWindowMenuAndTabsShowTheirCaptions()
        If Not modToast.estilo.loadFromFile() Then modToast.estilo.setMaterial(False)
        Dim f = FenneRel.My.MyProject.Forms.frmMain
        f.Show()
        Assert.Equal("Histórico", f.ebhistorico.Text)
        Assert.Equal("Pesaje", f.eptabpesada.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub KeyEntryRefusesAKeyAndTheAccessScreenEndsTheStart()
        Dim acceso = FenneRel.My.MyProject.Forms.frm_Acceso
        Dim resultado As DialogResult
        Dim mensaje As String = Nothing
        Dim reloj As New Timer() With {.Interval = 200}
        AddHandler reloj.Tick,
            Sub()
                reloj.Stop()
                Dialogos.Atender("frmLicencia1", Sub() acceso.bLicencia.PerformClick(),
                    Sub(lic As frmLicencia1)
                        lic.t1.Text = "AAAA" : lic.t2.Text = "BBBB" : lic.t3.Text = "CCCC"
                        mensaje = Dialogos.Atender("MessageBoxForm", Sub() lic.btnGenerar.PerformClick())
                    End Sub)
                acceso.bSalir.PerformClick()
            End Sub
        reloj.Start()
        resultado = acceso.ShowDialog()
        Assert.NotNull(mensaje)
        Assert.Equal(DialogResult.Cancel, resultado)
    End Sub

    <Fact>
    Public Sub ActivationIsRefusedByTheLicenceServer()
        Using f As New frmActivacionApp()
            f.Show()
            f.txtEmpresa.Text = "Empresa" : f.txtNif.Text = "B0000000" : f.txtPoblacion.Text = "Lugar"
            f.txtPais.Text = "ES" : f.txtEmail.Text = "a@b.c" : f.txtNumLicencia.Text = "1234"
            f.cbxRef.SelectedIndex = 0
            f.etiInfo.Text = ""
            f.btnActivar.PerformClick()
            Dim hasta = Now.AddSeconds(5)
            While f.etiInfo.Text = "" AndAlso Now < hasta
                Application.DoEvents()
            End While
            ' No licences left: the activation stops before anything is generated.
            Assert.Equal(modToast.estilo.ObtenerTraduccion(ay.edu()), If(f.etiInfo.Text = "", Nothing, f.etiInfo.Text))
            Assert.False(File.Exists(FenneRel.My.MyProject.Application.Info.DirectoryPath & ay.eil()))
        End Using
    End Sub

    <Fact>
    Public Sub AboutAndExitOpenFromTheMenu()
        Using f As New frmMain()
            f.Show()
            Assert.NotNull(Dialogos.Atender("frmAcercaDe", Sub() f.ebhelpacerca.PerformClick()))
            Assert.NotNull(Dialogos.Atender("frmKeyExit", Sub() f.ebhelpsalir.PerformClick()))
            ' Leaving the PIN pad without the PIN keeps the program running.
            Assert.True(f.Visible)
            f.Close()
        End Using
    End Sub
End Class
