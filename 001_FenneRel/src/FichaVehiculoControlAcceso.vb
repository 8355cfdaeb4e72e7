''' <summary>
''' Edits a vehicle record in a borderless dialog: on load, columns 0 to 4 of dr fill the plate,
''' description, company, group and permission controls, and confirming copies them back into lreg
''' in that same order.
''' </summary>
Public Class FichaVehiculoControlAcceso

    ' class para guardar los datos de la ficha de vehiculo

    Public dr As DataRowView = Nothing
    Public lreg As New List(Of String)

    Private Sub FichaVehiculoControlAcceso_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = FormBorderStyle.None
        modToast.estilo.pintaYColorea(Me)

        IniciarControles()
        If Not IsNothing(dr) Then
            rellenaCampos()
        End If
    End Sub

    Private Sub rellenaCampos()
        ' rellena los campos con los datos de la ficha
        Try
            ' A parse failure in column 4 is swallowed below, so the four text fields stay filled
            ' and the permission switch keeps its prior value.
            If IsNothing(dr) Then Exit Sub
            itmatricula.Text = dr(0).ToString()
            itdescripcion.Text = dr(1).ToString()
            itempresa.Text = dr(2).ToString()
            itgrupo.Text = dr(3).ToString()
            iswpermiso.ValueInteger = Integer.Parse(dr(4))
        Catch ex As Exception
        End Try

    End Sub

    Private Sub recogeCampos()
        ' Clearing first keeps exactly five entries even after repeated confirms.
        lreg.Clear()
        lreg.Add(itmatricula.Text)
        lreg.Add(itdescripcion.Text)
        lreg.Add(itempresa.Text)
        lreg.Add(itgrupo.Text)
        lreg.Add(iswpermiso.ValueInteger)
    End Sub

    Private Sub Botonconfirmar(sender As Object, e As EventArgs) Handles MellazaBoton1.Click

        recogeCampos()

        ' Setting DialogResult closes the form when it was opened with ShowDialog.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub bCancel_Click(sender As Object, e As EventArgs) Handles bCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub IniciarControles()

    End Sub

End Class
