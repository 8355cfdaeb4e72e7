Imports myBoards

Partial Public Class frmNodeEditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets the three pickers to the prompt with nothing selected; any exception is ignored.
    ''' </summary>
    Private Sub refr_Tmr(c As Object, d As EventArgs)
        Try
            Ld_board_relè_cmbx.Text = lang.dic.Sel()
            Ld_board_relè_cmbx.SelectedIndex = -1
            Ld_board_cmbx.Text = lang.dic.Sel()
            Ld_board_cmbx.SelectedIndex = -1
            ld_address_tlp.Text = lang.dic.Sel()
            ld_address_tlp.SelectedIndex = -1
        Catch ex As Exception
        End Try
    End Sub

    Private Sub sel_board(c As Object, d As EventArgs)
        Try
            Dim cmbx = DirectCast(c, ComboBox)
            ' With no board chosen, the relay picker only shows the prompt; its old items stay in
            ' the list.
            If cmbx.SelectedIndex = -1 Then
                Ld_board_relè_cmbx.Text = lang.dic.Sel()
                Ld_board_relè_cmbx.SelectedIndex = -1
            Else
                Ld_board_relè_cmbx.Items.Clear()
                ' The board picker's index is used directly as a position in bp.afu.Boards, so its
                ' items must stay in the same order as the configured boards. The relay list is
                ' replaced, not appended to.
                Ld_board_relè_cmbx.Items.AddRange(bp.afu.Boards.ElementAt(cmbx.SelectedIndex).getRelesNameList())
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub clear_add(c As Object, d As EventArgs)
        Try
            ldIN2_board_cmbx.SelectedIndex = -1
            ldAdd_board_relè_cmbx.SelectedIndex = -1
            ldIN2_board_cmbx.Text = lang.dic.Sel()
            ldAdd_board_relè_cmbx.Text = lang.dic.Sel()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub sel_printer(sender As Object, e As EventArgs)
        Dim DialogPrinterSetup As New PrintDialog
        With DialogPrinterSetup
            ' Cancelling leaves the current printer name unchanged.
            If .ShowDialog() = DialogResult.OK Then
                outPrinter_textbox.Text = .PrinterSettings.PrinterName

            End If
        End With

    End Sub

    Private Sub sel_start_img(sender As Object, e As EventArgs)
        Dim OpenFileDialog As New OpenFileDialog()

        With OpenFileDialog
            If .ShowDialog() = DialogResult.OK Then
                img_init_textbox.Text = .FileName
            End If
        End With

    End Sub

    Private Sub sel_end_img(sender As Object, e As EventArgs)
        Dim OpenFileDialog As New OpenFileDialog()

        With OpenFileDialog
            If .ShowDialog() = DialogResult.OK Then
                img_end_textbox.Text = .FileName
            End If
        End With
    End Sub

End Class
