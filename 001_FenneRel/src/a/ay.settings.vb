Imports FenneRel
Namespace Global.a
Partial Friend Class ay

    ''' <summary>
    ''' Hidden texts of the settings screens (indexes 5200 to 5599): the node editor's picker prompt.
    ''' </summary>
    Public Shared Function kqy() As String
        Return If(cyr(5200), cys(5200, 0, 0))
    End Function

End Class
End Namespace
