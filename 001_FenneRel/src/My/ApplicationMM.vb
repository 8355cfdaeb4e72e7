Namespace My.ApplicationMM
    ''' <summary>
    ''' Font names and the empty text that the designers of the PIN pad use.
    ''' </summary>
    Public Module MainModule
        Public Const sNull As String = ""

        Public Function FontNombre() As String
            Return Control.DefaultFont.Name
        End Function

        Public Function FonawesomeSolid() As String
            Return "Font Awesome Solid"
        End Function

        Public Function FonawesomeRegular() As String
            Return "Font Awesome Regular"
        End Function
    End Module
End Namespace
