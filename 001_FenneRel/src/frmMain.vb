Public Class frmMain
    Public basculas As Object

    ''' <summary>
    ''' The program's one open database (the config file beside the program), shared as
    ''' Globales.dbsqlite; the start-up opens it with abrirBaseDatos.
    ''' </summary>
    Public dbEdicion As myDB
    ''' <summary>
    ''' The table picker of the record screens.
    ''' </summary>
    Public el As New frmPicker

    Public Sub abrirBaseDatos()
        dbEdicion = New myDB(cBD.cMySqlClientAssemblyName)
        Globales.dbsqlite = dbEdicion
        dbEdicion.loadAllBindings()
    End Sub

    ''' <summary>
    ''' Opens the record screen of a table: a new record, or the row picked in the table's list.
    ''' What the screen returns in lreg is saved by its code (column 0): an update when the code
    ''' exists, else an insert. Returns False when there is no screen for the table or nothing
    ''' was saved.
    ''' </summary>
    Public Function abrirFicha(tabla As Integer, Optional nuevo As Boolean = False) As Boolean
        Dim f As Object
        Select Case tabla
            Case 0 : f = New FichaUsuarios
            Case 1 : f = New FichaPesada
            Case 2 : f = New FichaProducto
            Case 4 : f = New FichaTransportista
            Case 5 : f = New FichaConductor
            Case 7 : f = New FichaEmpresa
            Case 9, 12 : f = New FichaLugar
            Case 10 : f = New FichaRemolque
            Case 13 : f = New frmEditRelations : f.base = dbEdicion
            Case 14 : f = New FichaContenedor
            Case 17 : f = New FichaVehiculoControlAcceso
            Case Else : Return False
        End Select
        Dim guardado As Boolean = False
        If Not nuevo Then
            el.base = dbEdicion
            el.indexf = tabla
            If el.ShowDialog() <> DialogResult.OK Then Return False
            f.dr = dbEdicion.tablas(tabla).BindingSourceMy.Current
        End If
        If f.ShowDialog() = DialogResult.OK Then
            guardado = dbEdicion.tablas(tabla).buttonSave(f.lreg, 0)
        End If
        f.Dispose()
        Return guardado
    End Function
End Class
