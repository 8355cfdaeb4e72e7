''' <summary>
''' What the manual weighing screen (PickerDatos2) reads of the program: bpData joins the names it
''' uses to the program's own objects and settings (translations and free fields of modToast, the
''' log, the relation and extra-field tables of X); the icon, the log module and the texts are
''' hidden texts.
''' </summary>
Public Module modPrincipal
    Public bpData As New DatosPrincipales

    ''' <summary>
    ''' Functionality 2 (two readings, the heavier gross): tare input mode 2.
    ''' </summary>
    Public Function verCargarMalla() As Boolean
        Return X.lSet.cTareInputMode = 2
    End Function

    ''' <summary>
    ''' Functionality 1 (preprogrammed tare with a weight limit): tare input mode 1, the manual one.
    ''' </summary>
    Public Function verCargadoManual() As Boolean
        Return X.lSet.cTareInputMode = 1
    End Function

    Public Class DatosPrincipales
        Public ReadOnly Property rPesosMultiDB As myEstilo
            Get
                Return modToast.estilo
            End Get
        End Property
        Public ReadOnly Property rCamposLibres As myCampoLibre
            Get
                Return modToast.campoLibre
            End Get
        End Property
        Public ReadOnly Property Logs As mySuperLog
            Get
                Return Globales.log
            End Get
        End Property
        ''' <summary>
        ''' 1: a certified weighing waits for the scale's memory number (setNewMenHomo).
        ''' </summary>
        Public ReadOnly Property tipoHomologacion As Integer
            Get
                Return X.lSet.cTareInputMode
            End Get
        End Property
        ''' <summary>
        ''' The weighing reason must be chosen.
        ''' </summary>
        Public IsMotivoObli As Boolean = False
        ''' <summary>
        ''' The first weighing's free field that names its output file (table 8 holds five).
        ''' </summary>
        Public numParams8Table As Integer = 5
        Public ReadOnly Property lRelation8Tabl As Integer()
            Get
                Return X.relacionesConfig.cTablasDeRelacionesAutomatica()
            End Get
        End Property
        Public ReadOnly Property lTableRestartRel As Integer()
            Get
                Return X.camposExtraConfig.cCAMPOSEXTRASUI_ALLOLDCOLS()
            End Get
        End Property
    End Class
End Module

Public Class opcioneshet
    Public Shared ReadOnly imgBuscar As String = a.ay.mok()
End Class

Public Class appdetails
    Public Shared ReadOnly hncpd As String = a.ay.mol()
    Public Shared ReadOnly apppref As String = a.ay.mom()
End Class

Namespace Cadenas
    Public Class Textos
        Public Shared Function BaseDatos() As String
            Return a.ay.mon()
        End Function
        Public Shared Function Homologar() As String
            Return a.ay.moo()
        End Function
    End Class
End Namespace
