''' <summary>
''' Markers and codes of the ticket templates (.tkd) that frmEditTkt writes and myImpresora reads:
''' a line starts with its kind, an Eni line's font code is 0, 1 or 2.
''' </summary>
Public Class ENITypes
    Public Enum tiquetimpresora
        etiqueta = 0
        panel = 1
        eni = 2
        tquet = 3
    End Enum
    Public Enum letras
        thin = 0
        normal = 1
        big = 2
    End Enum
    Public Const bar As String = "\"
    Public Shared ReadOnly Property tAux As String
        Get
            Return ay.jnv()
        End Get
    End Property
    Public Class dibujo
        Public Shared ReadOnly Property Info As String
            Get
                Return ay.jnw()
            End Get
        End Property
    End Class
    Public Class fontstyles
        Public Shared ReadOnly Property Info As String
            Get
                Return ay.jnx()
            End Get
        End Property
    End Class
End Class
