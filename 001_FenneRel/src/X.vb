''' <summary>
''' Settings of the automatic weighing that myScaleNode reads (X.lSet), the tables whose current
''' row is kept as a relation with a first weighing, the extra fields saved with it, the clock of
''' the tickets and the installation code. Nothing in the program saves them: they keep these
''' values, which let a plate weigh by itself.
''' </summary>
Public Class X
    Public Shared lSet As New cLSet()
    Public Shared relacionesConfig As New cRelacionesConfig()
    Public Shared camposExtraConfig As New cCamposExtraConfig()
    Public Shared reloj As New cReloj()
    Public Shared cCodigoInstalacion As String = String.Empty

    Public Class cLSet
        ''' <summary>
        ''' A reading within plus or minus cToleranciaPeso of the last one counts down
        ''' cContadorComienzo ticks of 500 ms before the weight is taken as steady.
        ''' </summary>
        Public cToleranciaPeso As Double = 20
        Public cContadorComienzo As Integer = 6
        Public cActivatePrintImpromtu As Boolean = False
        Public cAndroidEnEntrada As Boolean = False
        Public cAutoExtraCounter As Integer = 0
        Public cCustomPrinterData As String = String.Empty
        Public cExportFileOnP1 As Boolean = False
        Public cExportFileOnP2 As Boolean = False
        Public cGenerarPdfSubidas As Boolean = False
        Public cNumTick As Integer = 0
        ''' <summary>
        ''' Non-zero lets a plate weigh: a new plate, and one with a first weighing pending.
        ''' </summary>
        Public cPermitirMatriculaNueva As Integer = 1
        Public cPermitirMatriculaConEntrada As Integer = 1
        Public cReseteoMensualNTKT As Integer = 0
        Public cSavePhotoVisioCamMode As Integer = 0
        Public cSaveResizedImgWithTextFolder As String = My.Application.Info.DirectoryPath & "\Fotos"
        Public cTareInputMode As Integer = 0
        Public cTarjetaHexadecimal As Integer = 0
        Public cTenerEnCuentaPrimeraComoSegunda As Integer = 0
        Public cindexFormatImpromtu As Integer = 0
        ''' <summary>
        ''' -1: a first weighing adds no fixed relation (table, column and value below).
        ''' </summary>
        Public cindexTablePrimeraPesadaManual As Integer = -1
        Public cindexCOLPrimeraPesadaManual As Integer = 0
        Public cValuePrimeraPesadaManual As Integer = 0
    End Class

    Public Class cRelacionesConfig
        ''' <summary>
        ''' Product, customer, carrier and driver.
        ''' </summary>
        Public Function cTablasDeRelacionesAutomatica() As Integer()
            Return New Integer() {2, 3, 4, 5}
        End Function
    End Class

    Public Class cCamposExtraConfig
        Public Function cCAMPOSEXTRASUI_ALLOLDCOLS() As Integer()
            Return New Integer() {}
        End Function
    End Class

    Public Class cReloj
        Public Function ahora() As Date
            Return Now
        End Function
    End Class
End Class
