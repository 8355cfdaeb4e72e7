' Settings form code that moves values between its controls and the shared Globales objects. Most
' handlers write one control value into Globales as soon as it changes, often reading the sender's
' value by a property name fetched at runtime with CallByName. Those changes land immediately, and
' the Cancel handler does not undo them. salvarOpcionGeneral copies the typed fields into Globales
' in one pass and is called from the Accept handler ahead of the Globales calls that follow it.
' Choosing a table in ctablas refills both column combos from Globales.dbsqlite and restores their
' stored indexes, and the column combos write their indexes back.
Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This instance belongs to the form and is reused on every theme pick: loadTema fills it in
    ''' place and the colour pickers read from it, and nothing here copies it into Globales.
    ''' </summary>
    Private coloresTema As New Globales.ColorConfig

    Private Sub butAceptar_Click(sender As Object, e As EventArgs)
        ' Order matters: the form values are copied into the Globales objects first, so the
        ' Globales calls and salvarConfig that follow work on the edited values rather than the
        ' previous ones.
        salvarOpcionGeneral()
        Globales.grabarConfiguracion()
        Globales.guardarpath()
        salvarConfig()
        ' Close followed by Dispose releases the form at once, so the instance must not be shown
        ' again after Accept.
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Each of the fourteen handlers stores one control value into the matching Columna field of
    ''' Globales.ordenColumnas as soon as it changes. The value is read from the sender through
    ''' CallByName with a property name obtained at runtime and converted with CInt, which rounds a
    ''' fractional value half to even (2.5 becomes 2).
    ''' </summary>
    Private Sub NumerictextboxI2of51_ValueChanged(sender As Object, e As EventArgs)
        Globales.ordenColumnas.Columna1 = CInt(CallByName(sender, a.ay.gzh(), CallType.Get))
    End Sub
    Private Sub NumerictextboxI2of52_ValueChanged(sender As Object, e As EventArgs)
        Globales.ordenColumnas.Columna2 = CInt(CallByName(sender, a.ay.gzh(), CallType.Get))
    End Sub
    Private Sub NumerictextboxI2of53_ValueChanged(sender As Object, e As EventArgs)
        Globales.ordenColumnas.Columna3 = CInt(CallByName(sender, a.ay.gzh(), CallType.Get))
    End Sub
    Private Sub NumerictextboxI2of54_ValueChanged(sender As Object, e As EventArgs)
        Globales.ordenColumnas.Columna4 = CInt(CallByName(sender, a.ay.gzh(), CallType.Get))
    End Sub
    Private Sub NumerictextboxI2of55_ValueChanged(sender As Object, e As EventArgs)
        Globales.ordenColumnas.Columna5 = CInt(CallByName(sender, a.ay.gzh(), CallType.Get))
    End Sub
    Private Sub NumerictextboxI2of56_ValueChanged(sender As Object, e As EventArgs)
        Globales.ordenColumnas.Columna6 = CInt(CallByName(sender, a.ay.gzh(), CallType.Get))
    End Sub
    Private Sub NumerictextboxI2of57_ValueChanged(sender As Object, e As EventArgs)
        Globales.ordenColumnas.Columna7 = CInt(CallByName(sender, a.ay.gzh(), CallType.Get))
    End Sub
    Private Sub NumerictextboxI2of58_ValueChanged(sender As Object, e As EventArgs)
        Globales.ordenColumnas.Columna8 = CInt(CallByName(sender, a.ay.gzh(), CallType.Get))
    End Sub
    Private Sub NumerictextboxI2of59_ValueChanged(sender As Object, e As EventArgs)
        Globales.ordenColumnas.Columna9 = CInt(CallByName(sender, a.ay.gzh(), CallType.Get))
    End Sub
    Private Sub NumerictextboxI2of510_ValueChanged(sender As Object, e As EventArgs)
        Globales.ordenColumnas.Columna10 = CInt(CallByName(sender, a.ay.gzh(), CallType.Get))
    End Sub
    Private Sub NumerictextboxI2of511_ValueChanged(sender As Object, e As EventArgs)
        Globales.ordenColumnas.Columna11 = CInt(CallByName(sender, a.ay.gzh(), CallType.Get))
    End Sub
    Private Sub NumerictextboxI2of512_ValueChanged(sender As Object, e As EventArgs)
        Globales.ordenColumnas.Columna12 = CInt(CallByName(sender, a.ay.gzh(), CallType.Get))
    End Sub
    Private Sub NumerictextboxI2of513_ValueChanged(sender As Object, e As EventArgs)
        Globales.ordenColumnas.Columna13 = CInt(CallByName(sender, a.ay.gzh(), CallType.Get))
    End Sub
    Private Sub NumerictextboxI2of514_ValueChanged(sender As Object, e As EventArgs)
        Globales.ordenColumnas.Columna14 = CInt(CallByName(sender, a.ay.gzh(), CallType.Get))
    End Sub

    ''' <summary>
    ''' Copies the general, export, mail, style and crew fields into Globales. Because of On Error
    ''' Resume Next, a field that fails to parse (empty or non-numeric text) skips only its own
    ''' assignment and the next line runs, so that target keeps its previous value and no error
    ''' reaches the user.
    ''' </summary>
    Private Sub salvarOpcionGeneral()
        On Error Resume Next
        With Globales.configuracionScript
            ' The port is parsed and turned back into text, so surrounding spaces and leading
            ' zeros drop out: " 08080 " is stored as "8080". Non-numeric text leaves puertoChat
            ' unchanged.
            .puertoChat = CStr(Integer.Parse(tgen1.Text))
            .direccionChat = tgen2.Text
            .anchoColumna = Integer.Parse(tgen3.Text)
            .textoPie = tgen4.Text
            .altoFila = Integer.Parse(tgen5.Text)
            .margen = Integer.Parse(tgen6.Text)
            ' Double.Parse uses the current culture, so the decimal separator expected here
            ' follows the system settings.
            .VelocidadCuentaAtras = Double.Parse(tgen7.Text)
            .DistanciaEntreCuentas = Integer.Parse(tgen8.Text)
            .itemNLuzDescanso = ctablas.SelectedIndex
            .ListaScriptDesplazamiento = NumericOpcion1.ValueInteger
            ' Convert.ToInt32 on the Decimal value rounds half to even, so 2.5 becomes 2 and 3.5
            ' becomes 4.
            .distanciaBockListaBoleras = Convert.ToInt32(NumericUpDownOpcion.Value)
            .rutaLogo = txtOpcion9.Text
            ' The checkbox is stored as an integer flag: checked gives 1, unchecked 0.
            If chkOpcion1.Checked Then
                .listaScriptFirstBoleraFixture = 1
            Else
                .listaScriptFirstBoleraFixture = 0
            End If
            .ItemNlucExtensionOpenClose = ibelection1p.ValueBoolean
            .ItemNlucExtensionOpenCloseVertical = ibelection1pconfim.ValueBoolean
            .ListaScriptPosColumnaBoleraFixture = Integer.Parse(txtOpcion10.Text)
            .ItemNluzTableauExtension = ibelectionAutoPrint.ValueBoolean
            .ItemNlucTableauInvertido = ibpriorizecards.ValueBoolean
            .MostrarSets = ibtareis1p.ValueBoolean
            .MostrarCuentaAtras = ibcbpesadavisible.ValueBoolean
            ' With no selection (-1) the stored value is 0, the same as choosing the first item,
            ' so the two cases cannot be told apart later.
            If cbcompany.SelectedIndex = -1 Then
                .ListaScriptMaximasBoleras = 0
            Else
                .ListaScriptMaximasBoleras = cbcompany.SelectedIndex
            End If
            .PosCuadrosX = switchTactil.ValueBoolean
            .PosCuadrosY = switchDarkMode.ValueBoolean
        End With
        ' The printer names and file paths picked through the Label51, Label52, Label54 and
        ' Label55 dialogs only reach Globales here, when Accept is pressed.
        Globales.exportacion.Ruta = tmprintername.Text
        Globales.exportacion.RutaEquipos = tmformat.Text
        Globales.exportacionTriples.Ruta = tmunmemoname.Text
        Globales.exportacionTriples.RutaEquipos = tmunmemoformat.Text
        With Globales.correo
            .Usuario = tmailmail.Text
            .Password = tmailpass.Text
            .Host = tmailhost.Text
            .Puerto = Integer.Parse(tmailport.Text)
            ' CBool on a CheckState maps Unchecked (0) to False and both Checked (1) and
            ' Indeterminate (2) to True.
            .EnableSsl = CBool(cmailssl.CheckState)
            .EnviarAlFinalizar = CBool(cmailDriver.CheckState)
            .AdjuntarInforme = CBool(cmailCarrier.CheckState)
            .EnviarCopia = cmailCustomer.Checked
        End With
        Globales.ColorDefecto.AltoFilasDatagridView = Integer.Parse(tstylegrid.Text)
        Globales.ColorDefecto.GrosorBorde = Integer.Parse(tstylescale.Text)
        Globales.ColorDefecto.TamanoFuenteGeneral = Integer.Parse(tstyleTextSizeNormal.Text)
        Globales.ColorDefecto.TamanoFuenteCambio = Integer.Parse(tstyleTextSizeSmall.Text)
        Globales.ColorDefecto.TamanoFuenteGrande = Integer.Parse(tstyleTextSizeBig.Text)
        With Globales.cuadrillas
            .UsarCuadrillas = swImpresion1.ValueBoolean
            .NumeroBoleras = Integer.Parse(txtImpresion1.Text)
            .Minimo = Integer.Parse(txtImpresion2.Text)
            .UsarCuadrillas = cbImpresion1.SelectedIndex
        End With
    End Sub

    ''' <summary>
    ''' Each Opcion handler mirrors one checkbox into a Table_Row flag of Globales.configuracion
    ''' immediately. It reads the sender's state by name through CallByName and converts it with
    ''' CBool.
    ''' </summary>
    Private Sub Opcion1_CheckedChanged(sender As Object, e As EventArgs)
        Globales.configuracion.Table_RowEmpresa = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub Opcion2_CheckedChanged(sender As Object, e As EventArgs)
        Globales.configuracion.Table_RowTipoPesada = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub Opcion3_CheckedChanged(sender As Object, e As EventArgs)
        Globales.configuracion.Table_RowCliPro = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub Opcion4_CheckedChanged(sender As Object, e As EventArgs)
        Globales.configuracion.Table_RowProducto = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub Opcion5_CheckedChanged(sender As Object, e As EventArgs)
        Globales.configuracion.Table_RowTransportista = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub Opcion6_CheckedChanged(sender As Object, e As EventArgs)
        Globales.configuracion.Table_RowConductor = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub Opcion7_CheckedChanged(sender As Object, e As EventArgs)
        Globales.configuracion.Table_RowOrigen = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub Opcion8_CheckedChanged(sender As Object, e As EventArgs)
        Globales.configuracion.Table_RowDestino = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub Opcion9_CheckedChanged(sender As Object, e As EventArgs)
        Globales.configuracion.Table_RowTextoLibre = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub Opcion10_CheckedChanged(sender As Object, e As EventArgs)
        Globales.configuracion.Table_RowRemolque = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub Opcion11_CheckedChanged(sender As Object, e As EventArgs)
        Globales.configuracion.Table_RowContenedor = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub

    ''' <summary>
    ''' The checked state becomes an integer flag, 1 or 0. The four OpcionProyecto handlers below
    ''' follow the same pattern for other configuracionScript fields.
    ''' </summary>
    Private Sub OpcionProyecto1_CheckedChanged(sender As Object, e As EventArgs)
        If CBool(CallByName(sender, a.ay.gzi(), CallType.Get)) Then
            Globales.configuracionScript.DistanciaX = 1
        Else
            Globales.configuracionScript.DistanciaX = 0
        End If
    End Sub

    Private Sub butCancelar_Click(sender As Object, e As EventArgs)
        ' Setting DialogResult closes a form shown with ShowDialog. Values already written to
        ' Globales by the change handlers stay as they are.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub OpcionProyecto2_CheckedChanged(sender As Object, e As EventArgs)
        If CBool(CallByName(sender, a.ay.gzi(), CallType.Get)) Then
            Globales.configuracionScript.DistanciaY = 1
        Else
            Globales.configuracionScript.DistanciaY = 0
        End If
    End Sub
    Private Sub OpcionProyecto3_CheckedChanged(sender As Object, e As EventArgs)
        If CBool(CallByName(sender, a.ay.gzi(), CallType.Get)) Then
            Globales.configuracionScript.itemNLuzTablaBoleras = 1
        Else
            Globales.configuracionScript.itemNLuzTablaBoleras = 0
        End If
    End Sub
    Private Sub OpcionProyecto4_CheckedChanged(sender As Object, e As EventArgs)
        If CBool(CallByName(sender, a.ay.gzi(), CallType.Get)) Then
            Globales.configuracionScript.itemNLuzTablaOste = 1
        Else
            Globales.configuracionScript.itemNLuzTablaOste = 0
        End If
    End Sub
    Private Sub OpcionProyecto5_CheckedChanged(sender As Object, e As EventArgs)
        If CBool(CallByName(sender, a.ay.gzi(), CallType.Get)) Then
            Globales.configuracionScript.itemNLuzTablaPiramide = 1
        Else
            Globales.configuracionScript.itemNLuzTablaPiramide = 0
        End If
    End Sub

    Private Sub OpcionGeneral_CheckedChanged(sender As Object, e As EventArgs)
        Globales.usarLuces.activar = CBool(CallByName(sender, a.ay.gzj(), CallType.Get))
    End Sub

    Private Sub rbModo_CheckedChanged(sender As Object, e As EventArgs)
        ' The cast throws InvalidCastException if this handler is attached to anything other than
        ' a RadioButton.
        Dim rb As System.Windows.Forms.RadioButton = CType(sender, System.Windows.Forms.RadioButton)
        ' The sender's value is read by name and converted with CInt, which yields 0 or -1 if the
        ' property read is a Boolean.
        Globales.configuracion.maximoTriples = CInt(CallByName(sender, a.ay.ffb(), CallType.Get))
    End Sub

    Private Sub ComboTexto_SelectedIndexChanged(sender As Object, e As EventArgs)
        ' Stores the selected item's text rather than its index, so the saved value depends on how
        ' the items are worded.
        Globales.Propertie_ChildNodeCulture_ = CType(sender, System.Windows.Forms.ComboBox).SelectedItem.ToString()
    End Sub

    ''' <summary>
    ''' Sets control captions from translated texts and rebuilds the cbMode list.
    ''' </summary>
    Private Sub cargarOpcionGeneral()


        rbDrv.Text = b.modToast.estilo.ObtenerTraduccion(a.ay.eem())
        rbTab.Text = b.modToast.estilo.ObtenerTraduccion(a.ay.een())
        rbErr.Text = b.modToast.estilo.ObtenerTraduccion(a.ay.eeo())

        Label50.Text = b.modToast.estilo.ObtenerTraduccion(a.ay.edu())

        Label42.Text = b.modToast.estilo.ObtenerTraduccion(a.ay.fbi())
        Label56.Text = b.modToast.estilo.ObtenerTraduccion(a.ay.gzk())
        Me.rbConnectAuto.Text = b.modToast.estilo.ObtenerTraduccion(a.ay.fbe())
        GroupBox29.Text = b.modToast.estilo.ObtenerTraduccion(a.ay.eib())
        Label53.Text = b.modToast.estilo.ObtenerTraduccion(a.ay.fbf())
        Label83.Text = b.modToast.estilo.ObtenerTraduccion(a.ay.ekj())

        ' Clearing first keeps repeated calls from duplicating items. The add order defines the
        ' indexes 0, 1 and 2 that cbMode_SelectedIndexChanged stores in Columna15.
        Me.cbMode.Items.Clear()
        Me.cbMode.Items.Add(b.modToast.estilo.ObtenerTraduccion(a.ay.fbj()))
        Me.cbMode.Items.Add(b.modToast.estilo.ObtenerTraduccion(a.ay.fbk()))
        Me.cbMode.Items.Add(b.modToast.estilo.ObtenerTraduccion(a.ay.fbl()))

    End Sub
    Private Sub cbMode_SelectedIndexChanged(sender As Object, e As EventArgs)
        ' Stores the position, not the text, so the order of items added in cargarOpcionGeneral
        ' fixes what each number means. -1 is stored if this runs with nothing selected.
        Globales.ordenColumnas.Columna15 = cbMode.SelectedIndex
    End Sub

    Private Sub tbAutoPrint_CheckedChanged(sender As Object, e As EventArgs)
        ' Reads the control field directly rather than the sender, storing 1 when checked and 0
        ' otherwise. The next handler does the same for itemNLuzHistoriaOste.
        If tbAutoPrint.Checked Then
            Globales.configuracionScript.itemNLuzHistoriaBoleras = 1
        Else
            Globales.configuracionScript.itemNLuzHistoriaBoleras = 0

        End If
    End Sub
    Private Sub tbAutoClosePrint_CheckedChanged(sender As Object, e As EventArgs)
        If tbAutoClosePrint.Checked Then
            Globales.configuracionScript.itemNLuzHistoriaOste = 1
        Else
            Globales.configuracionScript.itemNLuzHistoriaOste = 0

        End If
    End Sub

    Private Sub Label51_Click(sender As Object, e As EventArgs)
        ' Only an OK result copies the chosen printer name into tmprintername; Cancel leaves the
        ' text as it was.
        Dim dlg As PrintDialog = New PrintDialog()
        With dlg
            If .ShowDialog = DialogResult.OK Then
                tmprintername.Text = .PrinterSettings.PrinterName
            End If
        End With
    End Sub
    Private Sub Label52_Click(sender As Object, e As EventArgs)
        ' Only OK replaces the text in tmformat with the full path of the chosen file.
        Dim f As New OpenFileDialog
        With f
            If .ShowDialog = DialogResult.OK Then
                tmformat.Text = .FileName
            End If
        End With
    End Sub
    Private Sub labSQL_Click(sender As Object, e As EventArgs)

        ' Sets the ctablas text, then clears its selection so that no table index is selected.
        ctablas.Text = a.ay.das()
        ctablas.SelectedIndex = -1


    End Sub

    Private Sub Label48_Click(sender As Object, e As EventArgs)
        ' The command text is built by joining fixed pieces with the table name and field list
        ' typed by the user, then run through the first table object. Any exception is caught and
        ' discarded, so a failed command gives no feedback.
        Dim cadena = a.ay.gzl() & txtAddTable.Text & a.ay.gzm() & txtFieldsAddTable.Text & a.ay.gzn()

        Try
            Globales.dbsqlite.tablas(0).ejecutarOrden(cadena)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub HeaderTable1_CheckedChanged(sender As Object, e As EventArgs)
        ' Stores 1 when HeaderTable1 is checked and 0 otherwise.
        Try
            If HeaderTable1.Checked Then
                Globales.configuracionScript.distanciaSlotPlayer = 1
            Else
                Globales.configuracionScript.distanciaSlotPlayer = 0
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps the two column combos in step with the table chosen in ctablas.
    ''' </summary>
    Private Sub frmSettings_cbTableOrders_SelectedIndexChanged(sender As Object, e As EventArgs)

        Try


            ' With no table selected, both column lists are emptied.
            If ctablas.SelectedIndex < 0 Then
                Me.cbsaveposreg0.Items.Clear()
                Me.cbsaveposreg0.SelectedIndex = -1

                Me.cbsaveposreg1.Items.Clear()
                Me.cbsaveposreg1.SelectedItem = -1

            Else
                ' Both lists get the same column names, taken from the table at the same index as
                ' the ctablas selection. This relies on the ctablas items being in the same order
                ' as Globales.dbsqlite.tablas.
                Dim cont As myDB = Globales.dbsqlite
                Me.cbsaveposreg0.Items.Clear()
                Me.cbsaveposreg0.Items.AddRange(cont.tablas(Me.ctablas.SelectedIndex).getColNames.ToArray)

                Me.cbsaveposreg1.Items.Clear()
                Me.cbsaveposreg1.Items.AddRange(cont.tablas(Me.ctablas.SelectedIndex).getColNames.ToArray)

                ' The stored indexes are restored only after the lists are filled. An index
                ' outside a list raises ArgumentOutOfRangeException, which the empty Catch
                ' swallows; if the first assignment fails, cbsaveposreg1 is left unset.
                Me.cbsaveposreg0.SelectedIndex = Globales.configuracionScript.numeroConversos
                Me.cbsaveposreg1.SelectedIndex = Globales.configuracionScript.maximoSaques
                cont = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cbProjectField_SelectedIndexChanged(sender As Object, e As EventArgs)
        Try
            ' Stores the position of cbsaveposreg0 among the column names, so the value only makes
            ' sense with the same table selected in ctablas.
            Globales.configuracionScript.numeroConversos = Me.cbsaveposreg0.SelectedIndex
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cbKeyField_SelectedIndexChanged(sender As Object, e As EventArgs)
        ' Same as above for cbsaveposreg1, stored in maximoSaques and restored when a table is
        ' chosen in ctablas.
        Globales.configuracionScript.maximoSaques = Me.cbsaveposreg1.SelectedIndex
    End Sub

    Private Sub cbSecondField_SelectedIndexChanged(sender As Object, e As EventArgs)
        Try
            ' Reads the index of cbcomparacion rather than the sender; -1 is stored when nothing
            ' is selected.
            Globales.configuracionScript.listaScriptNumero = Me.cbcomparacion.SelectedIndex
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Label54_Click(sender As Object, e As EventArgs)
        ' Only OK copies the chosen printer name into tmunmemoname, which salvarOpcionGeneral
        ' saves as exportacionTriples.Ruta.
        Dim dlg As PrintDialog = New PrintDialog()
        With dlg
            If .ShowDialog = DialogResult.OK Then
                tmunmemoname.Text = .PrinterSettings.PrinterName
            End If
        End With
    End Sub
    Private Sub Label55_Click(sender As Object, e As EventArgs)
        ' Only OK puts the chosen file path into tmunmemoformat, which is saved as
        ' exportacionTriples.RutaEquipos on Accept.
        Dim f As New OpenFileDialog
        With f
            If .ShowDialog = DialogResult.OK Then
                tmunmemoformat.Text = .FileName
            End If
        End With
    End Sub

    ''' <summary>
    ''' The theme index is passed to loadTema together with coloresTema, and the button colours are
    ''' read from coloresTema only after that call.
    ''' </summary>
    Private Sub cbThemeManager_SelectedIndexChanged(sender As Object, e As EventArgs)
        Globales.loadTema(cbstyle.SelectedIndex, Me.coloresTema)
        icColorProfundo.ColorGeneral = coloresTema.ColorMarco
        icColorSuperficie.ColorGeneral = coloresTema.ColorSecundario
        icColorTnormal.ColorGeneral = coloresTema.ColorTexto
        icColorTresalte.ColorGeneral = coloresTema.ColorTextoResaltado
        icColorResalte.ColorGeneral = coloresTema.ColorSeleccionado
    End Sub

    ''' <summary>
    ''' Follows the same pattern as the Opcion handlers but writes the Table_Row flags of
    ''' Globales.matchRefrech. There are twelve of these, and the first, for Table_RowSerie, has no
    ''' counterpart among the Opcion handlers.
    ''' </summary>
    Private Sub OpcionAvanzada1_CheckedChanged(sender As Object, e As EventArgs)
        Globales.matchRefrech.Table_RowSerie = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub OpcionAvanzada2_CheckedChanged(sender As Object, e As EventArgs)
        Globales.matchRefrech.Table_RowEmpresa = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub OpcionAvanzada3_CheckedChanged(sender As Object, e As EventArgs)
        Globales.matchRefrech.Table_RowTipoPesada = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub OpcionAvanzada4_CheckedChanged(sender As Object, e As EventArgs)
        Globales.matchRefrech.Table_RowCliPro = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub OpcionAvanzada5_CheckedChanged(sender As Object, e As EventArgs)
        Globales.matchRefrech.Table_RowProducto = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub OpcionAvanzada6_CheckedChanged(sender As Object, e As EventArgs)
        Globales.matchRefrech.Table_RowTransportista = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub OpcionAvanzada7_CheckedChanged(sender As Object, e As EventArgs)
        Globales.matchRefrech.Table_RowConductor = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub OpcionAvanzada8_CheckedChanged(sender As Object, e As EventArgs)
        Globales.matchRefrech.Table_RowOrigen = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub OpcionAvanzada9_CheckedChanged(sender As Object, e As EventArgs)
        Globales.matchRefrech.Table_RowDestino = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub OpcionAvanzada10_CheckedChanged(sender As Object, e As EventArgs)
        Globales.matchRefrech.Table_RowTextoLibre = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub OpcionAvanzada11_CheckedChanged(sender As Object, e As EventArgs)
        Globales.matchRefrech.Table_RowRemolque = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub OpcionAvanzada12_CheckedChanged(sender As Object, e As EventArgs)
        Globales.matchRefrech.Table_RowContenedor = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
End Class
