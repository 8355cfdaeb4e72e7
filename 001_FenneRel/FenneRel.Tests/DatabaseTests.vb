''' <summary>
''' 001's database (myDB over bd_fennerel, config file dbSystem.dll and basedInfo.xml beside the
''' program) and the record screens that save into it. Each test inserts and deletes its own rows.
''' FENNEREL_DB_PORT points the config at another port than 3316 when set.
''' </summary>
Public Class DatabaseTests

    ''' <summary>
    ''' Opens myDB on a copy of the shipped config with the test port and, where asked, empty lines.
    ''' </summary>
    Friend Shared Function Abrir(Optional lineasVacias As Boolean = False) As myDB
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        Dim enc = System.Text.Encoding.GetEncoding(1252)
        Dim cfg As String = File.ReadAllText(Path.Combine(dir, cBD.cMySqlClientAssemblyName), enc)
        Dim puerto As String = Environment.GetEnvironmentVariable("FENNEREL_DB_PORT")
        If Not String.IsNullOrEmpty(puerto) Then cfg = cfg.Replace("port=3316", "port=" & puerto)
        If lineasVacias Then cfg = cfg.Replace(vbCrLf & "@", vbCrLf & vbCrLf & "@")
        File.WriteAllText(Path.Combine(dir, "dbTest.cfg"), cfg, enc)
        Return New myDB("dbTest.cfg")
    End Function

    <Fact>
    Public Sub ConfigWithEmptyLinesOpensEveryTableWithItsCaptions()
        Dim db As myDB = Abrir(True)
        Assert.Equal(20, db.tablas.Count)
        Assert.Equal("tprimerapesada", db.tablas(8).nombre)
        Assert.Equal("trelaciones", db.tablas(13).nombre)
        Assert.Equal(71, db.tablas(16).colunnas.Count)
        Assert.True(db.tablas(16).colunnas(0).autonumerica)
        Assert.Equal("relacion", db.tablas(13).colunnas(2).descriptivo)
        Assert.True(db.tablas(13).FillBindingSource())
    End Sub

    <Fact>
    Public Sub ButtonSaveInsertsANewCodeAndUpdatesAnExistingOne()
        Dim t As myDB.tabla = Abrir().tablas(9)
        Try
            Assert.True(t.buttonSave(New List(Of String) From {"T5BS", "uno", "c1", "0"}, 0))
            Assert.True(t.buttonSave(New List(Of String) From {"T5BS", "dos", "c2", "0"}, 0))
            t.FillBindingSource(0, "T5BS")
            Assert.Equal(1, t.BindingSourceMy.Count)
            Assert.Equal("dos", t.getCurrentValue("descripcion"))
        Finally
            t.setCommandDelete("T5BS", 0)
        End Try
    End Sub

    <Fact>
    Public Sub ARelationWrittenIsReadBackAndAppliesItsFilterAndPosition()
        Dim db As myDB = Abrir()
        Dim t As myDB.tabla = db.tablas(9)
        Try
            t.buttonSave(New List(Of String) From {"T5RA", "a", "", "0"}, 0)
            t.buttonSave(New List(Of String) From {"Z5RB", "b", "", "0"}, 0)
            db.loadAllBindings(9)
            db.relationNew()
            db.relationAddMovement(9, 0, "Z5RB")
            db.relationAddFilter(12, 1, "B")
            db.relationAddDato("x", "y")
            Dim escrita As String = db.relationGetAllMachineRelation()
            Dim humana As String() = db.relationGetAllHumanRelation()

            db.relationSetRelations(escrita, True)
            Assert.Equal(escrita, db.relationGetAllMachineRelation())
            Assert.Equal(humana, db.relationGetAllHumanRelation())
            Assert.Equal("Z5RB", t.getCurrentValue(0))

            db.relationSetRelations("{filter}9}0}T5R", True)
            Assert.Equal(1, t.BindingSourceMy.Count)
            Assert.Equal("T5RA", t.getCurrentValue(0))

            Dim fila As New DataTable()
            fila.Columns.Add("relacion")
            fila.Rows.Add(escrita)
            Assert.Equal({"x", "y"}, db.relationGetSaveDataFromRelations(fila.DefaultView(0), "relacion"))
        Finally
            t.FilterBindingSourceRemove()
            t.setCommandDelete("T5RA", 0)
            t.setCommandDelete("Z5RB", 0)
        End Try
    End Sub

    <Fact>
    Public Sub ADriverEditedKeepsItsRelation()
        Dim db As myDB = Abrir()
        Globales.dbsqlite = db
        Dim rel As myDB.tabla = db.tablas(13)
        Dim cond As myDB.tabla = db.tablas(5)
        Try
            Assert.True(rel.buttonSave(New List(Of String) From {"9501", "rel", "{filtro}9}0}X"}, 0))
            Dim nuevo As New List(Of String) From {"C5T", "Ana", "", "", "", "", "", "", "", "", "", "", "", "", "", "9501"}
            Assert.True(cond.buttonSave(nuevo, 0))
            db.loadAllBindings({5, 13})
            cond.FillBindingSource(0, "C5T")

            Using f As New FichaConductor()
                f.dr = cond.BindingSourceMy.Current
                f.Show()
                Assert.Equal(db.relationGetAllHumanRelationOnlyOneString(), f.lrelations.Text)
                Assert.NotEqual("Ninguna Relación", f.lrelations.Text)
                f.GarreniaTextBoxNombre.Text = "Ana Edit"
                f.GarreniaBotonOk.PerformClick()
                Assert.Equal(DialogResult.OK, f.DialogResult)
                Assert.True(cond.buttonSave(f.lreg, 0))
            End Using
            cond.FillBindingSource(0, "C5T")
            Assert.Equal(1, cond.BindingSourceMy.Count)
            Assert.Equal("Ana Edit", cond.getCurrentValue("descripcion"))
            Assert.Equal("9501", cond.getCurrentValue("groupid"))
        Finally
            cond.setCommandDelete("C5T", 0)
            rel.setCommandDelete("9501", 0)
        End Try
    End Sub
End Class
