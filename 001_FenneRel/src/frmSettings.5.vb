Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These five lists are kept in step: entry i of each belongs to custom field i. cux fills them
    ''' in order 0 to 9, and cuy depends on that order.
    ''' </summary>
    Private cun As List(Of garreniaSwitch)
    Private cuo As List(Of garreniaSwitch)
    Private cup As List(Of garreniaTextBox)
    Private cuq As List(Of garreniaTextBox)
    Private cur As List(Of garreniaTextBox)

    ''' <summary>
    ''' Only an OK result changes anything, so Cancel keeps the previous colour. The swatch is read
    ''' back from cum, so it always shows the value that will be saved.
    ''' </summary>
    Private Sub t0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim oColorDialog As New ColorDialog()
            With oColorDialog
                .AnyColor = True
                .FullOpen = True
                If .ShowDialog() = DialogResult.OK Then
                    cum.ako = .Color
                    t0.ColorGeneral = cum.ako
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub

    Private Sub t1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim oColorDialog As New ColorDialog()
            With oColorDialog
                .AnyColor = True
                .FullOpen = True
                If .ShowDialog() = DialogResult.OK Then
                    cum.akp = .Color
                    t1.ColorGeneral = cum.akp
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub

    Private Sub t2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim oColorDialog As New ColorDialog()
            With oColorDialog
                .AnyColor = True
                .FullOpen = True
                If .ShowDialog() = DialogResult.OK Then
                    cum.aks = .Color
                    t2.ColorGeneral = cum.aks
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub

    Private Sub t3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim oColorDialog As New ColorDialog()
            With oColorDialog
                .AnyColor = True
                .FullOpen = True
                If .ShowDialog() = DialogResult.OK Then
                    cum.akq = .Color
                    t3.ColorGeneral = cum.akq
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub

    Private Sub t4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim oColorDialog As New ColorDialog()
            With oColorDialog
                .AnyColor = True
                .FullOpen = True
                If .ShowDialog() = DialogResult.OK Then
                    cum.akr = .Color
                    t4.ColorGeneral = cum.akr
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' This assigns the whole colour set at once. Closing without this click leaves b.ab.agd as it
    ''' was.
    ''' </summary>
    Private Sub GuardarColores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        b.ab.agd = cum
    End Sub

    Private Sub swMostrarAccionesAutomaticas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If _swMostrarAccionesAutomaticas.Checked Then
                ' This option is stored as 1 or 0, not as a Boolean.
                b.ab.afx.ajr = 1
            Else
                b.ab.afx.ajr = 0
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LimpiarWebProductos(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _bWebProductos.Text = a.ay.das
    End Sub

    Private Sub swBorrarCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        b.ab.afs.aik = _swBorrarCliente.Checked
    End Sub

    Private Sub ActualizarOpcion1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim oSwitch As CheckBox = sender
        b.ab.afx.ajv = oSwitch.Checked
    End Sub

    Private Sub ActualizarOpcion2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim oSwitch As CheckBox = sender
        b.ab.afx.ajw = oSwitch.Checked
    End Sub


    Private Sub ActualizarOpcion3(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim oSwitch As CheckBox = sender
        b.ab.afx.ajy = oSwitch.Checked
    End Sub

    Private Sub ActualizarOpcion4(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim oSwitch As CheckBox = sender
        b.ab.afx.ajx = oSwitch.Checked
    End Sub

    Private Sub ActualizarOpcion5(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim oSwitch As CheckBox = sender
        b.ab.afx.ajz = oSwitch.Checked
    End Sub

    Private Sub ActualizarOpcion6(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim oSwitch As CheckBox = sender
        b.ab.afx.aka = oSwitch.Checked
    End Sub

    Private Sub Cmb_Etiquetas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        b.ab.afx.akb = _Cmb_Etiquetas.SelectedIndex
    End Sub

    Private Sub Cmb_Colores_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ActualizarReportesAutomaticos(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            Dim oReporte As b.ab.am = b.ab.agh
            ' If Value holds a fraction, Convert.ToInt32 rounds it instead of truncating it.
            oReporte.alo(Convert.ToInt32(_HoraReportes.Value))
            oReporte.alp(Convert.ToInt32(_MinutosReportes.Value))
            ' The list is rebuilt from scratch, so it follows the list box exactly, in the same
            ' order and with duplicates kept.
            oReporte.alq.Clear()
            For i As Integer = 0 To _lsReportesAutomaticos.Items.Count - 1
                Dim nom_csv As String = _lsReportesAutomaticos.Items.Item(i)
                oReporte.alq.Add(nom_csv)
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub bQuitarReporteSQL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Positions in _lsReportesSQL must match positions in alh. With no selection the index
            ' is -1, RemoveAt throws, and nothing is removed.
            b.ab.agg.alh.RemoveAt(_lsReportesSQL.SelectedIndex)
            cut()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub bAgregarReporteSQL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If _cmbReportesSQL.SelectedIndex < 0 Then
            Exit Sub
        End If

        ' This stores the combo index, not the report name, so saved entries depend on the order
        ' of the combo items.
        b.ab.agg.alh.Add(_cmbReportesSQL.SelectedIndex)
        cut()
    End Sub


    ''' <summary>
    ''' Separate Try blocks let a failure with the switch icons still leave the buttons and the
    ''' report combo set up.
    ''' </summary>
    Private Sub cuw()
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

            Dim cmb As garreniaCombo = _cmbIf
            ' Clearing first keeps repeated calls from listing the same reports twice.
            cmb.Item.Clear()
            Dim oReportes As New myCustomReports(16)

            cmb.Item.AddRange(oReportes.getListaDisponibles())

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' This saves Camposlibres as it is now. Text typed into the controls only gets there through
    ''' cuy.
    ''' </summary>
    Private Sub GuardarCamposLibres_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        b.modToast.campoLibre.saveToXML()
    End Sub

    ''' <summary>
    ''' Call this once. A second call appends ten more controls, although indices 0 to 9 still refer
    ''' to the first set.
    ''' </summary>
    Private Sub cux()
        Try
            cun.AddRange({_swCLVisible0,
                          _swCLVisible1,
                          _swCLVisible2,
                          _swCLVisible3,
                          _swCLVisible4,
                          _swCLVisible5,
                          _swCLVisible6,
                          _swCLVisible7,
                          _swCLVisible8,
                          _swCLVisible9})
            cuo.AddRange({_swCLRequerido0,
                          _swCLRequerido1,
                          _swCLRequerido2,
                          _swCLRequerido3,
                          _swCLRequerido4,
                          _swCLRequerido5,
                          _swCLRequerido6,
                          _swCLRequerido7,
                          _swCLRequerido8,
                          _swCLRequerido9})
            cup.AddRange({_txtNombreCL0,
                          _txtNombreCL1,
                          _txtNombreCL2,
                          _txtNombreCL3,
                          _txtNombreCL4,
                          _txtNombreCL5,
                          _txtNombreCL6,
                          _txtNombreCL7,
                          _txtNombreCL8,
                          _txtNombreCL9})
            cuq.AddRange({_txtLinTabCL0,
                          _txtLinTabCL1,
                          _txtLinTabCL2,
                          _txtLinTabCL3,
                          _txtLinTabCL4,
                          _txtLinTabCL5,
                          _txtLinTabCL6,
                          _txtLinTabCL7,
                          _txtLinTabCL8,
                          _txtLinTabCL9})
            cur.AddRange({_txtLinkColCL0,
                          _txtLinkColCL1,
                          _txtLinkColCL2,
                          _txtLinkColCL3,
                          _txtLinkColCL4,
                          _txtLinkColCL5,
                          _txtLinkColCL6,
                          _txtLinkColCL7,
                          _txtLinkColCL8,
                          _txtLinkColCL9})

            ' There are ten controls per list. More than ten fields throws at index 10 and the
            ' rest are skipped. With fewer fields, the spare controls keep their designer values.
            For i As Integer = 0 To b.modToast.campoLibre.Camposlibres.Count - 1
                cuo(i).ValueBoolean = b.modToast.campoLibre.Camposlibres.ElementAt(i).Required
                cun(i).ValueBoolean = b.modToast.campoLibre.Camposlibres.Item(i).Visible

                cup(i).Text = b.modToast.campoLibre.Camposlibres.Item(i).Name
                ' The index is appended, so field 3 gets a.ay.epn followed by "3".
                cup(i).Description = a.ay.epn & CStr(i)

                cuq(i).Text = b.modToast.campoLibre.Camposlibres.Item(i).LinkTable
                cur(i).Text = b.modToast.campoLibre.Camposlibres.Item(i).LinkCol
            Next
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' This copies the controls back into Camposlibres and then saves. Text that is not an integer
    ''' throws inside the loop: fields before it are already changed in memory, but saveToXML is not
    ''' reached.
    ''' </summary>
    Private Sub cuy()
        Try
            For i As Integer = 0 To b.modToast.campoLibre.Camposlibres.Count - 1
                b.modToast.campoLibre.Camposlibres.Item(i).Required = cuo(i).ValueBoolean
                b.modToast.campoLibre.Camposlibres.Item(i).Visible = cun(i).ValueBoolean

                b.modToast.campoLibre.Camposlibres.Item(i).Name = cup(i).Text
                cup(i).Description = a.ay.epn & CStr(i)

                ' An empty box is filled with a.ay.gzq before parsing, so it is not parsed as an
                ' empty string.
                If String.IsNullOrEmpty(cuq(i).Text) Then
                    cuq(i).Text = a.ay.gzq
                End If
                b.modToast.campoLibre.Camposlibres.Item(i).LinkTable = Integer.Parse(cuq(i).Text)

                If String.IsNullOrEmpty(cur(i).Text) Then
                    cur(i).Text = a.ay.gzq
                End If
                b.modToast.campoLibre.Camposlibres.Item(i).LinkCol = Integer.Parse(cur(i).Text)
            Next
            b.modToast.campoLibre.saveToXML()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub bQuitarReporteAutomatico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' With no selection, RemoveAt(-1) throws and the list stays unchanged.
            _lsReportesAutomaticos.Items.RemoveAt(_lsReportesAutomaticos.SelectedIndex)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub bAgregarReporteAutomatico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            ' An empty selection is ignored. The same report can be added more than once.
            If String.IsNullOrEmpty(_cmbIf.SelectedName) Then
                Exit Sub
            End If

            _lsReportesAutomaticos.Items.Add(_cmbIf.SelectedName)
        Catch ex As Exception

        End Try
    End Sub

End Class
