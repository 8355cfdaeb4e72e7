Public Class mylog   ' Clase

    Private slogPath As String   ' Ruta de los mensajes
    Private stextOld As String = a.ay.ctk()

    Sub New(ByVal sfilePath As String, ByVal fileName As String)
        If Not IO.Directory.Exists(sfilePath + a.ay.ctl()) Then IO.Directory.CreateDirectory(sfilePath + a.ay.ctl())
        slogPath = sfilePath + a.ay.ctm() + Format(Now, a.ay.ctn()) + a.ay.csu() + fileName + a.ay.cto()
    End Sub

    Public Overloads Sub appenText(ByVal stext As String)
        Try
            If Not myModVar.xmIpc.aaq = 1 Then Return

            If Not stextOld = stext Then
                stextOld = stext
                Try ' Si hay un error de permiso, etc ..
                    Dim ofileN As New IO.StreamWriter(slogPath, True)
                    stext = Format(Now, a.ay.ctp()) + a.ay.cqv() + stext ' Formateamos la línea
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
                    stext = Format(Now, a.ay.ctp()) + a.ay.cqv() + stext ' Formateamos la línea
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
