''' <summary>
''' Weighing mode of the scales with a command queue (types 2 and 3): below 2 their Pesar and
''' closing commands are not sent.
''' </summary>
Public Module modGlobal
    Public Config As New cConfig()
    ''' <summary>
    ''' Joins the sender and the text of a chat message (myChatCliente); the receiver splits on it.
    ''' </summary>
    Public Const gn_SplitterChatClient As String = "$"

    Public Class cConfig
        Public ModoPesaje As Integer = 0
    End Class
End Module

''' <summary>
''' Customer of this installation; a chat client queues its messages only while the code is not 0.
''' </summary>
Public Module mdSession
    Public clienteAct As New cClienteAct()

    Public Class cClienteAct
        Public CodeCliente As Integer = 1
    End Class
End Module
