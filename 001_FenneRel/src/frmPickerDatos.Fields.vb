' Lets the user look through the tables behind a set of record fields, pick a current row for each
' field, and then accept or cancel the dialog. On load, cmLoadLabels fills two parallel label
' lists. cmLoadTextBoxs then uses the Globales.matchRefrech flags to choose which tables to show
' and writes each table's current code and name into a slot. cmLoadSetLabels highlights the slot
' for tablaGrid and binds the grid to that table through cmLoadGrid and cmSetGridHeaders. The
' three parallel lists and tablaGrid are the shared state that the row update, the text filter and
' the grid loader all read. Accepting runs a lot range check and an expiry check before
' DialogResult is set to OK, and most methods swallow their failures in empty Catch blocks.
Partial Public Class frmPickerDatos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Caption labels. Entry i pairs with etiquetasValor(i) and tablasCampos(i).
    ''' </summary>
    Private etiquetasCampo As New List(Of Label)
    ''' <summary>
    ''' Value labels. etiquetasValor(i) shows the code and name of the current row of table
    ''' tablasCampos(i), joined by Literales.guion. It must keep the same count and order as
    ''' etiquetasCampo, because every loop indexes both lists with the same i.
    ''' </summary>
    Private etiquetasValor As New List(Of Label)
    ''' <summary>
    ''' Indices into baseDatos.tablas for the fields on screen, in display order. It is rebuilt on
    ''' each cmLoadTextBoxs call and holds at most eleven entries, none repeated.
    ''' </summary>
    Private tablasCampos As New List(Of Integer)
    ''' <summary>
    ''' Index into baseDatos.tablas of the table bound to dgDatosEsp. cmLoadGrid, the text filter
    ''' and cmUpdateSelectedValue all act on this index. It starts at 0, and Load changes it only
    ''' when at least one field is shown.
    ''' </summary>
    Private tablaGrid As Integer
    ''' <summary>
    ''' The base given by setBase, else the main window's.
    ''' </summary>
    Private ReadOnly Property baseDatos As myDB
        Get
            ' The two-argument If returns cBase unless it is Nothing. It is evaluated on each
            ' access, so every table lookup in the form follows whichever base is set at that
            ' moment.
            Return If(cBase, ndb)
        End Get
    End Property
    ''' <summary>
    ''' Relation code chosen in cbx_MouseClick. It keeps its default of 0 until a relation is picked
    ''' with OK.
    ''' </summary>
    Private relacionElegida As Integer

    ''' <summary>
    ''' The order of the calls below matters. The label lists must exist before cmLoadTextBoxs
    ''' writes to them, and tablasCampos must be filled before tablaGrid and cmLoadSetLabels use it.
    ''' </summary>
    Private Sub frmPickerDatos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' All steps share one Try, so a failure in any step silently skips the rest. The first
        ' field shown is the one chosen in the grid.
        Try
            ' esReescritura decides which one of Label7 and cbxUserRecupera is shown.
            Label7.Visible = esReescritura
            cbxUserRecupera.Visible = Not esReescritura
            ' btnProdDefault is moved onto btnEdicionProd's position, and the next two lines show
            ' exactly one of the pair. The two buttons therefore trade places in the same spot
            ' according to esEdicion.
            btnProdDefault.Location = btnEdicionProd.Location
            btnProdDefault.Visible = Not esEdicion
            btnEdicionProd.Visible = esEdicion
            cmLoadLabels()
            cmLoadTextBoxs()
            ' The Count guard avoids an index error when no flag is set. In that case tablaGrid
            ' keeps its earlier value.
            If tablasCampos.Count > 0 Then tablaGrid = tablasCampos(0)
            cmLoadSetLabels()
            ' This assignment comes last, so an exception in any step above leaves EsHomologada
            ' unchanged.
            EsHomologada = My.Forms.frmMain.basculas.getIsMenHomo

        Catch ex As Exception
        End Try
    End Sub
