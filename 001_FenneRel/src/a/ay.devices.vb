Namespace Global.a
Partial Friend Class ay

    ''' <summary>
    ''' The card test's translations (bcp.constantes.Constantes).
    ''' </summary>
    Public Shared Function lvt() As String
        Return If(cyr(6001), cys(6001, 0, 0))
    End Function
    ''' <summary>
    ''' The card test's title size.
    ''' </summary>
    Public Shared Function lvu() As String
        Return If(cyr(6002), cys(6002, 0, 0))
    End Function
    ''' <summary>
    ''' Icon glyphs of the card test: instruction, pencil, exit.
    ''' </summary>
    Public Shared Function lvv() As String
        Return If(cyr(6003), cys(6003, 0, 0))
    End Function
    Public Shared Function lvw() As String
        Return If(cyr(6004), cys(6004, 0, 0))
    End Function
    Public Shared Function lvx() As String
        Return If(cyr(6005), cys(6005, 0, 0))
    End Function

End Class
End Namespace
