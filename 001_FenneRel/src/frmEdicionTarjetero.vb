''' <summary>
''' Edits a list of RFID card entries held in a myRFIDs instance: the combo box lists them by name,
''' and the selected one is shown in a property grid for editing. Adding or deleting an entry
''' reloads the list and selects the last item, and changes are written only when save is clicked.
''' The combo index is used directly as the position in Lectores and for deleteCard, so both lists
''' must keep the same order.
''' </summary>
Public Class frmEdicionTarjetero
    Dim rfids As myRFIDs

    Public Sub New()
        rfids = New myRFIDs()
        InitializeComponent()
    End Sub

    Private Sub Window_Loaded(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

        modToast.estilo.CargarTraducciones(a.ay.lvy())
        modToast.estilo.AplicarTraducciones(Me)

        modToast.estilo.pintaYColorea(Me)

        loadCards()
    End Sub
 

    Private Sub bdel_Click(sender As Object, e As EventArgs) Handles bdel.Click
        rfids.deleteCard(cbplacas.SelectedIndex)
        loadCards()
    End Sub

    Private Sub bsave_Click(sender As Object, e As EventArgs) Handles bsave.Click
        rfids.saveAll()
    End Sub

    Private Sub bnew_Click(sender As Object, e As EventArgs) Handles bnew.Click
        rfids.addNew(Global.FenneRel.My.Resources.Resources.X)
        loadCards()
    End Sub

    Private Sub loadCards()
        Try
            cbplacas.Items.Clear()
            cbplacas.Items.AddRange(rfids.getListName())
            ' Selecting the last item raises SelectedIndexChanged, which shows that entry in the
            ' grid; an empty list gives -1, so the grid is cleared instead.
            cbplacas.SelectedIndex = cbplacas.Items.Count - 1
            If cbplacas.SelectedIndex < 0 Then pgplaca.SelectedObject = Nothing
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cbplacas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbplacas.SelectedIndexChanged
        If cbplacas.SelectedIndex >= 0 Then
            pgplaca.SelectedObject = rfids.Lectores.Item(cbplacas.SelectedIndex)
        End If
    End Sub

    Private Sub bCancel_Click(sender As Object, e As EventArgs) Handles bCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

End Class
