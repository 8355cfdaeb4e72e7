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
    ''' <summary>
    ''' The RFID readers' settings screen (frmEdicionTarjetero): its translations, then its
    ''' resource texts (My.Resources).
    ''' </summary>
    Public Shared Function lvy() As String
        Return If(cyr(6006), cys(6006, 0, 0))
    End Function
    Public Shared Function lvz() As String
        Return If(cyr(6007), cys(6007, 0, 0))
    End Function
    Public Shared Function lwa() As String
        Return If(cyr(6008), cys(6008, 0, 0))
    End Function
    Public Shared Function lwb() As String
        Return If(cyr(6009), cys(6009, 0, 0))
    End Function
    Public Shared Function lwc() As String
        Return If(cyr(6010), cys(6010, 0, 0))
    End Function
    Public Shared Function lwd() As String
        Return If(cyr(6011), cys(6011, 0, 0))
    End Function
    Public Shared Function lwe() As String
        Return If(cyr(6012), cys(6012, 0, 0))
    End Function
    Public Shared Function lwf() As String
        Return If(cyr(6013), cys(6013, 0, 0))
    End Function
    Public Shared Function lwg() As String
        Return If(cyr(6014), cys(6014, 0, 0))
    End Function
    Public Shared Function lwh() As String
        Return If(cyr(6015), cys(6015, 0, 0))
    End Function
    Public Shared Function lwi() As String
        Return If(cyr(6016), cys(6016, 0, 0))
    End Function
    Public Shared Function lwj() As String
        Return If(cyr(6017), cys(6017, 0, 0))
    End Function
    Public Shared Function lwk() As String
        Return If(cyr(6018), cys(6018, 0, 0))
    End Function
    Public Shared Function lwl() As String
        Return If(cyr(6019), cys(6019, 0, 0))
    End Function
    Public Shared Function lwm() As String
        Return If(cyr(6020), cys(6020, 0, 0))
    End Function
    Public Shared Function lwn() As String
        Return If(cyr(6021), cys(6021, 0, 0))
    End Function
    Public Shared Function lwo() As String
        Return If(cyr(6022), cys(6022, 0, 0))
    End Function
    Public Shared Function lwp() As String
        Return If(cyr(6023), cys(6023, 0, 0))
    End Function
    Public Shared Function lwq() As String
        Return If(cyr(6024), cys(6024, 0, 0))
    End Function
    Public Shared Function lwr() As String
        Return If(cyr(6025), cys(6025, 0, 0))
    End Function

End Class
End Namespace
