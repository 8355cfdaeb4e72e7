' Holds one shared estilo, campoLibre and toast instance for the namespace, and configurarToast
' copies the style's highlight colours and fonts onto the toast and sets its Tiempo to 2000.
Imports FenneRel
Namespace Global.b
Module modToast
    Public estilo As New FenneRel.myEstilo
    Public campoLibre As New FenneRel.myCampoLibre
    Public toast As New FenneRel.garreniaToast

    Public Sub configurarToast()
        toast.Tiempo = 2000
        toast.BackColor = estilo.ColorSelecionado
        toast.ForeColor = estilo.ColorTextoResaltado
        toast.Font = estilo.getFontNormal(a.ay.dxs())
        toast.FontIcon = estilo.getFontIcon(a.ay.dxt())
    End Sub

End Module
End Namespace
