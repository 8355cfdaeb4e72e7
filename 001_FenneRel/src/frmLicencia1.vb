''' <summary>
''' License-entry form: on load it shows a code from the dormeTecSecurity instance, then submits the
''' six key fields to that instance's GENERAR and closes on success.
''' </summary>
Public Class frmLicencia1

    Dim miS As New dormeTecSecurity
    Private ReadOnly MsgGCH07 As String = a.ay.ipd()
    Private ReadOnly MsgGCH08 As String = a.ay.ipe()

    Private Sub frmLicencia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtAsk.Text = miS.ASK
        modToast.estilo.pintaYColorea(Me)
    End Sub

    Private Sub btnIntroducir_Click(sender As Object, e As EventArgs) Handles btnGenerar.Click
        ' The six boxes are joined with hyphens, so empty boxes still yield five separators.
        Dim resp As Boolean = miS.GENERAR(t1.Text & "-" & t2.Text & "-" & t3.Text & "-" & t4.Text & "-" & t5.Text & "-" & t6.Text)
        If resp = True Then
            MessageBox.Show(MsgGCH07)
            Me.Close()
            ' On success, frm_Acceso is closed as well as this form.
            frm_Acceso.Close()
        Else
            MessageBox.Show(MsgGCH08)
        End If
    End Sub

    Private Sub btnSalir_Click(sender As Object, e As EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub
End Class
