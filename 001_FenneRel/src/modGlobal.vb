''' <summary>
''' Weighing mode of the scales with a command queue (types 2 and 3): below 2 their Pesar and
''' closing commands are not sent.
''' </summary>
Public Module modGlobal
    Public Config As New cConfig()

    Public Class cConfig
        Public ModoPesaje As Integer = 0
    End Class
End Module
