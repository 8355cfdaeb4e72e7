Imports FenneRel
Namespace Global.a
Partial Friend Class ay

    ''' <summary>
    ''' Hidden texts of the scales' start (indexes 4000-4399): the external plate drop's settings
    ''' file (StringStore.PullConfigFile) and the post terminals' file (Globales.pis).
    ''' </summary>
    Public Shared Function iwu() As String
        Return If(cyr(4000), cys(4000, 0, 0))
    End Function
    Public Shared Function iwv() As String
        Return If(cyr(4001), cys(4001, 0, 0))
    End Function

End Class
End Namespace
