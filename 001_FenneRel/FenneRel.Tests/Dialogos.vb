''' <summary>
''' Answers the modal window that an action opens: once a window whose type name is given shows,
''' alAbrir runs on it, its texts are kept and it is closed, so the action returns; with todas,
''' every such window that opens until the action returns.
''' </summary>
Public Module Dialogos
    Public Function Atender(tipo As String, accion As Action, Optional alAbrir As Action(Of Form) = Nothing, Optional todas As Boolean = False) As String
        Dim visto As String = Nothing
        Dim reloj As New Timer() With {.Interval = 100}
        AddHandler reloj.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If f.GetType().Name = tipo Then
                        If Not todas Then reloj.Stop()
                        If alAbrir IsNot Nothing Then alAbrir(f)
                        visto = f.Text & "|" & String.Join("|", f.Controls.Cast(Of Control).Select(Function(c) c.Text))
                        f.Close()
                        Exit For
                    End If
                Next
            End Sub
        reloj.Start()
        accion()
        reloj.Dispose()
        Return visto
    End Function
End Module
