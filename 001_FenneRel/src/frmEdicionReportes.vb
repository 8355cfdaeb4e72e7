Imports Newtonsoft
''' <summary>
''' Its controls and layout are declared in the designer partial.
''' </summary>
Public Class frmEdicionReportes
    

    ''' <summary>
    ''' Every control is Nothing until InitializeComponent runs.
    ''' </summary>
    Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

End Class
