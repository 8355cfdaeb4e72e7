''' <summary>
''' File and default name of the free fields (myCampoLibre).
''' </summary>
Public Module My_Settings
    Public Function CamposLibresFileName() As String
        Return "\camposLibres.xml"
    End Function

    Public Function DefaultCampoLibreName() As String
        Return a.ay.hin()
    End Function
End Module
