' Weighing dialog that collects scale readings and manual weights, checks the entry, and creates
' and prints the weighing record. Weights entered through the input box and readings passed to
' setPeso go through calcular, which keeps the tare and net boxes current. On save,
' btnGuardar_Click runs its checks before guadaDatos. worker_DoWork runs on a background thread
' and may wait for the flag that setNewMenHomo sets. It then reports the ticket type, and
' worker_ProgressChanged creates the matching record, writes its output file and prints.
' guardarBreak instead updates the current table 8 row from lreg.
Imports III.Etiquetas
Imports FenneRel.DataGridViewPrinter
Imports System.Drawing.Printing
Imports System.ComponentModel

Partial Public Class PickerDatos2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Database wrapper whose tablas(8), tablas(16) and relation methods are used by record
    ''' creation, filtering and guardarBreak.
    ''' </summary>
    Private db As myDB
    Private _Matricula As String
    Public Property Matricula() As String
        Get
            Return _Matricula
        End Get
        Set(ByVal value As String)
            _Matricula = value
        End Set
    End Property
    ''' <summary>
    ''' Passed as the icon text each time the input box is opened for a weight field.
    ''' </summary>
    Private udoc As String
    ''' <summary>
    ''' pes1 and pes2 keep scale readings between setPeso calls; pes1 is written only in
    ''' functionality 0 and pes2 only in functionality 2.
    ''' </summary>
    Private pes1 As Double
    Private pes2 As Double
    ''' <summary>
    ''' True when txtTara holds a non-zero manual tare. In that case, cases 0 and 3 create a second
    ''' weighing with that tare, and setPeso leaves txtTara alone.
    ''' </summary>
    Private esSegunda As Boolean
    ''' <summary>
    ''' Index into db.tablas of the table that the search box filters.
    ''' </summary>
    Private filSel As Integer

    ''' <summary>
    ''' Written from the UI thread and read by the polling loop in worker_DoWork on the worker
    ''' thread.
    ''' </summary>
    Private esHomologadaContinue As Boolean

    ''' <summary>
    ''' Releases the homologation wait in worker_DoWork by setting the flag that ends its loop.
    ''' </summary>
    Public Sub setNewMenHomo(ByVal snum As Integer)
        esHomologadaContinue = True
    End Sub

    ''' <summary>
    ''' Any exception from cargarDatos is swallowed, so the form still opens.
    ''' </summary>
    Private Sub PickerDatos2_Load(c As Object, d As EventArgs) Handles MyBase.Load
        Try
            cargarDatos()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' All checks are skipped in edit mode, which goes straight to guadaDatos; each failed check
    ''' shows a message and returns without saving.
    ''' </summary>
    Private Sub btnGuardar_Click(c As Object, d As EventArgs)
        If Not _esEdicion Then
            ' Entry t of this array is text box t+1, matched by position to configured free field
            ' t; for example, if field 1 is required and txtCamLibre2 is empty, the message names
            ' field 1.
            Dim lcamposlibres() As String = {txtCamLibre1.Text, txtCamLibre2.Text, txtCamLibre3.Text, txtCamLibre4.Text, txtCamLibre5.Text}
            For t As Integer = 0 To bpData.rCamposLibres.Camposlibres.Count() - 1
                If bpData.rCamposLibres.Camposlibres(t).Required Then
                    If String.IsNullOrEmpty(lcamposlibres(t)) Then
                        mostrarMensaje(bpData.rPesosMultiDB.ObtenerTraduccion(My.Resources.pck_camLibObli_tit), bpData.rPesosMultiDB.ObtenerTraduccion(My.Resources.pck_camLibObli_msg) & bpData.rCamposLibres.Camposlibres(t).Name & bpData.rPesosMultiDB.ObtenerTraduccion(My.Resources.pck_camLibObli_msg2), My.Resources.rpt_txtCheckZero)
                        Exit Sub
                    End If
                End If
            Next
            Try
                If _funcionalidad = 1 Then
                    ' The limit applies only for functionality 1, and a limit of 0 or empty means
                    ' no limit.
                    Dim pesoMax As Integer = calc(txtPesoMax.Text)
                    If pesoMax <> 0 Then
                        ' For example, with a limit of 30000, a net of 30010 blocks the save and a
                        ' net of 30000 passes.
                        If calc(lger_txtPesoNeto.Text) > pesoMax Then
                            mostrarMensaje(bpData.rPesosMultiDB.ObtenerTraduccion(My.Resources.pck_pesoMax_tit), bpData.rPesosMultiDB.ObtenerTraduccion(My.Resources.pck_pesoMax_msg), My.Resources.rpt_txtCheckZero)
                            Exit Sub
                        End If
                    End If
                End If
                If chbCaducidad.ValueBoolean Then
                    ' An expiry date counts as expired when it is earlier than now; Or evaluates
                    ' both comparisons.
                    If DateTime.Compare(Now, dtpCaducidad1.Value) > 0 Or DateTime.Compare(Now, dtpCaducidad2.Value) > 0 Then
                        mostrarMensaje(bpData.rPesosMultiDB.ObtenerTraduccion(My.Resources.pck_caducidad_tit), bpData.rPesosMultiDB.ObtenerTraduccion(My.Resources.pck_caducidad_msg), iconCaducidad1.IconText)
                        ' Only the expired date gets its icon shown and its picker enabled, so the
                        ' user can correct just that date.
                        iconCaducidad1.Visible = DateTime.Compare(Now, dtpCaducidad1.Value) > 0
                        dtpCaducidad1.Enabled = DateTime.Compare(Now, dtpCaducidad1.Value) > 0
                        iconCaducidad2.Visible = DateTime.Compare(Now, dtpCaducidad2.Value) > 0
                        dtpCaducidad2.Enabled = DateTime.Compare(Now, dtpCaducidad2.Value) > 0
                        Exit Sub
                    End If
                End If
            Catch ex As Exception
                ' Any exception during the checks cancels the save without a message.
                Exit Sub
            End Try
        End If
        ' Reached in edit mode or once every check has passed.
        guadaDatos()
    End Sub

    ''' <summary>
    ''' Shows a message in the frmInputBox default instance with the input hidden. It returns True
    ''' on OK, leaving through the Return before the Close and Dispose lines. Any other result
    ''' disposes the form and returns False, and so does an exception.
    ''' </summary>
    Private Function mostrarMensaje(c As String, d As String, Optional e As String = "") As Boolean
        Try
            Dim inpFr As frmInputBox = frmInputBox
            inpFr.lmessage.Text = d
            inpFr.lTitulo.Text = c
            inpFr.tinput.Text = My.Resources.pck_txtDatosVacio
            inpFr.tinput.Visible = False
            If Not String.IsNullOrEmpty(e) Then inpFr.lIcono.Text = e
            If inpFr.ShowDialog() = System.Windows.Forms.DialogResult.OK Then Return True
            inpFr.Close()
            inpFr.Dispose()
            inpFr = Nothing
        Catch ex As Exception
        End Try
        Return False
    End Function

    ''' <summary>
    ''' BackgroundWorker raises this on the thread that started it. ProgressPercentage is either the
    ''' ticket type 0–3 passed through by DoWork or 99, which carries text for the title bar.
    ''' </summary>
    Private Sub worker_ProgressChanged(c As Object, d As ProgressChangedEventArgs)
        Try
            Dim lcamposlibres() As String = {txtCamLibre1.Text, txtCamLibre2.Text, txtCamLibre3.Text, txtCamLibre4.Text, txtCamLibre5.Text}

            ' With 99, UserState is either the poll count or an exception message from DoWork.
            If d.ProgressPercentage = 99 Then
                Me.Text = My.Resources.mnero_recogido_creando & d.UserState
                Exit Sub
            End If

            ' A False here comes from DoWork's homologation timeout; the title shows the error and
            ' no record is created.
            Dim theResult As Boolean = CBool(d.UserState)

            If Not theResult Then
                Me.Text = bpData.rPesosMultiDB.ObtenerTraduccion(My.Resources._err_creando_log_err)
                Exit Sub
            End If

            Select Case d.ProgressPercentage
                Case 0
                    ' Declared with upper bound 2, so it holds three weights. Double.Parse throws
                    ' on empty or non-numeric text, which the outer Catch reports before
                    ' DialogResult is set.
                    Dim lpeso(2) As Double
                    lcamposlibres = {txtCamLibre1.Text, txtCamLibre2.Text, txtCamLibre3.Text, txtCamLibre4.Text, txtCamLibre5.Text}
                    lpeso(0) = Double.Parse(lger_txtPeso1.Text)
                    lpeso(1) = Double.Parse(lger_txtPeso2.Text)
                    lpeso(2) = Double.Parse(lger_txtPeso3.Text)
                    Dim newFra As Integer = 0
                    ' With a manual tare, that tare goes to the second weighing. Without one, tare
                    ' 0 is sent, and the motive index is passed only when above 0, so -1 or 0 both
                    ' become 0.
                    If esSegunda Then
                        newFra = frmMain.Basculas.crearRegistroSegundaPesada(_Matricula, db, My.Resources.rpt_txtCheckZero, lcamposlibres, lpeso, False, txtTar.Text, txtEntPla.Text, Double.Parse(txtTara.Text), cbMotBasc.SelectedIndex)
                    Else
                        If cbMotBasc.SelectedIndex > 0 Then
                            newFra = frmMain.Basculas.crearRegistroSegundaPesada(_Matricula, db, My.Resources.rpt_txtCheckZero, lcamposlibres, lpeso, False, txtTar.Text, txtEntPla.Text, 0, cbMotBasc.SelectedIndex)
                        Else
                            newFra = frmMain.Basculas.crearRegistroSegundaPesada(_Matricula, db, My.Resources.rpt_txtCheckZero, lcamposlibres, lpeso, False, txtTar.Text, txtEntPla.Text, 0, 0)
                        End If

                    End If


                    ' A result of 0 or less means no record was created; the form stays open
                    ' because DialogResult is not set.
                    If newFra <= 0 Then
                        MsgBox(bpData.rPesosMultiDB.ObtenerTraduccion(My.Resources.rpt_houseNotCreate))
                        Exit Sub
                    End If
                    Try


                        ' Re-reads table 16 by the new order number up to five times, 500 ms
                        ' apart, about 2.5 s in all. This blocks the UI thread, and after a
                        ' timeout processing continues with whatever row is current.
                        Dim nOut As Integer = 0

                        While True
                            db.tablas(16).fillByOrden(My.Resources.rpt_paramOrdenTablaPar & newFra & My.Resources.rpt_paramOrdenTablaPar2)
                            If db.tablas(16).BindingSourceMy.Count > 0 Then
                                Exit While
                            End If
                            System.Threading.Thread.Sleep(500)
                            nOut = nOut + 1
                            If nOut = 5 Then
                                Exit While
                            End If
                        End While

                    Catch ex As Exception
                    End Try
                    Try
                        ' If no row was found, Current is Nothing and the Catch skips the output
                        ' file, but printing below still runs.
                        Dim rowView As DataRowView = CType(db.tablas(16).BindingSourceMy.Current, DataRowView)
                        ' The column name is the prefix plus numParams8Table + 1; for example, 10
                        ' gives suffix 11. The first-weighing branches use another prefix without
                        ' the +1.
                        Dim sHouse As String = rowView.Item(My.Resources.prt_camposqlparams & (modPrincipal.bpData.numParams8Table + 1).ToString())
                        ' The first argument is 2 in every second-weighing and tare branch and 1
                        ' in both first-weighing branches.
                        frmMain.Basculas.CreateOutFile(2, _Matricula, sHouse, My.Resources.prt_rotNameImpresora, db)


                    Catch ex As Exception
                    End Try


                    ' Runs even when the output file could not be written.
                    frmMain.Basculas.docManualPrint(db)

                Case 1
                    Dim lcamposLibresTara As String() = {txtCamLibre1.Text, txtCamLibre2.Text, txtCamLibre3.Text, txtCamLibre4.Text, txtCamLibre5.Text}
                    Dim lPeso As Double() = {Double.Parse(lger_txtPeso1.Text), Double.Parse(lger_txtPeso2.Text), Double.Parse(lger_txtPeso3.Text)}
                    ' No selection (-1) becomes 0 before the index is passed on.
                    If cbMotBasc.SelectedIndex < 0 Then cbMotBasc.SelectedIndex = 0

                    Dim newFra As Integer = frmMain.Basculas.crearRegistroTaraPreprogramada(_Matricula, db, My.Resources.rpt_txtCheckZero, lcamposLibresTara, lPeso, txtTar.Text, txtEntPla.Text, Double.Parse(txtTara.Text), cbMotBasc.SelectedIndex)

                    Try
                        Dim nOut As Integer = 0

                        While True
                            db.tablas(16).fillByOrden(My.Resources.rpt_paramOrdenTablaPar & newFra & My.Resources.rpt_paramOrdenTablaPar2)
                            If db.tablas(16).BindingSourceMy.Count > 0 Then
                                Exit While
                            End If
                            System.Threading.Thread.Sleep(500)
                            nOut = nOut + 1
                            ' Unlike the other waits, a timeout here logs an error and leaves the
                            ' Sub, skipping the file, printing and DialogResult.
                            If nOut = 5 Then
                                modPrincipal.bpData.Logs.addLogError(My.Resources.err_operation_module, My.Resources._err_creando_prog)
                                Exit Sub
                            End If
                        End While
                    Catch ex As Exception
                    End Try
                    Try
                        db.tablas(8).FillBindingSource()
                        ' The row is located in table 8 by matricula rather than in table 16 by
                        ' order number.
                        db.tablas(8).BindingSourceMy.Position = db.tablas(8).BindingSourceMy.Find(My.Resources.param1_tablaRec, _Matricula)
                        Dim rowView As DataRowView = CType(db.tablas(8).BindingSourceMy.Current, DataRowView)
                        Dim sHouse As String = rowView.Item(My.Resources.prt_camposqlparams & (modPrincipal.bpData.numParams8Table + 1).ToString())
                        frmMain.Basculas.CreateOutFile(2, _Matricula, sHouse, My.Resources.prt_rotNameImpresora, db)
                    Catch ex As Exception
                    End Try

                    frmMain.Basculas.docManualPrint(db)


                Case 2

                    Dim lcamposLibresPrim As String() = {txtCamLibre1.Text, txtCamLibre2.Text, txtCamLibre3.Text, txtCamLibre4.Text, txtCamLibre5.Text}
                    Dim lpeso(2) As Double
                    lpeso(0) = Double.Parse(lger_txtPeso1.Text)
                    lpeso(1) = Double.Parse(lger_txtPeso2.Text)
                    lpeso(2) = Double.Parse(lger_txtPeso3.Text)
                    ' No order number is returned here, so the row is looked up in table 8 by
                    ' matricula.
                    frmMain.Basculas.crearRegistroPrimeraPesada(_Matricula, db, txtTar.Text, txtEntPla.Text, My.Resources.rpt_txtCheckZero, lcamposLibresPrim, lpeso, False)
                    Try
                        db.tablas(8).FillBindingSource()
                        db.tablas(8).BindingSourceMy.Position = db.tablas(8).BindingSourceMy.Find(My.Resources.param1_tablaRec, _Matricula)
                        Dim rowView As DataRowView = CType(db.tablas(8).BindingSourceMy.Current, DataRowView)
                        Dim sHouse As String = rowView.Item(My.Resources.prt_camposqlparams1p & (modPrincipal.bpData.numParams8Table).ToString())
                        frmMain.Basculas.CreateOutFile(1, _Matricula, sHouse, My.Resources.pck_1pesada, db)
                    Catch ex As Exception
                    End Try

                    ' Printing takes the matricula, unlike docManualPrint.
                    frmMain.Basculas.docManualPrint1p(db, _Matricula)


                Case 3
                    ' Ticket type 3 chooses between second and first weighing using esSegunda.
                    If esSegunda Then
                        Dim lcamposLibresSeg As String() = {txtCamLibre1.Text, txtCamLibre2.Text, txtCamLibre3.Text, txtCamLibre4.Text, txtCamLibre5.Text}
                        Dim lPeso As Double() = {Double.Parse(lger_txtPeso1.Text), Double.Parse(lger_txtPeso2.Text), Double.Parse(lger_txtPeso3.Text)}
                        Dim numManu As Double = Double.Parse(txtTara.Text)

                        ' A zero tare is passed on as 88888 rather than 0.
                        If numManu = 0 Then numManu = 88888

                        Dim newFra As Integer = frmMain.Basculas.crearRegistroSegundaPesada(_Matricula, db, My.Resources.rpt_txtCheckZero, lcamposLibresSeg, lPeso, False, txtTar.Text, txtEntPla.Text, numManu, cbMotBasc.SelectedIndex)

                        Try
                            Dim nOut As Integer = 0
                            While True
                                db.tablas(16).fillByOrden(My.Resources.rpt_paramOrdenTablaPar & newFra & My.Resources.rpt_paramOrdenTablaPar2)
                                If db.tablas(16).BindingSourceMy.Count > 0 Then
                                    Exit While
                                End If
                                System.Threading.Thread.Sleep(500)
                                nOut = nOut + 1
                                If nOut = 5 Then
                                    Exit While
                                End If
                            End While

                        Catch ex As Exception
                        End Try
                        Try
                            ' As in case 0: the second weighing's file, from the record just read back.
                            Dim rowView As DataRowView = CType(db.tablas(16).BindingSourceMy.Current, DataRowView)
                            Dim sHouse As String = rowView.Item(My.Resources.prt_camposqlparams & (modPrincipal.bpData.numParams8Table + 1).ToString())
                            frmMain.Basculas.CreateOutFile(2, _Matricula, sHouse, My.Resources.prt_rotNameImpresora, db)
                        Catch ex As Exception
                        End Try

                        frmMain.Basculas.docManualPrint(db)
                    Else
                        Dim lcamposLibresPrim As String() = {txtCamLibre1.Text, txtCamLibre2.Text, txtCamLibre3.Text, txtCamLibre4.Text, txtCamLibre5.Text}
                        Dim lPeso As Double() = {Double.Parse(lger_txtPeso1.Text), Double.Parse(lger_txtPeso2.Text), Double.Parse(lger_txtPeso3.Text)}

                        frmMain.Basculas.crearRegistroPrimeraPesada(_Matricula, db, txtTar.Text, txtEntPla.Text, My.Resources.rpt_txtCheckZero, lcamposLibresPrim, lPeso, False)
                        Try
                            db.tablas(8).FillBindingSource()
                            db.tablas(8).BindingSourceMy.Position = db.tablas(8).BindingSourceMy.Find(My.Resources.param1_tablaRec, _Matricula)
                            Dim rowView As DataRowView = CType(db.tablas(8).BindingSourceMy.Current, DataRowView)
                            Dim sHouse As String = rowView.Item(My.Resources.prt_camposqlparams1p & (modPrincipal.bpData.numParams8Table).ToString())
                            frmMain.Basculas.CreateOutFile(1, _Matricula, sHouse, My.Resources.pck_1pesada, db)
                        Catch ex As Exception
                        End Try

                        frmMain.Basculas.docManualPrint1p(db, _Matricula)
                    End If
            End Select

            ' Reached whenever the selected case finishes without an early exit, and for any other
            ' percentage. Setting DialogResult closes the modal dialog with OK.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Catch ex As Exception
            ' Catches parse failures on the weight boxes among other errors; the dialog stays
            ' open.
            MsgBox(My.Resources.prt_errTicket & ex.Message)

        End Try
    End Sub

    Private Sub worker_RunWorkerCompleted(c As Object, d As RunWorkerCompletedEventArgs)
        bsave.Visible = True
        ' Passes 0 and False to the scale object's setPeso once the worker has finished.
        frmMain.Basculas.setPeso(0, False)
    End Sub


    ''' <summary>
    ''' Runs on the worker thread. The argument is the ticket type, which is reported back as the
    ''' progress percentage so the record work runs in ProgressChanged. The wait applies only when
    ''' tipoHomologacion is 1 and EsHomologada is true.
    ''' </summary>
    Private Sub worker_DoWork(c As Object, d As DoWorkEventArgs)
        Try
            Dim ntypeTicket As Integer = CInt(d.Argument)
            Dim n1 As Integer = 0


            If bpData.tipoHomologacion = 1 Then


                If EsHomologada Then
                    While Not esHomologadaContinue
                        System.Threading.Thread.Sleep(250)

                        ' Polls every 250 ms. Each of the first 51 polls reports 99 with its
                        ' count, which ProgressChanged shows in the title bar; the next one
                        ' reports the failure and ends the wait.
                        If n1 > 50 Then
                            ' Reached after 52 sleeps, about 13 s. Return skips the success report
                            ' below.
                            worker.ReportProgress(ntypeTicket, False)
                            Return

                        Else
                            n1 += 1
                            worker.ReportProgress(99, n1.ToString())
                        End If

                    End While

                End If
            End If

            ' Without homologation, or once the flag is set, the ticket type goes back with True.
            worker.ReportProgress(ntypeTicket, True)

        Catch ex As Exception
            bpData.Logs.addLogError(My.Resources.err_operation_module, My.Resources.resgen_worker_error & ex.Message)
            ' Reporting 99 puts the message in the title bar instead of creating a record.
            worker.ReportProgress(99, ex.Message)
        End Try

    End Sub

