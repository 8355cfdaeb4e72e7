''' <summary>
''' Holds one shared myEstilo instance, created once and reachable program-wide as stilo.
''' </summary>
Module Module1
    Public stilo As New myEstilo

End Module
