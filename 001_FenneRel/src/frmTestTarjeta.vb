Public Class frmTestTarjeta

    Public lastmessage As String = bcp.constantes.Constantes.vacio

    Private Sub timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Runs on the UI thread every 2000 ms while Timer1 is enabled, so each poll of the reader
        ' blocks the screen until it returns.
        ProtocoloTarjetas.GetInstancia.pillarTarjeta()
    End Sub

    Private Sub frmTestTarjeta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ConstruirMenu.textoProgramado.CargarTraducciones(clave:=bcp.constantes.Constantes.clave_clase_dependiente_pago)
        ConstruirMenu.textoProgramado.AplicarTraducciones(padre:=Me)
        ConstruirMenu.textoProgramado.pintaYColorea(padre:=Me)
        Timer1.Enabled = True
        ltitulo.Font = ConstruirMenu.textoProgramado.getFontNormal(bcp.constantes.Constantes.costante_letra_24)
        ltitulo.Text = ConstruirMenu.textoProgramado.ObtenerTraduccion(texto_original:="ltitulo")

        'icons
        lIcon.Text = bcp.constantes.Constantes.etiquetaCaracterInstruccion
        lIcon.Font = ConstruirMenu.textoProgramado.getFontIcon(bcp.constantes.Constantes.costante_letra_24)

        'epeltexbox
        With etlectura
            .IconAction = bcp.constantes.Constantes.etiquetaIconoLapizEscritura
            .Icono = bcp.constantes.Constantes.etiquetaCaracterInstruccion
            .Description = ConstruirMenu.textoProgramado.ObtenerTraduccion(texto_original:="etlectura")
        End With

        'epelboton salir
        With bexit
            .IconText = bcp.constantes.Constantes.etiquetaIconSalir
            .Text = ConstruirMenu.textoProgramado.ObtenerTraduccion(texto_original:="bexit")
            .ColorGeneral = ConstruirMenu.textoProgramado.ColorRojo
        End With
    End Sub


    Private Sub frmTestTarjeta_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' A modal form that sets DialogResult is hidden, not disposed, so without this the reader
        ' would keep being polled.
        Timer1.Enabled = False
    End Sub

    Private Sub etlectura_ActionClick(sender As Object, e As EventArgs) Handles etlectura.ActionClick

        Try
            ' Any copy failure is ignored, so the click never raises.
            GenericasSO.Clipboard.SetText(text:=etlectura.Text)
        Catch exe As Exception

        End Try

    End Sub

    Private Sub bexit_Click(sender As Object, e As EventArgs) Handles bexit.Click
        ' On a modal form this closes it, which runs FormClosing and stops polling.
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
