' Lets a user build a report layout over base: picking a table lists its columns, added columns
' become cells in informe.Celdas, and a PropertyGrid edits a cell or the whole layout before
' ibsave writes it. base must be assigned before Load runs, and lbcelda mirrors informe.Celdas
' index for index.
Imports Newtonsoft
Public Class frmEdicionReportes
    

    Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    ''' <summary>
    ''' The database whose tables and columns a layout lists, and the layout being edited; its
    ''' table is the one chosen in cbtablas, and ibsave writes it as XML.
    ''' </summary>
    Public base As myDB
    Public informe As New myCustomReports(16)

    Private Sub frmEdicionReportes_Load(sender As Object, e As EventArgs) Handles Me.Load
        cbtablas.Items.AddRange(base.getTablasList())
        ' Moving the selection from its initial -1 raises cbtablas_SelectedIndexChanged, which
        ' fills the column list for that table.
        cbtablas.SelectedIndex = informe.TableIndex
    End Sub

    Private Sub cbtablas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbtablas.SelectedIndexChanged
        informe.TableIndex = cbtablas.SelectedIndex
        cbCol.Items.Clear()
        cbCol.Items.AddRange(base.tablas(cbtablas.SelectedIndex).getColNames().ToArray())
        ipTabla.Titulo = cbtablas.Text
        ipTabla.Visible = True
    End Sub

    Private Sub ibcelladd_Click(sender As Object, e As EventArgs) Handles ibcelladd.Click
        If cbCol.SelectedIndex < 0 Then Return
        ' Colindex is the column's position in cbCol, which follows getColNames order for the
        ' chosen table.
        informe.Celdas.Add(New myCustomReports.myCelda With {.Colindex = cbCol.SelectedIndex, .Descriptivo = cbCol.Text})
        lbcelda.Items.Add(cbCol.Text)
    End Sub

    Private Sub ibcelldel_Click(sender As Object, e As EventArgs) Handles ibcelldel.Click
        Dim i As Integer = lbcelda.SelectedIndex
        If i < 0 Then Return
        informe.Celdas.RemoveAt(i)
        lbcelda.Items.RemoveAt(i)
        ' Cleared because the grid may still be showing the cell just removed.
        PropertyGrid1.SelectedObject = Nothing
    End Sub

    Private Sub lbcelda_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbcelda.SelectedIndexChanged
        If lbcelda.SelectedIndex >= 0 Then PropertyGrid1.SelectedObject = informe.Celdas(lbcelda.SelectedIndex)
    End Sub

    Private Sub ibEditar_Click(sender As Object, e As EventArgs) Handles ibEditar.Click
        PropertyGrid1.SelectedObject = informe
    End Sub

    Private Sub ibsave_Click(sender As Object, e As EventArgs) Handles ibsave.Click
        informe.Titulo = ttitulo.Text
        ' Setting DialogResult closes a modal form, so the form stays open when saveToXml returns
        ' False.
        If informe.saveToXml() Then Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub IlerBoton3_Click(sender As Object, e As EventArgs) Handles IlerBoton3.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

End Class
