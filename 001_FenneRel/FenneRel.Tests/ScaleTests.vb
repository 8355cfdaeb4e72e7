Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' The scale driver (myTinyScale) of a type 0 node, polling a scale on 127.0.0.1 whose frame
''' is described by the node's settings file.
''' </summary>
Public Class ScaleTests

    ' Frame: STX, the stability character, six weight digits, CR. Stable characters "S" and "U".
    Private Shared Function SettingsFile(port As Integer) As String
        Dim f = Path.GetTempFileName()
        File.WriteAllLines(f, {"tipo=0", "ip=127.0.0.1", "puerto=" & port, "timeout=500", "wmax=60000",
            "estables=83,85", "posestable=2", "fin=13", "inicio=2", "posinicio=1", "pospeso=3", "lenpeso=6",
            "longitud=9", "peticion=80", "wmin=100", "decimales=0", "periodo=100", "pulseras=0",
            "impresora=", "copias=1", "formato=", "impresoram=", "copiasm=1", "modo=0", "mostrar=0", "formatom="})
        Return f
    End Function

    ''' <summary>
    ''' Answers every request byte "P" with the frame the test holds at that moment.
    ''' </summary>
    Private Shared Sub Serve(listener As TcpListener, frame As Func(Of String), stopping As Func(Of Boolean))
        Using c = listener.AcceptTcpClient()
            Dim s = c.GetStream()
            Dim one(0) As Byte
            While Not stopping() AndAlso s.Read(one, 0, 1) = 1
                If one(0) = Asc("P"c) Then
                    Dim b = Text.Encoding.ASCII.GetBytes(frame())
                    s.Write(b, 0, b.Length)
                End If
            End While
        End Using
    End Sub

    Private Shared Function WaitFor(cond As Func(Of Boolean)) As Boolean
        Dim hasta = Now.AddSeconds(5)
        While Now < hasta
            If cond() Then Return True
            Thread.Sleep(50)
        End While
        Return cond()
    End Function

    <Fact>
    Public Sub FramesGiveWeightStabilityAndMinimum()
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port = CType(listener.LocalEndpoint, IPEndPoint).Port
        Dim frame As String = ChrW(2) & "M000050" & vbCr
        Dim done As Boolean = False
        Dim server As New Thread(Sub() Serve(listener, Function() frame, Function() done)) With {.IsBackground = True}
        server.Start()
        Dim scale As New myTinyScale(SettingsFile(port), "b1")
        scale.ComStart()
        Try
            Assert.True(WaitFor(Function() scale.getConectionState()))
            ' 50 is under WMin (100), in motion.
            Assert.True(WaitFor(Function() scale.getWeight() = 50))
            Assert.True(scale.getMin())
            Assert.False(scale.getStable())
            ' The second stable character of the list counts as stable too.
            frame = ChrW(2) & "U012340" & vbCr
            Assert.True(WaitFor(Function() scale.getWeight() = 12340))
            Assert.True(WaitFor(Function() scale.getStable()))
            Assert.False(scale.getMin())
            frame = ChrW(2) & "S012360" & vbCr
            Assert.True(WaitFor(Function() scale.getWeight() = 12360 AndAlso scale.getStable()))
            ' A frame without the start character is not read: the last weight stays.
            frame = "XS099999" & vbCr
            Thread.Sleep(600)
            Assert.Equal(12360.0, scale.getWeight())
        Finally
            done = True
            scale.ComStop()
            listener.Stop()
        End Try
    End Sub
End Class
