''' <summary>
''' The record screens as the main window opens them (abrirFicha, from the ebfichas menu): a record
''' made in its screen, then picked in the table picker and renamed there. Where the table keeps a
''' relation (groupid), the relation 9601 given to the record in between is kept by the edit.
''' Codes start with T5F and are deleted at the end.
''' </summary>
Public Class RecordTests

    ''' <summary>
    ''' Opens table t's screen (type name tipo) from the main window, new or on the row of codigo
    ''' picked in the table picker; rellenar types into it and presses its save button.
    ''' </summary>
    Private Shared Function Ficha(m As frmMain, t As Integer, tipo As String, codigo As String, rellenar As Action(Of Form)) As Boolean
        Dim guardado As Boolean
        Dim abrir As Action = Sub() guardado = m.abrirFicha(t, codigo Is Nothing)
        Dialogos.Atender(tipo,
            Sub()
                If codigo Is Nothing Then
                    abrir()
                Else
                    Dialogos.Atender("frmPicker", abrir,
                        Sub(p As frmPicker)
                            ' Its search box starts with a hidden text: the user types the code there.
                            p.etseek.Text = codigo
                            p.ebok.PerformClick()
                        End Sub)
                End If
            End Sub, rellenar)
        Return guardado
    End Function

    ''' <summary>
    ''' The record codigo of table t (tabla in the schema, key column clave) made with the name
    ''' "uno" and renamed "dos" through its screen; escribir types code and name and saves.
    ''' </summary>
    Private Shared Sub Probar(t As Integer, tipo As String, tabla As String, clave As String, codigo As String,
                              escribir As Action(Of Form, String), Optional relacion As Boolean = True)
        Dim donde = " FROM " & tabla & " WHERE " & clave & "='" & codigo & "'"
        ScaleTests.Sql("DELETE" & donde)
        ScaleTests.Sql("REPLACE INTO trelaciones (codigo, descripcion, relacion) VALUES (9601, 't5f', '{filtro}9}0}X')")
        Dim m As New frmMain With {.dbEdicion = DatabaseTests.Abrir()}
        Globales.dbsqlite = m.dbEdicion
        m.dbEdicion.loadAllBindings()
        Try
            Assert.True(Ficha(m, t, tipo, Nothing, Sub(f) escribir(f, "uno")))
            Assert.Equal("uno", ScaleTests.Valor("SELECT descripcion" & donde))
            If relacion Then ScaleTests.Sql("UPDATE " & tabla & " SET groupid=9601 WHERE " & clave & "='" & codigo & "'")
            Assert.True(Ficha(m, t, tipo, codigo, Sub(f) escribir(f, "dos")))
            Assert.Equal("dos", ScaleTests.Valor("SELECT descripcion" & donde))
            Assert.Equal(1L, CLng(ScaleTests.Valor("SELECT COUNT(*)" & donde)))
            If relacion Then Assert.Equal("9601", CStr(ScaleTests.Valor("SELECT groupid" & donde)))
        Finally
            ScaleTests.Sql("DELETE" & donde)
            ScaleTests.Sql("DELETE FROM trelaciones WHERE codigo=9601")
            m.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub AUserIsCreatedAndEdited()
        Probar(0, "FichaUsuarios", "tusuarios", "codigo", "T5FU",
            Sub(f As FichaUsuarios, n As String)
                f.tcode.Text = "T5FU" : f.tname.Text = n : f.cbNivel.SelectedIndex = 1
                f.GarreniaBotonOk.PerformClick()
            End Sub, False)
    End Sub

    <Fact>
    Public Sub AWeighingTypeIsCreatedEditedAndKeepsItsRelation()
        Probar(1, "FichaPesada", "ttipopesada", "codigo", "T5FT",
            Sub(f As FichaPesada, n As String)
                f.GarreniaTextBox1.Text = "T5FT" : f.GarreniaTextBox2.Text = n
                f.bguardar.PerformClick()
            End Sub)
    End Sub

    <Fact>
    Public Sub AProductIsCreatedEditedAndKeepsItsRelation()
        Probar(2, "FichaProducto", "tproductos", "codigo", "T5FP",
            Sub(f As FichaProducto, n As String)
                f.etcode2.Text = "T5FP" : f.etname.Text = n : f.etprice.Text = "2"
                f.bguardar.PerformClick()
            End Sub)
    End Sub

    <Fact>
    Public Sub ACarrierIsCreatedEditedAndKeepsItsRelation()
        Probar(4, "FichaTransportista", "ttransportistas", "codigo", "T5FC",
            Sub(f As FichaTransportista, n As String)
                f.tCodigo.Text = "T5FC" : f.tNombre.Text = n
                f.bok.PerformClick()
            End Sub)
    End Sub

    <Fact>
    Public Sub ACompanyIsCreatedEditedAndKeepsItsRelation()
        Probar(7, "FichaEmpresa", "tempresas", "id", "-9605",
            Sub(f As FichaEmpresa, n As String)
                f.etcode.Text = "-9605" : f.etname.Text = n
                f.bsave.PerformClick()
            End Sub)
    End Sub

    <Fact>
    Public Sub AnOriginAndADestinationAreCreatedEditedAndKeepTheirRelation()
        For Each t In {9, 12}
            Probar(t, "FichaLugar", If(t = 9, "torigenes", "tdestinos"), "codigo", "T5FL",
                Sub(f As FichaLugar, n As String)
                    f.etcode.Text = "T5FL" : f.etname.Text = n
                    f.bsave.PerformClick()
                End Sub)
        Next
    End Sub

    <Fact>
    Public Sub ATrailerIsCreatedAndEdited()
        Probar(10, "FichaRemolque", "tremolques", "codigo", "T5FR",
            Sub(f As FichaRemolque, n As String)
                f.etcode.Text = "T5FR" : f.etname.Text = n : f.ettara.Text = "1500"
                f.bguardar.PerformClick()
            End Sub, False)
    End Sub

    <Fact>
    Public Sub AContainerIsCreatedAndEdited()
        Probar(14, "FichaContenedor", "tcontenedores", "codigo", "T5FN",
            Sub(f As FichaContenedor, n As String)
                f.etcode.Text = "T5FN" : f.etname.Text = n : f.ettara.Text = "300"
                f.ebok.PerformClick()
            End Sub, False)
    End Sub

    <Fact>
    Public Sub AnAccessVehicleIsCreatedAndEdited()
        Probar(17, "FichaVehiculoControlAcceso", "taccesos", "matricula", "T5FV",
            Sub(f As FichaVehiculoControlAcceso, n As String)
                f.itmatricula.Text = "T5FV" : f.itdescripcion.Text = n
                f.MellazaBoton1.PerformClick()
            End Sub, False)
    End Sub

    ''' <summary>
    ''' The relations screen: a filter rule added to a new relation is shown again when the
    ''' relation is reopened.
    ''' </summary>
    <Fact>
    Public Sub ARelationMadeInItsScreenIsShownAgainWhenReopened()
        Dim reglas As Integer = -1
        Probar(13, "frmEditRelations", "trelaciones", "codigo", "9602",
            Sub(f As frmEditRelations, n As String)
                If n = "dos" Then reglas = f.lrelaciones.Items.Count
                f.TextBox1.Text = "9602" : f.TextBox2.Text = n
                If n = "uno" Then
                    f.cbtablas.SelectedIndex = 9 : f.cbcol.SelectedIndex = 0
                    f.cbvalues.Text = "T5F" : f.cbtipo.SelectedIndex = 1
                    PickerTests.Clic(f.badd)
                End If
                PickerTests.Clic(f.pbOk)
            End Sub, False)
        Assert.Equal(1, reglas)
    End Sub
End Class
