''' <summary>
''' A history window that lists rows of one table of the shared database between two picker dates
''' and lets the user filter, export, reprint, edit, delete and email per-user reports. The Shown
''' handler runs FilterElements, then binds the grid to that table's binding source; most later
''' actions act on the binding source's Current row of table 16. base must be set before the form is
''' shown, because the Shown handler uses it at once. Helper dialogs come from mdforms and are
''' closed and disposed after use. Most handlers swallow exceptions, so a failure leaves the grid
''' and labels as they were.
''' </summary>
Public Class frmHistorico
    ''' <summary>
    ''' Index into base.tablas that picks the listed table. 16 enables the ticket-only buttons, and
    ''' 18 switches the date filter to FechaI; several actions still use table 16 whatever this
    ''' holds.
    ''' </summary>
    Public indexf As Integer = 16
    Public base As myDB
    ''' <summary>
    ''' Report generator kept for the form's lifetime. loadtitulesbyLang sets its TableIndex to 16
    ''' to fill the listings combo, and ebexport2 reuses it.
    ''' </summary>
    Dim myRep As myCustomReports = New myCustomReports


    ''' <summary>
    ''' Only translation, styling and button texts are applied here. The grid is bound later, in the
    ''' Shown handler, after the first query.
    ''' </summary>
    Private Sub Me_Load(sender As Object, e As EventArgs) Handles Me.Load
        modToast.estilo.CargarTraducciones(NameOf(frmHistorico))
        modToast.estilo.AplicarTraducciones(Me)
        modToast.estilo.pintaYColorea(Me)


        loadtitulesbyLang()

        ' The free-comparison checkbox is offered only when Ajustes.ComparaLibre is zero or more;
        ' FilterElements reads it.
        checkcomparatlibre.Visible = Ajustes.ComparaLibre >= 0

        ' Both pickers start at the current moment, so the first query spans a single day value.
        DateTimePicker1.Value = Now
        DateTimePicker2.Value = Now
        Globales.log.addLogMessage(NameOf(frmHistorico), "Load Historico")

        dg.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' Builds an inclusive DateSet range from the two pickers, each formatted yyyy-MM-dd and then
    ''' passed through base.utilidadDateToStr, and refills the selected table through FillbyOrden.
    ''' For example, equal pickers give inicio = final, so only rows with exactly that value match.
    ''' The record label is read after the refill.
    ''' </summary>
    Private Sub FilterElements()
        Dim inicio As String = base.utilidadDateToStr(Format(DateTimePicker1.Value, "yyyy-MM-dd"))
        Dim final As String = base.utilidadDateToStr(Format(DateTimePicker2.Value, "yyyy-MM-dd"))
        Dim cmdoseek As String = String.Empty

        ' With the checkbox on, the name of the table-16 column at Ajustes.ColumnaLibre is
        ' appended after AND as a bare condition.
        If checkcomparatlibre.ValueBoolean Then
            cmdoseek = " Where DateSet >= '" & inicio & "' and  DateSet <= '" & final & "' AND " & base.tablas(16).colunnas(Ajustes.ColumnaLibre).nombre
        Else
            cmdoseek = " Where DateSet >= '" & inicio & "' and  DateSet <= '" & final & "' "
        End If
        ' For table 18 the whole clause is replaced by one on FechaI, so the checkbox condition is
        ' dropped there.
        If indexf = 18 Then
            cmdoseek = "  Where FechaI >= '" & inicio & "' and  FechaI <= '" & final & "' "
        End If
        base.tablas(indexf).FillbyOrden("select * from " & base.tablas(indexf).nombre & cmdoseek)

        lregs.Text = base.tablas(indexf).BindingSourceMy.Count & " Records "
    End Sub

    ''' <summary>
    ''' Empty search text removes the binding-source filter. Otherwise the filter uses the cbtoseek
    ''' column by position and the typed text. Errors are ignored, so the previous filter stays.
    ''' </summary>
    Private Sub FilterGrid(sender As Object, e As EventArgs) Handles ipbSeek.Click
        Try
            If String.IsNullOrEmpty(tbtseek.Text) Then
                base.tablas(indexf).FilterBindingSourceRemove()
            Else
                base.tablas(indexf).FilterBindingSourceAdd(cbtoseek.SelectedIndex, tbtseek.Text)

            End If
        Catch ex As Exception

        End Try


    End Sub

    Private Sub bexit_Click(sender As Object, e As EventArgs) Handles bexit.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Fires on every text change and on the action click, so the grid narrows as the user types.
    ''' </summary>
    Private Sub TextOnChanged(sender As Object, e As EventArgs) Handles tbtseek.TextOnChanged, tbtseek.ActionClick
        FilterGrid(Nothing, Nothing)
    End Sub


    ''' <summary>
    ''' Despite its name, this handles ebfechas and reruns the date query.
    ''' </summary>
    Private Sub ipbSeek_Click(sender As Object, e As EventArgs) Handles ebfechas.Click
        FilterElements()
    End Sub

    Private Sub bprint_Click(sender As Object, e As EventArgs) Handles ebexport.Click
        base.tablas(indexf).buttonExport()
    End Sub

    Private Sub printenter(sender As Object, e As EventArgs)
        Dim p As PictureBox = sender
        p.BackColor = Color.FromArgb(64, 64, 64)
    End Sub
    Private Sub Printlevave(sender As Object, e As EventArgs)
        Dim p As PictureBox = sender
        p.BackColor = Color.FromArgb(32, 32, 32)
    End Sub
    ''' <summary>
    ''' Reprint works only for the ticket table.
    ''' </summary>
    Private Sub btprintalter_Click(sender As Object, e As EventArgs) Handles bprint.Click
        If indexf <> 16 Then Exit Sub
        ' An OK answer passes False as the last argument of Reprinttkt; cancel or close passes
        ' True.
        Dim pi As frmInputBox = mdforms.inputbox()
        pi.ltitulo.Visible = False
        pi.ltitulo.Text = a.ay.dce
        pi.GarreniaBotonCancel.Text = modToast.estilo.ObtenerTraduccion(a.ay.eem)
        pi.GarreniaBotonOk.Text = modToast.estilo.ObtenerTraduccion(a.ay.een)
        ' Reprinttkt always runs; the dialog answer only decides the flag passed to it.
        frmMain.basculas.Reprinttkt(base.tablas(indexf).BindingSourceMy.Current, True, pi.ShowDialog() <> DialogResult.OK)

        pi.Close()
        pi.Dispose()
        pi = Nothing
    End Sub
    ''' <summary>
    ''' Opens PickerDatos in edit mode (_funcionalidad 1, _esEdicion True) with the shared base. On
    ''' OK it saves Alter.lreg into table 16 with flags 0 and True, logs several lreg positions (38,
    ''' 0 and 5 to 8), and reruns the query so the grid shows the change.
    ''' </summary>
    Private Sub btprint_Click(sender As Object, e As EventArgs) Handles ebedit.Click
        Try

            Dim Alter As PickerDatos2 = mdforms.PickerDatos
            Alter.setBase(base)
            Alter.bsave.Description = modToast.estilo.ObtenerTraduccion(a.ay.eeo)
            Alter._funcionalidad = 1
            Alter._esEdicion = True
            If Alter.ShowDialog() = DialogResult.OK Then
                base.tablas(16).buttonSave(Alter.lreg, 0, True)
                Globales.log.addLogMessage(NameOf(frmHistorico), "AlterTKT " & Alter.lreg(38) & " Donde Tarea: " & Alter.lreg(0) & " Añadido : " & Alter.lreg(5) & " - " & Alter.lreg(6) & " Vendido " & Alter.lreg(7) & " - " & Alter.lreg(8) & " Descontado")
                FilterElements()
            End If
            Alter.Close()
            Alter.Dispose()
            Alter = Nothing
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A confirmation box comes first. Any answer other than OK returns at once, without the Close
    ''' and Dispose calls below.
    ''' </summary>
    Private Sub BtnFormAlter_Click(sender As Object, e As EventArgs) Handles ebdelete.Click
        Try
            Dim inputRef As frmInputBox = mdforms.inputbox()
            inputRef.GarreniaBotonCancel.Text = modToast.estilo.ObtenerTraduccion(a.ay.edu)
            inputRef.GarreniaBotonOk.Text = modToast.estilo.ObtenerTraduccion(a.ay.eib)
            inputRef.ltitulo.Text = a.ay.dce
            inputRef.ltitulo.Visible = False
            Dim k As Boolean = inputRef.ShowDialog() <> DialogResult.OK
            If k Then Return
            inputRef.Close()
            inputRef.Dispose()
            inputRef = Nothing

            ' Opciones.ModoBorrado picks the delete strategy. 0 removes the ventas rows for the
            ' current IDTiket and refreshes; 1 rewrites the ticket through _deleteTiket; 2 only
            ' shows another box.
            Select Case Opciones.ModoBorrado
                Case (0)
                    Dim order As String = "DELETE from `ventas` WHERE ventas.IdTiket=" & base.tablas(16).BindingSourceMy.Current("IDTiket")
                    base.tablas(16).ejecutarOrden(order)
                    FilterElements()
                    Globales.log.addLogMessage(NameOf(frmHistorico), "AlterTKT delete from Venta, IDTiket " & base.tablas(16).BindingSourceMy.Current("teN") & ", N REceipt : " & base.tablas(16).BindingSourceMy.Current("IDTiket"))
                Case (1)
                    _deleteTiket()
                Case (2)
                    ' Mode 2 takes no action whatever the answer.
                    Dim inputRe As frmInputBox = mdforms.inputbox()
                    inputRe.GarreniaBotonCancel.Text = modToast.estilo.ObtenerTraduccion(a.ay.edu)
                    inputRe.GarreniaBotonOk.Text = modToast.estilo.ObtenerTraduccion(a.ay.fbe)
                    inputRe.ltitulo.Text = a.ay.dce
                    inputRe.ltitulo.Visible = False
                    inputRe.ShowDialog()
                    inputRe.Close()
                    inputRe.Dispose()
                    inputRe = Nothing
            End Select
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Eliminar un tiket!!
    ''' </summary>
    Private Sub _deleteTiket()
        ' Copies every column of the current row as text onto a.ay.das and converts columns 2 and
        ' 3 with myDB.utilDateToStr. It writes column 15 and builds column 16 from the old values
        ' of columns 24 to 26. It then overwrites 24 to 26 and 44 to 47 and saves the list through
        ' buttonSave with flags 0 and False. With fewer than 48 columns, the index exception is
        ' swallowed and nothing is saved.
        Try


            Dim k As DataRowView = base.tablas(16).BindingSourceMy.Current
            Dim RowV As New List(Of String)
            RowV.Clear()
            For i As Integer = 0 To k.Row.ItemArray.Count - 1
                RowV.Add(a.ay.das & k(i))
            Next
            RowV(2) = myDB.utilDateToStr(RowV(2))
            RowV(3) = myDB.utilDateToStr(RowV(3))
            RowV(15) = a.ay.fhp
            ' This must run before columns 24 to 26 are overwritten, or column 16 would hold the
            ' replaced values.
            RowV(16) = a.ay.fhq & RowV(24) & a.ay.fhr & RowV(25) & a.ay.fhs & RowV(26)

            RowV(24) = a.ay.dbb
            RowV(25) = a.ay.dbb
            RowV(26) = a.ay.dbb
            RowV(44) = a.ay.dbb
            RowV(45) = a.ay.dbb
            RowV(46) = a.ay.dbb
            RowV(47) = a.ay.dbb
            base.tablas(16).buttonSave(RowV, 0, False)
            Globales.log.addLogMessage(NameOf(frmHistorico), "AlterTKT DELETED TIKET " & base.tablas(16).BindingSourceMy.Current("teN") & " N ticket: , IDTiket : " & base.tablas(16).BindingSourceMy.Current("IDTiket"))
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Alternative printing is only for the ticket table and gets the whole base, not the current
    ''' row.
    ''' </summary>
    Private Sub btsimulate_Click(sender As Object, e As EventArgs) Handles bprintalter.Click
        If indexf <> 16 Then Exit Sub
        Try
            Dim p As New myImpresora
            p.printAlternative(base)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Joins header and value pairs for the first selected grid row, with a.ay.dan after each
    ''' column. With no selected row, or a cell holding Nothing, the call throws and the fallback
    ''' a.ay.dce is returned.
    ''' </summary>
    Public Function ToolTipToShowTextInfo() As String
        Try
            Dim str As String = a.ay.das
            For i As Integer = 0 To dg.Columns.Count - 1
                str &= dg.Columns(i).HeaderText & ": " & dg.SelectedRows(0).Cells(i).Value.ToString & a.ay.dan
            Next
            Return str
        Catch ex As Exception
            Return a.ay.dce
        End Try
    End Function
    ''' <summary>
    ''' In ticket mode, a click sets the panel title from teN and fills the tooltip. It builds two
    ''' image paths from the folder, ven_idticket and teN. Each photo button shows only when its
    ''' file exists, and the path goes in Tag for the click handlers.
    ''' </summary>
    Private Sub dg_historico_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dg.CellClick
        Try
            If indexf = 16 Then
                ipnTiquet.Titulo = a.ay.fhv & base.tablas(indexf).BindingSourceMy.Current("teN")

                ltooltip.Text = ToolTipToShowTextInfo()

                Dim ficha As String = X.lSet.cSaveResizedImgWithTextFolder & a.ay.dal & base.tablas(indexf).BindingSourceMy.Current("ven_idticket") & a.ay.dgf & base.tablas(indexf).BindingSourceMy.Current("teN") & a.ay.dgg
                ebphoto2.Visible = (System.IO.File.Exists(ficha))
                ebphoto2.Tag = ficha

                ficha = X.lSet.cSaveResizedImgWithTextFolder & a.ay.dge & base.tablas(indexf).BindingSourceMy.Current("ven_idticket") & a.ay.dgf & base.tablas(indexf).BindingSourceMy.Current("teN") & a.ay.dgg
                ebphoto1.Visible = (System.IO.File.Exists(ficha))
                ebphoto1.Tag = ficha


            End If


        Catch
        End Try

    End Sub

    Private Sub dg_historico_SelectionChanged(sender As Object, e As DataGridViewCellEventArgs)
    End Sub

    ''' <summary>
    ''' Opens the image whose path ebphoto2 holds in Tag. A missing or unreadable file throws, and
    ''' the error is ignored, so no window opens.
    ''' </summary>
    Private Sub btphoto_Click(sender As Object, e As EventArgs) Handles ebphoto2.Click
        Try
            Dim p As frmShowImage = mdforms.showimage()
            Dim k As String = ebphoto2.Tag
            p.linfo.Text = k
            p.PictureBox1.Image = Image.FromFile(k)
            p.ShowDialog()
            p.Close()
            p.Dispose()
            p = Nothing
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Same viewer, for the path stored by the cell click in ebphoto1's Tag.
    ''' </summary>
    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles ebphoto1.Click
        Try
            Dim p As frmShowImage = mdforms.showimage()
            Dim k As String = ebphoto1.Tag
            p.linfo.Text = k
            p.PictureBox1.Image = Image.FromFile(k)
            p.ShowDialog()
            p.Close()
            p.Dispose()
            p = Nothing
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The report is built from table 16's binding source whatever indexf is. With no listing
    ''' chosen, the layout editor makes one, and the list is read again.
    ''' </summary>
    Private Sub ebexport2_Click(sender As Object, e As EventArgs) Handles ebexport2.Click
        Try
            If cblistados.SelectedIndex < 0 Then
                Using f As New frmEdicionReportes With {.base = base}
                    f.ShowDialog(Me)
                End Using
                loadtitulesbyLang()
                Return
            End If

            ' The listing is chosen by its shown name. The title is set before its layout is
            ' loaded, and the binding source before generate runs with the start date.
            myRep.Titulo = cblistados.SelectedName

            myRep.loadBdfromXML()

            myRep.Bs = base.tablas(16).BindingSourceMy

            myRep.generate(True, DateTimePicker1.Value, a.ay.das)
        Catch
        End Try

    End Sub


    ''' <summary>
    ''' The query runs before binding, so the grid opens filled. The search combo is then rebuilt
    ''' from the table's column names, with its default index selected.
    ''' </summary>
    Private Sub loadtitules(sender As Object, e As EventArgs) Handles Me.Shown

        FilterElements()
        dg.DataSource = base.tablas(indexf).BindingSourceMy
        cbtoseek.Item.Clear()
        cbtoseek.Item.AddRange(base.tablas(indexf).getColNames.ToArray)
        ltitulo.Text = modToast.estilo.ObtenerTraduccion(a.ay.ecn)
        cbtoseek.SelectedIndex = base.tablas(indexf).indiceDefecto

        ' The ticket-only buttons are hidden for other tables; ebedit is decided again below.
        ebedit.Visible = (indexf = 16)
        bprint.Visible = (indexf = 16)
        bprintalter.Visible = (indexf = 16)

        ' The grid is adjusted after binding, since it needs the columns that binding creates.
        base.tablas(indexf).ArreglarElGrid(dg, True)

        ' The edit button, which saves into table 16, also needs column 3 of the current row of
        ' table 0 to be at least 2.
        ebedit.Visible = (indexf = 16) AndAlso (Integer.Parse(CStr(base.tablas(0).BindingSourceMy.Current(3))) >= 2)
    End Sub

    ''' <summary>
    ''' Emails one report per row of table 16. Cancelar becomes True on OK, and the send goes ahead
    ''' only then. Table 3 is refreshed for the address lookup, and the listed table is queried by
    ''' DateSet only, without the FechaI or checkbox rules.
    ''' </summary>
    Private Sub btexXmlUsuVentas_Click(sender As Object, e As EventArgs) Handles ebsend.Click

        Try
            Dim myReport As myCustomReports = New myCustomReports

            Dim Cancelar As Boolean = False
            Dim Printer As frmInputBox = mdforms.inputbox()
            Printer.ltitulo.Visible = False
            Printer.GarreniaBotonCancel.Text = modToast.estilo.ObtenerTraduccion(a.ay.ekr)
            Printer.GarreniaBotonOk.Text = modToast.estilo.ObtenerTraduccion(a.ay.eks)
            If Printer.ShowDialog() = DialogResult.OK Then
                Cancelar = True
            End If
            Printer.Close()
            Printer.Dispose()
            Printer = Nothing

            If Not Cancelar Then Exit Sub 'usuario ha cancelado la operacion

            Me.Cursor = Cursors.WaitCursor
            base.tablas(3).FillBindingSource()
            Dim inicio As String = base.utilidadDateToStr(Format(DateTimePicker1.Value, "yyyy-MM-dd"))
            Dim final As String = base.utilidadDateToStr(Format(DateTimePicker2.Value, "yyyy-MM-dd"))
            Dim cmdoseek As String = String.Empty
            cmdoseek = " Where DateSet >= '" & inicio & "' and  DateSet <= '" & final & "' "
            base.tablas(indexf).FillbyOrden("select * from " & base.tablas(indexf).nombre & cmdoseek)

            Dim ListadoUsu As BindingSource = base.tablas(16).BindingSourceMy
            If ListadoUsu.Count = 0 Then
                lregs.Text = modToast.estilo.ObtenerTraduccion(a.ay.ekj)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Dim respuesta As String = a.ay.das

            ' For each row, columns 0 and 1 feed the status text and a per-row query. The report
            ' uses the first listing available for table 16, and generate with False returns the
            ' text that is mailed.
            For Each revisor As DataRowView In ListadoUsu 'numero de tickets

                Try
                    lregs.Text = modToast.estilo.ObtenerTraduccion(a.ay.fbh) & a.ay.fhx & revisor(0) & a.ay.fhy & revisor(1)
                    cmdoseek = a.ay.fhz & inicio & a.ay.fhc & final & a.ay.fib & revisor(0) & a.ay.dlf
                    base.tablas(indexf).FillbyOrden(cmdoseek)

                    myReport.TableIndex = 16
                    myReport.Titulo = myReport.getListaDisponibles()(0)

                    myReport.loadBdfromXML()

                    myReport.Bs = base.tablas(16).BindingSourceMy

                    respuesta = myReport.generate(False, DateTimePicker1.Value, revisor(0) & a.ay.dgf & revisor(1))

                    lregs.Text = modToast.estilo.ObtenerTraduccion(a.ay.ekq) & respuesta
                Catch ex As Exception

                End Try

                ' A separate Try lets mailing still be tried when report generation failed, and
                ' one user's error does not stop the loop. The user is found in table 3 by
                ' matching revisor(0), and the address comes from that row.
                Try
                    Dim currentUser As Integer = base.tablas(3).BindingSourceMy.Find(a.ay.dki, revisor(0))
                    If currentUser >= 0 Then
                        base.tablas(3).BindingSourceMy.Position = currentUser
                        Dim fila As DataRowView = base.tablas(3).BindingSourceMy.Current

                        Dim exportName As String = a.ay.fic

                        ' Without a Formato, the default name a.ay.fic is used. Otherwise it is
                        ' Prefijo, the end date in that format, Sufijo, then the separator and
                        ' revisor(1); for example, Formato "MM" with an end date in March gives
                        ' Prefijo & "03" & Sufijo.
                        If Not String.IsNullOrEmpty(myReport.Formato) Then

                            exportName = myReport.Prefijo & Format(DateTimePicker2.Value, myReport.Formato) & myReport.Sufijo
                            exportName &= a.ay.dgf & revisor(1)
                        End If
                        If Globales.sendGmail(CStr(fila.Item(a.ay.dll)), exportName, modToast.estilo.ObtenerTraduccion(a.ay.fbi), respuesta) Then
                            lregs.Text = modToast.estilo.ObtenerTraduccion(a.ay.fbj) & fila.Item(a.ay.dll)
                        Else
                            lregs.Text = modToast.estilo.ObtenerTraduccion(a.ay.fbk) & fila.Item(a.ay.dll)
                        End If
                    Else
                        lregs.Text = modToast.estilo.ObtenerTraduccion(a.ay.fbl)
                    End If
                Catch
                End Try

            Next
            ' After the loop, FilterElements restores the normal listing with its FechaI and
            ' checkbox rules.
            lregs.Text = modToast.estilo.ObtenerTraduccion(a.ay.fbm)
            FilterElements()
        Catch
        End Try

        ' The cursor is reset outside the Try, so it returns to normal even after an error in the
        ' send.
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Runs on Load and after the layout editor closes. The two Try blocks mean a failure in the
    ''' first group of buttons does not skip the second. Texts for ebdelete, bprint and bprintalter
    ''' are assigned without translation.
    ''' </summary>
    Private Sub loadtitulesbyLang()
        Try

            With ebfechas
                .IconText = a.ay.ebr
                .Text = modToast.estilo.ObtenerTraduccion(a.ay.fgg)
            End With
            With ipbSeek
                .IconText = a.ay.eia
                .Text = modToast.estilo.ObtenerTraduccion(a.ay.fgh)
            End With
            With ebedit
                .IconText = a.ay.erw
                .Text = modToast.estilo.ObtenerTraduccion(a.ay.fgk)
            End With
            With ebdelete
                .IconText = a.ay.dzx
                .Text = a.ay.fid
            End With

            With bprint
                .IconText = a.ay.fie
                .Text = a.ay.fif
            End With

            With bprintalter
                .IconText = a.ay.fig
                .Text = a.ay.fif
            End With

            With bexit
                .ColorGeneral = modToast.estilo.ColorRojo
                .IconText = a.ay.eeq
                .Text = modToast.estilo.ObtenerTraduccion(a.ay.egp)
            End With
        Catch
        End Try
        Try
            With ebphoto1
                .IconText = a.ay.esn
                .Text = modToast.estilo.ObtenerTraduccion(a.ay.fgd)
            End With
            With ebphoto2
                .IconText = a.ay.esn
                .Text = modToast.estilo.ObtenerTraduccion(a.ay.ffz)
            End With
            With ebsend
                .IconText = a.ay.fih
                .Text = modToast.estilo.ObtenerTraduccion(a.ay.fgb)
            End With

            With ebexport
                .IconText = a.ay.fbx
                .Text = modToast.estilo.ObtenerTraduccion(a.ay.ffv)
            End With
            With ebexport2
                .IconText = a.ay.eru
                .Text = modToast.estilo.ObtenerTraduccion(a.ay.ffx)
            End With

            ' The listings combo is refilled from myRep's listings for table 16, so a layout just
            ' made in the editor appears.
            With cblistados
                .IconChar = a.ay.eru
                .DescSpace = 30
                .Description = a.ay.das
                myRep.TableIndex = 16
                .Item.Clear()
                .Item.AddRange(myRep.getListaDisponibles)
                ' With no reports available the list is hidden, and its export button opens the
                ' layout editor.
                .Visible = .Item.Count <> 0

            End With

        Catch
        End Try

    End Sub
End Class
