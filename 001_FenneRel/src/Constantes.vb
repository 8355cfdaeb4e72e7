Namespace bcp.constantes
    ''' <summary>
    ''' The constants the card test (frmTestTarjeta) reads: an empty text, then a translations
    ''' key, a font size key and icon glyphs, which are hidden texts.
    ''' </summary>
    Public Class Constantes
        Public Const vacio As String = ""
        Public Shared ReadOnly clave_clase_dependiente_pago As String = a.ay.lvt()
        Public Shared ReadOnly costante_letra_24 As String = a.ay.lvu()
        Public Shared ReadOnly etiquetaCaracterInstruccion As String = a.ay.lvv()
        Public Shared ReadOnly etiquetaIconoLapizEscritura As String = a.ay.lvw()
        Public Shared ReadOnly etiquetaIconSalir As String = a.ay.lvx()
    End Class
End Namespace
