Namespace Global.a
Partial Friend Class ay

    ''' <summary>
    ''' The post terminals' file, beside the program (Globales.pis).
    ''' </summary>
    Public Shared Function lvs() As String
        Return If(cyr(6000), cys(6000, 0, 0))
    End Function

End Class
End Namespace