#Region "Propiedades"


    ''' <summary>
    ''' Lets the user choose a relation from a picker dialog over table 13 of dbEdicion, then
    ''' applies it and shows it in the tooltip of cbxRelaciones.
    ''' </summary>
    Private Sub cbx_MouseClick(sender As Object, e As EventArgs)
        Try

            ' Works on the relations table (index 13) of dbEdicion, not on baseDatos.
            Dim odp As New frmPicker

            odp.base = My.Forms.frmMain.dbEdicion
            odp.ltitulo.Text = MIMFenneRel.zy.pElijaRelacionAEstablecer
            odp.indexf = 13
            ' Once the dialog returns OK, the chosen row is read as Current of table 13's binding
            ' source.
            If odp.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' relacionElegida keeps the code of the chosen relation. That row's relations are then applied
                ' to dbEdicion and listed in the tooltip. Cancel leaves relacionElegida and the relations
                ' unchanged.
                relacionElegida = CInt(My.Forms.frmMain.dbEdicion.tablas(13).BindingSourceMy.Current(cBD.tS_CODIGO))
                ' This runs after relacionElegida is stored. If CInt throws on a code that is not
                ' numeric, the relations are not applied and the tooltip is not updated.
                My.Forms.frmMain.dbEdicion.relationSetRelations(My.Forms.frmMain.dbEdicion.tablas(13).BindingSourceMy.Current(cBD.cRelationKey), False)
                ' The tooltip text is read after relationSetRelations has run, so it describes the
                ' relations just applied.
                ToolTip1.SetToolTip(cbxRelaciones, My.Forms.frmMain.dbEdicion.relationGetAllHumanRelationOnlyOneString)



            End If
            odp = Nothing
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Setting DialogResult on a modal form closes it and returns Cancel to the caller of
    ''' ShowDialog. Nothing is written back here.
    ''' </summary>
    Private Sub btnCancelar_Click(sender As Object, e As EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

#End Region

    ''' <summary>
    ''' Fills the two label lists in screen order, so lblCabN and lblValCabN share slot N−1.
    ''' Clearing first stops a repeated call from doubling the lists, which would break the pairing
    ''' with tablasCampos.
    ''' </summary>
    Private Sub cmLoadLabels()
        Try
            With etiquetasCampo
                .Clear()
                .Add(lblCab1)
                .Add(lblCab2)
                .Add(lblCab3)
                .Add(lblCab4)
                .Add(lblCab5)
                .Add(lblCab6)
                .Add(lblCab7)
                .Add(lblCab8)
                .Add(lblCab9)
                .Add(lblCab10)
                .Add(lblCab11)
            End With

            With etiquetasValor
                .Clear()
                .Add(lblValCab1)
                .Add(lblValCab2)
                .Add(lblValCab3)
                .Add(lblValCab4)
                .Add(lblValCab5)
                .Add(lblValCab6)
                .Add(lblValCab7)
                .Add(lblValCab8)
                .Add(lblValCab9)
                .Add(lblValCab10)
                .Add(lblValCab11)
            End With
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds the field list from the matchRefrech flags and fills each shown slot. It has no Try
    ''' of its own, so an exception, for example from getCurrentValue, reaches the caller. In Load
    ''' that skips cmLoadSetLabels and every later step.
    ''' </summary>
    Private Sub cmLoadTextBoxs()
        ' The order of the Add calls sets the order on screen. Example: with only abd and abf set,
        ' tablasCampos is {1, 2}, so slot 0 shows the weighing type and slot 1 the product. Each flag adds
        ' a different table index, so no index repeats.
        tablasCampos.Clear()
        With Globales.matchRefrech
            If .Table_RowEmpresa Then tablasCampos.Add(7)
            If .Table_RowTipoPesada Then tablasCampos.Add(1)
            If .Table_RowCliPro Then tablasCampos.Add(3)
            If .Table_RowProducto Then tablasCampos.Add(2)
            If .Table_RowTransportista Then tablasCampos.Add(4)
            If .Table_RowConductor Then tablasCampos.Add(5)
            If .Table_RowOrigen Then tablasCampos.Add(9)
            If .Table_RowDestino Then tablasCampos.Add(12)
            If .Table_RowTextoLibre Then tablasCampos.Add(15)
            If .Table_RowRemolque Then tablasCampos.Add(10)
            If .Table_RowContenedor Then tablasCampos.Add(14)
        End With

        ' Slot i of etiquetasCampo and etiquetasValor shows the field at tablasCampos(i). The Tag carries the table index so
        ' other methods can find the slot for tablaGrid. There are eleven flags and eleven label slots,
        ' which keeps i in range. Slots past tablasCampos.Count are not touched here and keep their earlier
        ' visibility.
        For i As Integer = 0 To tablasCampos.Count - 1
            etiquetasCampo(i).Visible = True
            etiquetasCampo(i).Tag = tablasCampos(i)
            ' There is one case for each index the flags above can add, so every shown caption
            ' gets its text from MIMFenneRel.zy followed by " : ".
            Select Case tablasCampos(i)
                Case 7
                    etiquetasCampo(i).Text = MIMFenneRel.zy.pEmpresa & " : "
                Case 1
                    etiquetasCampo(i).Text = MIMFenneRel.zy.pTipoPesada & " : "
                Case 3
                    etiquetasCampo(i).Text = MIMFenneRel.zy.pProveedoresClientes & " : "
                Case 2
                    etiquetasCampo(i).Text = MIMFenneRel.zy.pProducto + " : "
                Case 4
                    etiquetasCampo(i).Text = MIMFenneRel.zy.pTransportista & " : "
                Case 5
                    etiquetasCampo(i).Text = MIMFenneRel.zy.pConductor & " : "
                Case 9
                    etiquetasCampo(i).Text = MIMFenneRel.zy.pOrigen & " : "
                Case 12
                    etiquetasCampo(i).Text = MIMFenneRel.zy.pDestino & " : "
                Case 15
                    etiquetasCampo(i).Text = MIMFenneRel.zy.pLibres & " : "
                Case 10
                    etiquetasCampo(i).Text = MIMFenneRel.zy.pRemolque & " : "
                Case 14
                    etiquetasCampo(i).Text = MIMFenneRel.zy.pContenedor & " : "
            End Select

            etiquetasValor(i).Visible = True
            etiquetasValor(i).Tag = tablasCampos(i)
            ' Example: if table 2's current row has code 12 and name Wheat, the slot shows 12 and
            ' Wheat joined by Literales.guion. The text comes from the table's current row at load
            ' time, not from the grid.
            etiquetasValor(i).Text = baseDatos.tablas(tablasCampos(i)).getCurrentValue(0) + MIMFenneRel.Literales.guion + baseDatos.tablas(tablasCampos(i)).getCurrentValue(1)
        Next

    End Sub


    ''' <summary>
    ''' Called from Load after tablaGrid is set. Each table index appears only once in the tags, so
    ''' cmLoadGrid runs at most once per call.
    ''' </summary>
    Private Sub cmLoadSetLabels()
        Try


            ' Only visible slots are compared, so slots with no field cannot match. The slot whose
            ' Tag equals tablaGrid is highlighted in the grid colour and the grid is reloaded for it. If
            ' no slot matches, the grid keeps its previous source.
            For i = 0 To etiquetasCampo.Count - 1
                If etiquetasCampo(i).Visible Then
                    If etiquetasCampo(i).Tag = tablaGrid Then
                        ' The chosen slot reuses the grid's background colour so that it reads as
                        ' linked to the grid. Every other visible slot goes back to the form
                        ' colour, which also clears an earlier highlight.
                        etiquetasCampo(i).BackColor = dgDatosEsp.BackgroundColor
                        etiquetasValor(i).BackColor = dgDatosEsp.BackgroundColor
                        cmLoadGrid()
                    Else
                        etiquetasCampo(i).BackColor = Me.BackColor
                        etiquetasValor(i).BackColor = Me.BackColor
                    End If
                End If
            Next

        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Binds dgDatosEsp to the binding source of tablaGrid's table, names its columns and prepares
    ''' the search column list. Any exception ends the method early and leaves later steps undone.
    ''' </summary>
    Private Sub cmLoadGrid()
        Try


            ' Clearing DataSource first makes the grid drop the previous table's columns before
            ' the new binding. The column indices used in cmSetGridHeaders then refer to the new
            ' table.
            dgDatosEsp.DataSource = Nothing
            dgDatosEsp.DataSource = baseDatos.tablas(tablaGrid).bindingsourceMy
            ' Headers are renamed before the combo is filled, so the combo lists the display names
            ' and not the raw column names.
            cmSetGridHeaders(tablaGrid)
            ' The combo is rebuilt from the header texts, so item i names grid column i.
            ' txtFilter_TextChanged1 passes the combo's SelectedIndex as that column index.
            cbxCamposABuscar.Items.Clear()
            For i = 0 To dgDatosEsp.Columns.Count - 1
                cbxCamposABuscar.Items.Add(dgDatosEsp.Columns(i).HeaderText)
            Next
            ' indiceDefecto selects the default search column. A value outside the item range
            ' throws, the exception is swallowed, and ArreglarElGrid is skipped.
            cbxCamposABuscar.SelectedIndex = baseDatos.tablas(tablaGrid).indiceDefecto
            ' Runs last, once the binding, headers and search list are in place.
            baseDatos.tablas(tablaGrid).ArreglarElGrid(dgDatosEsp, True)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Renames grid columns by position for table index c and sets btnBuscaUser's caption.
    ''' Positions are fixed per table. If a table has fewer columns than its case names, the first
    ''' missing index throws, and the rest of that case's headers and captions keep their earlier
    ''' text.
    ''' </summary>
    Private Sub cmSetGridHeaders(c As Integer)
        Try

            ' Each case lists headers in the column order of that table's binding source. Adding
            ' or reordering a column in a table means changing the indices in its case.
            Select Case c
                Case 0
                    btnBuscaUser.Text = MIMFenneRel.zy.pUsuarios
                    dgDatosEsp.Columns(0).HeaderText = MIMFenneRel.zy.pCodigo
                    dgDatosEsp.Columns(1).HeaderText = MIMFenneRel.zy.pNombre
                    dgDatosEsp.Columns(2).HeaderText = MIMFenneRel.zy.pPassword
                    dgDatosEsp.Columns(3).HeaderText = MIMFenneRel.zy.pNivel
                    dgDatosEsp.Columns(4).HeaderText = MIMFenneRel.zy.pOculto

                Case 1
                    btnBuscaUser.Text = MIMFenneRel.zy.pTipoPesada

                    dgDatosEsp.Columns(0).HeaderText = MIMFenneRel.Literales.codigoNumerico
                    dgDatosEsp.Columns(1).HeaderText = MIMFenneRel.zy.pTipo
                    dgDatosEsp.Columns(2).HeaderText = MIMFenneRel.Literales.Relacion
                Case 2
                    btnBuscaUser.Text = MIMFenneRel.zy.pProductos
                    dgDatosEsp.Columns(0).HeaderText = MIMFenneRel.zy.pCodigo
                    dgDatosEsp.Columns(1).HeaderText = MIMFenneRel.zy.pNombre
                    dgDatosEsp.Columns(2).HeaderText = MIMFenneRel.zy.pFamilia
                    dgDatosEsp.Columns(3).HeaderText = MIMFenneRel.zy.pTexto & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.Texto1
                    dgDatosEsp.Columns(4).HeaderText = MIMFenneRel.zy.pTexto & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.Texto2
                    dgDatosEsp.Columns(5).HeaderText = MIMFenneRel.zy.pTexto & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.TextoAvg
                    dgDatosEsp.Columns(6).HeaderText = MIMFenneRel.zy.pTexto & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.Texto3
                    dgDatosEsp.Columns(7).HeaderText = MIMFenneRel.zy.pTexto & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.Texto4
                    dgDatosEsp.Columns(8).HeaderText = MIMFenneRel.zy.pTexto & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.Texto5
                    dgDatosEsp.Columns(9).HeaderText = MIMFenneRel.zy.pTexto & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.Texto6
                    dgDatosEsp.Columns(10).HeaderText = MIMFenneRel.zy.pTexto & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.Texto7
                    dgDatosEsp.Columns(11).HeaderText = MIMFenneRel.zy.pTexto & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.Texto8
                    dgDatosEsp.Columns(12).HeaderText = MIMFenneRel.zy.pTexto & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.Texto9
                    dgDatosEsp.Columns(13).HeaderText = MIMFenneRel.zy.pCodExterno
                    dgDatosEsp.Columns(14).HeaderText = MIMFenneRel.zy.pCodInterno
                    dgDatosEsp.Columns(15).HeaderText = MIMFenneRel.Literales.codigoNumerico
                    dgDatosEsp.Columns(16).HeaderText = MIMFenneRel.Literales.Relacion

                Case 3
                    btnBuscaUser.Text = MIMFenneRel.zy.pProveedores & MIMFenneRel.Literales.barra & MIMFenneRel.zy.pClientes
                    dgDatosEsp.Columns(0).HeaderText = MIMFenneRel.zy.pCodigo
                    dgDatosEsp.Columns(1).HeaderText = MIMFenneRel.zy.pNombre
                    dgDatosEsp.Columns(2).HeaderText = MIMFenneRel.zy.pNif
                    dgDatosEsp.Columns(3).HeaderText = MIMFenneRel.zy.pDireccion
                    dgDatosEsp.Columns(4).HeaderText = MIMFenneRel.zy.pCp
                    dgDatosEsp.Columns(5).HeaderText = MIMFenneRel.zy.pPoblacion
                    dgDatosEsp.Columns(6).HeaderText = MIMFenneRel.zy.pTelefono & MIMFenneRel.Literales.barra & MIMFenneRel.Literales.TLF1
                    dgDatosEsp.Columns(7).HeaderText = MIMFenneRel.zy.pTelefono & MIMFenneRel.Literales.barra & MIMFenneRel.Literales.TLF2
                    dgDatosEsp.Columns(8).HeaderText = MIMFenneRel.zy.pEmail
                    dgDatosEsp.Columns(9).HeaderText = MIMFenneRel.zy.pNCuentaBancaria

                    dgDatosEsp.Columns(10).HeaderText = MIMFenneRel.zy.pTipo
                    dgDatosEsp.Columns(11).HeaderText = MIMFenneRel.zy.pTexto & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.Texto2
                    dgDatosEsp.Columns(12).HeaderText = MIMFenneRel.zy.pTexto & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.TextoAvg
                    dgDatosEsp.Columns(13).HeaderText = MIMFenneRel.zy.pTexto & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.Texto3
                    dgDatosEsp.Columns(14).HeaderText = MIMFenneRel.zy.pTexto & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.Texto4
                    dgDatosEsp.Columns(15).HeaderText = MIMFenneRel.zy.pTexto & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.Texto5
                    dgDatosEsp.Columns(16).HeaderText = MIMFenneRel.Literales.Relacion
                Case 4
                    btnBuscaUser.Text = MIMFenneRel.zy.pTransportistas
                    dgDatosEsp.Columns(0).HeaderText = MIMFenneRel.zy.pCodigo
                    dgDatosEsp.Columns(1).HeaderText = MIMFenneRel.zy.pNombre
                    dgDatosEsp.Columns(2).HeaderText = MIMFenneRel.zy.pNif
                    dgDatosEsp.Columns(3).HeaderText = MIMFenneRel.zy.pDireccion
                    dgDatosEsp.Columns(4).HeaderText = MIMFenneRel.zy.pCp
                    dgDatosEsp.Columns(5).HeaderText = MIMFenneRel.zy.pPoblacion

                    dgDatosEsp.Columns(6).HeaderText = MIMFenneRel.zy.pTelefono & MIMFenneRel.Literales.barra & MIMFenneRel.Literales.TLF1
                    dgDatosEsp.Columns(7).HeaderText = MIMFenneRel.zy.pTelefono & MIMFenneRel.Literales.barra & MIMFenneRel.Literales.TLF2
                    dgDatosEsp.Columns(8).HeaderText = MIMFenneRel.zy.pEmail

                    dgDatosEsp.Columns(9).HeaderText = MIMFenneRel.zy.pTexto & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.Texto1
                    dgDatosEsp.Columns(10).HeaderText = MIMFenneRel.zy.pTexto & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.Texto2
                    dgDatosEsp.Columns(11).HeaderText = MIMFenneRel.zy.pTexto & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.TextoAvg
                    dgDatosEsp.Columns(12).HeaderText = MIMFenneRel.zy.pTexto & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.Texto3
                    dgDatosEsp.Columns(13).HeaderText = MIMFenneRel.zy.pTexto & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.Texto4
                    dgDatosEsp.Columns(14).HeaderText = MIMFenneRel.Literales.Relacion
                Case 5
                    btnBuscaUser.Text = MIMFenneRel.zy.pConductores
                    dgDatosEsp.Columns(0).HeaderText = MIMFenneRel.zy.pCodigo
                    dgDatosEsp.Columns(1).HeaderText = MIMFenneRel.zy.pNombre
                    dgDatosEsp.Columns(2).HeaderText = MIMFenneRel.zy.pNif
                    dgDatosEsp.Columns(3).HeaderText = MIMFenneRel.zy.pDireccion
                    dgDatosEsp.Columns(4).HeaderText = MIMFenneRel.zy.pCp
                    dgDatosEsp.Columns(5).HeaderText = MIMFenneRel.zy.pPoblacion

                    dgDatosEsp.Columns(6).HeaderText = MIMFenneRel.zy.pTelefono & MIMFenneRel.Literales.barra & MIMFenneRel.Literales.TLF1
                    dgDatosEsp.Columns(7).HeaderText = MIMFenneRel.zy.pTelefono & MIMFenneRel.Literales.barra & MIMFenneRel.Literales.TLF2
                    dgDatosEsp.Columns(8).HeaderText = MIMFenneRel.zy.pEmail

                    dgDatosEsp.Columns(9).HeaderText = MIMFenneRel.zy.pGrupo
                    dgDatosEsp.Columns(10).HeaderText = MIMFenneRel.zy.pTexto & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.Texto1
                    dgDatosEsp.Columns(11).HeaderText = MIMFenneRel.zy.pTexto & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.Texto2
                    dgDatosEsp.Columns(12).HeaderText = MIMFenneRel.zy.pTexto & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.TextoAvg
                    dgDatosEsp.Columns(13).HeaderText = MIMFenneRel.zy.pTexto & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.Texto3
                    dgDatosEsp.Columns(14).HeaderText = MIMFenneRel.zy.pTexto & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.Texto4
                    dgDatosEsp.Columns(15).HeaderText = MIMFenneRel.Literales.Relacion

                Case 6
                    ' Besides the grid, this case also relabels Label10, Label30 and
                    ' chbBlockMatri, which btnEdicionProd's expiry check uses.
                    btnBuscaUser.Text = MIMFenneRel.zy.pMatriculas

                    dgDatosEsp.Columns(0).HeaderText = MIMFenneRel.Literales.codigoNumerico
                    dgDatosEsp.Columns(1).HeaderText = MIMFenneRel.zy.pMatricula
                    dgDatosEsp.Columns(2).HeaderText = MIMFenneRel.zy.pTarjeta
                    dgDatosEsp.Columns(3).HeaderText = MIMFenneRel.zy.pControlTara
                    dgDatosEsp.Columns(4).HeaderText = MIMFenneRel.zy.pTara

                    dgDatosEsp.Columns(5).HeaderText = MIMFenneRel.zy.pTextoLibre & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.Texto2
                    dgDatosEsp.Columns(6).HeaderText = MIMFenneRel.zy.pTextoLibre & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.TextoAvg
                    dgDatosEsp.Columns(7).HeaderText = MIMFenneRel.zy.pModoPesaje

                    dgDatosEsp.Columns(8).HeaderText = MIMFenneRel.zy.pPesoMaxAut
                    dgDatosEsp.Columns(9).HeaderText = MIMFenneRel.zy.pTipo
                    dgDatosEsp.Columns(10).HeaderText = MIMFenneRel.zy.pCodProd
                    dgDatosEsp.Columns(11).HeaderText = MIMFenneRel.zy.pCodCli
                    dgDatosEsp.Columns(12).HeaderText = MIMFenneRel.zy.pCodTrans
                    dgDatosEsp.Columns(13).HeaderText = MIMFenneRel.zy.pCodCond
                    dgDatosEsp.Columns(14).HeaderText = MIMFenneRel.zy.pCodEmpresa
                    dgDatosEsp.Columns(15).HeaderText = MIMFenneRel.zy.pCodOrigen
                    dgDatosEsp.Columns(16).HeaderText = MIMFenneRel.zy.pRemolque
                    dgDatosEsp.Columns(17).HeaderText = MIMFenneRel.zy.pCodDestino
                    dgDatosEsp.Columns(18).HeaderText = MIMFenneRel.zy.pCodCont
                    dgDatosEsp.Columns(19).HeaderText = MIMFenneRel.zy.pLibre1
                    dgDatosEsp.Columns(20).HeaderText = MIMFenneRel.Literales.Relacion
                    dgDatosEsp.Columns(21).HeaderText = MIMFenneRel.zy.pFechaSeguro
                    dgDatosEsp.Columns(22).HeaderText = MIMFenneRel.zy.pFechaItv
                    dgDatosEsp.Columns(23).HeaderText = MIMFenneRel.zy.pBlockMatri

                    Label10.Text = MIMFenneRel.zy.pFechaSeguro
                    Label30.Text = MIMFenneRel.zy.pFechaItv
                    chbBlockMatri.Text = MIMFenneRel.zy.pBlockMatri

                Case 7
                    btnBuscaUser.Text = MIMFenneRel.zy.pEmpresas
                    dgDatosEsp.Columns(0).HeaderText = MIMFenneRel.zy.pCodEmpresa
                    dgDatosEsp.Columns(1).HeaderText = MIMFenneRel.zy.pEmpresa
                    dgDatosEsp.Columns(2).HeaderText = MIMFenneRel.zy.pLineaCabecera & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.TextoAvg
                    dgDatosEsp.Columns(3).HeaderText = MIMFenneRel.zy.pLineaCabecera & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.Texto1
                    dgDatosEsp.Columns(4).HeaderText = MIMFenneRel.zy.pLineaCabecera & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.Texto2
                    dgDatosEsp.Columns(5).HeaderText = MIMFenneRel.zy.pLineaCabecera & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.Texto3
                    dgDatosEsp.Columns(6).HeaderText = MIMFenneRel.zy.pLineaCabecera & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.Texto4

                    dgDatosEsp.Columns(7).HeaderText = MIMFenneRel.zy.pPieDeTiquet & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.TextoAvg
                    dgDatosEsp.Columns(8).HeaderText = MIMFenneRel.zy.pPieDeTiquet & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.Texto1
                    dgDatosEsp.Columns(9).HeaderText = MIMFenneRel.zy.pPieDeTiquet & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.Texto2
                    dgDatosEsp.Columns(10).HeaderText = MIMFenneRel.zy.pPieDeTiquet & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.Texto3
                    dgDatosEsp.Columns(11).HeaderText = MIMFenneRel.zy.pPieDeTiquet & MIMFenneRel.Literales.guion & MIMFenneRel.Literales.Texto4
                    dgDatosEsp.Columns(12).HeaderText = MIMFenneRel.zy.pAjustarLogo
                    dgDatosEsp.Columns(13).HeaderText = MIMFenneRel.zy.pContador
                    dgDatosEsp.Columns(14).HeaderText = MIMFenneRel.zy.pRutaLogo
                    dgDatosEsp.Columns(15).HeaderText = MIMFenneRel.Literales.TLF1
                ' Indices 8, 11, 13 and 16 have empty cases, and so does any index not listed. For
                ' those, the headers keep the names from the binding and btnBuscaUser keeps its
                ' previous text.
                Case 8
                Case 9
                    btnBuscaUser.Text = MIMFenneRel.zy.pOrigen
                    dgDatosEsp.Columns(0).HeaderText = MIMFenneRel.zy.pCodigo
                    dgDatosEsp.Columns(1).HeaderText = MIMFenneRel.zy.pOrigen
                    dgDatosEsp.Columns(2).HeaderText = MIMFenneRel.zy.pDescripcion
                    dgDatosEsp.Columns(3).HeaderText = MIMFenneRel.Literales.Relacion

                Case 10
                    btnBuscaUser.Text = MIMFenneRel.zy.pRemolques
                    dgDatosEsp.Columns(0).HeaderText = MIMFenneRel.zy.pCodigo
                    dgDatosEsp.Columns(1).HeaderText = MIMFenneRel.zy.pMatriculaR
                    dgDatosEsp.Columns(2).HeaderText = MIMFenneRel.zy.pDescripcion
                    dgDatosEsp.Columns(3).HeaderText = MIMFenneRel.zy.pTara
                Case 11
                Case 12
                    btnBuscaUser.Text = MIMFenneRel.zy.pDestino
                    dgDatosEsp.Columns(0).HeaderText = MIMFenneRel.zy.pCodigo
                    dgDatosEsp.Columns(1).HeaderText = MIMFenneRel.zy.pDestino
                    dgDatosEsp.Columns(2).HeaderText = MIMFenneRel.zy.pDescripcion
                    dgDatosEsp.Columns(3).HeaderText = MIMFenneRel.Literales.Relacion

                Case 13
                Case 14
                    btnBuscaUser.Text = MIMFenneRel.zy.pContenedores
                    dgDatosEsp.Columns(0).HeaderText = MIMFenneRel.zy.pCodigo
                    dgDatosEsp.Columns(1).HeaderText = MIMFenneRel.zy.pContenedor
                    dgDatosEsp.Columns(2).HeaderText = MIMFenneRel.zy.pDescripcion
                    dgDatosEsp.Columns(3).HeaderText = MIMFenneRel.zy.pTara
                Case 15
                    btnBuscaUser.Text = MIMFenneRel.zy.pTextosCamposLibres
                    dgDatosEsp.Columns(0).HeaderText = MIMFenneRel.zy.pCodigo
                    dgDatosEsp.Columns(1).HeaderText = MIMFenneRel.zy.pNombre
                    dgDatosEsp.Columns(2).HeaderText = MIMFenneRel.zy.pDescripcion
                    dgDatosEsp.Columns(3).HeaderText = MIMFenneRel.Literales.Relacion

                Case 16

            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The grid is bound to the binding source of tablaGrid's table, so Current is the row the user
    ''' is on. The slot whose Tag matches tablaGrid gives the i used for both the table and the
    ''' label.
    ''' </summary>
    Private Sub cmUpdateSelectedValue(sender As Object, e As DataGridViewCellEventArgs)
        Try

            ' Stores the grid's current row as the table's selection and refreshes the matching
            ' value label. Exit For is enough because each table index appears only once in tablasCampos.
            For i = 0 To tablasCampos.Count - 1
                If etiquetasCampo(i).Tag = tablaGrid Then
                    ' drw is set before the label text, so the stored selection and the shown text
                    ' come from the same Current row.
                    baseDatos.tablas(tablasCampos(i)).drw = baseDatos.tablas(tablasCampos(i)).bindingsourceMy.Current

                    ' Example: Current(0) = 7 and Current(1) = North show 7 and North joined by
                    ' Literales.guion.
                    etiquetasValor(i).Text = baseDatos.tablas(tablasCampos(i)).bindingsourceMy.Current(0) & MIMFenneRel.Literales.guion & baseDatos.tablas(tablasCampos(i)).bindingsourceMy.Current(1)
                    Exit For
                End If
            Next
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Accept handler. Each of the two checks below can end it with Exit Sub before DialogResult is
    ''' set, so the form stays open.
    ''' </summary>
    Private Sub btnEdicionProd_Click(sender As Object, e As EventArgs)
        Try
            ' Lot range check. It is skipped when editing or when no start value is given. ini is
            ' the value in txtBID_PROCE, and ifi is the end value raised to at least txtIDINICI.
            ' Text that does not parse as an integer throws, the handler swallows the exception,
            ' and nothing is accepted.
            If Not esEdicion And Not String.IsNullOrEmpty(txtBID_PROCE.Text) Then
                ' Example: with txtBID_PROCE 5, txtIDDEFIN 3 and txtIDINICI 8, ifi is raised to 8,
                ' which is greater than 5, so the dialog shows and nothing is accepted. With
                ' txtBID_PROCE 10, txtIDDEFIN 9 and txtIDINICI 4, ifi stays 9, which is not
                ' greater than 10, so this check passes.
                Dim ini As Integer = Integer.Parse(txtBID_PROCE.Text)
                Dim ifi As Integer = Integer.Parse(txtIDDEFIN.Text)
                If ifi < Integer.Parse(txtIDINICI.Text) Then
                    ifi = Integer.Parse(txtIDINICI.Text)
                End If

                ' A zero or negative start value skips the range dialog, although the Parse calls
                ' above have already run and can still throw.
                If CDbl(txtBID_PROCE.Text) > 0 Then

                    ' The dialog only informs. The method returns however it is closed, so nothing
                    ' is accepted.
                    If (ifi > ini) Then
                        Dim oFibo As frmInputBox = mdforms.inputbox()

                        oFibo.lmessage.Text = MIMFenneRel.zy.pRespetarRangoLote
                        oFibo.GarreniaBotonOk.Text = MIMFenneRel.zy.pRepetirAsteriscos
                        oFibo.GarreniaBotonCancel.Text = MIMFenneRel.zy.pContinuar
                        oFibo.GarreniaBotonCancel.Visible = False

                        oFibo.ShowDialog()
                        ' Close and Dispose release the dialog made by mdforms.inputbox before the
                        ' handler leaves.
                        oFibo.Close()
                        oFibo.Dispose()
                        Exit Sub
                    End If
                End If
            End If

            ' Expiry check, which runs only when chbBlockMatri is checked and the form is not in
            ' edit mode. If either date is already in the past, accepting is blocked.
            If chbBlockMatri.Checked And Not esEdicion Then

                ' Or evaluates both comparisons. Now includes the time of day, so a date set to
                ' today with an earlier time also counts as past.
                If Now > dtpCaducidadIni.Value Or Now > dtpCaducidadFin.Value Then

                    Dim oFibo As frmInputBox = mdforms.inputbox()

                    oFibo.lmessage.Text = MIMFenneRel.zy.pSeguroCaducadoAllProduct
                    oFibo.GarreniaBotonOk.Text = MIMFenneRel.zy.pCaducidadCorrecta
                    oFibo.GarreniaBotonCancel.Text = MIMFenneRel.zy.pContinuar
                    oFibo.GarreniaBotonCancel.Visible = False

                    ' On OK, each past date gets its warning label shown and its picker enabled,
                    ' while a date still in the future has its label hidden and its picker
                    ' disabled. Example: start yesterday and end next month show Label55, enable
                    ' dtpCaducidadIni, hide Label57 and disable dtpCaducidadFin.
                    If oFibo.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Label55.Visible = (Now > dtpCaducidadIni.Value)
                        dtpCaducidadIni.Enabled = (Now > dtpCaducidadIni.Value)
                        Label57.Visible = (Now > dtpCaducidadFin.Value)
                        dtpCaducidadFin.Enabled = (Now > dtpCaducidadFin.Value)

                    End If

                    oFibo.Close()
                    oFibo.Dispose()
                    ' The handler exits whichever button closed the dialog, so after correcting
                    ' the dates the user must press accept again for the checks to rerun.
                    Exit Sub

                End If
            End If

            ' Reached only when both checks pass or are skipped. Setting DialogResult on a modal
            ' form closes it and returns OK to the caller.
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
        End Try
    End Sub


#Region "Filtros_de_GridView"


    ''' <summary>
    ''' Runs on each text change and acts on tablaGrid's table. An empty box removes the filter.
    ''' Otherwise the text is applied to the column picked in cbxCamposABuscar, whose item order
    ''' matches the grid columns built in cmLoadGrid.
    ''' </summary>
    Private Sub txtFilter_TextChanged1(sender As Object, e As EventArgs)
        Try
            If String.IsNullOrEmpty(txtFilter.Text) Then
                baseDatos.tablas(tablaGrid).FilterBindingSourceRemove()
            Else
                baseDatos.tablas(tablaGrid).FilterBindingSourceAdd(cbxCamposABuscar.SelectedIndex, txtFilter.Text)
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region



End Class
