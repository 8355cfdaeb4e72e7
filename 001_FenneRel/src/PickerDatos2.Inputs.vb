' Stores the database and matricula from the caller; setting the matricula also sets the
' gross-weight field's icon and, outside edit mode, picks the working mode.
Imports System.ComponentModel
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Imports System.Net.Http


Partial Public Class PickerDatos2
    Inherits System.Windows.Forms.Form

    Private baseFicha As myDB
    Private numeroFicha As String
    ''' <summary>
    ''' Icon shown on the gross-weight field in edit mode.
    ''' </summary>
    Private iconoEdicion As String

    Public Sub setBase(sbase As myDB)
        Try
            db = sbase
        Catch ex As Exception
        End Try
    End Sub

    Public Sub setMatricula(smatricula As String)
        Try
            _Matricula = smatricula
            If _esEdicion Then
                lger_txtPesoBruto.IconAction = iconoEdicion
            Else
                lger_txtPesoBruto.IconAction = opcioneshet.imgBuscar

                ' Checked in order, so verCargarMalla wins over verCargadoManual; _funcionalidad
                ' is 0 when neither holds.
                If verCargarMalla() Then
                    _funcionalidad = 2
                ElseIf verCargadoManual() Then
                    _funcionalidad = 1
                Else
                    _funcionalidad = 0
                End If

            End If
        Catch ex As Exception
            ' Errors are logged, not raised, so the caller keeps whatever was set before the
            ' failure.
            Globales.log.addLogError(appdetails.hncpd, appdetails.apppref & ex.Message)
        End Try
    End Sub


End Class
