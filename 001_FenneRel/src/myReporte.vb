''' <summary>
''' Declares a public class that has no members and does nothing on its own.
''' </summary>
Public Class myReporte

End Class
