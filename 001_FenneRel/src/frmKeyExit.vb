''' <summary>
''' A modal keypad dialog: the digit buttons build a code in the lkey label, one button clears it,
''' and another returns OK only when the label text matches the literal checked below. Cancel closes
''' the dialog without that check.
''' </summary>
Public Class frmKeyExit

    Private Sub bCancel_Click(sender As Object, e As EventArgs) Handles bCancel.Click
        ' When the form is shown modally, setting DialogResult closes it and returns this value to
        ' the caller.
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub LorleZo1_Click(sender As Object, e As EventArgs) Handles LorleZo1.Click
        ' Any other label text leaves the dialog open with no feedback.
        If lkey.Text = "key" Then
            Me.DialogResult = DialogResult.OK
        End If
    End Sub


    Private Sub bnum0_Click(sender As Object, e As EventArgs) Handles bnum9.Click, bnum8.Click, bnum7.Click, bnum6.Click,
        bnum5.Click, bnum4.Click, bnum3.Click, bnum2.Click, bnum1.Click, bnum0.Click
        ' Only the ten digit buttons raise this handler, so the sender cast holds.
        Dim x As garreniaBoton = CType(sender, garreniaBoton)
        lkey.Text += x.IconText

        ' Typing a fourth digit, for example "123" then "4", makes the length 4 and resets the
        ' label to sNull.
        If lkey.Text.Length > 3 Then lkey.Text = My.ApplicationMM.MainModule.sNull

    End Sub

    Private Sub LorleZo1_Click_1(sender As Object, e As EventArgs) Handles LorleZo12.Click
        lkey.Text = My.ApplicationMM.MainModule.sNull
    End Sub


    Private Sub frmKeyExit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The shared style is applied first, so the digit colours and label border set below
        ' override it.
        modToast.estilo.pintaYColorea(Me)
        Me.FormBorderStyle = FormBorderStyle.None

        Me.CenterToScreen()

        bnum0.ColorGeneral = modToast.estilo.ColorError
        bnum1.ColorGeneral = modToast.estilo.ColorError
        bnum2.ColorGeneral = modToast.estilo.ColorError
        bnum3.ColorGeneral = modToast.estilo.ColorError
        bnum4.ColorGeneral = modToast.estilo.ColorError
        bnum5.ColorGeneral = modToast.estilo.ColorError
        bnum6.ColorGeneral = modToast.estilo.ColorError
        bnum7.ColorGeneral = modToast.estilo.ColorError
        bnum8.ColorGeneral = modToast.estilo.ColorError
        bnum9.ColorGeneral = modToast.estilo.ColorError
        lkey.BorderStyle = BorderStyle.FixedSingle

    End Sub
End Class
