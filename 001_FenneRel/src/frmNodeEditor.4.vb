Partial Public Class frmNodeEditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Preset rows for the device types. Element 0 is the type index as text, element 1 the name
    ''' shown in cmbList_Maquinaria, and elements 2 to 26 are field values that btnFiltrar_Click
    ''' copies by position.
    ''' </summary>
    Private presetsMaquinaria As List(Of String())
    ''' <summary>
    ''' Saves the selected node's settings to a file in the program folder, named after the cmbNodos
    ''' entry. Returns True on success. On any exception it shows the message and returns False, and
    ''' that includes having no node selected, since Items(-1) throws.
    ''' </summary>
    Private Function guardarNodo() As Boolean

        Try
            Dim rutaArchivo As String = My.Application.Info.DirectoryPath & a.ay.gce & cmbNodos.Items(cmbNodos.SelectedIndex) & a.ay.dic
            ' This StreamWriter constructor overwrites an existing file rather than appending, so
            ' each save replaces the whole node file.
            Dim fw As New IO.StreamWriter(rutaArchivo)
            ' The type index is the first line, and the set and order of the lines after it depend
            ' on that type.
            fw.WriteLine(a.ay.gch & cmbTipo.SelectedIndex)
            Select Case cmbTipo.SelectedIndex
                Case 0
                    fw.WriteLine(a.ay.gci & txtMdle_Nombre_B.Text)
                    fw.WriteLine(a.ay.gcj & txtMdle_Ip_B.Text)
                    fw.WriteLine(a.ay.gck & txtMdle_Macc_B.Text)
                    fw.WriteLine(a.ay.gcl & txtMdle_Numero_B.Text)
                    fw.WriteLine(a.ay.gcm & txtMdle_Longitud_B.Text)
                    fw.WriteLine(a.ay.gcn & txtMdle_LongitudNumeros.Text)
                    fw.WriteLine(a.ay.gco & txtCodigoCliente.Text)
                    fw.WriteLine(a.ay.gcp & txtCajaLarga.Text)
                    fw.WriteLine(a.ay.gcq & txtCajaCorta.Text)
                    fw.WriteLine(a.ay.gcr & txtCampoTotales.Text)
                    fw.WriteLine(a.ay.gcs & txtCampoIVA.Text)
                    fw.WriteLine(a.ay.gct & txtTablaProductos.Text)
                    fw.WriteLine(a.ay.gcu & txtUnidades.Text)
                    fw.WriteLine(a.ay.gcv & txtProducto.Text)
                    fw.WriteLine(a.ay.gcw & txtIVA.Text)
                    fw.WriteLine(a.ay.gcx & txtPrecio.Text)
                    fw.WriteLine(a.ay.gcy & udsDecimales.ValueInteger)
                Case 1
                    fw.WriteLine(a.ay.gcz & txtMdr_Nombre.Text)
                    fw.WriteLine(a.ay.gda & cmbMdr_Ip.Text)
                    ' Combo boxes are saved as SelectedIndex, so an empty selection is written as
                    ' -1 rather than as text.
                    fw.WriteLine(a.ay.gdb & cmbMdr_Marca.SelectedIndex)
                    fw.WriteLine(a.ay.gdc & cmbMdr_Numero.Text)
                    fw.WriteLine(a.ay.gdd & cmbMdr_Longitud.SelectedIndex)
                    fw.WriteLine(a.ay.gde & cmbMdr_Precio.SelectedIndex)
                    fw.WriteLine(a.ay.gdf & txtMdle_Macc_B.Text)
                    fw.WriteLine(a.ay.gdg & txtMdle_Numero_B.Text)
                    fw.WriteLine(a.ay.gcm & txtMdle_Longitud_B.Text)
                    fw.WriteLine(a.ay.gcn & txtMdle_LongitudNumeros.Text)
                    fw.WriteLine(a.ay.gdh & txtCodigoCliente.Text)
                    fw.WriteLine(a.ay.gcp & txtCajaLarga.Text)
                    fw.WriteLine(a.ay.gcq & txtCajaCorta.Text)
                    fw.WriteLine(a.ay.gcr & txtCampoTotales.Text)
                    fw.WriteLine(a.ay.gcs & txtCampoIVA.Text)
                    fw.WriteLine(a.ay.gct & txtTablaProductos.Text)
                    fw.WriteLine(a.ay.gcu & txtUnidades.Text)
                    fw.WriteLine(a.ay.gdi & txtProducto.Text)
                    fw.WriteLine(a.ay.gcw & txtIVA.Text)
                    fw.WriteLine(a.ay.gcx & txtPrecio.Text)
                    fw.WriteLine(a.ay.gdj & udsDecimales.ValueInteger)
                Case 2
                    fw.WriteLine(a.ay.gdk & txtMdle_Nombre_B.Text)
                    fw.WriteLine(a.ay.gdl & txtMdle_Ip_B.Text)
                    fw.WriteLine(a.ay.gck & txtMdle_Macc_B.Text)
                    fw.WriteLine(a.ay.gdm & udsDecimales.ValueInteger)
                    fw.WriteLine(a.ay.gdg & txtMdle_Numero_B.Text)
                    fw.WriteLine(a.ay.gdi & txtProducto.Text)
                    fw.WriteLine(a.ay.gcw & txtIVA.Text)
                    fw.WriteLine(a.ay.gcx & txtPrecio.Text)
                    fw.WriteLine(a.ay.gdn & udsTimer_Single.ValueInteger)
                Case 3
                    fw.WriteLine(a.ay.gdo & txtMdr_Nombre.Text)
                    fw.WriteLine(a.ay.gck & txtMdle_Macc_B.Text)
                    fw.WriteLine(a.ay.gdm & udsDecimales.ValueInteger)
                    fw.WriteLine(a.ay.gdg & txtMdle_Numero_B.Text)
                    fw.WriteLine(a.ay.gdi & txtProducto.Text)
                    fw.WriteLine(a.ay.gcw & txtIVA.Text)
                    fw.WriteLine(a.ay.gcx & txtPrecio.Text)
                    fw.WriteLine(a.ay.gdn & udsTimer_Single.ValueInteger)
                Case 4
                    Try
                        fw.WriteLine(a.ay.gdp & txtMdle_Numero_B.Text)
                        fw.WriteLine(a.ay.gdi & txtProducto.Text)
                        fw.WriteLine(a.ay.gcw & txtIVA.Text)
                        ' Type 4 also writes a second file with the same base name but a different
                        ' suffix. All its lines share the gdq key, so the values are told apart
                        ' only by their order: nombre, IP, Macc, precio.
                        Dim rutaArchivo2 As String = My.Application.Info.DirectoryPath & a.ay.gce & cmbNodos.Items(cmbNodos.SelectedIndex) & a.ay.gcf
                        Dim fw2 As New IO.StreamWriter(rutaArchivo2)

                        MostrarControlesMdr()
                        fw2.WriteLine(a.ay.gdq & txtMdle_Nombre_B.Text)
                        fw2.WriteLine(a.ay.gdq & txtMdle_Ip_B.Text)
                        fw2.WriteLine(a.ay.gdq & txtMdle_Macc_B.Text)
                        fw2.WriteLine(a.ay.gdq & txtPrecio.Text)
                        udsTimer_Single.ValueBoolean = True
                        fw2.Close()

                    Catch ex As Exception
                    End Try

                Case 5
                    fw.WriteLine(a.ay.gcz & txtMdr_Nombre.Text)
                    fw.WriteLine(a.ay.gda & cmbMdr_Ip.Text)
                    fw.WriteLine(a.ay.gdb & cmbMdr_Marca.SelectedIndex)
                    fw.WriteLine(a.ay.gdc & cmbMdr_Numero.Text)
                    fw.WriteLine(a.ay.gdd & cmbMdr_Longitud.SelectedIndex)
                    fw.WriteLine(a.ay.gde & cmbMdr_Precio.SelectedIndex)
                    fw.WriteLine(a.ay.gdf & txtMdle_Macc_B.Text)
                    fw.WriteLine(a.ay.gcx & txtPrecio.Text)

            End Select

            ' These lines are written for every type, after the type-specific block.
            fw.WriteLine(a.ay.gdr & txtImpresora_Nombre.Text)
            fw.WriteLine(a.ay.gds & txtFileName.Text)
            fw.WriteLine(a.ay.gdt & txtFile_Print.Text)
            fw.WriteLine(a.ay.gdu & txtPrinterName.Text)
            fw.WriteLine(a.ay.gdv & txtFile_ImpresionConfiguration.Text)
            fw.WriteLine(a.ay.gdw & cmbWay.SelectedIndex)
            fw.WriteLine(a.ay.gdx & cmbImpresora_FileTipo.SelectedIndex)
            fw.WriteLine(a.ay.gdy & txtImpresora_DLL.Text)
            fw.WriteLine(a.ay.gdz & udsImpresora_Timer.ValueInteger)
            fw.WriteLine(a.ay.gea & txtScripts_Path.Text)
            fw.WriteLine(a.ay.geb & txtImpresora_File.Text)
            fw.WriteLine(a.ay.gec & cmbImpresora_Funcion.SelectedIndex)
            fw.WriteLine(a.ay.ged & cmbImpresora_FuncionResponse.SelectedIndex)
            fw.WriteLine(a.ay.gee & cmbImpresora_ResponseType.SelectedIndex)
            fw.WriteLine(a.ay.gef & cmbImpresora_PayLoad.SelectedIndex)
            fw.WriteLine(a.ay.geg & cmbImpresora_Modo.SelectedIndex)
            fw.WriteLine(a.ay.geh & udsImpresora_WaitResponses.ValueInteger)

            ' Only types 2 and 3 write this line, matching the only types where cmbTipo_Seleccion
            ' makes udsPrinter_TimerNext visible. Their files are therefore one line longer in
            ' this section.
            If cmbTipo.SelectedIndex = 2 Or cmbTipo.SelectedIndex = 3 Then fw.WriteLine(a.ay.gei & udsPrinter_TimerNext.ValueInteger)

            fw.WriteLine(a.ay.gej & txtWay_Gestor.Text)
            fw.WriteLine(a.ay.gek & txtWay_Datafono.Text)
            fw.WriteLine(a.ay.gel & txtWay_Impresora.Text)


            ' The file is closed before the modal message so its contents are flushed and the file
            ' is released while the dialog waits.
            fw.Close()
            ' My.Forms returns the shared default instance. Setting frm to Nothing clears only
            ' this local reference.
            Dim frm As frmToast = My.Forms.frmToast
            frm.Titulo = clsPrincipal.Idioma.ObtenerTraduccion(a.ay.fbl)
            frm.Mensaje = clsPrincipal.Idioma.ObtenerTraduccion(a.ay.fbl)
            frm.ShowDialog()
            frm = Nothing

            Return True
        Catch ex As Exception
            Dim frm As frmToast = My.Forms.frmToast
            frm.Titulo = clsPrincipal.Idioma.ObtenerTraduccion(a.ay.fbe)
            frm.Mensaje = ex.Message
            frm.ShowDialog()
            frm = Nothing
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Only type 3 uses this. It hides the combo boxes and their labels and shows lblMdr_Simple in
    ''' their place.
    ''' </summary>
    Private Sub OcultarControlesMdr()
        cmbMdr_Ip.Visible = False
        cmbMdr_Marca.Visible = False
        cmbMdr_Numero.Visible = False
        cmbMdr_Longitud.Visible = False
        cmbMdr_Precio.Visible = False
        lblMdr_Ip.Visible = False
        lblMdr_Marca.Visible = False
        lblMdr_Numero.Visible = False
        lblMdr_Longitud.Visible = False
        lblMdr_Precio.Visible = False
        lblMdr_Simple.Visible = True

    End Sub
    Private Sub MostrarControlesMdr()
        cmbMdr_Ip.Visible = True
        cmbMdr_Marca.Visible = True
        cmbMdr_Numero.Visible = True
        cmbMdr_Longitud.Visible = True
        cmbMdr_Precio.Visible = True
        lblMdr_Ip.Visible = True
        lblMdr_Marca.Visible = True
        lblMdr_Numero.Visible = True
        lblMdr_Longitud.Visible = True
        lblMdr_Precio.Visible = True
        lblMdr_Simple.Visible = False
    End Sub
    ''' <summary>
    ''' Rebuilds the tab strip for the chosen type. Each list starts from an empty collection, so
    ''' the insert positions run from 0 without gaps. Types 2 to 4 have no printer tab, and type 5
    ''' is the only one without tab_Maquinaria.
    ''' </summary>
    Private Sub cmbTipo_Seleccion(sender As Object, e As EventArgs)

        Select Case cmbTipo.SelectedIndex
            Case 0
                With tbcTabControl.TabPages
                    .Clear()
                    .Insert(0, tab_Maquinaria)
                    .Insert(1, tab_Maquina_Balanza)
                    .Insert(2, tab_Maquina_Impresora)
                    .Insert(3, tab_Maquina_Ftp)
                    .Insert(4, tab_Maquina_Scripts)
                    .Insert(5, tab_Varios)

                End With
                udsPrinter_TimerNext.Visible = False
                MostrarControlesMdr()
            Case 1
                With tbcTabControl.TabPages
                    .Clear()
                    .Insert(0, tab_Maquinaria)
                    .Insert(1, tab_Maquina_Datafono)
                    .Insert(2, tab_Maquina_Impresora)
                    .Insert(3, tab_Maquina_Ftp)
                    .Insert(4, tab_Maquina_Scripts)
                    .Insert(5, tab_Varios)
                End With
                udsPrinter_TimerNext.Visible = False
                MostrarControlesMdr()
            Case 2
                With tbcTabControl.TabPages
                    .Clear()
                    .Insert(0, tab_Maquinaria)
                    .Insert(1, tab_Maquina_Balanza)
                    .Insert(2, tab_Maquina_Ftp)
                    .Insert(3, tab_Maquina_Scripts)
                    .Insert(4, tab_Varios)
                End With
                udsPrinter_TimerNext.Visible = True
                MostrarControlesMdr()
            Case 3
                With tbcTabControl.TabPages
                    .Clear()
                    .Insert(0, tab_Maquinaria)
                    .Insert(1, tab_Maquina_Datafono)
                    .Insert(2, tab_Maquina_Ftp)
                    .Insert(3, tab_Maquina_Scripts)
                    .Insert(4, tab_Varios)
                End With
                udsPrinter_TimerNext.Visible = True
                OcultarControlesMdr()
            Case 4
                With tbcTabControl.TabPages
                    .Clear()
                    .Insert(0, tab_Maquinaria)
                    .Insert(1, tab_Maquina_Balanza)
                    .Insert(2, tab_Maquina_Ftp)
                    .Insert(3, tab_Maquina_Scripts)
                    .Insert(4, tab_Varios)
                End With

                udsPrinter_TimerNext.Visible = False
                MostrarControlesMdr()
            Case 5
                With tbcTabControl.TabPages
                    .Clear()
                    .Insert(0, tab_Maquina_Datafono)
                    .Insert(1, tab_Maquina_Ftp)
                    .Insert(2, tab_Maquina_Scripts)
                    .Insert(3, tab_Varios)
                End With
                udsPrinter_TimerNext.Visible = False
                MostrarControlesMdr()
        End Select
        ' The preset list depends on the type, so it is refilled after every change.
        cmbFiltrarPorTipo()
    End Sub
    ''' <summary>
    ''' Two separate printer pickers exist. This one fills txtPrinterName and btImpresora_Path_Click
    ''' fills txtImpresora_Nombre. The two are saved as different lines and filled from different
    ''' preset elements (25 and 26).
    ''' </summary>
    Private Sub btPrintDirectory_Click(sender As Object, e As EventArgs)
        Dim dg As New PrintDialog
        With dg
            If .ShowDialog = DialogResult.OK Then
                txtPrinterName.Text = .PrinterSettings.PrinterName
            End If
        End With
    End Sub
    Private Sub btImpresora_Path_Click(sender As Object, e As EventArgs)
        Dim dg As New PrintDialog
        With dg
            If .ShowDialog = DialogResult.OK Then
                txtImpresora_Nombre.Text = .PrinterSettings.PrinterName
            End If
        End With
    End Sub
    Private Sub btDialog_File_Impresion_Click(sender As Object, e As EventArgs)
        Dim dg As New OpenFileDialog
        With dg
            If .ShowDialog = DialogResult.OK Then
                txtFile_Print.Text = .FileName
            End If
        End With
    End Sub
    Private Sub btImpresora_DLL_Click(sender As Object, e As EventArgs)
        Dim dg As New OpenFileDialog
        With dg
            If .ShowDialog = DialogResult.OK Then
                txtImpresora_DLL.Text = .FileName
            End If
        End With
    End Sub
    ''' <summary>
    ''' These messages reuse the same frmToast default instance that guardarNodo already showed, so the
    ''' title and text set here replace the ones set there.
    ''' </summary>
    Private Sub btGrabar_Click(sender As Object, e As EventArgs)
        Try
            If guardarNodo() Then
                Dim frm As frmToast = My.Forms.frmToast
                frm.Titulo = clsPrincipal.Idioma.ObtenerTraduccion(a.ay.fbe)
                frm.Mensaje = clsPrincipal.Idioma.ObtenerTraduccion(a.ay.ffe)
                frm.Show()
                frm = Nothing
            Else
                Dim frm As frmToast = My.Forms.frmToast
                frm.Titulo = clsPrincipal.Idioma.ObtenerTraduccion(a.ay.eks)
                frm.Mensaje = clsPrincipal.Idioma.ObtenerTraduccion(a.ay.ekr)
                frm.Show()
                frm = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Refills presetsMaquinaria with the five presets and lists in cmbList_Maquinaria only the rows whose
    ''' element 0 equals the current type index. Every row must keep 27 entries in the order
    ''' btnFiltrar_Click reads.
    ''' </summary>
    Private Sub cmbFiltrarPorTipo()
        Try
            Dim lista = presetsMaquinaria
            ' The list is cleared first so repeated type changes do not add the rows again.
            lista.Clear()
            lista.Add(New String() {a.ay.dbb, a.ay.gem, a.ay.gen, a.ay.geo, a.ay.gep, a.ay.ddh, a.ay.dbb, a.ay.dbc, a.ay.dbc, a.ay.dbb, a.ay.geq, a.ay.ddh, a.ay.ger, a.ay.ddh, a.ay.dbc, a.ay.ddj, a.ay.ddo, a.ay.ges, a.ay.geu, a.ay.gev, a.ay.gew, a.ay.dbb, a.ay.gex, a.ay.gey, a.ay.dbb, a.ay.das, a.ay.das})
            lista.Add(New String() {a.ay.dbc, a.ay.gez, a.ay.das, a.ay.das, a.ay.gep, a.ay.ddh, a.ay.dbb, a.ay.dbc, a.ay.dbc, a.ay.dbb, a.ay.geq, a.ay.ddh, a.ay.ger, a.ay.ddh, a.ay.dbc, a.ay.ddj, a.ay.ddo, a.ay.ges, a.ay.geu, a.ay.gev, a.ay.gew, a.ay.dbb, a.ay.gex, a.ay.gey, a.ay.dbb, a.ay.das, a.ay.das})
            lista.Add(New String() {a.ay.ddh, a.ay.gfa, a.ay.gen, a.ay.geo, a.ay.gep, a.ay.ddh, a.ay.dbb, a.ay.dbc, a.ay.dbc, a.ay.dbb, a.ay.geq, a.ay.ddh, a.ay.ger, a.ay.ddh, a.ay.dbc, a.ay.ddj, a.ay.ddo, a.ay.ges, a.ay.geu, a.ay.gev, a.ay.gew, a.ay.dbb, a.ay.gex, a.ay.gey, a.ay.dbb, a.ay.dgp, a.ay.dgp})
            lista.Add(New String() {a.ay.ddj, a.ay.gfb, a.ay.das, a.ay.das, a.ay.gep, a.ay.ddh, a.ay.dbb, a.ay.dbc, a.ay.dbc, a.ay.dbb, a.ay.geq, a.ay.ddh, a.ay.ger, a.ay.ddh, a.ay.dbc, a.ay.ddj, a.ay.ddo, a.ay.ges, a.ay.geu, a.ay.gev, a.ay.gew, a.ay.dbb, a.ay.gex, a.ay.gey, a.ay.dbb, a.ay.dgp, a.ay.dgp})

            lista.Add(New String() {a.ay.ddk, a.ay.gfc, a.ay.gfd, a.ay.geo, a.ay.gep, a.ay.ddh, a.ay.dbb, a.ay.dbc, a.ay.dbc, a.ay.dbb, a.ay.geq, a.ay.ddh, a.ay.ger, a.ay.ddh, a.ay.dbc, a.ay.ddj, a.ay.ddo, a.ay.ges, a.ay.geu, a.ay.gev, a.ay.gew, a.ay.dbb, a.ay.gex, a.ay.gey, a.ay.dbb, a.ay.das, a.ay.das})

            Dim combo = cmbList_Maquinaria.Items
            combo.Clear()
            For Each cVal In presetsMaquinaria
                Dim cPos As Integer = Integer.Parse(cVal.ElementAt(0))
                If cPos = cmbTipo.SelectedIndex Then cmbList_Maquinaria.Items.Add(cVal.ElementAt(1))
            Next
            ' If no preset matches the type, setting index 0 throws. The catch then leaves the
            ' list empty with nothing selected.
            cmbList_Maquinaria.SelectedIndex = 0
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Copies the selected preset into the form after the input box is confirmed. Any result other
    ''' than OK leaves every field unchanged.
    ''' </summary>
    Private Sub btnFiltrar_Click(sender As Object, e As EventArgs)
        With My.Forms.frmInputBox
            .txtMensaje.Visible = False
            .txtMensaje.Text = a.ay.gfe
            .Label1.Text = clsPrincipal.Idioma.ObtenerTraduccion(a.ay.ekj)
            .Label2.Text = clsPrincipal.Idioma.ObtenerTraduccion(a.ay.fbh)
            If .ShowDialog <> DialogResult.OK Then Exit Sub

        End With


        Dim cont As Integer = 0
        ' Rows are matched on the display name in element 1. With duplicate names, the first
        ' matching row wins.
        For cont = 0 To presetsMaquinaria.Count - 1
            If presetsMaquinaria.ElementAt(cont).ElementAt(1) = cmbList_Maquinaria.Text Then
                Exit For
            End If
        Next
        Dim nodoFounded = presetsMaquinaria.ElementAt(cont)

        txtMdle_Nombre_B.Text = nodoFounded(2)
        txtMdle_Ip_B.Text = nodoFounded(3)
        txtMdr_Nombre.Text = nodoFounded(4)
        ' These strings are parsed as list positions, so each must be a whole number that is a
        ' valid index for its combo box.
        cmbMdr_Ip.SelectedIndex = Integer.Parse(nodoFounded(5))
        cmbMdr_Marca.SelectedIndex = Integer.Parse(nodoFounded(6))
        cmbMdr_Numero.SelectedIndex = Integer.Parse(nodoFounded(7))
        cmbMdr_Longitud.SelectedIndex = Integer.Parse(nodoFounded(8))
        cmbMdr_Precio.SelectedIndex = Integer.Parse(nodoFounded(9))

        txtMdle_Longitud_B.Text = nodoFounded(10)
        txtMdle_LongitudNumeros.Text = nodoFounded(11)
        txtCodigoCliente.Text = nodoFounded(12)
        txtCajaLarga.Text = nodoFounded(13)
        txtCajaCorta.Text = nodoFounded(14)
        txtCampoTotales.Text = nodoFounded(15)
        txtCampoIVA.Text = nodoFounded(16)
        txtTablaProductos.Text = nodoFounded(17)
        txtUnidades.Text = nodoFounded(18)
        txtMdle_Macc_B.Text = nodoFounded(19)
        txtPrecio.Text = nodoFounded(20)
        ' The decimals element must be numeric text. Integer.Parse throws on anything else, after
        ' the earlier fields have already been overwritten.
        udsDecimales.ValueInteger = Integer.Parse(nodoFounded(21))
        txtMdle_Numero_B.Text = nodoFounded(22)
        txtProducto.Text = nodoFounded(23)
        txtIVA.Text = nodoFounded(24)
        txtPrinterName.Text = nodoFounded(25)
        txtImpresora_Nombre.Text = nodoFounded(26)
    End Sub
    ''' <summary>
    ''' Writes the clicked entry's text into the control stored in ClassReadCode.Tag. Nothing
    ''' happens until a drop-down has opened and set Tag, and Tag must hold a TextBox or CType
    ''' throws.
    ''' </summary>
    Private Sub btnTextBox_ReadCode_Click(sender As Object, e As EventArgs)
        If ClassReadCode.Tag Is Nothing Then Exit Sub
        Dim objTextBox As TextBox = CType(ClassReadCode.Tag, TextBox)
        objTextBox.Text = sender.Text
    End Sub
    ''' <summary>
    ''' Records which control the drop-down was opened from, for the click handler above.
    ''' </summary>
    Private Sub btnTextBox_ReadCode_DropDownOpening(sender As Object, e As EventArgs)
        ClassReadCode.Tag = sender
    End Sub
    Private Sub btImpresora_File_Click(sender As Object, e As EventArgs)
        Dim dg As New OpenFileDialog
        With dg
            If .ShowDialog = DialogResult.OK Then
                txtImpresora_File.Text = .FileName
            End If
        End With
    End Sub
    Private Sub btScripts_Path_Click(sender As Object, e As EventArgs)
        Dim dg As New OpenFileDialog
        With dg
            If .ShowDialog = DialogResult.OK Then
                txtScripts_Path.Text = .FileName
            End If
        End With
    End Sub
    ''' <summary>
    ''' When the form was opened with ShowDialog, setting DialogResult closes it and returns Cancel
    ''' to the caller without saving.
    ''' </summary>
    Private Sub btnExit_Click(sender As Object, e As EventArgs)
        Me.DialogResult = DialogResult.Cancel
    End Sub
End Class
