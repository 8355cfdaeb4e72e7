''' <summary>
''' Collects one value from the user, or just a confirmation, in a modal dialog whose result is read
''' by the caller. The caller sets isNumeric before showing it. On load, the form applies
''' translations and styling. OK closes the dialog only when the input passes validation; Cancel
''' always closes it.
''' </summary>
Public Class frmInputBox

    ''' <summary>
    ''' When true, OK requires the text to parse as an Integer, whether or not the box is visible.
    ''' </summary>
    Public isNumeric As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub
    Private Sub Initial(sender As Object, e As EventArgs) Handles Me.Load
        modToast.estilo.CargarTraducciones(a.ay.fim)
        modToast.estilo.AplicarTraducciones(Me)
        modToast.estilo.pintaYColorea(Me)
        ' Runs after the shared styling, so its fonts and button settings are the last ones
        ' applied.
        CaragDiccionario()
    End Sub
    Private Sub bt2_Click(sender As Object, e As EventArgs) Handles GarreniaBotonCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub btOK_Click(sender As Object, e As EventArgs) Handles GarreniaBotonOk.Click
        Try
            If isNumeric Then
                ' Non-integer or overflowing text, such as "12a" or "3000000000", throws and shows
                ' the toast instead, so the dialog stays open.
                Integer.Parse(tinput.Text)
                Me.DialogResult = DialogResult.OK
            Else
                If tinput.Visible = True Then
                    ' Empty text leaves the dialog open with no message.
                    If Not String.IsNullOrEmpty(tinput.Text) Then Me.DialogResult = DialogResult.OK
                Else
                    Me.DialogResult = DialogResult.OK
                End If
            End If
        Catch ex As Exception
            modToast.toast.mostrar(a.ay.fin, GarreniaBotonOk.IconText)
        End Try
    End Sub
    Private Sub CaragDiccionario()
        ' Any failure is swallowed, which can leave later controls unstyled.
        Try
            With lIcono
                .Font = modToast.estilo.getFontIcon(a.ay.dxt)
            End With
            With lTitulo
                .Font = modToast.estilo.getFontNormal(a.ay.dxt)
            End With
            With tinput
                ' Copies whatever text lIcono holds at this point.
                .Icono = lIcono.Text
                .Description = String.Empty
                .DescSpace = modToast.estilo.getWihgt(a.ay.dxt)
                .KeyBoardSize = .DescSpace
                .Font = modToast.estilo.getFontNormal(a.ay.dxt)
                .IconFont = modToast.estilo.getFontIcon(a.ay.dxt)
            End With
            With GarreniaBotonCancel
                .IconText = a.ay.eeq
                .Text = a.ay.ent
                .ColorGeneral = modToast.estilo.ColorRojo
            End With
            With GarreniaBotonOk
                .IconText = a.ay.eer
                .Text = a.ay.epv
                .ColorGeneral = modToast.estilo.ColorVerde
            End With
        Catch ex As Exception

        End Try
    End Sub

End Class
