''' <summary>
''' Shows a picture stretched to fill its box, and lets the user save it as a file or close the
''' form. On load it applies translated texts and styling through modToast.estilo, then sets the
''' button labels from a.ay values.
''' </summary>
Public Class frmShowImage

    Private Sub frmShowImage_Load(sender As Object, e As EventArgs) Handles Me.Load
        modToast.estilo.CargarTraducciones("frmShowImage")                        'CARGO VALORES TRADUCIDOS DEL FORMULARIO
        modToast.estilo.AplicarTraducciones(Me)                                  'ASIGNO VALORES TRADUCIDOS AL FORMULARIO
        modToast.estilo.pintaYColorea(Me)

        asignarValoresIdioma()

        ' Stretching ignores the aspect ratio, but only the display changes; Save later writes the
        ' unscaled Image object.
        Me.PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage

    End Sub

    Private Sub ebsalir_Click(sender As Object, e As EventArgs) Handles ebsalir.Click
        ' When the form is shown modally, this closes it and returns Cancel to the caller.
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub ebphoto_Click(sender As Object, e As EventArgs) Handles ebphoto.Click
        Try
            Dim dlgGuardar As New SaveFileDialog
            With dlgGuardar
                .Title = "Guardar PDF"
                .InitialDirectory = a.ay.kbo
                ' The file gets cBD.cExtensionJPG appended to the chosen name, so a name typed
                ' with an extension keeps both.
                If .ShowDialog() = DialogResult.OK Then
                    ' If no picture was assigned, Image is Nothing and the Catch below shows the
                    ' error.
                    Me.PictureBox1.Image.Save(.FileName & cBD.cExtensionJPG)
                End If
                .Dispose()
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub asignarValoresIdioma()
        ' Errors here are swallowed, so loading goes on with the buttons' existing texts.
        Try
            With ebphoto
                .IconText = ""
                .Text = a.ay.kbp
            End With
            With ebsalir
                .IconText = a.ay.kbq
                .Text = a.ay.kbr
            End With
        Catch ex As Exception

        End Try
    End Sub
End Class
