Imports MySql.Data.MySqlClient
Imports ListadosFenneRel

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Helpers of the tests: rows of their own in bd_fennerel (MariaDB started by db/mariadb.sh on
''' 127.0.0.1:3316), all on one day no other row uses, and the program's own forms driven as a user
''' would drive them.
''' </summary>
Module Ayuda
    Public Const Cadena As String = "server=127.0.0.1;port=3316;database=bd_fennerel;uid=fennerel;pwd=fennerel"
    Public ReadOnly Dia As New Date(2001, 2, 3)

    Public Sub Sql(orden As String, ParamArray valores() As Object)
        Using cn As New MySqlConnection(Cadena)
            cn.Open()
            Using cmd As New MySqlCommand(orden, cn)
                For i = 0 To valores.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, valores(i))
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Sub Limpiar()
        Sql("DELETE FROM tsegundapesada WHERE nota1 = 'xunit'")
        For Each t In {"tproductos", "tclipro", "ttransportistas", "tconductores", "tmatriculas", "tdestinos", "torigenes", "tremolques"}
            Sql("DELETE FROM " & t & " WHERE codigo LIKE 'X%'")
        Next
    End Sub

    ''' <summary>A weighing of the test day, at the given hour, with the columns the filters read.</summary>
    Public Sub Pesada(hora As Integer, matricula As String, codprod As String, codcli As String, tipocli As Integer, neto As Double,
                      Optional codtrans As String = "", Optional ntiquet As Integer = 0, Optional txtlibre1 As String = "")
        Sql("INSERT INTO tsegundapesada (matricula, fecha1, fecha2, codprod, producto, codcli, cliente, tipocli, neto, codtrans, ntiquet, txtlibre1, nota1) " &
            "VALUES (@p0, @p1, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, 'xunit')",
            matricula, Dia.AddHours(hora), codprod, "prod " & codprod, codcli, "cli " & codcli, tipocli, neto, codtrans, ntiquet, txtlibre1)
    End Sub

    ''' <summary>Opens the program's main form (its default instance, as the program starts it) on the test day.</summary>
    Public Function AbrirListados() As frmListados
        Dim f = Global.ListadosFenneRel.My.MyProject.Forms.frmListados
        f.Show()
        Application.DoEvents()
        f.dtp_Ini.Value = Dia
        f.dtp_Final.Value = Dia.AddDays(1).AddSeconds(-1)
        Return f
    End Function

    Public Sub Cerrar(f As frmListados)
        f.Close()
        f.Dispose()
        Global.ListadosFenneRel.My.MyProject.Forms.frmPick2.Dispose()
        Limpiar()
    End Sub

    ''' <summary>Chooses a filter field as a click on the combo's item does: its text, then its index.</summary>
    Public Sub ElegirCampo(f As frmListados, clave As String)
        f.cbxTablas.Text = f.ObtenerTraduccion(clave)
        f.cbxTablas.SelectedIndex = f.cbxTablas.Item.IndexOf(f.cbxTablas.Text)
    End Sub

    ''' <summary>
    ''' Answers the frmPick2 dialog the next action opens: moves to the row whose first column holds
    ''' codigo and presses OK. Returns the rows the picker showed.
    ''' </summary>
    Public Function ElegirEnPicker(accion As Action, codigo As String) As List(Of String)
        Dim vistos As New List(Of String)
        Dim handler As EventHandler = Nothing
        handler = Sub(s, e)
                      Dim p = Global.ListadosFenneRel.My.MyProject.Forms.frmPick2
                      If Not p.Visible Then Return
                      RemoveHandler Application.Idle, handler
                      Dim bs = p.base.tablas(p.indexf).BindingSourceMy
                      For Each r As DataRowView In bs
                          vistos.Add(r(0).ToString())
                      Next
                      bs.Position = bs.Find(p.base.tablas(p.indexf).colunnas(0).nombre, codigo)
                      p.bok.PerformClick()
                  End Sub
        AddHandler Application.Idle, handler
        accion()
        RemoveHandler Application.Idle, handler
        Return vistos
    End Function

    Public Sub Filtro(f As frmListados, clave As String, codigo As String)
        ElegirEnPicker(Sub() ElegirCampo(f, clave), codigo)
        f.btnAddFilter.PerformClick()
    End Sub

    Public Function Filas(f As frmListados) As DataTable
        Return f.ReportViewer1.LocalReport.DataSources(0).Value
    End Function

    Public Function Columna(f As frmListados, nombre As String) As List(Of String)
        Return Filas(f).Rows.Cast(Of DataRow).Select(Function(r) r(nombre).ToString()).OrderBy(Function(x) x).ToList()
    End Function

    Public Function Parametro(f As frmListados, nombre As String) As String
        Return f.ReportViewer1.LocalReport.Parameters.Single(Function(p) p.Name = nombre).Values(0)
    End Function
End Module
