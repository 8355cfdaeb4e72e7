Namespace My
    ''' <summary>
    ''' Commands, replies and formats of the scale type 4 protocol (epelsaOpenScale): hidden texts, but
    ''' for the decimal separators that a price or tare drops.
    ''' </summary>
    Public Module msTextos
        Public ReadOnly msAbreCajon As String = a.ay.oss()
        Public ReadOnly msAcumulaPLUPesada As String = a.ay.ost()
        Public ReadOnly msAcumulaPLUnoPesada As String = a.ay.osu()
        Public ReadOnly msAcumularTransa As String = a.ay.osv()
        Public ReadOnly msBeep As String = a.ay.osw()
        Public ReadOnly msBorrarTaras As String = a.ay.osx()
        Public ReadOnly msCero As String = a.ay.osy()
        Public ReadOnly msColocarForms As String = a.ay.osz()
        Public ReadOnly msComandoInvalido As String = a.ay.ota()
        Public ReadOnly msConfiguracionBalanza As String = a.ay.otb()
        Public ReadOnly msEscribirDisplay As String = a.ay.otc()
        Public ReadOnly msEstadoCero As String = a.ay.otd()
        Public ReadOnly msExpandirColapsar As String = a.ay.ote()
        Public ReadOnly msFBotonEspecial As String = a.ay.otf()
        Public ReadOnly msFinComando As String = a.ay.otg()
        Public ReadOnly msFinLinea As String = a.ay.oth()
        Public ReadOnly msFormatCantidadMult As String = a.ay.oti()
        Public ReadOnly msFormatPrecioMultipleFix As String = a.ay.otj()
        Public ReadOnly msLimpiarDisplay As String = a.ay.otk()
        Public ReadOnly msMantenerVivo As String = a.ay.otl()
        Public ReadOnly msMaximizarForms As String = a.ay.otm()
        Public ReadOnly msMinimiarForms As String = a.ay.otn()
        Public ReadOnly msPL As String = a.ay.oto()
        Public ReadOnly msPLUPesada As String = a.ay.otp()
        Public ReadOnly msPLUnoPesada As String = a.ay.otq()
        Public ReadOnly msPedirDisplay As String = a.ay.otr()
        Public ReadOnly msPedirEstado As String = a.ay.ots()
        Public ReadOnly msRcv As String = a.ay.ott()
        Public ReadOnly msReloadSkin As String = a.ay.otu()
        Public ReadOnly msSituarForms As String = a.ay.otv()
        Public ReadOnly msTaraFija As String = a.ay.otw()
        Public ReadOnly msTaraNumeric As String = a.ay.otx()
        Public ReadOnly msTaraPesada As String = a.ay.oty()
        Public ReadOnly msTeclasFijas As String = a.ay.otz()
        Public ReadOnly msTeclasSueltas As String = a.ay.oua()
        Public Const sspDecimal1 As String = ","
        Public Const sspDecimal2 As String = ""
        Public Const sspDecimal3 As String = "."
    End Module
End Namespace
