''' <summary>
''' Declares the public frmmenu class, which holds no members here.
''' </summary>
Public Class frmmenu

End Class
