''' <summary>
''' Lets the user pick an export type in cbtipo, build the column list of the matching
''' Globales.rutas entry, and generate its file in a chosen folder. A column comes either from a
''' database table and column picked in cbtable and cbCol, or from an entry in cblibre, stored with
''' table index -1. After each change to IoCols, rellenaCol rebuilds lbcelda, so list positions
''' match IoCols positions for selecting and deleting. Most handlers catch and ignore exceptions.
''' </summary>
Public Class frmInOut
    Private Sub frmInOut_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        pscale.Height = garreniaPanel.HeaderHeight
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.WindowState = Windows.Forms.FormWindowState.Maximized
        modToast.estilo.pintaYColorea(Me)

        Try
            cbtable.Items.Clear()
            cbtable.Items.AddRange(Globales.dbsqlite.getTablasList)
        Catch ex As Exception
        End Try

        Try

            cblibre.Items.Clear()
            ' Index 0 is the new-column entry, so the free column k sits at index k+1; for
            ' example, the second free column is shown as "Columna 2 Libre" and has index 2.
            cblibre.Items.Add("Nueva columna")
            For vcl As Integer = 0 To modToast.campoLibre.Camposlibres.Count - 1

                cblibre.Items.Add("Columna " & CStr(vcl + 1) & " Libre " & modToast.campoLibre.Camposlibres(vcl).Name)
            Next
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ibexit_Click(sender As Object, e As EventArgs) Handles ibexit.Click

        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub ibruta_Click(sender As Object, e As EventArgs) Handles ibruta.Click
        Dim FolderBrowser As New FolderBrowserDialog

        ' The shown path changes only when the dialog ends with OK; cancelling keeps the previous
        ' folder.
        If FolderBrowser.ShowDialog = Windows.Forms.DialogResult.OK Then
            lruta.Text = FolderBrowser.SelectedPath
        End If
        FolderBrowser.Dispose()
    End Sub

    Private Sub cbtable_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbtable.SelectedIndexChanged
        Try
            If cbtable.SelectedIndex >= 0 Then

                cbCol.Items.Clear()
                ' The combo index is used directly into Globales.dbsqlite.tablas, so cbtable must keep the
                ' order from getTablasList.
                cbCol.Items.AddRange(Globales.dbsqlite.tablas(cbtable.SelectedIndex).getColNames.ToArray)
                cbCol.SelectedIndex = -1
                cbCol.Text = ""
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub cbtipo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbtipo.SelectedIndexChanged
        ' The free-column add button is shown only for type indexes 0 and 3.
        ibidadd.Visible = cbtipo.SelectedIndex = 0 Or cbtipo.SelectedIndex = 3

        ' Globales.rutas is indexed by the cbtipo position, so cbtipo must list types in the same
        ' order; the stored path replaces any folder picked before.
        lruta.Text = Globales.rutas(cbtipo.SelectedIndex).IoPath
        rellenaCol()

    End Sub
    Private Sub rellenaCol()
        Try
            ' With no type chosen there is no rutas entry to read, so the list is left as it is.
            If cbtipo.SelectedIndex = -1 Then Exit Sub
            lbcelda.Items.Clear()
            For Each vlb In Globales.rutas(cbtipo.SelectedIndex).IoCols
                lbcelda.Items.Add("- " & vlb.Header)
            Next
        Catch ex As Exception

        End Try

    End Sub
    Private Sub lbcelda_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbcelda.SelectedIndexChanged
        Try
            ' With nothing selected the index is -1, the lookup throws, and the grid keeps the
            ' previous object.
            PropertyGrid1.SelectedObject = Globales.rutas(cbtipo.SelectedIndex).IoCols(lbcelda.SelectedIndex)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ibcelladd_Click(sender As Object, e As EventArgs) Handles ibcelladd.Click
        If cbtable.SelectedIndex < 0 Then Exit Sub
        If cbCol.SelectedIndex < 0 Then Exit Sub
        Try

            ' Table and column are stored by position, so the order of cbtable and cbCol must
            ' match Globales.dbsqlite.tablas and getColNames.
            Globales.rutas(cbtipo.SelectedIndex).IoCols.Add(New ioFileExport.ioCol(cbtable.SelectedIndex, cbCol.SelectedIndex, cbCol.Text))
            rellenaCol()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ibsave_Click(sender As Object, e As EventArgs) Handles ibsave.Click
        If cbtipo.SelectedIndex < 0 Then Exit Sub

        ' The file is built from the text in lruta, whether it was loaded from the route or picked
        ' with the folder browser.
        If Globales.rutas(cbtipo.SelectedIndex).createFile(cbtipo.SelectedIndex, lruta.Text) Then
            ' Disposing the default instance lets the next My.Forms.frmToast access create a fresh
            ' form.
            With My.Forms.frmToast
                .Titulo = "Ficheros IO"
                .Mensaje = "Fichero " & cbtipo.Text & " generado."
                .ShowDialog()
                .Close()
                .Dispose()
            End With
        Else
            With My.Forms.frmToast
                .Titulo = "Ficheros IO - Error"
                .Mensaje = "No se ha podido generar el fichero."
                .ShowDialog()
                .Close()
                .Dispose()
            End With

        End If
    End Sub

    Private Sub ibcelldel_Click(sender As Object, e As EventArgs) Handles ibcelldel.Click
        Try
            ' If no row is selected, RemoveAt(-1) throws and nothing is removed.
            Globales.rutas(cbtipo.SelectedIndex).IoCols.RemoveAt(lbcelda.SelectedIndex)
            rellenaCol()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ibidadd_Click(sender As Object, e As EventArgs) Handles ibidadd.Click
        Try
            ' Table index -1 marks a free column, and the cblibre position, where 0 means a new
            ' column, is kept as the column index; with no selection, Items(-1) throws and nothing
            ' is added.
            Globales.rutas(cbtipo.SelectedIndex).IoCols.Add(New ioFileExport.ioCol(-1, cblibre.SelectedIndex, cblibre.Items(cblibre.SelectedIndex)))
            rellenaCol()
        Catch ex As Exception

        End Try
    End Sub
End Class
