''' <summary>
''' The twelve colours of a Stilos palette, in the order its Paleta* functions pass them.
''' </summary>
Public Class Paleta
    Public colorLight, colorFore, colorPanel, colorPanel2, colorPanel3, toneColor_hiden As Color
    Public colorError, colorCancel, colorDark, colorPanel4, colorPanel5, colorTitulo As Color

    Public Sub New(light As Color, fore As Color, panel As Color, panel2 As Color, panel3 As Color, hiden As Color,
                   errorColor As Color, cancel As Color, dark As Color, panel4 As Color, panel5 As Color, titulo As Color)
        colorLight = light
        colorFore = fore
        colorPanel = panel
        colorPanel2 = panel2
        colorPanel3 = panel3
        toneColor_hiden = hiden
        colorError = errorColor
        colorCancel = cancel
        colorDark = dark
        colorPanel4 = panel4
        colorPanel5 = panel5
        colorTitulo = titulo
    End Sub
End Class
