Imports FenneRel
Namespace Global.a
Partial Friend Class ay

    ' mylog's texts: their names lie below cyy, so index + 2000 = name would make their index
    ' negative; they take the slots 5600-5607 instead.
    Public Shared Function ctk() As String
        Return If(cyr(5600), cys(5600, 0, 0))
    End Function
    Public Shared Function ctl() As String
        Return If(cyr(5601), cys(5601, 0, 0))
    End Function
    Public Shared Function ctm() As String
        Return If(cyr(5602), cys(5602, 0, 0))
    End Function
    Public Shared Function ctn() As String
        Return If(cyr(5603), cys(5603, 0, 0))
    End Function
    Public Shared Function cto() As String
        Return If(cyr(5604), cys(5604, 0, 0))
    End Function
    Public Shared Function ctp() As String
        Return If(cyr(5605), cys(5605, 0, 0))
    End Function
    Public Shared Function csu() As String
        Return If(cyr(5606), cys(5606, 0, 0))
    End Function
    Public Shared Function cqv() As String
        Return If(cyr(5607), cys(5607, 0, 0))
    End Function
    Public Shared Function lgq() As String
        Return If(cyr(5608), cys(5608, 0, 0))
    End Function
    Public Shared Function lgr() As String
        Return If(cyr(5609), cys(5609, 0, 0))
    End Function
    Public Shared Function lgs() As String
        Return If(cyr(5610), cys(5610, 0, 0))
    End Function

End Class
End Namespace
