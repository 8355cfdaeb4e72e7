''' <summary>
''' Stand-in for the maker's licensing library and its licence server, which are not part of this
''' program. It always refuses: no key, activation, date, setting or file is accepted, and the
''' server has no licences to give. Only the members that frmLicencia1 and frmActivacionApp call.
''' </summary>
Public Class dormeTecSecurity

    Public Property LData As New LicenseData()

    ''' <summary>
    ''' This installation's network address, which an activation is bound to.
    ''' </summary>
    Public ReadOnly Property n_mac As String
        Get
            For Each nic In Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
                Dim mac = nic.GetPhysicalAddress().ToString()
                If mac.Trim("0"c) <> "" Then Return mac
            Next
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' The request code the user gives to obtain a key.
    ''' </summary>
    Public ReadOnly Property ASK As String
        Get
            Return n_mac
        End Get
    End Property

    Public Function GENERAR(key As String) As Boolean
        Return False
    End Function

    Public Function GENERAR(dias As Integer, carpeta As String) As Boolean
        Return False
    End Function

    Public Function reusarLicencia(mac As String) As Task(Of Boolean)
        Return Task.FromResult(False)
    End Function

    Public Function getQuantityAvailableLicenses(numero As String, referencia As String) As Task(Of LicenseData)
        Return Task.FromResult(New LicenseData() With {.licenseReference = referencia})
    End Function

    Public Function licenciaConsumirCrear(numero As String, referencia As String, mac As String) As Task(Of String)
        Return Task.FromResult("")
    End Function

    Public Function desencriptar(codigo As String, mac As String) As String
        Return ""
    End Function

    Public Sub getMyFechaExpiracion(mac As String)
    End Sub

    ''' <summary>
    ''' No key matches anything: NaN equals no number.
    ''' </summary>
    Public Function DESMONTAR(key As String) As Double
        Return Double.NaN
    End Function

    Public Class LicenseData
        Public licenseReference As String
        Public licenseProductName As String
        Public license_quantityavailable As Integer = 0
    End Class
End Class
