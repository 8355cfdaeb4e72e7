Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

    Private cum As b.ab.aj

    ''' <summary>
    ''' Copies the form's values into the shared settings objects first, so the save calls that
    ''' follow see what is on screen.
    ''' </summary>
    Private Sub butAceptar_Click(sender As Object, e As EventArgs)
        salvarOpcionGeneral()
        b.ab.agm()
        b.ab.agn()
        salvarConfig()
        ' Closes the form, then releases its controls; nothing on the form is used after this.
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Each handler reads the sender's value by property name at run time. A sender without that
    ''' property raises MissingMemberException. CInt rounds half to even, so 2.5 gives 2 and 3.5
    ''' gives 4.
    ''' </summary>
    Private Sub NumerictextboxI2of51_ValueChanged(sender As Object, e As EventArgs)
        b.ab.afv.ahs = CInt(CallByName(sender, a.ay.gzh(), CallType.Get))
    End Sub
    Private Sub NumerictextboxI2of52_ValueChanged(sender As Object, e As EventArgs)
        b.ab.afv.aht = CInt(CallByName(sender, a.ay.gzh(), CallType.Get))
    End Sub
    Private Sub NumerictextboxI2of53_ValueChanged(sender As Object, e As EventArgs)
        b.ab.afv.ahu = CInt(CallByName(sender, a.ay.gzh(), CallType.Get))
    End Sub
    Private Sub NumerictextboxI2of54_ValueChanged(sender As Object, e As EventArgs)
        b.ab.afv.ahv = CInt(CallByName(sender, a.ay.gzh(), CallType.Get))
    End Sub
    Private Sub NumerictextboxI2of55_ValueChanged(sender As Object, e As EventArgs)
        b.ab.afv.ahw = CInt(CallByName(sender, a.ay.gzh(), CallType.Get))
    End Sub
    Private Sub NumerictextboxI2of56_ValueChanged(sender As Object, e As EventArgs)
        b.ab.afv.ahx = CInt(CallByName(sender, a.ay.gzh(), CallType.Get))
    End Sub
    Private Sub NumerictextboxI2of57_ValueChanged(sender As Object, e As EventArgs)
        b.ab.afv.ahy = CInt(CallByName(sender, a.ay.gzh(), CallType.Get))
    End Sub
    Private Sub NumerictextboxI2of58_ValueChanged(sender As Object, e As EventArgs)
        b.ab.afv.ahz = CInt(CallByName(sender, a.ay.gzh(), CallType.Get))
    End Sub
    Private Sub NumerictextboxI2of59_ValueChanged(sender As Object, e As EventArgs)
        b.ab.afv.aia = CInt(CallByName(sender, a.ay.gzh(), CallType.Get))
    End Sub
    Private Sub NumerictextboxI2of510_ValueChanged(sender As Object, e As EventArgs)
        b.ab.afv.aib = CInt(CallByName(sender, a.ay.gzh(), CallType.Get))
    End Sub
    Private Sub NumerictextboxI2of511_ValueChanged(sender As Object, e As EventArgs)
        b.ab.afv.aic = CInt(CallByName(sender, a.ay.gzh(), CallType.Get))
    End Sub
    Private Sub NumerictextboxI2of512_ValueChanged(sender As Object, e As EventArgs)
        b.ab.afv.aid = CInt(CallByName(sender, a.ay.gzh(), CallType.Get))
    End Sub
    Private Sub NumerictextboxI2of513_ValueChanged(sender As Object, e As EventArgs)
        b.ab.afv.aie = CInt(CallByName(sender, a.ay.gzh(), CallType.Get))
    End Sub
    Private Sub NumerictextboxI2of514_ValueChanged(sender As Object, e As EventArgs)
        b.ab.afv.aif = CInt(CallByName(sender, a.ay.gzh(), CallType.Get))
    End Sub

    ''' <summary>
    ''' Copies every control into the shared settings. With On Error Resume Next, a failing
    ''' statement (for example Integer.Parse on empty or non-numeric text) is skipped. That field
    ''' keeps its previous value and the rest still run.
    ''' </summary>
    Private Sub salvarOpcionGeneral()
        On Error Resume Next
        With b.ab.afx
            ' Parsing and turning the number back into text normalises it, so " 007" is stored as
            ' "7"; text that is not an integer leaves the old value.
            .aiw = CStr(Integer.Parse(txtOpcion1.Text))
            .aix = txtOpcion2.Text
            .aiy = Integer.Parse(txtOpcion3.Text)
            .aja = txtOpcion4.Text
            .ajb = Integer.Parse(txtOpcion5.Text)
            .ajc = Integer.Parse(txtOpcion6.Text)
            ' Double.Parse uses the current culture, so "1,5" reads as 1.5 only where the comma is
            ' the decimal separator.
            .ajh = Double.Parse(txtOpcion7.Text)
            .aji = Integer.Parse(txtOpcion8.Text)
            .ajj = cbProjectTables.SelectedIndex
            .ajo = NumericOpcion1.ValueInteger
            .ajq = Convert.ToInt32(NumericUpDownOpcion.Value)
            .ajt = txtOpcion9.Text
            ' The checkbox is stored as an integer flag, 1 or 0.
            If chkOpcion1.Checked Then
                .ajs = 1
            Else
                .ajs = 0
            End If
            .akc = swOpcion1.ValueBoolean
            .akd = swOpcion2.ValueBoolean
            .ake = Integer.Parse(txtOpcion10.Text)
            .akf = swOpcion3.ValueBoolean
            .akg = swOpcion4.ValueBoolean
            .akh = swOpcion5.ValueBoolean
            .aki = swOpcion6.ValueBoolean
            ' No selection (-1) is stored as 0, the first entry.
            If cbOpcion1.SelectedIndex = -1 Then
                .akk = 0
            Else
                .akk = cbOpcion1.SelectedIndex
            End If
            .akl = swOpcion7.ValueBoolean
            .akm = swOpcion8.ValueBoolean
        End With
        b.ab.afs.aii = txtPrintRec.Text
        b.ab.afs.aij = txtPlantNReport.Text
        b.ab.aft.aii = txtPrinterLab2.Text
        b.ab.aft.aij = txtPrintLab2.Text
        With b.ab.afw
            .ail = txtConexion1.Text
            .aim = txtConexion2.Text
            .ain = txtConexion3.Text
            .aio = Integer.Parse(txtConexion4.Text)
            ' CBool of CheckState makes both Checked and Indeterminate True and only Unchecked
            ' False.
            .aip = CBool(chkConexion1.CheckState)
            .aiq = CBool(chkConexion2.CheckState)
            .ais = CBool(chkConexion3.CheckState)
            .air = chkConexion4.Checked
        End With
        b.ab.agd.akt = Integer.Parse(txtMedida1.Text)
        b.ab.agd.aku = Integer.Parse(txtMedida2.Text)
        b.ab.agd.akw = Integer.Parse(txtMedida3.Text)
        b.ab.agd.akv = Integer.Parse(txtMedida4.Text)
        b.ab.agd.akx = Integer.Parse(txtMedida5.Text)
        With b.ab.agg
            .alf(swImpresion1.ValueBoolean)
            .alg(Integer.Parse(txtImpresion1.Text))
            .alh(Integer.Parse(txtImpresion2.Text))
            .alf(cbImpresion1.SelectedIndex)
        End With
    End Sub

    ''' <summary>
    ''' These handlers write to the shared settings as soon as the control changes, not when OK is
    ''' pressed.
    ''' </summary>
    Private Sub Opcion1_CheckedChanged(sender As Object, e As EventArgs)
        b.ab.afo.ahe = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub Opcion2_CheckedChanged(sender As Object, e As EventArgs)
        b.ab.afo.ahf = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub Opcion3_CheckedChanged(sender As Object, e As EventArgs)
        b.ab.afo.ahg = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub Opcion4_CheckedChanged(sender As Object, e As EventArgs)
        b.ab.afo.ahh = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub Opcion5_CheckedChanged(sender As Object, e As EventArgs)
        b.ab.afo.ahi = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub Opcion6_CheckedChanged(sender As Object, e As EventArgs)
        b.ab.afo.ahj = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub Opcion7_CheckedChanged(sender As Object, e As EventArgs)
        b.ab.afo.ahk = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub Opcion8_CheckedChanged(sender As Object, e As EventArgs)
        b.ab.afo.ahl = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub Opcion9_CheckedChanged(sender As Object, e As EventArgs)
        b.ab.afo.ahm = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub Opcion10_CheckedChanged(sender As Object, e As EventArgs)
        b.ab.afo.ahn = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub Opcion11_CheckedChanged(sender As Object, e As EventArgs)
        b.ab.afo.aho = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub

    ''' <summary>
    ''' Project options are kept as integer flags: 1 when checked, 0 otherwise.
    ''' </summary>
    Private Sub OpcionProyecto1_CheckedChanged(sender As Object, e As EventArgs)
        If CBool(CallByName(sender, a.ay.gzi(), CallType.Get)) Then
            b.ab.afx.aiu = 1
        Else
            b.ab.afx.aiu = 0
        End If
    End Sub

    Private Sub butCancelar_Click(sender As Object, e As EventArgs)
        ' Only closes the dialog. Values already written by the change handlers stay in the shared
        ' settings.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub OpcionProyecto2_CheckedChanged(sender As Object, e As EventArgs)
        If CBool(CallByName(sender, a.ay.gzi(), CallType.Get)) Then
            b.ab.afx.aiv = 1
        Else
            b.ab.afx.aiv = 0
        End If
    End Sub
    Private Sub OpcionProyecto3_CheckedChanged(sender As Object, e As EventArgs)
        If CBool(CallByName(sender, a.ay.gzi(), CallType.Get)) Then
            b.ab.afx.aiz = 1
        Else
            b.ab.afx.aiz = 0
        End If
    End Sub
    Private Sub OpcionProyecto4_CheckedChanged(sender As Object, e As EventArgs)
        If CBool(CallByName(sender, a.ay.gzi(), CallType.Get)) Then
            b.ab.afx.ajd = 1
        Else
            b.ab.afx.ajd = 0
        End If
    End Sub
    Private Sub OpcionProyecto5_CheckedChanged(sender As Object, e As EventArgs)
        If CBool(CallByName(sender, a.ay.gzi(), CallType.Get)) Then
            b.ab.afx.aje = 1
        Else
            b.ab.afx.aje = 0
        End If
    End Sub

    Private Sub OpcionGeneral_CheckedChanged(sender As Object, e As EventArgs)
        b.ab.afy.akn = CBool(CallByName(sender, a.ay.gzj(), CallType.Get))
    End Sub

    Private Sub rbModo_CheckedChanged(sender As Object, e As EventArgs)
        Dim rb As System.Windows.Forms.RadioButton = CType(sender, System.Windows.Forms.RadioButton)
        b.ab.afo.ahp = CInt(CallByName(sender, a.ay.ffb(), CallType.Get))
    End Sub

    Private Sub ComboTexto_SelectedIndexChanged(sender As Object, e As EventArgs)
        b.ab.afq = CType(sender, System.Windows.Forms.ComboBox).SelectedItem.ToString()
    End Sub

    ''' <summary>
    ''' Fills captions with translated text and rebuilds the mode list.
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

        ' Cleared first so reloading does not duplicate entries. The add order fixes the index
        ' that cbMode_SelectedIndexChanged stores, so keep it in step with the stored values.
        Me.cbMode.Items.Clear()
        Me.cbMode.Items.Add(b.modToast.estilo.ObtenerTraduccion(a.ay.fbj()))
        Me.cbMode.Items.Add(b.modToast.estilo.ObtenerTraduccion(a.ay.fbk()))
        Me.cbMode.Items.Add(b.modToast.estilo.ObtenerTraduccion(a.ay.fbl()))

    End Sub
    Private Sub cbMode_SelectedIndexChanged(sender As Object, e As EventArgs)
        ' Stores -1 when nothing is selected.
        b.ab.afv.aig = cbMode.SelectedIndex
    End Sub

    Private Sub tbAutoPrint_CheckedChanged(sender As Object, e As EventArgs)
        If tbAutoPrint.Checked Then
            b.ab.afx.ajf = 1
        Else
            b.ab.afx.ajf = 0

        End If
    End Sub
    Private Sub tbAutoClosePrint_CheckedChanged(sender As Object, e As EventArgs)
        If tbAutoClosePrint.Checked Then
            b.ab.afx.ajg = 1
        Else
            b.ab.afx.ajg = 0

        End If
    End Sub

    Private Sub Label51_Click(sender As Object, e As EventArgs)
        Dim dlg As PrintDialog = New PrintDialog()
        With dlg
            ' Only the printer name is kept; on cancel the text box is unchanged.
            If .ShowDialog = DialogResult.OK Then
                txtPrintRec.Text = .PrinterSettings.PrinterName
            End If
        End With
    End Sub
    Private Sub Label52_Click(sender As Object, e As EventArgs)
        Dim f As New OpenFileDialog
        With f
            If .ShowDialog = DialogResult.OK Then
                txtPlantNReport.Text = .FileName
            End If
        End With
    End Sub
    Private Sub labSQL_Click(sender As Object, e As EventArgs)

        cbProjectTables.Text = a.ay.das()
        cbProjectTables.SelectedIndex = -1


    End Sub

    Private Sub Label48_Click(sender As Object, e As EventArgs)
        ' The table name and field list are placed as typed between the fixed pieces of the
        ' statement, so they must already be valid for the database.
        Dim cadena = a.ay.gzl() & txtAddTable.Text & a.ay.gzm() & txtFieldsAddTable.Text & a.ay.gzn()

        Try
            ' Runs through the first table's object. Any error is discarded, so nothing is shown
            ' on failure.
            b.ab.afk.tablas(0).ejecutarOrden(cadena)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub HeaderTable1_CheckedChanged(sender As Object, e As EventArgs)
        Try
            If HeaderTable1.Checked Then
                b.ab.afx.ajm = 1
            Else
                b.ab.afx.ajm = 0
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fills both field lists with the columns of the chosen table. The combo index is used
    ''' directly as an index into afk.tablas, so the two orders must match.
    ''' </summary>
    Private Sub frmSettings_cbTableOrders_SelectedIndexChanged(sender As Object, e As EventArgs)

        Try


            ' A negative index means no table is chosen, so both field lists are emptied.
            If cbProjectTables.SelectedIndex < 0 Then
                Me.cdProjectField.Items.Clear()
                Me.cdProjectField.SelectedIndex = -1

                Me.cbKeyField.Items.Clear()
                Me.cbKeyField.SelectedItem = -1

            Else
                Dim cont As myDB = b.ab.afk
                Me.cdProjectField.Items.Clear()
                ' Both lists get the same column names in the same order, so the saved indices ajk
                ' and ajl refer to that column order.
                Me.cdProjectField.Items.AddRange(cont.tablas(Me.cbProjectTables.SelectedIndex).getColNames.ToArray)

                Me.cbKeyField.Items.Clear()
                Me.cbKeyField.Items.AddRange(cont.tablas(Me.cbProjectTables.SelectedIndex).getColNames.ToArray)

                ' Saved indices are restored only after the items exist. An index out of range
                ' throws and is caught below, and then the key field is not restored either.
                Me.cdProjectField.SelectedIndex = b.ab.afx.ajk
                Me.cbKeyField.SelectedIndex = b.ab.afx.ajl
                cont = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cbProjectField_SelectedIndexChanged(sender As Object, e As EventArgs)
        Try
            b.ab.afx.ajk = Me.cdProjectField.SelectedIndex
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cbKeyField_SelectedIndexChanged(sender As Object, e As EventArgs)
        b.ab.afx.ajl = Me.cbKeyField.SelectedIndex
    End Sub

    Private Sub cbSecondField_SelectedIndexChanged(sender As Object, e As EventArgs)
        Try
            b.ab.afx.ajn = Me.cbSecondField.SelectedIndex
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Label54_Click(sender As Object, e As EventArgs)
        Dim dlg As PrintDialog = New PrintDialog()
        With dlg
            If .ShowDialog = DialogResult.OK Then
                txtPrinterLab2.Text = .PrinterSettings.PrinterName
            End If
        End With
    End Sub
    Private Sub Label55_Click(sender As Object, e As EventArgs)
        Dim f As New OpenFileDialog
        With f
            If .ShowDialog = DialogResult.OK Then
                txtPrintLab2.Text = .FileName
            End If
        End With
    End Sub

    ''' <summary>
    ''' The theme index is passed to agk together with cum, and the button colours are read from cum
    ''' only after that call.
    ''' </summary>
    Private Sub cbThemeManager_SelectedIndexChanged(sender As Object, e As EventArgs)
        b.ab.agk(cbThemeManager.SelectedIndex, Me.cum)
        FlatButton9.ColorGeneral = cum.ako
        FlatButton10.ColorGeneral = cum.akp
        FlatButton11.ColorGeneral = cum.akq
        FlatButton12.ColorGeneral = cum.akr
        FlatButton13.ColorGeneral = cum.aks
    End Sub

    ''' <summary>
    ''' Advanced options are stored as Boolean values read from the sender.
    ''' </summary>
    Private Sub OpcionAvanzada1_CheckedChanged(sender As Object, e As EventArgs)
        b.ab.afn.agr = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub OpcionAvanzada2_CheckedChanged(sender As Object, e As EventArgs)
        b.ab.afn.ags = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub OpcionAvanzada3_CheckedChanged(sender As Object, e As EventArgs)
        b.ab.afn.agt = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub OpcionAvanzada4_CheckedChanged(sender As Object, e As EventArgs)
        b.ab.afn.agu = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub OpcionAvanzada5_CheckedChanged(sender As Object, e As EventArgs)
        b.ab.afn.agv = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub OpcionAvanzada6_CheckedChanged(sender As Object, e As EventArgs)
        b.ab.afn.agw = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub OpcionAvanzada7_CheckedChanged(sender As Object, e As EventArgs)
        b.ab.afn.agx = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub OpcionAvanzada8_CheckedChanged(sender As Object, e As EventArgs)
        b.ab.afn.agy = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub OpcionAvanzada9_CheckedChanged(sender As Object, e As EventArgs)
        b.ab.afn.agz = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub OpcionAvanzada10_CheckedChanged(sender As Object, e As EventArgs)
        b.ab.afn.aha = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub OpcionAvanzada11_CheckedChanged(sender As Object, e As EventArgs)
        b.ab.afn.ahb = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
    Private Sub OpcionAvanzada12_CheckedChanged(sender As Object, e As EventArgs)
        b.ab.afn.ahc = CBool(CallByName(sender, a.ay.gzi(), CallType.Get))
    End Sub
End Class