#Region "changeVisibleElement"

    Private Sub setVisButBreak(ByVal c As Boolean)
        Try
            btnBreak.Visible = c
        Catch ex As Exception
        End Try
    End Sub

    Private Sub setVisMotBasc(ByVal c As Boolean)
        Try
            ' When a motive is mandatory, the combo is shown whatever c says.
            If bpData.IsMotivoObli Then c = True
            cbMotBasc.Visible = c
        Catch ex As Exception
        End Try
    End Sub

    Private Sub setVisVehAcop(ByVal c As Boolean)
        chbVehAcopEnt.Visible = c
        If c Then
            ' The group is placed directly under the checkbox; for example, a checkbox height of
            ' 17 puts it at y = 297.
            chbVehAcopEnt.Location = New Point(4, 280)
            grpVehAcopEnt.Location = New Point(4, chbVehAcopEnt.Location.Y + chbVehAcopEnt.Height)
        End If

    End Sub

    Private Sub setVisObservaSal(ByVal c As Boolean)
    End Sub

    ''' <summary>
    ''' Only the break button follows c.
    ''' </summary>
    Private Sub setVisPane(ByVal c As Boolean)
        setVisButBreak(c)
    End Sub
#End Region


#Region "getData"

    Private Sub txtTara_Click(ByVal c As Object, ByVal d As EventArgs)
        getDatosInputBox(txtTara, bpData.rPesosMultiDB.ObtenerTraduccion(My.Resources.pes_1_gross), udoc)
        ' Recomputed after every dialog, even a cancelled one. Any non-zero tare means a second
        ' weighing, and 0, an empty box or text that does not parse means a first weighing.
        esSegunda = calc(txtTara.Text) <> 0
    End Sub

    ''' <summary>
    ''' Opens the input box in numeric mode with the field's current text. Only on OK is the text
    ''' written back and calcular run. The default " " is whitespace, so it leaves the icon
    ''' unchanged.
    ''' </summary>
    Private Sub getDatosInputBox(c As garreniaTextBox, d As String, Optional e As String = " ")
        Try
            Dim inpFr As frmInputBox = frmInputBox
            inpFr.tinput.Text = c.Text
            inpFr.tinput.Visible = True
            inpFr.lTitulo.Text = bpData.rPesosMultiDB.ObtenerTraduccion(My.Resources.ss_NewValue)
            inpFr.lmessage.Text = d
            If Not String.IsNullOrWhiteSpace(e) Then inpFr.lIcono.Text = e
            inpFr.isNumeric = True
            If inpFr.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                c.Text = inpFr.tinput.Text
                calcular()
            End If
            inpFr.Close()
            inpFr.Dispose()
            inpFr = Nothing
        Catch ex As Exception
        End Try

    End Sub

    Private Sub lger_txtPeso2_Click(ByVal c As Object, ByVal d As EventArgs)
        getDatosInputBox(lger_txtPeso2, bpData.rPesosMultiDB.ObtenerTraduccion(My.Resources.pes_2_tare), udoc)
    End Sub

    Private Sub lger_txtPeso1_Click(ByVal c As Object, ByVal d As EventArgs)
        getDatosInputBox(lger_txtPeso1, bpData.rPesosMultiDB.ObtenerTraduccion(My.Resources.lbl_txt_Tar_2), udoc)
    End Sub

    Private Sub lger_txtPeso3_Click(ByVal c As Object, ByVal d As EventArgs)
        getDatosInputBox(lger_txtPeso3, bpData.rPesosMultiDB.ObtenerTraduccion(My.Resources.pes_3_1manu), udoc)
    End Sub

