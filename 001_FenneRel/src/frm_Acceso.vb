''' <summary>
''' The access screen shown before the main window: the main window opens only once a valid
''' licence key closes this screen (frmLicencia1); leaving it ends the program. The key entry and
''' the online activation are reached from here.
''' </summary>
Public Class frm_Acceso
    Private enLicencia As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frm_Acceso_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        modToast.estilo.pintaYColorea(Me)
    End Sub

    Private Sub bLicencia_Click(sender As Object, e As EventArgs) Handles bLicencia.Click
        enLicencia = True
        Using f As New frmLicencia1()
            f.ShowDialog(Me)
        End Using
        enLicencia = False
    End Sub

    Private Sub bActivacion_Click(sender As Object, e As EventArgs) Handles bActivacion.Click
        Using f As New frmActivacionApp()
            f.ShowDialog(Me)
        End Using
    End Sub

    Private Sub bSalir_Click(sender As Object, e As EventArgs) Handles bSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only frmLicencia1, after a valid key, closes this screen while the key entry is open.
    ''' </summary>
    Private Sub frm_Acceso_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.DialogResult = If(enLicencia, DialogResult.OK, DialogResult.Cancel)
    End Sub
End Class
