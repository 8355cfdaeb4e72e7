Namespace My
    ''' <summary>
    ''' Commands, replies and formats of the scale type 4 protocol (epelsaOpenScale): hidden texts, but
    ''' for the decimal separators that a price or tare drops.
    ''' </summary>
    Public Module msTextos
        Public ReadOnly msAbreCajon As String = a.ay.tga()
        Public ReadOnly msAcumulaPLUPesada As String = a.ay.tgb()
        Public ReadOnly msAcumulaPLUnoPesada As String = a.ay.tgc()
        Public ReadOnly msAcumularTransa As String = a.ay.tgd()
        Public ReadOnly msBeep As String = a.ay.tge()
        Public ReadOnly msBorrarTaras As String = a.ay.tgf()
        Public ReadOnly msCero As String = a.ay.tgg()
        Public ReadOnly msColocarForms As String = a.ay.tgh()
        Public ReadOnly msComandoInvalido As String = a.ay.tgi()
        Public ReadOnly msConfiguracionBalanza As String = a.ay.tgj()
        Public ReadOnly msEscribirDisplay As String = a.ay.tgk()
        Public ReadOnly msEstadoCero As String = a.ay.tgl()
        Public ReadOnly msExpandirColapsar As String = a.ay.tgm()
        Public ReadOnly msFBotonEspecial As String = a.ay.tgn()
        Public ReadOnly msFinComando As String = a.ay.tgo()
        Public ReadOnly msFinLinea As String = a.ay.tgp()
        Public ReadOnly msFormatCantidadMult As String = a.ay.tgq()
        Public ReadOnly msFormatPrecioMultipleFix As String = a.ay.tgr()
        Public ReadOnly msLimpiarDisplay As String = a.ay.tgs()
        Public ReadOnly msMantenerVivo As String = a.ay.tgt()
        Public ReadOnly msMaximizarForms As String = a.ay.tgu()
        Public ReadOnly msMinimiarForms As String = a.ay.tgv()
        Public ReadOnly msPL As String = a.ay.tgw()
        Public ReadOnly msPLUPesada As String = a.ay.tgx()
        Public ReadOnly msPLUnoPesada As String = a.ay.tgy()
        Public ReadOnly msPedirDisplay As String = a.ay.tgz()
        Public ReadOnly msPedirEstado As String = a.ay.tha()
        Public ReadOnly msRcv As String = a.ay.thb()
        Public ReadOnly msReloadSkin As String = a.ay.thc()
        Public ReadOnly msSituarForms As String = a.ay.thd()
        Public ReadOnly msTaraFija As String = a.ay.the()
        Public ReadOnly msTaraNumeric As String = a.ay.thf()
        Public ReadOnly msTaraPesada As String = a.ay.thg()
        Public ReadOnly msTeclasFijas As String = a.ay.thh()
        Public ReadOnly msTeclasSueltas As String = a.ay.thi()
        Public Const sspDecimal1 As String = ","
        Public Const sspDecimal2 As String = ""
        Public Const sspDecimal3 As String = "."
    End Module
End Namespace
