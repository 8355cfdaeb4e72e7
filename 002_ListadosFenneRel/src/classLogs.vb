''' <summary>
''' Appends timestamped lines to a per-day text file in a Logs folder beside the application, and
''' deletes day files older than a retention window. ActivarLog gates writing, and diasConservarLogs
''' sets how many days f_BorrarLogs keeps. Both methods rely on file names made of "Log_" plus an
''' eight-digit year, month and day stamp.
''' </summary>
Public Class classLogs
    Private _ActivarLog As Boolean
    Private _diasConservarLogs As Integer

    Public Property ActivarLog As Boolean
        Get
            Return _ActivarLog
        End Get
        Set(value As Boolean)
            _ActivarLog = value
        End Set
    End Property

    Public Property diasConservarLogs As Integer
        Get
            Return _diasConservarLogs
        End Get
        Set(value As Integer)
            _diasConservarLogs = value
        End Set
    End Property


    Public Sub WriteLog(EventLog As String)

        ' When ActivarLog is False the call does nothing, so no folder or file is created.
        If ActivarLog Then
            Dim todayfile As String = System.DateTime.Now.ToString("yyyyMMdd")

            Try
                If System.IO.Directory.Exists(My.Application.Info.DirectoryPath & "\Logs") Then
                Else

                    My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\Logs")
                End If
                ' Append mode adds one line per call to today's file, and a new file starts when
                ' the date changes.
                Using FileWriter As New System.IO.StreamWriter(My.Application.Info.DirectoryPath & "\Logs\Log_" & todayfile & ".txt", True)
                Dim fromaterado As String = String.Empty
                FileWriter.WriteLine(" " & Now() & " : " & EventLog)
                FileWriter.Flush()
                End Using
            Catch ex As Exception
                ' Failures are shown to the user and not rethrown, so the caller carries on.
                MessageBox.Show("error en write log :EventLog:" + EventLog + " Ex.= " + ex.Message)
            End Try
        End If

    End Sub


    Public Function f_BorrarLogs() As Boolean

        Dim fechaacobrar As Integer
        fechaacobrar = System.DateTime.Now.Year.ToString("0000") + System.DateTime.Now.Month.ToString("00") + System.DateTime.Now.Day.ToString("00")
        ' With diasConservarLogs = 7, the cutoff is seven days before today; older stamps are
        ' deleted and that day itself is kept.
        Dim fechaani As Date = DateAdd(DateInterval.Day, -diasConservarLogs, System.DateTime.Now).Date
        ' The parts join as text and then convert to an eight-digit Integer, so numeric order
        ' matches date order.
        Dim fechabase As Integer = fechaani.Year.ToString("0000") + fechaani.Month.ToString("00") + fechaani.Day.ToString("00")
        Dim EnteroFichero As Integer
        If Not System.IO.Directory.Exists(My.Application.Info.DirectoryPath + "\Logs") Then
            Return True
        End If
        Try

            For Each fichero As String In My.Computer.FileSystem.GetFiles(My.Application.Info.DirectoryPath + "\Logs", FileIO.SearchOption.SearchAllSubDirectories, "*.txt")
                ' Substring(4) drops "Log_". Any .txt name, in any subfolder, that is not numeric
                ' after that throws, stops further deletions and makes the function return False.
                EnteroFichero = System.IO.Path.GetFileNameWithoutExtension(fichero).Substring(4)

                If EnteroFichero < fechabase Then
                    My.Computer.FileSystem.DeleteFile(fichero)
                End If

            Next
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try


    End Function

End Class
