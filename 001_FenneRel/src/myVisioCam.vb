' Repeatedly downloads an image over HTTP on a background worker and keeps the latest frame for
' callers. The constructor reads one "url;user;password" line from a file, comStart begins the
' polling loop, comEnd sets a flag that the loop checks, and getBitmap returns the newest frame,
' or Nothing before the first success.
Imports System.IO
Imports System.Net

Public Class myVisioCam

    Private WithEvents visioCamEngine As New System.ComponentModel.BackgroundWorker

    Dim currentPath As String = ay.das()
    Dim isEndThread As Boolean = False


    Dim saveBitmap As Bitmap
    ''' <summary>
    ''' If the file can't be read, the error is swallowed and currentPath keeps its initial value.
    ''' </summary>
    Public Sub New(spath As String)

        Try
            Dim sr As StreamReader = New StreamReader(spath)
            currentPath = sr.ReadLine()
            sr.Close()
            isEndThread = False


        Catch ex As Exception

        End Try
    End Sub

    Public Sub comStart()
        With visioCamEngine
            .WorkerSupportsCancellation = True
            .WorkerReportsProgress = True
            .RunWorkerAsync()
        End With
    End Sub


    Public Sub comEnd()
        isEndThread = True
    End Sub


    Private Sub visioCamEngine_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles visioCamEngine.DoWork
        ' Successful downloads repeat with no delay, and only a failure pauses the loop. After
        ' comEnd, the current request finishes before the loop exits.
        Do While Not isEndThread
            Try
                Dim strArr() As String
                ' For "url;user;pw", index 0 is the address and indexes 1 and 2 are the
                ' credentials. A string with fewer parts throws and falls into the five-second
                ' retry.
                strArr = currentPath.Split(";")

                Dim request As HttpWebRequest = WebRequest.Create(strArr(0))
                request = CType(System.Net.WebRequest.Create(strArr(0)), System.Net.HttpWebRequest)

                request.Credentials = New System.Net.NetworkCredential(strArr(1), strArr(2))

                Using response As WebResponse = request.GetResponse()
                    Using dataStream As Stream = response.GetResponseStream()
                        Using srcBitmap As Bitmap = Bitmap.FromStream(dataStream)

                            ' The frame is copied so that it stays usable after the stream and the
                            ' source bitmap are disposed.
                            saveBitmap = New Bitmap(srcBitmap)
                        End Using
                    End Using
                End Using

            Catch ex As Exception
                Threading.Thread.Sleep(5000)

            End Try


        Loop

    End Sub

    ''' <summary>
    ''' Returns the shared instance rather than a copy, and the worker may replace it at any moment.
    ''' </summary>
    Public Function getBitmap() As Bitmap
        Return saveBitmap
    End Function


End Class
