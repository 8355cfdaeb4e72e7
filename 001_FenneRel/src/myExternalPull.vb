' Polls a folder on a timer and turns each file named "<integer>_<text>.<ext>" into an
' onReadedPlate event, then deletes that file. The constructor reads the interval and folder from
' a config file, and the timer starts only if that file exists and parses.
Imports System.IO

Public Class myExternalPull
    Public Event onReadedPlate(sid As Integer, smat As String)
    Private WithEvents tdollar As New Timer
    Public intervalo As Integer = 1000
    Public ruta As String = String.Empty
    Public Sub New()
        Try
            Dim ruta As String = My.Application.Info.DirectoryPath & StringStore.PullConfigFile()
            Dim config As String = String.Empty
            If File.Exists(ruta) Then
                Using lector As New StreamReader(My.Application.Info.DirectoryPath & StringStore.PullConfigFile())
                ' The first line is the interval in milliseconds and the second is the folder; a
                ' parse failure leaves the timer off.
                Me.intervalo = Integer.Parse(lector.ReadLine)
                Me.ruta = lector.ReadLine
                End Using
                tdollar.Interval = Me.intervalo
                tdollar.Enabled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub tp_tick(sender As Object, e As EventArgs) Handles tdollar.Tick

        Try


            Dim l = My.Computer.FileSystem.GetFiles(Me.ruta)
            For Each dato In l
                Dim spl = dato.Split("\")
                Dim nomb = spl(spl.Count - 1)
                Dim id As Integer = 0
                ' For example, "C:\in\12_ABC.jpg" gives the name "12_ABC", so id is 12 and the
                ' text is "ABC".
                nomb = nomb.Split(".")(0)
                Dim partes = nomb.Split("_")
                ' Files that don't match are skipped and left in place.
                If partes.Length < 2 OrElse Not Integer.TryParse(partes(0), id) Then Continue For
                nomb = partes(1)
                RaiseEvent onReadedPlate(id, nomb)
                ' The file is deleted only after the event, so a handler that throws leaves the
                ' file and ends this tick.
                My.Computer.FileSystem.DeleteFile(dato)
            Next
        Catch ex As Exception
            Globales.log.addLogError(cBD.cSistema, ex.Message)
        End Try

    End Sub
End Class
