' Handles the colour and custom-field parts of the settings form. Colour pickers write into
' coloresTema and refresh a swatch, and only GuardarColores_Click hands that set to
' Globales.ColorDefecto. Switches, combos and the SQL report list write into Globales settings
' objects as they change. The automatic-export list box reaches Globales.jornada only when
' ActualizarReportesAutomaticos runs. Custom fields need an order: cargarCamposLibres must run
' first to build the five control lists and load values, then aplicarCamposLibres copies edits
' back by the same index and saves. Where a handler wraps its work in a Try, the Catch is empty,
' so an exception just ends that handler with no message.
Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These five lists are kept in step: entry i of each belongs to custom field i. cargarCamposLibres fills them
    ''' in order 0 to 9, and aplicarCamposLibres depends on that order.
    ''' </summary>
    Private swVisibles As New List(Of garreniaSwitch)
    Private swObligatorios As New List(Of garreniaSwitch)
    Private tNombres As New List(Of garreniaTextBox)
    Private tTablas As New List(Of garreniaTextBox)
    Private tCeldas As New List(Of garreniaTextBox)

    ''' <summary>
    ''' Only an OK result changes anything, so Cancel keeps the previous colour. The swatch is read
    ''' back from coloresTema, so it always shows the value that will be saved.
    ''' </summary>
    Private Sub t0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim oColorDialog As New ColorDialog()
            With oColorDialog
                .AnyColor = True
                .FullOpen = True
                If .ShowDialog() = DialogResult.OK Then
                    coloresTema.ColorMarco = .Color
                    icColorProfundo.ColorGeneral = coloresTema.ColorMarco
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Works like t0_Click, but for ColorSecundario and its swatch icColorSuperficie.
    ''' </summary>
    Private Sub t1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim oColorDialog As New ColorDialog()
            With oColorDialog
                .AnyColor = True
                .FullOpen = True
                If .ShowDialog() = DialogResult.OK Then
                    coloresTema.ColorSecundario = .Color
                    icColorSuperficie.ColorGeneral = coloresTema.ColorSecundario
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Works like t0_Click, but for ColorSeleccionado and its swatch icColorResalte.
    ''' </summary>
    Private Sub t2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim oColorDialog As New ColorDialog()
            With oColorDialog
                .AnyColor = True
                .FullOpen = True
                If .ShowDialog() = DialogResult.OK Then
                    coloresTema.ColorSeleccionado = .Color
                    icColorResalte.ColorGeneral = coloresTema.ColorSeleccionado
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Works like t0_Click, but for ColorTexto and its swatch icColorTnormal.
    ''' </summary>
    Private Sub t3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim oColorDialog As New ColorDialog()
            With oColorDialog
                .AnyColor = True
                .FullOpen = True
                If .ShowDialog() = DialogResult.OK Then
                    coloresTema.ColorTexto = .Color
                    icColorTnormal.ColorGeneral = coloresTema.ColorTexto
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Works like t0_Click, but for ColorTextoResaltado and its swatch icColorTresalte.
    ''' </summary>
    Private Sub t4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim oColorDialog As New ColorDialog()
            With oColorDialog
                .AnyColor = True
                .FullOpen = True
                If .ShowDialog() = DialogResult.OK Then
                    coloresTema.ColorTextoResaltado = .Color
                    icColorTresalte.ColorGeneral = coloresTema.ColorTextoResaltado
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' This assigns the whole colour set at once. Closing without this click leaves Globales.ColorDefecto as it
    ''' was.
    ''' </summary>
    Private Sub GuardarColores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Globales.ColorDefecto = coloresTema
    End Sub

    Private Sub swMostrarAccionesAutomaticas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The switch state becomes a number: checked stores 1 and unchecked stores 0.
            If _swMostrarAccionesAutomaticas.Checked Then
                Globales.configuracionScript.distanciaEntreListas = 1
            Else
                Globales.configuracionScript.distanciaEntreListas = 0
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LimpiarWebProductos(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _bWebProductos.Text = a.ay.das
    End Sub

    Private Sub swBorrarCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The setting mirrors the switch on every change, so no separate save step is needed for
        ' it.
        Globales.exportacion.Portable = _swBorrarCliente.Checked
    End Sub

    Private Sub ActualizarOpcion1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The narrowing assignment needs sender to be a CheckBox. With no Try here, any other
        ' sender throws out of the handler. ActualizarOpcion2 to 6 follow the same pattern, each
        ' for its own flag.
        Dim oSwitch As CheckBox = sender
        Globales.configuracionScript.Cono1 = oSwitch.Checked
    End Sub

    Private Sub ActualizarOpcion2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim oSwitch As CheckBox = sender
        Globales.configuracionScript.Extension1 = oSwitch.Checked
    End Sub


    Private Sub ActualizarOpcion3(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim oSwitch As CheckBox = sender
        Globales.configuracionScript.Extension2 = oSwitch.Checked
    End Sub

    Private Sub ActualizarOpcion4(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim oSwitch As CheckBox = sender
        Globales.configuracionScript.Cono2 = oSwitch.Checked
    End Sub

    Private Sub ActualizarOpcion5(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim oSwitch As CheckBox = sender
        Globales.configuracionScript.ItemNlucResultados = oSwitch.Checked
    End Sub

    Private Sub ActualizarOpcion6(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim oSwitch As CheckBox = sender
        Globales.configuracionScript.ItemNlucBoleras = oSwitch.Checked
    End Sub

    Private Sub Cmb_Etiquetas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The index is stored as it is, so clearing the selection stores -1.
        Globales.configuracionScript.GLBDesplazamiento = _Cmb_Etiquetas.SelectedIndex
    End Sub

    Private Sub Cmb_Colores_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ActualizarReportesAutomaticos(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            Dim oReporte As Globales.JornadaConfig = Globales.jornada
            ' The start time is taken from the two controls each time this runs, along with the
            ' channel list below.
            oReporte.HoraInicio = Convert.ToInt32(tExportHour.Value)
            oReporte.MinutoInicio = Convert.ToInt32(tExportMinute.Value)
            ' Canales is emptied and then refilled from the list box in display order. Entries
            ' removed from the list box therefore disappear from the setting, and duplicates in
            ' the list box are kept.
            oReporte.Canales.Clear()
            For i As Integer = 0 To lExportListados.Items.Count - 1
                Dim nom_csv As String = lExportListados.Items.Item(i)
                oReporte.Canales.Add(nom_csv)
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub bQuitarReporteSQL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Positions in _lsReportesSQL must match positions in Boleras. With no selection the index
            ' is -1, RemoveAt throws, and nothing is removed.
            Globales.cuadrillas.Boleras.RemoveAt(_lsReportesSQL.SelectedIndex)
            listarReportesSQL()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub bAgregarReporteSQL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If _cmbReportesSQL.SelectedIndex < 0 Then
            Exit Sub
        End If

        ' The combo's index is stored, not its text, so Boleras depends on the combo keeping the
        ' same item order. Adding the same report twice appends it twice.
        Globales.cuadrillas.Boleras.Add(_cmbReportesSQL.SelectedIndex)
        ' The list is rebuilt after every change so that list positions keep matching Boleras
        ' positions, which bQuitarReporteSQL_Click relies on.
        listarReportesSQL()
    End Sub


    Private Sub prepararControles()
        ' This call sits outside both Try blocks, so an exception here leaves the handler before
        ' any control below is set up.
        b.modToast.estilo.pintaYColorea(Me)

        Try
            With _swPDF
                .IconPositive = a.ay.gzo
                .IconNegative = a.ay.gzp
            End With
            With _swPRINT
                .IconPositive = a.ay.dzu
                .IconNegative = a.ay.dzv
            End With
        Catch ex As Exception

        End Try

        ' This is a separate Try from the switch icons, so a failure there does not stop the
        ' buttons and combo from being prepared.
        Try
            With _bSearch
                .IconText = a.ay.erv()
                .Text = a.ay.das
            End With
            With _bRestore
                .IconText = a.ay.dzx()
                .Text = a.ay.das
            End With
            With _bClearDatabase
                .IconText = a.ay.eer
                .Text = a.ay.das
            End With

            Dim cmb As garreniaCombo = cbautoexportlistados
            ' The combo is cleared first. If the type lookup returns Nothing, CreateInstance
            ' throws, the Catch ends the method, and the combo is left empty rather than holding
            ' stale items.
            cmb.Item.Clear()
            ' Late bound: myCustomReports joins the build with the weighing history.
            Dim oReportes As Object = Activator.CreateInstance(Type.GetType("FenneRel.myCustomReports"), 16)

            ' getListaDisponibles is resolved at run time on the Object, so a missing method only
            ' shows up as an exception here, which is then caught.
            cmb.Item.AddRange(oReportes.getListaDisponibles())

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' This saves Camposlibres as it is now. Text typed into the controls only gets there through
    ''' aplicarCamposLibres.
    ''' </summary>
    Private Sub GuardarCamposLibres_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        b.modToast.campoLibre.saveToXML()
    End Sub

    Private Sub cargarCamposLibres()
        Try
            ' AddRange appends. A second call would add another ten controls after the first, but
            ' indexes 0 to 9 would still reach the same controls.
            swVisibles.AddRange({SWcampoLibreVisible0,
                          SWcampoLibreVisible1,
                          SWcampoLibreVisible2,
                          SWcampoLibreVisible3,
                          SWcampoLibreVisible4,
                          SWcampoLibreVisible5,
                          SWcampoLibreVisible6,
                          SWcampoLibreVisible7,
                          SWcampoLibreVisible8,
                          SWcampoLibreVisible9})
            swObligatorios.AddRange({SWcampoLibreObligatorio0,
                          SWcampoLibreObligatorio1,
                          SWcampoLibreObligatorio2,
                          SWcampoLibreObligatorio3,
                          SWcampoLibreObligatorio4,
                          SWcampoLibreObligatorio5,
                          SWcampoLibreObligatorio6,
                          SWcampoLibreObligatorio7,
                          SWcampoLibreObligatorio8,
                          SWcampoLibreObligatorio9})
            tNombres.AddRange({tcampolibre0,
                          tcampolibre1,
                          tcampolibre2,
                          tcampolibre3,
                          tcampolibre4,
                          tcampolibre5,
                          tcampolibre6,
                          tcampolibre7,
                          tcampolibre8,
                          tcampolibre9})
            tTablas.AddRange({tcampolibretabla0,
                          tcampolibretabla1,
                          tcampolibretabla2,
                          tcampolibretabla3,
                          tcampolibretabla4,
                          tcampolibretabla5,
                          tcampolibretabla6,
                          tcampolibretabla7,
                          tcampolibretabla8,
                          tcampolibretabla9})
            tCeldas.AddRange({tcampolibrecelda0,
                          tcampolibrecelda1,
                          tcampolibrecelda2,
                          tcampolibrecelda3,
                          tcampolibrecelda4,
                          tcampolibrecelda5,
                          tcampolibrecelda6,
                          tcampolibrecelda7,
                          tcampolibrecelda8,
                          tcampolibrecelda9})

            ' The loop runs over the stored fields, not the ten controls. Fewer than ten fields
            ' leaves the extra controls untouched. An eleventh field makes swObligatorios(10)
            ' throw, and the Catch ends loading there.
            For i As Integer = 0 To b.modToast.campoLibre.Camposlibres.Count - 1
                swObligatorios(i).ValueBoolean = b.modToast.campoLibre.Camposlibres.ElementAt(i).Required
                swVisibles(i).ValueBoolean = b.modToast.campoLibre.Camposlibres(i).Visible

                tNombres(i).Text = b.modToast.campoLibre.Camposlibres(i).Name
                ' Each name box gets a label built from a fixed string plus its index, so field 3
                ' gets that string followed by "3".
                tNombres(i).Description = a.ay.epn & CStr(i)

                tTablas(i).Text = b.modToast.campoLibre.Camposlibres(i).LinkTable
                tCeldas(i).Text = b.modToast.campoLibre.Camposlibres(i).LinkCol
            Next
        Catch ex As Exception

        End Try
    End Sub


    Private Sub aplicarCamposLibres()
        Try
            ' Index i of every control list is written to field i, so the lists must be in the
            ' order cargarCamposLibres gave them.
            For i As Integer = 0 To b.modToast.campoLibre.Camposlibres.Count - 1
                b.modToast.campoLibre.Camposlibres(i).Required = swObligatorios(i).ValueBoolean
                b.modToast.campoLibre.Camposlibres(i).Visible = swVisibles(i).ValueBoolean

                b.modToast.campoLibre.Camposlibres(i).Name = tNombres(i).Text
                tNombres(i).Description = a.ay.epn & CStr(i)

                ' An empty box is filled with a default before parsing, and that default is
                ' written into the control too, so the box then shows the value that was stored.
                If String.IsNullOrEmpty(tTablas(i).Text) Then
                    tTablas(i).Text = a.ay.gzq
                End If
                ' Integer.Parse throws on text that is not a whole number. If field 2's table box
                ' holds "x", fields 0 and 1 are fully applied and field 2 keeps its new Required,
                ' Visible and Name. Its LinkTable is unchanged, and the Catch skips saveToXML, so
                ' these in-memory changes are not written out.
                b.modToast.campoLibre.Camposlibres(i).LinkTable = Integer.Parse(tTablas(i).Text)

                If String.IsNullOrEmpty(tCeldas(i).Text) Then
                    tCeldas(i).Text = a.ay.gzq
                End If
                b.modToast.campoLibre.Camposlibres(i).LinkCol = Integer.Parse(tCeldas(i).Text)
            Next
            ' The save runs only after every field has been applied.
            b.modToast.campoLibre.saveToXML()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub bQuitarReporteAutomatico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' With no selection SelectedIndex is -1, RemoveAt throws, and the Catch leaves the
            ' list unchanged.
            lExportListados.Items.RemoveAt(lExportListados.SelectedIndex)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub bAgregarReporteAutomatico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            ' An empty selection adds nothing. The same report can be added more than once, and
            ' Globales.jornada sees the change only through ActualizarReportesAutomaticos.
            If String.IsNullOrEmpty(cbautoexportlistados.SelectedName) Then
                Exit Sub
            End If

            lExportListados.Items.Add(cbautoexportlistados.SelectedName)
        Catch ex As Exception

        End Try
    End Sub

End Class
