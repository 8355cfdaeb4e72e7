''' <summary>
''' Edits the relation set of one record. On load, the first two fields of dr fill the text boxes
''' and the third is loaded into base and listed in human-readable form. The user picks a table, a
''' column and a value, then adds it as a movement or a filter; every add or delete rebuilds the
''' list from base. OK fills lreg with the two texts and base's machine form of the relations, and
''' dr and base must be set before the form loads.
''' </summary>
Public Class frmEditRelations
    Public dr As DataRowView
    Public base As myDB
    ''' <summary>
    ''' Filled only when OK is pressed, in the order TextBox1, TextBox2, then the machine relation
    ''' string.
    ''' </summary>
    Public lreg As New List(Of String)

    Private Sub cbtablas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbtablas.SelectedIndexChanged 'cuando se selecciona la tabla se rellenan las columnas
        If (cbtablas.SelectedIndex < 0) Then
            Exit Sub
        End If
        cbcol.Text = "😊"
        cbcol.Items.Clear()
        ' The selected table index is also used as the index into base.tablas. The combo's item
        ' order must therefore match getTablasList.
        cbcol.Items.AddRange(base.tablas(cbtablas.SelectedIndex).getColNames.ToArray)
    End Sub

    Private Sub frmEditRelations_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Any exception while loading is swallowed, which can leave the form partly filled with no
        ' message.
        Try
            modToast.estilo.pintaYColorea(Me)
            base.relationNew()
            create_his_relation()
            With cbtablas
                .Items.AddRange(base.getTablasList.ToArray)
            End With
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cbcol_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbcol.SelectedIndexChanged
        If (cbcol.SelectedIndex < 0) Then
            Exit Sub
        End If
        cbvalues.Text = "😊"
        cbvalues.Items.Clear()
        For Each d As DataRowView In base.tablas(cbtablas.SelectedIndex).BindingSourceMy
            ' Values are read by column position, so the column name order must match the row's
            ' column order. Duplicate values are added as they are.
            cbvalues.Items.Add(d.Item(cbcol.SelectedIndex))
        Next
    End Sub
    Private Sub cerrar(sender As Object, e As EventArgs) Handles pbExit.Click
        DialogResult = DialogResult.Cancel
    End Sub
    Private Sub acepar(sender As Object, e As EventArgs) Handles pbOk.Click
        editRegistre()
        DialogResult = DialogResult.OK
    End Sub
    Private Sub create_his_relation()
        Try
            TextBox1.Text = Convert.ToString(dr(0))
            TextBox2.Text = Convert.ToString(dr(1))
            base.relationSetRelations(dr(2), False)
            lrelaciones.Items.AddRange(base.relationGetAllHumanRelation)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub editRegistre()
        lreg.Clear()
        lreg.Add(TextBox1.Text)
        lreg.Add(TextBox2.Text)
        lreg.Add(base.relationGetAllMachineRelation)
    End Sub
    Private Sub addRelation(sender As Object, e As EventArgs) Handles badd.Click
        If (cbtablas.SelectedIndex < 0) Then
            Exit Sub
        End If
        If (cbcol.SelectedIndex < 0) Then
            Exit Sub
        End If
        ' The value comes from the combo's text, so typed values are accepted as well as picked
        ' ones.
        If (String.IsNullOrEmpty(cbvalues.Text)) Then
            Exit Sub
        End If
        ' Any index other than 0 or 1, including -1 when no type is picked, adds nothing but still
        ' refreshes the list.
        Select Case cbtipo.SelectedIndex
            Case 0
                base.relationAddMovement(cbtablas.SelectedIndex, cbcol.SelectedIndex, cbvalues.Text)
            Case 1
                base.relationAddFilter(cbtablas.SelectedIndex, cbcol.SelectedIndex, cbvalues.Text)
        End Select
        lrelaciones.Items.Clear()
        lrelaciones.Items.AddRange(base.relationGetAllHumanRelation)
    End Sub
    Private Sub delRelation(sender As Object, e As EventArgs) Handles bdel.Click
        If (lrelaciones.SelectedIndex < 0) Then
            Exit Sub
        End If
        ' The list index matches base's relation order only because the list is always rebuilt
        ' from base.
        base.relationRemoveAt(lrelaciones.SelectedIndex)
        lrelaciones.Items.Clear()
        lrelaciones.Items.AddRange(base.relationGetAllHumanRelation)
    End Sub

End Class
