' Event handlers for the node editor form that reset pickers, refill the relay picker from the
' chosen board, and copy a printer name or file path picked in a dialog into a text box. The
' combo-box handlers reset a picker by writing the value from a.ay.kqy() and setting SelectedIndex
' to -1, and they catch and ignore any exception.
Imports myBoards

Partial Public Class frmNodeEditor
    Inherits System.Windows.Forms.Form

    Private Sub refr_Tmr(c As Object, d As EventArgs)
        Try
            ' Each of the three pickers gets the same pair of steps, text first and then no
            ' selection, so no item stays chosen.
            cbRelay.Text = a.ay.kqy()
            cbRelay.SelectedIndex = -1
            cbBoard.Text = a.ay.kqy()
            cbBoard.SelectedIndex = -1
            cbRelayMode.Text = a.ay.kqy()
            cbRelayMode.SelectedIndex = -1
        Catch ex As Exception
        End Try
    End Sub

    Private Sub sel_board(c As Object, d As EventArgs)
        Try
            Dim cmbx = DirectCast(c, ComboBox)
            ' With no board selected, only the relay text and selection are reset, and the
            ' previous board's relay items stay in the list.
            If cmbx.SelectedIndex = -1 Then
                cbRelay.Text = a.ay.kqy()
                cbRelay.SelectedIndex = -1
            Else
                cbRelay.Items.Clear()
                ' The board picker's index is used directly as a position in Globales.boards.Boards, so its
                ' items must stay in the same order as the configured boards. The relay list is
                ' replaced, not appended to.
                cbRelay.Items.AddRange(Globales.boards.Boards.ElementAt(cmbx.SelectedIndex).getRelesNameList())
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub clear_add(c As Object, d As EventArgs)
        Try
            cbblockmode.SelectedIndex = -1
            cbunblock.SelectedIndex = -1
            cbblockmode.Text = a.ay.kqy()
            cbunblock.Text = a.ay.kqy()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub sel_printer(sender As Object, e As EventArgs)
        Dim DialogPrinterSetup As New PrintDialog
        With DialogPrinterSetup
            ' The text box changes only when the dialog returns OK, so cancelling keeps the
            ' previous printer name.
            If .ShowDialog() = DialogResult.OK Then
                taprintername.Text = .PrinterSettings.PrinterName

            End If
        End With

    End Sub

    Private Sub sel_start_img(sender As Object, e As EventArgs)
        Dim OpenFileDialog As New OpenFileDialog()

        With OpenFileDialog
            ' A cancelled dialog leaves tautoformat unchanged; only OK copies the full chosen
            ' path.
            If .ShowDialog() = DialogResult.OK Then
                tautoformat.Text = .FileName
            End If
        End With

    End Sub

    Private Sub sel_end_img(sender As Object, e As EventArgs)
        Dim OpenFileDialog As New OpenFileDialog()

        With OpenFileDialog
            ' Same OK-only rule as the start image, but the path goes to tautoformat1p.
            If .ShowDialog() = DialogResult.OK Then
                tautoformat1p.Text = .FileName
            End If
        End With
    End Sub

End Class
