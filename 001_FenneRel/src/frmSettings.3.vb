' Fills the settings form from the program's global configuration objects when it loads. The Load
' handler first applies translations and colors and fills list controls from global tables and
' categories. It then gives every color combo the same five translated color names, so each stored
' index picks a color by position. After that it copies values from several global objects into
' the controls, one group per Try block, so a failure in one group still lets the later groups
' load. Item lists must be filled before any SelectedIndex is set from a stored index, and
' cbTablasBascula must be filled before CargaTablasBascula reads from it.
Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the color settings object read from Globales.oColores during load; the general color
    ''' pickers are filled from this field rather than from the global directly.
    ''' </summary>
    Dim _oColores As cColores

    ''' <summary>
    ''' Every Catch in this handler is empty, so a bad stored value only leaves its own group of
    ''' controls partly filled. The handler does not report the error.
    ''' </summary>
    Private Sub frmSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Translations are loaded before AplicarTraducciones walks this form's controls, so the
        ' texts are ready when they are applied.
        apmTraducciones.CargarTraducciones(Textos.sNoMostrarMas)
        apmTraducciones.AplicarTraducciones(Me)

        ' TabPage16 takes the general foreground color, and the grid selection color as its
        ' background.
        TabPage16.ForeColor = Globales.oColores.asp_forecolor
        TabPage16.BackColor = Globales.oColores.asp_gridselectcolor

        ' The list is cleared and then filled with the column names of table 16. The stored index
        ' fGridColorHorizon, set later, therefore counts positions in that column list.
        Me.GridColorHorizon.Items.Clear()
        Me.GridColorHorizon.Items.AddRange(Globales.oTablas.tablas(16).getColNames.ToArray())

        ' Neither list is cleared before AddRange. Later, fCambiosListadosColumna is used as a
        ' position in the table list added here.
        Me.CambiosListadosColumna.Items.AddRange(Globales.oTablas.getTablasList)
        Me.tcategoriaAS.Items.AddRange(Globales.lstCategoriasListados.ToArray)

        pintaarbol()

        apmTraducciones.pintaYColorea(Me)

        CargaListadosExport()

        tinfopuntoscampolibre.Text = apmTraducciones.ObtenerTraduccion(Textos.sinfopuntoscamposlibres)

        'combos color
        cbcamp0.Items.Clear()
        ' Each color combo is emptied and refilled with the same five entries in the same order.
        ' Index 0 is red, 1 green, 2 blue, 3 yellow and 4 orange, so a stored value of 2 selects
        ' blue.
        tcolvusr.Items.Clear()
        cbgridpar.Items.Clear()
        cbgridodd.Items.Clear()
        cbgridsel.Items.Clear()
        tcama.Items.Clear()
        tcame.Items.Clear()
        tcamp.Items.Clear()
        combocolesp.Items.Clear()
        cbAvisoGrave.Items.Clear()
        cbAvisoLeve.Items.Clear()
        cbAvisoLanzaExcepcion.Items.Clear()
        cbAvisoInformativo.Items.Clear()
        cbAvisoCorrecto.Items.Clear()

        cbcamp0.Items.AddRange(New Object() _
                               {
                                   apmTraducciones.ObtenerTraduccion(Textos.sRojo), apmTraducciones.ObtenerTraduccion(Textos.sVerde), apmTraducciones.ObtenerTraduccion(Textos.sAzul),
                                   apmTraducciones.ObtenerTraduccion(Textos.sAmarillo), apmTraducciones.ObtenerTraduccion(Textos.sNaranja)
                               })

        tcolvusr.Items.AddRange(New Object() _
                                {
                                    apmTraducciones.ObtenerTraduccion(Textos.sRojo), apmTraducciones.ObtenerTraduccion(Textos.sVerde), apmTraducciones.ObtenerTraduccion(Textos.sAzul),
                                    apmTraducciones.ObtenerTraduccion(Textos.sAmarillo), apmTraducciones.ObtenerTraduccion(Textos.sNaranja)
                                   })
        cbgridpar.Items.AddRange(New Object() _
                                 {
                                     apmTraducciones.ObtenerTraduccion(Textos.sRojo), apmTraducciones.ObtenerTraduccion(Textos.sVerde), apmTraducciones.ObtenerTraduccion(Textos.sAzul),
                                     apmTraducciones.ObtenerTraduccion(Textos.sAmarillo), apmTraducciones.ObtenerTraduccion(Textos.sNaranja)
                                    })
        cbgridodd.Items.AddRange(New Object() _
                                 {
                                     apmTraducciones.ObtenerTraduccion(Textos.sRojo), apmTraducciones.ObtenerTraduccion(Textos.sVerde), apmTraducciones.ObtenerTraduccion(Textos.sAzul),
                                     apmTraducciones.ObtenerTraduccion(Textos.sAmarillo), apmTraducciones.ObtenerTraduccion(Textos.sNaranja)
                                    })
        cbgridsel.Items.AddRange(New Object() _
                                 {
                                     apmTraducciones.ObtenerTraduccion(Textos.sRojo), apmTraducciones.ObtenerTraduccion(Textos.sVerde), apmTraducciones.ObtenerTraduccion(Textos.sAzul),
                                     apmTraducciones.ObtenerTraduccion(Textos.sAmarillo), apmTraducciones.ObtenerTraduccion(Textos.sNaranja)
                                   })
        tcama.Items.AddRange(New Object() _
                             {
                                 apmTraducciones.ObtenerTraduccion(Textos.sRojo), apmTraducciones.ObtenerTraduccion(Textos.sVerde), apmTraducciones.ObtenerTraduccion(Textos.sAzul),
                                 apmTraducciones.ObtenerTraduccion(Textos.sAmarillo), apmTraducciones.ObtenerTraduccion(Textos.sNaranja)
                                })
        tcame.Items.AddRange(New Object() _
                             {
                                 apmTraducciones.ObtenerTraduccion(Textos.sRojo), apmTraducciones.ObtenerTraduccion(Textos.sVerde), apmTraducciones.ObtenerTraduccion(Textos.sAzul),
                                 apmTraducciones.ObtenerTraduccion(Textos.sAmarillo), apmTraducciones.ObtenerTraduccion(Textos.sNaranja)
                               })
        tcamp.Items.AddRange(New Object() _
                             {
                                 apmTraducciones.ObtenerTraduccion(Textos.sRojo), apmTraducciones.ObtenerTraduccion(Textos.sVerde), apmTraducciones.ObtenerTraduccion(Textos.sAzul),
                                 apmTraducciones.ObtenerTraduccion(Textos.sAmarillo), apmTraducciones.ObtenerTraduccion(Textos.sNaranja)
                                })
        combocolesp.Items.AddRange(New Object() _
                                   {
                                       apmTraducciones.ObtenerTraduccion(Textos.sRojo), apmTraducciones.ObtenerTraduccion(Textos.sVerde), apmTraducciones.ObtenerTraduccion(Textos.sAzul),
                                       apmTraducciones.ObtenerTraduccion(Textos.sAmarillo), apmTraducciones.ObtenerTraduccion(Textos.sNaranja)
                                  })

        cbAvisoGrave.Items.AddRange(New Object() _
                             {
                                 apmTraducciones.ObtenerTraduccion(Textos.sRojo), apmTraducciones.ObtenerTraduccion(Textos.sVerde), apmTraducciones.ObtenerTraduccion(Textos.sAzul),
                                 apmTraducciones.ObtenerTraduccion(Textos.sAmarillo), apmTraducciones.ObtenerTraduccion(Textos.sNaranja)
                               })

        cbAvisoLeve.Items.AddRange(New Object() _
                     {
                         apmTraducciones.ObtenerTraduccion(Textos.sRojo), apmTraducciones.ObtenerTraduccion(Textos.sVerde), apmTraducciones.ObtenerTraduccion(Textos.sAzul),
                         apmTraducciones.ObtenerTraduccion(Textos.sAmarillo), apmTraducciones.ObtenerTraduccion(Textos.sNaranja)
                        })

        cbAvisoLanzaExcepcion.Items.AddRange(New Object() _
                     {
                         apmTraducciones.ObtenerTraduccion(Textos.sRojo), apmTraducciones.ObtenerTraduccion(Textos.sVerde), apmTraducciones.ObtenerTraduccion(Textos.sAzul),
                         apmTraducciones.ObtenerTraduccion(Textos.sAmarillo), apmTraducciones.ObtenerTraduccion(Textos.sNaranja)
                        })

        cbAvisoInformativo.Items.AddRange(New Object() _
                     {
                         apmTraducciones.ObtenerTraduccion(Textos.sRojo), apmTraducciones.ObtenerTraduccion(Textos.sVerde), apmTraducciones.ObtenerTraduccion(Textos.sAzul),
                         apmTraducciones.ObtenerTraduccion(Textos.sAmarillo), apmTraducciones.ObtenerTraduccion(Textos.sNaranja)
                        })

        cbAvisoCorrecto.Items.AddRange(New Object() _
                     {
                         apmTraducciones.ObtenerTraduccion(Textos.sRojo), apmTraducciones.ObtenerTraduccion(Textos.sVerde), apmTraducciones.ObtenerTraduccion(Textos.sAzul),
                         apmTraducciones.ObtenerTraduccion(Textos.sAmarillo), apmTraducciones.ObtenerTraduccion(Textos.sNaranja)
                        })


        ' combos color
        Try
            ' One failing assignment ends this whole block. For example, if fcolvusr held 7,
            ' setting SelectedIndex raises ArgumentOutOfRangeException, and the combos from
            ' cbgridpar down to cbColorTabs keep no selection. A value of -1 is accepted and just
            ' clears the selection. cbColorTabs is not refilled above, so its index depends on the
            ' items it already has.
            cbcamp0.SelectedIndex = Globales.oColoresCombos.fcam0
            tcolvusr.SelectedIndex = Globales.oColoresCombos.fcolvusr
            cbgridpar.SelectedIndex = Globales.oColoresCombos.fcgridpar
            cbgridodd.SelectedIndex = Globales.oColoresCombos.fcgridodd
            cbgridsel.SelectedIndex = Globales.oColoresCombos.fcgridsel
            tcama.SelectedIndex = Globales.oColoresCombos.fcampolibre
            tcame.SelectedIndex = Globales.oColoresCombos.fcampo
            tcamp.SelectedIndex = Globales.oColoresCombos.fcamposp
            combocolesp.SelectedIndex = Globales.oColoresCombos.fcolesp
            cbAvisoGrave.SelectedIndex = Globales.oColoresCombos.fcolavisograve
            cbAvisoLeve.SelectedIndex = Globales.oColoresCombos.fcolavisoleve
            cbAvisoLanzaExcepcion.SelectedIndex = Globales.oColoresCombos.fcolLanzaExcep
            cbAvisoInformativo.SelectedIndex = Globales.oColoresCombos.fcolavisoinfo
            cbAvisoCorrecto.SelectedIndex = Globales.oColoresCombos.fcolavisook
            cbColorTabs.SelectedIndex = Globales.oColoresCombos.fcoltabs
        Catch ex As Exception

        End Try

        'checkbox autoexport proceso
        Try
            ' Each auto-export flag is copied straight into the Checked state of its check box.
            tconexauto.Checked = Globales.oAutoExport.fae_conexauto
            tresumen.Checked = Globales.oAutoExport.fae_informeresumen
            tapertura.Checked = Globales.oAutoExport.fae_apertura
            tinformes.Checked = Globales.oAutoExport.fae_informes
            tcierre.Checked = Globales.oAutoExport.fae_cierre
            tcobro.Checked = Globales.oAutoExport.fae_cobro
            tfinal.Checked = Globales.oAutoExport.fae_final
            tstock.Checked = Globales.oAutoExport.fae_stock
            tperaut.Checked = Globales.oAutoExport.fae_peraut
            tcashdro.Checked = Globales.oAutoExport.fae_cashdro
            tbackupbbdd.Checked = Globales.oAutoExport.fae_backupbbdd
        Catch ex As Exception

        End Try

        'switch y combo para la configuracion de compras
        Try
            ' A value of 1 checks this radio button and any other value unchecks it. Unchecking it
            ' does not check another button in its group.
            If Globales.oConfig.fmetodoeliminarnotas = 1 Then
                RadioButtonEliminarNotaEntregaHistorial.Checked = True
            Else
                RadioButtonEliminarNotaEntregaHistorial.Checked = False
            End If
            ' Most integer flags here are compared with 1, so 0 and any other number both leave
            ' the box unchecked.
            tautocart.Checked = Globales.oConfig.fautocart = 1
            tabrircart.Checked = Globales.oConfig.fabrecart = 1
            t_dirbbdd.Text = Globales.oConfig.fsistemadirbase
            t_namebb.Text = Globales.oConfig.fsistemanombrebase
            t_Timeout.Text = Globales.oConfig.fsistematimeout
            t_LusrNAME.Text = Globales.oConfig.fsistemausuario
            t_port.Text = Globales.oConfig.fsistemapuerto
            t_distancia_min_fechas.Text = Globales.oConfig.fdistmin
            CheckBoxAddElementByDragAndDrop.Checked = Globales.oConfig.fabrircarpetaporarrastrar = 1
            t_insertar_prod_por_prov.Checked = Globales.oConfig.finsertarprodprov = 1
            CheckBoxModificarStock.Checked = Globales.oConfig.fmodstk = 1
            tmostrarestadosmysql.Checked = Globales.oConfig.fmostrarestados = 1
            chkbInvertirVentanaSegundoPlano.Checked = Globales.oConfig.fIniciaFormProcesosEnSegundoMonitor = 1
            t_tiempo_act_stockbox.Text = Globales.oConfig.fticsb
            t_tiempo_refresco_estado.Text = Globales.oConfig.fTiempoRefrescoEstado
            ' This index and the next one only work because the lists were filled at the start of
            ' Load.
            CambiosListadosColumna.SelectedIndex = Globales.oConfig.fCambiosListadosColumna
            GridColorHorizon.SelectedIndex = Globales.oConfig.fGridColorHorizon
            swExportAuto.ValueBoolean = Globales.oConfig.fExportAuto = 1
            ' Setting Value outside the control's Minimum and Maximum throws, which skips the rest
            ' of this block. This value is overwritten later by Globales.oExportAuto.Periodo if
            ' that block reaches it.
            nudExportAutoPeriodo.Value = Globales.oConfig.fPeriodoExportAuto
            cbRegistroImportarEnSegundoMonitor.Checked = Globales.oConfig.fRegistroImportarEnSegundoMonitor = 1
            cbEstadoMysqlEnSegundoMonitor.Checked = Globales.oConfig.fEstadoMysqlEnSegundoMonitor = 1
            t_carpeta_backup.Text = Globales.oConfig.fCarpetaBackup
            ' Unlike the flags above, these values are assigned directly, without a comparison
            ' with 1.
            swCartasLetrasControladas.ValueBoolean = Globales.oConfig.fcartasControladas
            swResetExcesoNotasEntrega.ValueBoolean = Globales.oConfig.fresetnotaes
            tNumLanzaresSinObviar.Text = Globales.oConfig.fnumlanzas
            cbConsegirCamposViaApi.ValueBoolean = Globales.oConfig.fconseguircampos
            swMostrarTiempoCargasConsultas.ValueBoolean = Globales.oConfig.fmostrartiempoconsulta
            swNuevoControlEnvioCestas.ValueBoolean = Globales.oConfig.fenviocestanuevo
            swMostrarPestactualizarBbdd.ValueBoolean = Globales.oConfig.fmostrartabactualizarbbdd

        Catch ex As Exception
        End Try

        Try
            ' This has its own Try, so a failure in the large configuration block above does not
            ' stop it.
            CBExportInvisiblempty.Checked = Globales.oExportacion.fexport_empty
        Catch ex As Exception
        End Try

        'radiosave
        Try
            ' The loop types each child of GroupBox12 as a RadioButton. A child of any other type
            ' raises a cast error, which the Catch swallows. The first button whose Tag equals
            ' corigenexport is checked. If none matches, no button changes.
            Dim control As RadioButton
            For Each control In GroupBox12.Controls
                If control.Tag = Globales.oAutoExport.corigenexport Then
                    control.Checked = True
                    Exit For
                End If
            Next
        Catch ex As Exception
        End Try

        'radioexport
        Try
            ' The export program's path, executable and run flag, and the import program's path
            ' and executable, are copied into their fields.
            t_run_exportar_path.Text = Globales.oProgramaExportar.RutaPrograma
            t_run_exportar_exe.Text = Globales.oProgramaExportar.Ejecutable
            ckbEjecutarProgramaExportar.Checked = Globales.oProgramaExportar.Ejecutar
            t_run_importar_path.Text = Globales.oProgramaImportar.RutaPrograma
            t_run_importar_exe.Text = Globales.oProgramaImportar.Ejecutable
        Catch ex As Exception
        End Try

        'radiogridcolor
        Try
            ' The GridColores connection fields and switches are filled from
            ' Globales.oGridColores.
            t_carpeta_GridColores.Text = Globales.oGridColores.CarpetaBases
            t_nombrebase_GridColores.Text = Globales.oGridColores.BaseDatos
            t_usuario_GridColores.Text = Globales.oGridColores.Usuario
            t_puerto_GridColores.Text = Globales.oGridColores.Puerto
            swForzarBaseDatosGridColores.Checked = Globales.oGridColores.ForzarBaseDatos
            swActivarGridColores.Checked = Globales.oGridColores.Activo
            swSoloLecturaGridColores.Checked = Globales.oGridColores.SoloLectura
            swConexAutoGridColores.Checked = Globales.oGridColores.ConexionAuto
        Catch ex As Exception
        End Try

        'radiocoloresgrid
        Try
            ' cbColorGrid is not cleared, so its items are added after any it already holds.
            cbColorGrid.Items.AddRange(Globales.aColoresGrid)
            tGridAltoFila.Text = Globales.oColores.GridAltoFila
            tGridTamanoFuente.Text = Globales.oColores.GridTamanoFuente
            ' The field is set before the pickers below read from it. If a line above throws, the
            ' field stays unset.
            _oColores = Globales.oColores
            cpicker_ganulardarkmode.ColorGeneral = _oColores.asp_darkmodecolors
            cpicker_ganularforecolor.ColorGeneral = _oColores.asp_forecolor
            cpicker_ganularbackcolor.ColorGeneral = _oColores.asp_backcolor
            cpicker_ganulargridayer.ColorGeneral = _oColores.asp_gridayer
            cpicker_ganulargridselectcolor.ColorGeneral = _oColores.asp_gridselectcolor

            ' The three process state colors of the grid are shown as text.
            tcolorGridProcesoRealizar.Text = Globales.oColores.colorGridProcesoRealizar
            tcolorGridProcesoHecho.Text = Globales.oColores.colorGridProcesoHecho
            tcolorGridProcesoError.Text = Globales.oColores.colorGridProcesoError


        Catch ex As Exception
        End Try

        'listadosclientes
        Try
            ' Each check box shows one column flag of the client list settings.
            With Globales.oListadoClientes
                lcc_0.Checked = .flcc_0
                lcc_nombrecliente.Checked = .flcc_nombrecliente
                lcc_idcliente.Checked = .flcc_idcliente
                lcc_direccion.Checked = .flcc_direccion
                lcc_tfno1.Checked = .flcc_tfno1
                lcc_tfno2.Checked = .flcc_tfno2
                lcc_descuento.Checked = .flcc_descuento
                lcc_fpago.Checked = .flcc_fpago
                lcc_gasto.Checked = .flcc_gasto
                lcc_totalcompras.Checked = .flcc_totalcompras
                lcc_enviarpor.Checked = .flcc_enviapor
                lcc_email.Checked = .flcc_email
            End With

        Catch ex As Exception
        End Try

        'tabprod1
        Try
            Me.lpe_0_img.Checked = Globales.oConfig.flpe_0_img
            Me.lpe_0_idproductos.Checked = Globales.oConfig.flpe_0_idproductos
            Me.lpe_0_nombre.Checked = Globales.oConfig.flpe_0_nombre
            Me.lpe_0_familia.Checked = Globales.oConfig.flpe_0_familia
            Me.lpe_0_subfamilia.Checked = Globales.oConfig.flpe_0_subfamilia
            Me.lpe_0_precio.Checked = Globales.oConfig.flpe_0_precio
            Me.cbcamp0id.Items.Clear()
            ' Each item's position equals the free-field index it names, so fcampolibre0id picks
            ' the field by position. With three free fields the items are 0, 1 and 2, and a stored
            ' 2 selects the third. With no free fields the loop runs from 0 to -1 and adds
            ' nothing, so any stored index of 0 or more throws.
            For i As Integer = 0 To csCampos_libres.Camposlibres.Count - 1
                Me.cbcamp0id.Items.Add(Textos.sCampoLibre & CStr(i) & Textos.sSeparador & csCampos_libres.Camposlibres(i).Name)
            Next
            Me.cbcamp0id.SelectedIndex = Globales.oConfig.fcampolibre0id
        Catch ex As Exception
        End Try

        'basculas
        Try
            With Globales.oBasculas
                ' The table list must be filled here, before CargaTablasBascula reads it by index
                ' at the end of this block.
                cbTablasBascula.Items.Clear()
                cbTablasBascula.Items.AddRange(Globales.oTablas.getTablasList)
                swBasculaActiva.ValueBoolean = .Activa
                tBasculaIntervalo.Text = .Intervalo
                tBasculaReintentos.Text = .Reintentos
                ' cbBasculaDefecto is not cleared. BasculaDefecto is then used as a position in
                ' this list of scale names.
                cbBasculaDefecto.Items.AddRange(Dispositivos.oGestor.Obtener().basculas.getNombres)
                cbBasculaDefecto.SelectedIndex = .BasculaDefecto
                CargaTablasBascula()
            End With
        Catch ex As Exception
        End Try

        'exportacion automatica
        Try
            ' This overwrites the period set from Globales.oConfig in the configuration block, but
            ' only if this block reaches it.
            With Globales.oExportAuto
                nudExportAutoPeriodo.Value = .Periodo
                nudExportAutoHora.Value = .Hora
                ' The export list is cleared and filled from the stored list of listings.
                lExportListados.Items.Clear()
                lExportListados.Items.AddRange(.Listados.ToArray)
            End With
        Catch ex As Exception
        End Try

        Try
            cbRegistroDefecto.Items.Clear()
            ' The binding source is filled before it is read. Each row becomes an item of the form
            ' id, separator, name, in binding-source order, and fRegistroDefecto is a position in
            ' that order.
            Globales.oTablas.tablas(7).FillBindingSource()
            For Each drv As DataRowView In Globales.oTablas.tablas(7).BindingSourceMy
                cbRegistroDefecto.Items.Add(drv(Textos.sColumnaId) & Textos.sGuion & drv(Textos.sColumnaNombre))
            Next
            cbRegistroDefecto.SelectedIndex = Globales.oConfig.fRegistroDefecto
        Catch ex As Exception
        End Try

        Try
            ' These two switches have their own Try, so an error in the default record block above
            ' does not affect them.
            swConfirmarCierre.ValueBoolean = Globales.oConfig.fConfirmarCierre
            swRecordarPosicion.ValueBoolean = Globales.oConfig.fRecordarPosicion
        Catch ex As Exception
        End Try

        'categorias
        For Each categoria As String In Me.tcategoriaAS.Items
            ' This loop has no Try. It selects the first item equal to the default category, and
            ' leaves the selection unchanged if none matches.
            If categoria = Globales.sCategoriaDefecto Then
                Me.tcategoriaAS.SelectedItem = categoria
                Exit For
            End If
        Next

        ' CargaEstados runs last, after every group above has been loaded or skipped.
        CargaEstados()

    End Sub

    ''' <summary>
    ''' Rebuilds lTablasBascula from the stored table indexes, by looking up each one in
    ''' cbTablasBascula. cbTablasBascula must already hold the table list. For example, stored
    ''' indexes 0 and 3 add the first and fourth table names. An index past the end throws, and
    ''' during Load the surrounding Try catches it.
    ''' </summary>
    Private Sub CargaTablasBascula()
        lTablasBascula.Items.Clear()
        ' Indexes are added in the stored order, and a repeated index adds the same name twice.
        For Each indice As Integer In Globales.oBasculas.TablasSeleccionadas
            lTablasBascula.Items.Add(cbTablasBascula.Items(indice))
        Next
    End Sub
End Class
