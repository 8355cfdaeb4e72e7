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
    Friend Shared Function Ficha(m As frmMain, t As Integer, tipo As String, codigo As String, rellenar As Action(Of Form)) As Boolean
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
    ''' "uno" and renamed "dos" through its screen; escribir types code and name and saves (by
    ''' default as Rellenar types them).
    ''' </summary>
    Private Shared Sub Probar(t As Integer, tipo As String, tabla As String, clave As String, codigo As String,
                              Optional relacion As Boolean = True, Optional escribir As Action(Of Form, String) = Nothing)
        If escribir Is Nothing Then escribir = Rellenar(t, codigo)
        Dim donde = " FROM " & tabla & " WHERE " & clave & "='" & codigo & "'"
        ScaleTests.Sql("DELETE" & donde)
        ScaleTests.Sql("REPLACE INTO trelaciones (codigo, descripcion, relacion) VALUES (9601, 't5f', '{filtro}9}0}X')")
        Dim m As New frmMain With {.dbEdicion = DatabaseTests.Abrir(), .basculas = New myScaleNodeBA()}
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

    ''' <summary>
    ''' What a user types into table t's screen for the record codigo: its code and the name
    ''' given, then the save button.
    ''' </summary>
    Friend Shared Function Rellenar(t As Integer, codigo As String) As Action(Of Form, String)
        Select Case t
            Case 0
                Return Sub(f As FichaUsuarios, n As String)
                           f.tcode.Text = codigo : f.tname.Text = n : f.cbNivel.SelectedIndex = 1
                           f.GarreniaBotonOk.PerformClick()
                       End Sub
            Case 1
                Return Sub(f As FichaPesada, n As String)
                           f.GarreniaTextBox1.Text = codigo : f.GarreniaTextBox2.Text = n
                           f.bguardar.PerformClick()
                       End Sub
            Case 2
                Return Sub(f As FichaProducto, n As String)
                           f.etcode2.Text = codigo : f.etname.Text = n : f.etprice.Text = "2"
                           f.bguardar.PerformClick()
                       End Sub
            Case 4
                Return Sub(f As FichaTransportista, n As String)
                           f.tCodigo.Text = codigo : f.tNombre.Text = n
                           f.bok.PerformClick()
                       End Sub
            Case 5
                Return Sub(f As FichaConductor, n As String)
                           f.GarreniaTextBoxCodigo.Text = codigo : f.GarreniaTextBoxNombre.Text = n
                           f.GarreniaBotonOk.PerformClick()
                       End Sub
            Case 7
                Return Sub(f As FichaEmpresa, n As String)
                           f.etcode.Text = codigo : f.etname.Text = n
                           f.bsave.PerformClick()
                       End Sub
            Case 9, 12
                Return Sub(f As FichaLugar, n As String)
                           f.etcode.Text = codigo : f.etname.Text = n
                           f.bsave.PerformClick()
                       End Sub
            Case 10
                Return Sub(f As FichaRemolque, n As String)
                           f.etcode.Text = codigo : f.etname.Text = n : f.ettara.Text = "1500"
                           f.bguardar.PerformClick()
                       End Sub
            Case 13
                Return Sub(f As frmEditRelations, n As String)
                           f.TextBox1.Text = codigo : f.TextBox2.Text = n
                           PickerTests.Clic(f.pbOk)
                       End Sub
            Case 14
                Return Sub(f As FichaContenedor, n As String)
                           f.etcode.Text = codigo : f.etname.Text = n : f.ettara.Text = "300"
                           f.ebok.PerformClick()
                       End Sub
            Case Else
                Return Sub(f As FichaVehiculoControlAcceso, n As String)
                           f.itmatricula.Text = codigo : f.itdescripcion.Text = n
                           f.MellazaBoton1.PerformClick()
                       End Sub
        End Select
    End Function

    <Fact>
    Public Sub AUserIsCreatedAndEdited()
        Probar(0, "FichaUsuarios", "tusuarios", "codigo", "T5FU", False)
    End Sub

    <Fact>
    Public Sub AWeighingTypeIsCreatedEditedAndKeepsItsRelation()
        Probar(1, "FichaPesada", "ttipopesada", "codigo", "T5FT")
    End Sub

    <Fact>
    Public Sub AProductIsCreatedEditedAndKeepsItsRelation()
        Probar(2, "FichaProducto", "tproductos", "codigo", "T5FP")
    End Sub

    <Fact>
    Public Sub ACarrierIsCreatedEditedAndKeepsItsRelation()
        Probar(4, "FichaTransportista", "ttransportistas", "codigo", "T5FC")
    End Sub

    <Fact>
    Public Sub ACompanyIsCreatedEditedAndKeepsItsRelation()
        Probar(7, "FichaEmpresa", "tempresas", "id", "-9605")
    End Sub

    <Fact>
    Public Sub AnOriginAndADestinationAreCreatedEditedAndKeepTheirRelation()
        For Each t In {9, 12}
            Probar(t, "FichaLugar", If(t = 9, "torigenes", "tdestinos"), "codigo", "T5FL")
        Next
    End Sub

    <Fact>
    Public Sub ATrailerIsCreatedAndEdited()
        Probar(10, "FichaRemolque", "tremolques", "codigo", "T5FR", False)
    End Sub

    <Fact>
    Public Sub AContainerIsCreatedAndEdited()
        Probar(14, "FichaContenedor", "tcontenedores", "codigo", "T5FN", False)
    End Sub

    ''' <summary>
    ''' A stored container whose info is null (a nullable column) opens with all its other values,
    ''' so renaming it keeps its tare and volume.
    ''' </summary>
    <Fact>
    Public Sub AContainerWithANullInfoKeepsItsOtherValuesWhenEdited()
        Dim donde = " FROM tcontenedores WHERE codigo='T5FN0'"
        ScaleTests.Sql("REPLACE INTO tcontenedores (codigo, descripcion, info, tara, m3) VALUES ('T5FN0', 'uno', NULL, 300, '7')")
        Dim m As New frmMain With {.dbEdicion = DatabaseTests.Abrir(), .basculas = New myScaleNodeBA()}
        Globales.dbsqlite = m.dbEdicion
        m.dbEdicion.loadAllBindings()
        Try
            Assert.True(Ficha(m, 14, "FichaContenedor", "T5FN0",
                Sub(f As FichaContenedor)
                    f.etname.Text = "dos"
                    f.ebok.PerformClick()
                End Sub))
            Assert.Equal(300.0, CDbl(ScaleTests.Valor("SELECT tara" & donde)))
            Assert.Equal("7", ScaleTests.Valor("SELECT m3" & donde))
        Finally
            ScaleTests.Sql("DELETE" & donde)
            m.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub AnAccessVehicleIsCreatedAndEdited()
        Probar(17, "FichaVehiculoControlAcceso", "taccesos", "matricula", "T5FV", False)
    End Sub

    ''' <summary>
    ''' The relations screen: a filter rule added to a new relation is shown again when the
    ''' relation is reopened.
    ''' </summary>
    <Fact>
    Public Sub ARelationMadeInItsScreenIsShownAgainWhenReopened()
        Dim reglas As Integer = -1
        Probar(13, "frmEditRelations", "trelaciones", "codigo", "9602", False,
            Sub(f As frmEditRelations, n As String)
                If n = "dos" Then reglas = f.lrelaciones.Items.Count
                f.TextBox1.Text = "9602" : f.TextBox2.Text = n
                If n = "uno" Then
                    f.cbtablas.SelectedIndex = 9 : f.cbcol.SelectedIndex = 0
                    f.cbvalues.Text = "T5F" : f.cbtipo.SelectedIndex = 1
                    PickerTests.Clic(f.badd)
                End If
                PickerTests.Clic(f.pbOk)
            End Sub)
        Assert.Equal(1, reglas)
    End Sub
End Class
