' Keeps the database handed to setBase, and when any of the four header labels is clicked, stores
' that label's Tag as the section number in cSeccion and then calls showInfoSeccion, silently
' ignoring any exception.
Partial Class frmPickerDatos
    Inherits System.Windows.Forms.Form

    Dim cSeccion As Integer
    Dim cBase As myDB
#Region "base"
    Public Sub setBase(ByVal sbase As myDB)
        Try
            cBase = sbase
        Catch ex As Exception

        End Try
    End Sub
#End Region
#Region "Tooltips"
    Private Sub showtooltip(sender As Object, e As EventArgs) Handles lblValCab1.Click, lblValCab2.Click, lblValCab3.Click, lblValCab4.Click
        Try
            cSeccion = sender.Tag
            showInfoSeccion()
        Catch ex As Exception

        End Try
    End Sub
#End Region
End Class
