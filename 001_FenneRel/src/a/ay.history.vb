Namespace Global.a
Partial Friend Class ay
    ''' <summary>
    ''' The photo window's save folder and button texts (frmShowImage).
    ''' </summary>
    Public Shared Function kbo() As String
        Return If(cyr(4800), cys(4800, 0, 0))
    End Function
    Public Shared Function kbp() As String
        Return If(cyr(4801), cys(4801, 0, 0))
    End Function
    Public Shared Function kbq() As String
        Return If(cyr(4802), cys(4802, 0, 0))
    End Function
    Public Shared Function kbr() As String
        Return If(cyr(4803), cys(4803, 0, 0))
    End Function
End Class
End Namespace
