''' <summary>
''' Buffers log lines in memory, and a BackgroundWorker appends them to a file every 250 ms until
''' ComEnd is called.
''' </summary>
Public Class mySuperLog
    Private WithEvents bgworker As System.ComponentModel.BackgroundWorker
    Private bToEnd As Boolean = False
    Private CadenaDeLog As New List(Of String)

    Public Sub New()
        bgworker = New System.ComponentModel.BackgroundWorker
        If Not System.IO.Directory.Exists(My.Application.Info.DirectoryPath & myFileDirProperties.NombreCarpetaLogSuperLog) Then
            System.IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath & myFileDirProperties.NombreCarpetaLogSuperLog)
        End If
    End Sub
    Public Sub ComStart()
        bToEnd = False   'Aseguramos definir la bandera para que el thread inicie
        bgworker.WorkerReportsProgress = False
        bgworker.WorkerSupportsCancellation = True
        ' A loop that has not ended yet (another main window started it) goes on with the flag.
        If bgworker.IsBusy Then Return
        bgworker.RunWorkerAsync()

    End Sub
    Public Sub ComEnd()
        bToEnd = True  'Cuando pasa a verdadero el ciclo se termina y se sale
    End Sub
    Private Sub bgworker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgworker.DoWork
        While bToEnd = False
            Dim sw As System.IO.StreamWriter = Nothing

            'procesar el log
            Try

                If CadenaDeLog.Count > 0 Then

                    Dim filename As String
                    ' The file name comes from the current time formatted with ConstFormatoMySQL,
                    ' and append mode keeps lines already written under the same name.
                    filename = My.Application.Info.DirectoryPath & myFileDirProperties.RutaLogSuperLog & Format(Now, myConsts.ConstFormatoMySQL) & myConsts.ConstLogExtension
                    sw = New System.IO.StreamWriter(filename, True)

                    ' Other threads add lines meanwhile: the lock keeps them from changing the
                    ' buffer until it is written and cleared, so each line goes to the file once.
                    SyncLock CadenaDeLog
                        For Each cadena As String In CadenaDeLog
                            sw.WriteLine(cadena)
                        Next
                        CadenaDeLog.Clear()
                    End SyncLock

                End If

            Catch ex As Exception

            End Try
            Try
                sw.Close()

            Catch ex As Exception
            End Try
            ' The sleep sets the flush interval, and ComEnd takes effect within about one cycle.
            System.Threading.Thread.Sleep(250)
        End While
    End Sub
    Public Sub addLogMessage(sclass As String, smessage As String)
        ' With logging disabled, messages are dropped, not kept for later.
        If Not myAppConfig.bLogEnable = 1 Then Exit Sub
        SyncLock CadenaDeLog
            CadenaDeLog.Add(Format(Now, myConsts.ConstFormatoFechaLog) & myConsts.ConstSederaTotLog & sclass & myConsts.ConstSederaTotLogMensaje & smessage)
        End SyncLock
    End Sub
    Public Sub addLogError(sclass As String, smessage As String)
        If Not myAppConfig.bLogEnable = 1 Then Exit Sub
        SyncLock CadenaDeLog
            CadenaDeLog.Add(Format(Now, myConsts.ConstFormatoFechaLog) & myConsts.ConstSederaTotLog & sclass & myConsts.ConstSederaTotLogError & smessage)
        End SyncLock
    End Sub
End Class
