Namespace Global.a
Partial Friend Class ay
    Public Shared Function ebe() As String
        Return If(cyr(734), cys(734, 0, 0))
    End Function
    Public Shared Function ebf() As String
        Return If(cyr(735), cys(735, 0, 0))
    End Function
    Public Shared Function ebg() As String
        Return If(cyr(736), cys(736, 0, 0))
    End Function
    Public Shared Function ebh() As String
        Return If(cyr(737), cys(737, 0, 0))
    End Function
    Public Shared Function ebi() As String
        Return If(cyr(738), cys(738, 0, 0))
    End Function
    Public Shared Function ebj() As String
        Return If(cyr(739), cys(739, 0, 0))
    End Function
    Public Shared Function ebk() As String
        Return If(cyr(740), cys(740, 0, 0))
    End Function
    Public Shared Function ebl() As String
        Return If(cyr(741), cys(741, 0, 0))
    End Function
    Public Shared Function ebm() As String
        Return If(cyr(742), cys(742, 0, 0))
    End Function
    Public Shared Function ebn() As String
        Return If(cyr(743), cys(743, 0, 0))
    End Function
    Public Shared Function ebo() As String
        Return If(cyr(744), cys(744, 0, 0))
    End Function
    Public Shared Function ebp() As String
        Return If(cyr(745), cys(745, 0, 0))
    End Function
    Public Shared Function ebq() As String
        Return If(cyr(746), cys(746, 0, 0))
    End Function
    Public Shared Function ebs() As String
        Return If(cyr(748), cys(748, 0, 0))
    End Function
    Public Shared Function ebt() As String
        Return If(cyr(749), cys(749, 0, 0))
    End Function
End Class
End Namespace