#End Region

    ''' <summary>
    ''' Tare is the manual tare plus the three partial weights, and net is gross minus tare. For
    ''' example, gross 25000, tare 8000 and partials 200, 0 and 300 give tare 8500 and net 16500.
    ''' </summary>
    Private Sub calcular()
        Me.lger_txtPesoTara.Text = calc(Me.txtTara.Text) + calc(Me.lger_txtPeso1.Text) + calc(Me.lger_txtPeso3.Text) + calc(Me.lger_txtPeso2.Text)
        Me.lger_txtPesoNeto.Text = calc(Me.lger_txtPesoBruto.Text) - calc(Me.lger_txtPesoTara.Text)
    End Sub

    ''' <summary>
    ''' Parses with the current culture; null, empty or invalid text yields 0 instead of throwing.
    ''' </summary>
    Private Function calc(ByVal frmTextBox As String) As Double

        Try
            calc = Double.Parse(frmTextBox)
        Catch
            calc = 0
        End Try

    End Function

    ''' <summary>
    ''' In functionality 0 the reading becomes the gross. Functionality 1 ignores it. In
    ''' functionality 2 the larger of pes1 and pes2 becomes the gross and the smaller the tare. For
    ''' example, pes1 30000 and a reading of 12000 give gross 30000 and tare 12000, unless esSegunda
    ''' is set.
    ''' </summary>
    Public Sub setPeso(ByVal sPeso As Double)
        'PESO 1
        If Not _esEdicion Then
            Select Case _funcionalidad
                Case 0
                    pes1 = sPeso
                    Me.lger_txtPesoBruto.Text = pes1
                    calcular()
                Case 1
                Case 2
                    pes2 = sPeso


                    If pes1 > pes2 Then
                        Me.lger_txtPesoBruto.Text = pes1
                        If Not esSegunda Then
                            Me.txtTara.Text = pes2
                        End If
                        calcular()
                    Else
                        Me.lger_txtPesoBruto.Text = pes2
                        If Not esSegunda Then
                            Me.txtTara.Text = pes1
                        End If
                        calcular()

                    End If
            End Select
        Else
            ' In edit mode the reading is dropped and the net box shows a translated message in
            ' place of a weight.
            Me.lger_txtPesoNeto.Text = bpData.rPesosMultiDB.ObtenerTraduccion(My.Resources.txtPesok_Sincro)
        End If
    End Sub

#Region "reset actubin relaciones"
    Private Sub txtBusq_TextChanged(sender As Object, e As EventArgs)
        Try
            ' Clearing the text removes the filter; otherwise, filtering uses the column index
            ' selected in cbFiltroTxt. Errors such as a bad filSel are ignored.
            If String.IsNullOrEmpty(txtBusq.Text) Then
                db.tablas(filSel).FilterBindingSourceRemove()
                Exit Sub
            End If

            db.tablas(filSel).FilterBindingSourceAdd(cbFiltroTxt.SelectedIndex, txtBusq.Text)


        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtFiltrar_Click(sender As Object, e As EventArgs)
        ' The handler does not read its arguments, so passing Nothing is enough.
        txtBusq_TextChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Fills lreg with relations, restart values, free fields, weights and observations, then
    ''' writes it as an update to table 8 and reloads it. Any exception shows its message and skips
    ''' the update.
    ''' </summary>
    Private Sub guardarBreak()
        Try
            Dim sdb As myDB = db
            db.relationNew()
            'making rel


            For Each iTab As Integer In bpData.lRelation8Tabl
                Dim drv As DataRowView = CType(sdb.tablas(iTab).BindingSourceMy.Current, DataRowView)
                Try

                    ' Only rows whose first column compares equal to 0 are skipped; if the
                    ' comparison throws, for example on DBNull, the Catch still adds the movement.
                    If Not drv.Item(0) = 0 Then

                        sdb.relationAddMovement(iTab, 0, CStr(drv.Item(0)))

                    End If
                Catch ex As Exception
                    sdb.relationAddMovement(iTab, 0, CStr(drv.Item(0)))
                End Try
            Next

            lreg(9) = sdb.relationGetAllMachineRelation()

            Dim sres As String = My.Resources.rpt_txtCheckZero

            Try
                For Each iTab As Integer In bpData.lTableRestartRel
                    ' Each table adds its current first column, cDespuesListado, its second column
                    ' and cPuntoYComa. An exception stops the loop but keeps what was already
                    ' built.
                    sres += db.tablas(iTab).BindingSourceMy.Current(0) & cBD.cDespuesListado & db.tablas(iTab).BindingSourceMy.Current(1).ToString() & cBD.cPuntoYComa
                Next
            Catch ex As Exception

            End Try


            lreg(11) = sres

            lreg(2) = db.utilidadDateToStr(lreg(2))

            lreg(12) = txtCamLibre1.Text
            lreg(13) = txtCamLibre2.Text
            lreg(14) = txtCamLibre3.Text
            lreg(15) = txtCamLibre4.Text
            lreg(16) = txtCamLibre5.Text


            ' Parsing and converting back normalizes the text, so "0250" is stored as "250";
            ' non-numeric text throws and cancels the update.
            lreg(17) = CStr(Double.Parse(lger_txtPeso1.Text))
            lreg(18) = CStr(Double.Parse(lger_txtPeso2.Text))
            lreg(19) = CStr(Double.Parse(lger_txtPeso3.Text))

            lreg(1) = txtObservaciones.Text

            sdb.tablas(8).setCommandUpdate(lreg.ToArray(), 0)
            sdb.tablas(8).FillBindingSource()

            sdb = Nothing

            ' Closes the dialog with OK once the update and reload have completed.
            DialogResult = System.Windows.Forms.DialogResult.OK
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


#End Region
End Class
