' Stand-in for a type 0 (TCP) scale of FenneRel, a device that can't be had here. It reads the
' node's settings file (Basculas\<node>\bascula.dll, the lines in the order myTinyScale reads
' them), listens on 127.0.0.1 at the file's port and answers each request (the file's request
' characters) with one frame built as the file describes: length, start character and its
' position, stable character and its position, weight position, length and decimals, end
' character. Anything else received (a zero command...) is written to the console.
' Usage: mono ScaleStandIn.exe <settings file>; then type a weight and Enter to set it (a
' trailing m: in motion), an empty line or end of input ends it.
Module ScaleStandIn
    Private valores As New List(Of String)
    Private peso As Double = 0
    Private enMovimiento As Boolean = False

    Private Function valor(linea As Integer) As String
        Return valores(linea).Split("="c)(1)
    End Function

    Private Function caracteres(codigos As String) As String
        Dim r As String = String.Empty
        For Each c In codigos.Split(","c)
            If c.Trim().Length > 0 Then r &= ChrW(Integer.Parse(c))
        Next
        Return r
    End Function

    ''' <summary>
    ''' The frame of the current weight; positions are 1-based, as the node reads them.
    ''' </summary>
    Private Function trama() As String
        Dim t As Char() = New String(" "c, Integer.Parse(valor(12))).ToCharArray()
        Dim estables = caracteres(valor(5))
        Dim posEstable = Integer.Parse(valor(6))
        Dim fin = Integer.Parse(valor(7))
        Dim inicio = Integer.Parse(valor(8))
        Dim posInicio = Integer.Parse(valor(9))
        Dim posPeso = Integer.Parse(valor(10))
        Dim lenPeso = Integer.Parse(valor(11))
        Dim decimales = Integer.Parse(valor(15))
        If inicio > 0 AndAlso posInicio > 0 Then t(posInicio - 1) = ChrW(inicio)
        If posEstable > 0 Then
            Dim movimiento = "M"c
            While estables.Contains(movimiento)
                movimiento = ChrW(AscW(movimiento) + 1)
            End While
            t(posEstable - 1) = If(enMovimiento OrElse estables.Length = 0, movimiento, estables(0))
        End If
        Dim texto = peso.ToString("F" & decimales, Globalization.CultureInfo.InvariantCulture).PadLeft(lenPeso, "0"c)
        texto.Substring(Math.Max(0, texto.Length - lenPeso)).CopyTo(0, t, posPeso - 1, Math.Min(lenPeso, texto.Length))
        If fin > 0 Then t(t.Length - 1) = ChrW(fin)
        Return New String(t)
    End Function

    Private Sub atender(cliente As TcpClient)
        Dim peticion = caracteres(valor(13))
        Using cliente
            Dim s = cliente.GetStream()
            Dim recibido As New StringBuilder()
            Dim uno(0) As Byte
            While s.Read(uno, 0, 1) = 1
                recibido.Append(ChrW(uno(0)))
                Dim r = recibido.ToString()
                If peticion.Length > 0 AndAlso r.EndsWith(peticion) Then
                    If r.Length > peticion.Length Then Console.WriteLine("received: " & r.Substring(0, r.Length - peticion.Length))
                    Dim b = Encoding.ASCII.GetBytes(trama())
                    s.Write(b, 0, b.Length)
                    recibido.Clear()
                ElseIf r.EndsWith(vbCr) OrElse r.EndsWith(vbLf) Then
                    Console.WriteLine("received: " & r)
                    recibido.Clear()
                End If
            End While
        End Using
    End Sub

    Sub Main(args As String())
        valores.AddRange(File.ReadAllLines(args(0)))
        If Integer.Parse(valor(0)) <> 0 Then Throw New ArgumentException("not a type 0 node: " & args(0))
        Dim escucha As New TcpListener(IPAddress.Loopback, Integer.Parse(valor(2)))
        escucha.Start()
        Console.WriteLine("scale on 127.0.0.1:" & valor(2))
        Dim aceptar As New Thread(Sub()
                                      While True
                                          Dim c = escucha.AcceptTcpClient()
                                          Dim h As New Thread(Sub() atender(c)) With {.IsBackground = True}
                                          h.Start()
                                      End While
                                  End Sub) With {.IsBackground = True}
        aceptar.Start()
        Dim linea = Console.ReadLine()
        While Not String.IsNullOrWhiteSpace(linea)
            linea = linea.Trim()
            enMovimiento = linea.EndsWith("m")
            peso = Double.Parse(linea.TrimEnd("m"c), Globalization.CultureInfo.InvariantCulture)
            Console.WriteLine("weight " & peso & If(enMovimiento, " in motion", " steady"))
            linea = Console.ReadLine()
        End While
        escucha.Stop()
    End Sub
End Module
