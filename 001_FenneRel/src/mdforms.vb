''' <summary>
''' The windows the history asks for: each call makes a new one, which the caller closes and
''' disposes of. A class, not a module, so inputbox does not hide VB's InputBox.
''' </summary>
Public Class mdforms
    Public Shared Function inputbox() As frmInputBox
        Return New frmInputBox
    End Function

    Public Shared Function showimage() As frmShowImage
        Return New frmShowImage
    End Function

    Public Shared Function PickerDatos() As PickerDatos2
        Return New PickerDatos2
    End Function
End Class

''' <summary>
''' The history's settings: the free-column switch shows when ComparaLibre is zero or more, and
''' filters on column ColumnaLibre of table 16.
''' </summary>
Public Module Ajustes
    Public ComparaLibre As Integer = -1
    Public ColumnaLibre As Integer = 0
End Module

''' <summary>
''' How the history deletes a weighing (frmHistorico's delete button): 0 deletes the row.
''' </summary>
Public Module Opciones
    Public ModoBorrado As Integer = 0
End Module
