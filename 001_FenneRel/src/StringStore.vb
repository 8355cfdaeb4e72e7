''' <summary>
''' File names that myExternalPull reads beside the program; hidden texts (a.ay).
''' </summary>
Public Class StringStore
    Public Shared Function PullConfigFile() As String
        Return ay.iwu()
    End Function
End Class
