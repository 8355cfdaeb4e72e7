''' <summary>
''' A form that displays card reads coming from the main form's basculas object while it is open. On
''' load it applies translations and styling, subscribes tarjetaLeida to OnCardReaded and starts
''' Timer1, whose ticks call pillartarjeta. Closing stops the timer and removes the handler, so
''' these two steps stay paired. The read field's action button copies its text to the clipboard,
''' and the exit button ends the dialog with OK.
''' </summary>
Public Class frmTestTarjeta

    Public lastmessage As String = bcp.constantes.Constantes.vacio

    Private Sub timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        My.Forms.frmMain.basculas.pillartarjeta()
    End Sub

    Private Sub frmTestTarjeta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        modToast.estilo.CargarTraducciones(bcp.constantes.Constantes.clave_clase_dependiente_pago)
        modToast.estilo.AplicarTraducciones(Me)
        modToast.estilo.pintaYColorea(Me)
        ' The handler is added on every load, so FormClosing must remove it or reopened forms
        ' would stack handlers.
        AddHandler My.Forms.frmMain.basculas.OnCardReaded, AddressOf tarjetaLeida
        Timer1.Enabled = True
        ltitulo.Font = modToast.estilo.getFontNormal(bcp.constantes.Constantes.costante_letra_24)
        ltitulo.Text = modToast.estilo.ObtenerTraduccion("ltitulo")

        'icons
        lIcon.Text = bcp.constantes.Constantes.etiquetaCaracterInstruccion
        lIcon.Font = modToast.estilo.getFontIcon(bcp.constantes.Constantes.costante_letra_24)

        'epeltexbox
        With etlectura
            .IconAction = bcp.constantes.Constantes.etiquetaIconoLapizEscritura
            .Icono = bcp.constantes.Constantes.etiquetaCaracterInstruccion
            .Description = modToast.estilo.ObtenerTraduccion("etlectura")
        End With

        'epelboton salir
        With bexit
            .IconText = bcp.constantes.Constantes.etiquetaIconSalir
            .Text = modToast.estilo.ObtenerTraduccion("bexit")
            .ColorGeneral = modToast.estilo.ColorRojo
        End With
    End Sub


    Private Sub frmTestTarjeta_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Timer1.Enabled = False
        RemoveHandler My.Forms.frmMain.basculas.OnCardReaded, AddressOf tarjetaLeida
    End Sub

    ''' <summary>
    ''' The card the selected scale node reads, shown as it arrives.
    ''' </summary>
    Private Sub tarjetaLeida(scard As String)
        ' lastmessage is public, so the last card read stays available after the form closes.
        lastmessage = scard
        etlectura.Text = scard
    End Sub

    Private Sub etlectura_ActionClick(sender As Object, e As EventArgs) Handles etlectura.ActionClick

        Try
            ' Any clipboard exception is swallowed, so a failed copy changes nothing.
            Clipboard.SetText(text:=etlectura.Text)
        Catch exe As Exception

        End Try

    End Sub

    Private Sub bexit_Click(sender As Object, e As EventArgs) Handles bexit.Click
        ' When the form is shown modally, setting DialogResult closes it and runs FormClosing's
        ' cleanup.
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
