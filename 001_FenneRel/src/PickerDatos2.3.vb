' Fills the client form from the baseFicha tables and the current row of one of them. It first
' loads the bindings for tablasCargar and moves those tables to their first rows. It then branches
' twice: on _esEdicion (an existing record or a new one) and on _funcionalidad (0, 1 or 2). Each
' branch picks a source, either lreg as a list of strings or _dr as a row, copies values into the
' controls, removes filters and positions related tables through setPosition. Every branch that
' gets that far then calls txtTarifa_ValueCh to reload the dependent pickers. Errors are caught
' per branch and logged, and many inner Try blocks swallow failures, so a missing or DBNull column
' leaves the rest of that block's controls unchanged.
Imports FenneRel.FontAwesome.Sharp

Partial Public Class PickerDatos2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Discount set by the branches of cargaDatos: column 20 in edit mode 1, lreg(3) parsed in edit
    ''' mode 2, DescuentoComercial or 0 in new mode 1, and dtoPP in new mode 2.
    ''' </summary>
    Private descuento As Double
    ''' <summary>
    ''' Second discount, taken from column 21 in edit mode 1 and set to 0 in new mode 2; the other
    ''' modes leave it unchanged.
    ''' </summary>
    Private descuento2 As Double
    ''' <summary>
    ''' Indexes of baseFicha tables passed to loadAllBindings and setPositionFirts at the start of
    ''' cargaDatos, and again to setPositionFirts in edit mode 2.
    ''' </summary>
    Private tablasCargar() As Integer
    ''' <summary>
    ''' Set to True only in new mode 1 when column 3 of the row equals 1; nothing in cargaDatos
    ''' resets it to False.
    ''' </summary>
    Private numeroAlternativo As Boolean
    ''' <summary>
    ''' Copy of filtroCliente.ValorFiltroSi1. The edit modes copy it only when it is positive, while
    ''' the new modes always copy it, zero included.
    ''' </summary>
    Private valorFiltroCliente As Integer

    ''' <summary>
    ''' Loads the form for the mode in _esEdicion and _funcionalidad. Edit mode 1, new mode 1 and a
    ''' cancelled dialog in edit mode 0 return early, so the final txtCalle visibility update runs
    ''' only for the other paths.
    ''' </summary>
    Sub cargaDatos()
        Try
            ' Bindings for the tables in tablasCargar must load before any table or current row below is
            ' read.
            baseFicha.loadAllBindings(tablasCargar)
            ' Resets the tables in tablasCargar to their first rows, so the branches below start
            ' from a known current row unless they reposition it.
            baseFicha.setPositionFirts(tablasCargar)
            pintarCamposLibres()
            ' _esEdicion decides the header style and whether an existing record is read. When it
            ' is False, the new-record branches below run instead.
            If _esEdicion Then
                PanelCabecera1.Text = ModuloIdioma.ObtenerTraduccion("Ficha de Cliente")
                PanelCabecera1.ColorGeneral = ModuloIdioma.ColorSelecionado
                PanelCabecera1.IconText = IconChar.UserCircle.ToString
                ' Values of _funcionalidad other than 0, 1 and 2 match no Case, so only the header
                ' and the final txtCalle visibility change.
                Select Case _funcionalidad
                    Case 0
                        'Abrimos el formulario rapido
                        Try
                            ' Showing Panel3 makes the last line of the method hide txtCalle.
                            Panel3.Visible = True
                            lreg.Clear()
                            ' With no _dr, the client number comes from the input dialog. OK
                            ' builds lreg from the default values of table 6 and stores the
                            ' FechaAlta text in lreg(1). Cancel closes the form with
                            ' DialogResult.Cancel and returns at once.
                            If IsNothing(_dr) Then

                                ' My.Forms returns the default instance; once it is disposed, the
                                ' next access creates a new one, so each call gets a fresh dialog.
                                Dim fi As frmInputBox = My.Forms.frmInputBox
                                fi.Label1.Text = ModuloIdioma.ObtenerTraduccion("Introduzca el numero dl cliente")
                                fi.TextBox1.Text = ModuloIdioma.ObtenerTraduccion("Fecha de Alta")
                                fi.FechaAlta.Visible = True
                                If fi.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                    lreg = baseFicha.tablas(6).getDefaultValues()
                                    numeroFicha = fi.FechaAlta.Text
                                    lreg(1) = numeroFicha
                                Else
                                    fi.Close()
                                    fi.Dispose()
                                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                                    Return
                                End If
                                fi.Close()
                                fi.Dispose()
                                fi = Nothing
                            Else
                                lreg = baseFicha.tablas(6).getCurrentValues
                            End If

                            txtNumero.Description = ModuloIdioma.ObtenerTraduccion("Numero ")
                            txtNumero.Text = lreg(1)
                            FechaAlta.Visible = False
                            DatePickerBaja.Visible = True
                            ' The "True" text test means an empty or DBNull-derived value gives
                            ' False rather than throwing.
                            cxu(lreg(23).Contains("True"))

                            'id
                            Dim _id As Integer = Integer.Parse(lreg(0))
                            'Nombre
                            txtNombre.Text = lreg(2)
                            'Bloqueado
                            chBloqueado.ValueBoolean = lreg(3).Contains("True")
                            ' lreg positions 4 to 8 map in order to payment type, the two
                            ' discounts, the VAT index and the tariff.
                            cbTpago.Text = lreg(4)
                            txtDtoPP.Text = lreg(5)
                            txtDtoComercial.Text = lreg(6)
                            Try
                                ' A non-numeric or out-of-range lreg(7) is ignored, and cbIva
                                ' keeps its previous selection.
                                cbIva.SelectedIndex = Integer.Parse(lreg(7))
                            Catch ex As Exception
                            End Try
                            txtTarifa.Text = lreg(8)
                            Try
                                ' These read _dr by column name. When _dr is Nothing (the dialog
                                ' path), the first line throws and all four controls keep their
                                ' previous values.
                                FechaAlta.Value = CType(_dr("FechaAlta"), Date)
                                DatePickerBaja.Value = CType(_dr("FechaBaja"), Date)
                                chRecargo.ValueBoolean = CType(_dr("RE"), Boolean)
                                chNoPagarIva.ValueBoolean = CType(_dr("NoPagarIva"), Boolean)

                            Catch ex As Exception
                            End Try
                            ' Filters on these twelve tables are removed before setPosition so
                            ' that it can find the stored values.
                            baseFicha.removeFilter(1, 2, 3, 4, 5, 7, 9, 10, 12, 14, 15, 13)

                            ' Pairs each table with lreg(9) to lreg(20) in order, e.g. table 1
                            ' gets lreg(9) and table 13 gets lreg(20). The middle array is twelve
                            ' zeros.
                            baseFicha.setPosition({1, 2, 3, 4, 5, 7, 9, 10, 12, 14, 15, 13}, New Integer(11) {}, {lreg(9), lreg(10), lreg(11), lreg(12), lreg(13), lreg(14), lreg(15), lreg(16), lreg(17), lreg(18), lreg(19), lreg(20)})
                            Try
                                ' If Find throws, table 13 is unfiltered and moved to its first
                                ' row, so relationSetRelations below still has a current row to
                                ' read.
                                dbGeneral.tablas(13).BindingSourceMy.Position = dbGeneral.tablas(13).BindingSourceMy.Find("id", _id)
                            Catch ex As Exception
                                dbGeneral.tablas(13).BindingSourceMy.RemoveFilter()
                                dbGeneral.tablas(13).BindingSourceMy.MoveFirst()
                            End Try
                            Try
                                ' Relations are keyed by the codigo of the current table-13 row
                                ' and called with False, while the other branches pass True.
                                dbGeneral.relationSetRelations(dbGeneral.tablas(13).BindingSourceMy.Current("codigo"), False)
                            Catch ex As Exception
                            End Try

                            'cargar los pickers relacionados
                            txtTarifa_ValueCh(Nothing, Nothing)

                        Catch ex As Exception
                            ' Any failure in mode 0 not caught by an inner Try stops the loading
                            ' here, and txtTarifa_ValueCh may not have run.
                            log.addLogError("Error pintar datos", "Error al pintar los datos del cliente:" & ex.Message)
                        End Try

                    ' Invoice mode: numeroFicha is shown as the billing name and is also the key
                    ' used to find the client row below.
                    Case 2
                        'Visós de la factura
                        txtNumero.Description = ModuloIdioma.ObtenerTraduccion("Nombre para facturación")
                        txtNumero.Text = numeroFicha
                        Try

                            DatePickerBaja.Visible = False
                            cxu(False)
                            FechaAlta.Visible = False
                            'filtar para recargar en factura el cliente
                            lreg = New List(Of String)
                            lreg.Clear()
                            ' _dr becomes the row of table 8 whose column 1 matches numeroFicha. Each
                            ' column is copied into lreg as a string, and the "" & prefix turns
                            ' DBNull into empty text.
                            baseFicha.tablas(8).FindBindingSource(1, numeroFicha)
                            _dr = baseFicha.tablas(8).BindingSourceMy.Current
                            ' lreg indexes match the column ordinals of table 8, so lreg(3) below
                            ' is column 3 of _dr.
                            For index = 0 To baseFicha.tablas(8).colunnas.Count - 1
                                lreg.Add("" & _dr(index))
                            Next
                            ' Double.Parse uses the current culture and throws on the empty text a
                            ' DBNull produces. That jumps to the catch, so the discount boxes stay
                            ' unfilled.
                            descuento = Double.Parse(lreg(3))

                            txtDtoPP.Text = lreg(4)
                            txtDtoComercial.Text = lreg(5)
                            'Recuperamos la última posicion del filtro de el cliente
                            baseFicha.setPositionFirts(tablasCargar)
                            baseFicha.relationSetRelations(_dr.Item("codigo"), True)
                            Try
                                ' A non-zero company filter value is used directly as the position
                                ' in table 7; any error from that assignment is ignored.
                                If filtroEmpresa.ValorFiltroSi1 <> 0 Then baseFicha.tablas(7).BindingSourceMy.Position = filtroEmpresa.ValorFiltroSi1
                            Catch ex As Exception
                            End Try

                            Try
                                ' The "" & prefix guards against DBNull, but a missing column name
                                ' throws and skips the remaining assignments in this block.
                                txtDireccion.Text = "" & _dr("Internet")
                                txtPoblacion.Text = "" & _dr("Pais")
                                txtProvincia.Text = "" & _dr("WEB")
                                txtCP.Text = "" & _dr("Tutoria")
                                txtNSS.Text = "" & _dr("Nombre Tutor")
                            Catch ex As Exception
                            End Try
                            Try
                                ' Ordinal reads without "" &, so a DBNull in column 34, 16 or 42
                                ' stops the block at that point.
                                txtCIF.Text = _dr(34)
                                txtTelefono1.Text = _dr(16)
                                txtMail.Text = _dr(42)

                            Catch ex As Exception
                            End Try

                            ' valorFiltroCliente changes only for a positive filter value; otherwise it keeps its
                            ' previous value.
                            If filtroCliente.ValorFiltroSi1 > 0 Then
                                valorFiltroCliente = filtroCliente.ValorFiltroSi1
                            End If
                            txtTarifa_ValueCh(Nothing, Nothing)


                        Catch ex As Exception
                            log.addLogError("Error pintar datos", "Error al pintar los datos del clientes:" & ex.Message)
                        End Try

                    ' Reads the client from the current row of table 16, both as strings (lreg)
                    ' and as the row itself (_dr).
                    Case 1
                        txtNumero.Description = ModuloIdioma.ObtenerTraduccion("Numero (IL)")

                        Try
                            FechaAlta.Visible = True
                            cxu(False)
                            baseFicha.removeFilter(1, 2, 3, 4, 5, 7, 9, 10, 12, 14, 15)
                            lreg.Clear()
                            ' lreg is replaced by a new list here, so the Clear above affects only
                            ' the previous list.
                            lreg = baseFicha.tablas(16).getCurrentValues
                            _dr = baseFicha.tablas(16).BindingSourceMy.Current
                            numeroFicha = lreg(1)
                            txtNumero.Text = lreg(1)
                            ' Implicit conversion from the row value; a DBNull throws and lands in
                            ' the catch below.
                            descuento = _dr(20)
                            descuento2 = _dr(21)
                            FechaAlta.Visible = True
                            cxu(False)
                            ' lreg(10) must parse as an integer within txtRegimen's item range;
                            ' otherwise the rest of this branch is skipped.
                            txtRegimen.SelectedIndex = Integer.Parse(lreg(10))
                            txtDtoPP.Text = lreg(15)
                            txtDtoComercial.Text = lreg(16)
                            txtCalle.Text = lreg(24)
                            cbTpago.Text = lreg(44)
                            txtNombre.Text = lreg(39)
                            cbTpago.Text = lreg(44)
                            txtTelefono1.Text = lreg(45)
                            txtCIF.Text = lreg(46)
                            txtMail.Text = lreg(47)
                            txtDireccion.Text = lreg(52)
                            txtPoblacion.Text = lreg(53)
                            txtProvincia.Text = lreg(54)
                            txtCP.Text = lreg(55)
                            txtNSS.Text = lreg(56)

                            ' Eleven tables, the same as edit mode 0 without table 13. setPosition
                            ' takes campos(i), valores(i) and lstr(i) together, e.g. table 7
                            ' (campos(5)) with flag 1 and the value of column 29.
                            Dim campos(10) As Integer
                            campos(0) = 1
                            campos(1) = 2
                            campos(2) = 3
                            campos(3) = 4
                            campos(4) = 5
                            campos(5) = 7
                            campos(6) = 9
                            campos(7) = 10
                            campos(8) = 12
                            campos(9) = 14
                            campos(10) = 15


                            Dim valores(11) As Integer
                            valores(0) = 1
                            valores(1) = 0
                            valores(2) = 0
                            valores(3) = 0
                            valores(4) = 0
                            valores(5) = 1
                            valores(6) = 0
                            valores(7) = 1
                            valores(8) = 0
                            valores(9) = 1
                            valores(10) = 1
                            valores(11) = 0

                            Dim lstr(10) As String
                            ' Row values are taken by column ordinal; column 21 also gave descuento2
                            ' above.
                            lstr(0) = _dr(23)
                            lstr(1) = _dr(5)
                            lstr(2) = _dr(7)
                            lstr(3) = _dr(11)
                            lstr(4) = _dr(13)
                            lstr(5) = _dr(29)
                            lstr(6) = _dr(17)
                            lstr(7) = _dr(19)
                            lstr(8) = _dr(40)
                            lstr(9) = _dr(48)
                            lstr(10) = _dr(21)

                            ' Filters on these tables were removed at the start of this branch,
                            ' before setPosition.
                            baseFicha.setPosition(campos, valores, lstr)

                            If filtroCliente.ValorFiltroSi1 > 0 Then
                                valorFiltroCliente = filtroCliente.ValorFiltroSi1
                            End If
                            txtTarifa_ValueCh(Nothing, Nothing)
                            ' Returning here skips the txtCalle visibility line at the end of the
                            ' method.
                            Return

                        Catch ex As Exception
                            log.addLogError("Error pintar datos", "Error al pintar los datos del cliente:" & ex.Message)
                        End Try

                End Select
            Else
                ' This header text is a literal and is not passed through ObtenerTraduccion like
                ' the edit-mode header.
                PanelCabecera1.Text = "Nueva Ficha de Cliente"
                PanelCabecera1.ColorGeneral = ModuloIdioma.ColorVerde
                PanelCabecera1.IconText = IconChar.UserCircleO.ToString
                ' Hiding Panel3 makes the last line of the method show txtCalle.
                Panel3.Visible = False
                Select Case _funcionalidad
                    Case 0
                        Try
                            cxu(False)
                            FechaAlta.Visible = False
                            ' Removes filters on fourteen tables, leaving table 6 and table 11 as
                            ' they are.
                            baseFicha.removeFilter(0, 1, 2, 3, 4, 5, 7, 8, 9, 10, 12, 13, 14, 15)
                            'fijamos la posición del la ultma empresa filtrada
                            Try
                                ' A non-zero company filter value becomes the position of table 7,
                                ' restoring the last company chosen.
                                If filtroEmpresa.ValorFiltroSi1 <> 0 Then baseFicha.tablas(7).BindingSourceMy.Position = filtroEmpresa.ValorFiltroSi1
                            Catch ex As Exception
                            End Try
                            ' Unlike the edit modes, this assigns unconditionally, so a zero
                            ' filter value also overwrites valorFiltroCliente.
                            valorFiltroCliente = filtroCliente.ValorFiltroSi1
                            txtTarifa_ValueCh(Nothing, Nothing)

                            ' The focus text is translated, while the header above is not.
                            txtNumero.Description = ModuloIdioma.ObtenerTraduccion("Foco a esta compañía")
                            ' numeroFicha still holds the value it had before this call.
                            txtNumero.Text = numeroFicha
                        Catch ex As Exception

                        End Try
                    Case 1

                        txtNumero.Description = ModuloIdioma.ObtenerTraduccion("Foco a otra compañía")
                        txtNumero.Text = numeroFicha
                        Try
                            baseFicha.removeFilter(0, 1, 2, 3, 4, 5, 7, 8, 9, 10, 12, 13, 14, 15)
                            ' numeroFicha is replaced here by the Codigo of the current row of table 6.
                            ' txtNumero above still shows the old value until one of the branches
                            ' below sets it again.
                            _dr = baseFicha.tablas(6).BindingSourceMy.Current
                            numeroFicha = _dr("Codigo")
                            txtRegimen.SelectedIndex = 0
                            FechaAlta.Value = CType(_dr("FechaAlta"), Date)
                            DatePickerBaja.Value = CType(_dr("FechaBaja"), Date)
                            chRecargo.ValueBoolean = CType(_dr("RE"), Boolean)
                            chNoPagarIva.ValueBoolean = CType(_dr("NoPagarIva"), Boolean)
                            ' cxu receives the RE value just loaded into chRecargo.
                            cxu(chRecargo.ValueBoolean)

                            baseFicha.relationSetRelations(_dr("Codigo"), True)
                            'Recuperamos la última posición del filtro de el cliente
                            Dim campos(11) As Integer
                            campos(0) = 1
                            campos(1) = 2
                            campos(2) = 3
                            campos(3) = 4
                            campos(4) = 5
                            campos(5) = 7
                            campos(6) = 9
                            campos(7) = 10
                            campos(8) = 12
                            campos(9) = 14
                            campos(10) = 15
                            campos(11) = 13

                            ' Left at its defaults, so all twelve flags are 0, the same as New
                            ' Integer(11) {} in edit mode 0.
                            Dim valores(11) As Integer


                            Dim lstr(11) As String
                            lstr(0) = _dr(9)
                            lstr(1) = _dr(10)
                            lstr(2) = _dr(11)
                            lstr(3) = _dr(12)
                            lstr(4) = _dr(13)
                            lstr(5) = _dr(14)
                            lstr(6) = _dr(15)
                            lstr(7) = _dr(16)
                            lstr(8) = _dr(17)
                            lstr(9) = _dr(18)
                            lstr(10) = _dr(19)
                            lstr(11) = _dr(20)

                            baseFicha.setPosition(campos, valores, lstr)
                            Try
                                If filtroEmpresa.ValorFiltroSi1 <> 0 Then baseFicha.tablas(7).BindingSourceMy.Position = filtroEmpresa.ValorFiltroSi1
                            Catch ex As Exception
                            End Try
                            valorFiltroCliente = filtroCliente.ValorFiltroSi1
                            txtTarifa_ValueCh(Nothing, Nothing)


                            txtDtoPP.Text = "" & _dr(5)
                            txtDtoComercial.Text = "" & _dr(6)

                            txtTarifa.Text = CStr(_dr(8))

                            ' Both branches reset _funcionalidad to 0. Only when column 3 equals 1
                            ' is numeroAlternativo set and descuento taken from DescuentoComercial; otherwise descuento is
                            ' 0.
                            If _dr(3) = 1 Then
                                txtNumero.Description = ModuloIdioma.ObtenerTraduccion("Numero alternativo (CP)")
                                txtNumero.Text = numeroFicha
                                FechaAlta.Visible = False
                                cbTpago.Text = _dr("DescuentoComercial")
                                descuento = _dr("DescuentoComercial")
                                numeroAlternativo = True
                                _funcionalidad = 0
                            Else
                                descuento = 0
                                FechaAlta.Visible = False
                                txtNumero.Description = ModuloIdioma.ObtenerTraduccion("Foco a esta compañía")
                                txtNumero.Text = numeroFicha
                                _funcionalidad = 0
                            End If
                            ' Returning skips the final txtCalle visibility update, as in edit
                            ' mode 1.
                            Return

                        Catch ex As Exception
                            ' The catch also resets _funcionalidad, so a failed load leaves the
                            ' form in mode 0 for the next call.
                            _funcionalidad = 0
                            log.addLogError("Error pintar datos", "Error al pintar los datos del cliente:" & ex.Message)
                        End Try
                    ' Copy-invoice mode: the new record is filled from the current row of table 8.
                    Case 2
                        txtNumero.Description = ModuloIdioma.ObtenerTraduccion("Copiar factura a esta compañía")
                        txtNumero.Text = numeroFicha
                        Try
                            cxu(False)
                            ' Unlike the other new modes, the filter on table 6 is removed and the
                            ' one on table 8 is left in place.
                            baseFicha.removeFilter(0, 1, 2, 3, 4, 5, 6, 7, 9, 10, 12, 13, 14, 15)

                            txtRegimen.SelectedIndex = 0
                            FechaAlta.Visible = False
                            txtNumero.Description = ModuloIdioma.ObtenerTraduccion("Copiar factura a esta compañía")
                            txtNumero.Text = numeroFicha

                            'Ahora nos traemos toda la ficha del cliente
                            _dr = baseFicha.tablas(8).BindingSourceMy.Current
                            ' relationNew runs before relationSetRelations, so the relations are
                            ' rebuilt for the new record and then keyed by the copied client's
                            ' codigo.
                            baseFicha.relationNew()
                            baseFicha.relationSetRelations(_dr.Item("codigo"), True)
                            'Recuperamos la última posicion del filtro de el cliente
                            Try
                                If filtroEmpresa.ValorFiltroSi1 <> 0 Then baseFicha.tablas(7).BindingSourceMy.Position = filtroEmpresa.ValorFiltroSi1
                            Catch ex As Exception
                            End Try
                            valorFiltroCliente = filtroCliente.ValorFiltroSi1
                            txtTarifa_ValueCh(Nothing, Nothing)

                            txtDtoPP.Text = _dr("dPP")
                            txtDtoComercial.Text = _dr("dtoComercial")
                            ' descuento comes from the dtoPP column, while txtDtoPP shows dPP;
                            ' descuento2 is cleared.
                            descuento = _dr("dtoPP")
                            descuento2 = 0
                            ' These values are assigned without "" &, so a DBNull value throws and
                            ' skips the rest. The error is logged.
                            txtDireccion.Text = _dr("Internet")
                            txtPoblacion.Text = _dr("Pais")
                            txtProvincia.Text = _dr("WEB")
                            txtCP.Text = _dr("Tutoria")
                            txtNSS.Text = _dr("Nombre Tutor")
                        Catch ex As Exception
                            log.addLogError("Error pintar datos", "Error al pintar los datos del cliente:" & ex.Message)
                        End Try

                End Select
            End If
            ' Runs only for the branches that do not return early; txtCalle and Panel3 are shown
            ' one at a time.
            txtCalle.Visible = Not Panel3.Visible
        Catch ex As Exception
            ' The outer catch covers loadAllBindings, setPositionFirts, pintarCamposLibres and the
            ' header setup, which are outside every inner Try.
            log.addLogError("Error pintar datos", "Error al pintar los datos del clientes:" & ex.Message)
        End Try
    End Sub

End Class
