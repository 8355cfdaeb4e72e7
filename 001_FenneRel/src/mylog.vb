Public Class mylog   ' Clase

    Private slogPath As String   ' Ruta de los mensajes
    Private stextOld As String = a.am.ctk()

    Sub New(ByVal sfilePath As String, ByVal fileName As String)
        If Not IO.Directory.Exists(sfilePath + a.am.ctl()) Then IO.Directory.CreateDirectory(sfilePath + a.am.ctl())
        slogPath = sfilePath + a.am.ctm() + Format(Now, a.am.ctn()) + a.am.csu() + fileName + a.am.cto()
    End Sub

    Public Overloads Sub appenText(ByVal stext As String)
        Try
            If Not myModVar.xmIpc.aaq = 1 Then Return

            If Not stextOld = stext Then
                stextOld = stext
                Try ' Si hay un error de permiso, etc ..
                    Dim ofileN As New IO.StreamWriter(slogPath, True)
                    stext = Format(Now, a.am.ctp()) + a.am.cqv() + stext ' Formateamos la línea
                    ofileN.WriteLine(stext)
                    ofileN.Close()
                Catch ex As Exception
                End Try
            End If

        Catch ex As Exception
            Return
        End Try
    End Sub

    Public Overloads Sub appenText(ByVal stext As String, ByVal sPar As String)
        Try
            ' 0 depuracion escasa
            ' 1 Depuración normal
            ' 2 Depuración avanzada
            If Not myModVar.xmIpc.aar = 1 Then Return

            If Not stextOld = stext Then
                stextOld = stext
                Try ' Si hay un error de permiso, etc ..
                    Dim ofileN As New IO.StreamWriter(slogPath, True)
                    stext = Format(Now, a.am.ctp()) + a.am.cqv() + stext ' Formateamos la línea
                    ofileN.WriteLine(stext)
                    ofileN.Close()
                Catch ex As Exception
                End Try
            End If

        Catch ex As Exception
            Return
        End Try
    End Sub

End Class
