' Shows a pick-list dialog over one table of a shared database object, lets the user filter it by
' a chosen column and search text, and closes with OK once a row is current. The caller sets
' `base` and `indexf` before the form loads. `frmpicker_Load` binds the grid to that table's
' binding source, sets the translated title and headers, and fills the column selector from those
' headers. Both edit-box events and the initial load call `etseek_TextOnChanged`, which adds or
' removes the filter on the table's binding source. Cancel removes the filter, while OK leaves it
' in place.
Imports Bp.MyScript
Imports Bp.MyDataBase
Imports Bp.MyUtil
Imports Bp.MyLang
Imports Bp.MyCustom.Control

''' <summary>
''' Modal selector whose list, filter and current row all live in `base.tablas(indexf)`, not in the
''' form. The grid only displays that binding source, so the choice can be read from the table
''' object once the dialog returns.
''' </summary>
Public Class frmPicker
    ''' <summary>
    ''' Picks both the table in `base.tablas` and the case in `AplicoEstiloALista` that sets its
    ''' title and headers. It must be set before the form loads, because `frmpicker_Load` reads it
    ''' at once.
    ''' </summary>
    Public indexf As Integer
    ''' <summary>
    ''' Database object that owns the tables shown here. It is read in `frmpicker_Load`, so leaving
    ''' it Nothing makes loading fail on the first `base.tablas` access.
    ''' </summary>
    Public base As myDB
    ''' <summary>
    ''' The designer controls only exist after `InitializeComponent`, so the styling and binding in
    ''' `Load` depend on this constructor having run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The order of steps matters here. Translations are loaded before any text lookup. The grid is
    ''' bound before headers are renamed. Headers are renamed before they are copied into the column
    ''' selector, so the selector shows translated names.
    ''' </summary>
    Private Sub frmpicker_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'El listado está definido a nivel de sqlcientes. Aquí solo le ponemos el filtro. 
        modToast.estilo.CargarTraducciones("Selector")
        modToast.estilo.AplicarTraducciones(Me)
        AplicoEstiloinicial()
        ' Clearing the data source first makes the grid drop its previous binding before the
        ' refilled binding source is attached.
        dg.DataSource = Nothing
        ' Refills the table's binding source from the database each time the picker opens, so the
        ' list reflects current data rather than an earlier load.
        base.tablas(indexf).FillBindingSource()
        dg.DataSource = base.tablas(indexf).BindingSourceMy
        ' Runs after binding because it writes into `dg.Columns`, which only hold the table's
        ' columns once `DataSource` is set.
        AplicoEstiloALista(indexf)

        'Creo que mejor que analizarlas todas las columnas recorremos las columnas
        ecbtoseek.Item.Clear()
        ' Selector position `i` equals grid column `i`. For example, choosing the second entry
        ' gives `SelectedIndex` 1, which `FilterBindingSourceAdd` receives as the column to
        ' filter.
        For i As Integer = 0 To dg.Columns.Count - 1
            ecbtoseek.Item.Add(dg.Columns(i).HeaderText)
        Next
        ' The table supplies its own default search column. That value must be a valid position
        ' among the entries just added.
        ecbtoseek.SelectedIndex = base.tablas(indexf).indiceDefecto
        base.tablas(indexf).ArreglarElGrid(dg, True)

        ' Descriptions come from the same "Selector" translation set, keyed by control name.
        ecbtoseek.Description = modToast.estilo.ObtenerTraduccion("ecbtoseek")
        etseek.Description = modToast.estilo.ObtenerTraduccion("etseek")
        ' Applies the filter once at load, based on whatever the search box holds. With an empty
        ' box this removes any filter left on the shared table by an earlier use.
        etseek_TextOnChanged(Nothing, Nothing)

        etseek.Focus()

    End Sub

    ''' <summary>
    ''' Sets the title and column headers for table `index`. Each case writes headers by column
    ''' position, so the bound table must have at least as many columns as that case addresses;
    ''' otherwise `dg.Columns(n)` throws and, with no `Try` here, loading fails. Visual Basic cases
    ''' do not fall through. An index whose case is empty (8, 11, 13, 16), or that has no case,
    ''' keeps the designer's title and the headers generated from the data source.
    ''' </summary>
    Private Sub AplicoEstiloALista(index As Integer)

        ' Each header text is passed through `ObtenerTraduccion` as a key. What appears on screen,
        ' and later in the search-column selector, is the translated result.
        Select Case index


            Case 0
                ltitulo.Text = modToast.estilo.ObtenerTraduccion("Listado Tratamientos")
                dg.Columns(0).HeaderText = modToast.estilo.ObtenerTraduccion("Código")
                dg.Columns(1).HeaderText = modToast.estilo.ObtenerTraduccion("Nombre")
                dg.Columns(2).HeaderText = modToast.estilo.ObtenerTraduccion("Abrev.")
                dg.Columns(3).HeaderText = modToast.estilo.ObtenerTraduccion("Color")
                dg.Columns(4).HeaderText = modToast.estilo.ObtenerTraduccion("disponible?")

            Case 1
                ltitulo.Text = modToast.estilo.ObtenerTraduccion("Listado Máquinas")
                dg.Columns(0).HeaderText = modToast.estilo.ObtenerTraduccion("Código")
                dg.Columns(1).HeaderText = modToast.estilo.ObtenerTraduccion("Nombre")
                dg.Columns(2).HeaderText = modToast.estilo.ObtenerTraduccion("Serial")
            ' Headers are positional only. If the table's column order changes, these labels land
            ' on the wrong columns without any error.
            Case 2
                ltitulo.Text = modToast.estilo.ObtenerTraduccion("Listado Empresas")
                dg.Columns(0).HeaderText = modToast.estilo.ObtenerTraduccion("Código")
                dg.Columns(1).HeaderText = modToast.estilo.ObtenerTraduccion("Nombre")
                dg.Columns(2).HeaderText = modToast.estilo.ObtenerTraduccion("Dirección")
                dg.Columns(3).HeaderText = modToast.estilo.ObtenerTraduccion("Ciudad")
                dg.Columns(4).HeaderText = modToast.estilo.ObtenerTraduccion("Pais")
                dg.Columns(5).HeaderText = modToast.estilo.ObtenerTraduccion("Zona")
                dg.Columns(6).HeaderText = modToast.estilo.ObtenerTraduccion("CIF")
                dg.Columns(7).HeaderText = modToast.estilo.ObtenerTraduccion("Tfno1")
                dg.Columns(8).HeaderText = modToast.estilo.ObtenerTraduccion("Tfno2")
                dg.Columns(9).HeaderText = modToast.estilo.ObtenerTraduccion("Fax")
                dg.Columns(10).HeaderText = modToast.estilo.ObtenerTraduccion("E-mail")
                dg.Columns(11).HeaderText = modToast.estilo.ObtenerTraduccion("WEB")
                dg.Columns(12).HeaderText = modToast.estilo.ObtenerTraduccion("C.Postal")
                dg.Columns(13).HeaderText = modToast.estilo.ObtenerTraduccion("Estado")
                dg.Columns(14).HeaderText = modToast.estilo.ObtenerTraduccion("Contacto")
                dg.Columns(15).HeaderText = modToast.estilo.ObtenerTraduccion("Info Adicional")
                dg.Columns(16).HeaderText = modToast.estilo.ObtenerTraduccion("Planta")

            Case 3

                ltitulo.Text = modToast.estilo.ObtenerTraduccion("Listado de Clientes")
                dg.Columns(0).HeaderText = modToast.estilo.ObtenerTraduccion("Ana Ejemplo")
                dg.Columns(1).HeaderText = modToast.estilo.ObtenerTraduccion("Código")
                dg.Columns(2).HeaderText = modToast.estilo.ObtenerTraduccion("F.Alta")
                dg.Columns(3).HeaderText = modToast.estilo.ObtenerTraduccion("Nombre")
                dg.Columns(4).HeaderText = modToast.estilo.ObtenerTraduccion("Dirección")
                dg.Columns(5).HeaderText = modToast.estilo.ObtenerTraduccion("Ciudad")
                dg.Columns(6).HeaderText = modToast.estilo.ObtenerTraduccion("Provincia")
                dg.Columns(7).HeaderText = modToast.estilo.ObtenerTraduccion("País")
                dg.Columns(8).HeaderText = modToast.estilo.ObtenerTraduccion("C. Postal")
                dg.Columns(9).HeaderText = modToast.estilo.ObtenerTraduccion("Centro")
                dg.Columns(10).HeaderText = modToast.estilo.ObtenerTraduccion("Tfno")
                dg.Columns(11).HeaderText = modToast.estilo.ObtenerTraduccion("Fax")
                dg.Columns(12).HeaderText = modToast.estilo.ObtenerTraduccion("E-Mail")
                dg.Columns(13).HeaderText = modToast.estilo.ObtenerTraduccion("Contacto")
                dg.Columns(14).HeaderText = modToast.estilo.ObtenerTraduccion("Cargo")
                dg.Columns(15).HeaderText = modToast.estilo.ObtenerTraduccion("Empresa")
                dg.Columns(16).HeaderText = modToast.estilo.ObtenerTraduccion("Observaciones")

            Case 4

                ltitulo.Text = modToast.estilo.ObtenerTraduccion("Listado de Recetas")
                dg.Columns(0).HeaderText = modToast.estilo.ObtenerTraduccion("Código")
                dg.Columns(1).HeaderText = modToast.estilo.ObtenerTraduccion("Código Cliente")
                dg.Columns(2).HeaderText = modToast.estilo.ObtenerTraduccion("Cartucho")
                dg.Columns(3).HeaderText = modToast.estilo.ObtenerTraduccion("Revisión")
                dg.Columns(4).HeaderText = modToast.estilo.ObtenerTraduccion("Fecha")
                dg.Columns(5).HeaderText = modToast.estilo.ObtenerTraduccion("Pab. Mín")
                dg.Columns(6).HeaderText = modToast.estilo.ObtenerTraduccion("Pab. Max")
                dg.Columns(7).HeaderText = modToast.estilo.ObtenerTraduccion("Fraguado")
                dg.Columns(8).HeaderText = modToast.estilo.ObtenerTraduccion("Exp.Min")
                dg.Columns(9).HeaderText = modToast.estilo.ObtenerTraduccion("Exp.Max")
                dg.Columns(10).HeaderText = modToast.estilo.ObtenerTraduccion("Motor")
                dg.Columns(11).HeaderText = modToast.estilo.ObtenerTraduccion("Tipo Dimensiones")
                dg.Columns(12).HeaderText = modToast.estilo.ObtenerTraduccion("Ruedas")
                dg.Columns(13).HeaderText = modToast.estilo.ObtenerTraduccion("Anchura")
                dg.Columns(14).HeaderText = modToast.estilo.ObtenerTraduccion("Altura Fuera")


            Case 5
                ltitulo.Text = modToast.estilo.ObtenerTraduccion("Listado de Parametros de Maquina")
                dg.Columns(0).HeaderText = modToast.estilo.ObtenerTraduccion("idMaquina")
                dg.Columns(1).HeaderText = modToast.estilo.ObtenerTraduccion("idCliente")
                dg.Columns(2).HeaderText = modToast.estilo.ObtenerTraduccion("idReceta")
                dg.Columns(3).HeaderText = modToast.estilo.ObtenerTraduccion("velGen")
                dg.Columns(4).HeaderText = modToast.estilo.ObtenerTraduccion("humedad")
                dg.Columns(5).HeaderText = modToast.estilo.ObtenerTraduccion("distPlato")
                dg.Columns(6).HeaderText = modToast.estilo.ObtenerTraduccion("gCuracion")
                dg.Columns(7).HeaderText = modToast.estilo.ObtenerTraduccion("velRueda")
                dg.Columns(8).HeaderText = modToast.estilo.ObtenerTraduccion("condRueda")
                dg.Columns(9).HeaderText = modToast.estilo.ObtenerTraduccion("avMateresina")
                dg.Columns(10).HeaderText = modToast.estilo.ObtenerTraduccion("avMateresinaAut")
                dg.Columns(11).HeaderText = modToast.estilo.ObtenerTraduccion("Espesor")
                dg.Columns(12).HeaderText = modToast.estilo.ObtenerTraduccion("Introf")
                dg.Columns(13).HeaderText = modToast.estilo.ObtenerTraduccion("plato")
                dg.Columns(14).HeaderText = modToast.estilo.ObtenerTraduccion("prensa")
                dg.Columns(15).HeaderText = modToast.estilo.ObtenerTraduccion("Ruedas")

            Case 6

                ltitulo.Text = modToast.estilo.ObtenerTraduccion("Listado de Fabricaciones")
                dg.Columns(0).HeaderText = modToast.estilo.ObtenerTraduccion("Start")
                dg.Columns(1).HeaderText = modToast.estilo.ObtenerTraduccion("Cod.Barras")
                dg.Columns(2).HeaderText = modToast.estilo.ObtenerTraduccion("Orden")
                dg.Columns(3).HeaderText = modToast.estilo.ObtenerTraduccion("Cliente")
                dg.Columns(4).HeaderText = modToast.estilo.ObtenerTraduccion("Pab.Min")
                dg.Columns(5).HeaderText = modToast.estilo.ObtenerTraduccion("Pab.Max")
                dg.Columns(6).HeaderText = modToast.estilo.ObtenerTraduccion("Espesor")
                dg.Columns(7).HeaderText = modToast.estilo.ObtenerTraduccion("Exp.Min")
                dg.Columns(8).HeaderText = modToast.estilo.ObtenerTraduccion("Exp.Max")
                dg.Columns(9).HeaderText = modToast.estilo.ObtenerTraduccion("Exp.Max")
                dg.Columns(10).HeaderText = modToast.estilo.ObtenerTraduccion("Tfrg.")
                dg.Columns(11).HeaderText = modToast.estilo.ObtenerTraduccion("Peso")
                dg.Columns(12).HeaderText = modToast.estilo.ObtenerTraduccion("Func.")
                dg.Columns(13).HeaderText = modToast.estilo.ObtenerTraduccion("Receta")
                dg.Columns(14).HeaderText = modToast.estilo.ObtenerTraduccion("Pro.g1")
                dg.Columns(15).HeaderText = modToast.estilo.ObtenerTraduccion("Tmp.Pro.g1")
                dg.Columns(16).HeaderText = modToast.estilo.ObtenerTraduccion("Pro.g2")
                dg.Columns(17).HeaderText = modToast.estilo.ObtenerTraduccion("Tmp.Pro.g2")
                dg.Columns(18).HeaderText = modToast.estilo.ObtenerTraduccion("Pro.g3")
                dg.Columns(19).HeaderText = modToast.estilo.ObtenerTraduccion("Tmp.Pro.g3")
                dg.Columns(20).HeaderText = modToast.estilo.ObtenerTraduccion("Pro.g4")
                dg.Columns(21).HeaderText = modToast.estilo.ObtenerTraduccion("Tmp.Pro.g4")
                dg.Columns(22).HeaderText = modToast.estilo.ObtenerTraduccion("Nom.Caj.")
                dg.Columns(23).HeaderText = modToast.estilo.ObtenerTraduccion("Grp.Fb.")

            Case 7
                ltitulo.Text = modToast.estilo.ObtenerTraduccion("Listado de Parámetros de Producción")
                dg.Columns(0).HeaderText = modToast.estilo.ObtenerTraduccion("Orden Fab.")
                dg.Columns(1).HeaderText = modToast.estilo.ObtenerTraduccion("Fase 1")
                dg.Columns(2).HeaderText = modToast.estilo.ObtenerTraduccion("T1")
                dg.Columns(3).HeaderText = modToast.estilo.ObtenerTraduccion("Fase 2")
                dg.Columns(4).HeaderText = modToast.estilo.ObtenerTraduccion("T2")
                dg.Columns(5).HeaderText = modToast.estilo.ObtenerTraduccion("Fase 3")
                dg.Columns(6).HeaderText = modToast.estilo.ObtenerTraduccion("T3")
                dg.Columns(7).HeaderText = modToast.estilo.ObtenerTraduccion("Fase 4")
                dg.Columns(8).HeaderText = modToast.estilo.ObtenerTraduccion("T4")
                dg.Columns(9).HeaderText = modToast.estilo.ObtenerTraduccion("Fase 5")
                dg.Columns(10).HeaderText = modToast.estilo.ObtenerTraduccion("T5")
                dg.Columns(11).HeaderText = modToast.estilo.ObtenerTraduccion("Fase 6")
                dg.Columns(12).HeaderText = modToast.estilo.ObtenerTraduccion("T6")
                dg.Columns(13).HeaderText = modToast.estilo.ObtenerTraduccion("Fase 7")
                dg.Columns(14).HeaderText = modToast.estilo.ObtenerTraduccion("T7")
                dg.Columns(15).HeaderText = modToast.estilo.ObtenerTraduccion("Fase 8")

            ' Empty case: for index 8 the title and headers are left exactly as binding produced
            ' them.
            Case 8
            Case 9
                ltitulo.Text = modToast.estilo.ObtenerTraduccion("Listado de Protocolo")
                dg.Columns(0).HeaderText = modToast.estilo.ObtenerTraduccion("Protocolo")
                dg.Columns(1).HeaderText = modToast.estilo.ObtenerTraduccion("Nombre")
                dg.Columns(2).HeaderText = modToast.estilo.ObtenerTraduccion("Estado")
                dg.Columns(3).HeaderText = modToast.estilo.ObtenerTraduccion("Descripción")

            Case 10
                ltitulo.Text = modToast.estilo.ObtenerTraduccion("Listado de Operarios")
                dg.Columns(0).HeaderText = modToast.estilo.ObtenerTraduccion("Código")
                dg.Columns(1).HeaderText = modToast.estilo.ObtenerTraduccion("Nombre")
                dg.Columns(2).HeaderText = modToast.estilo.ObtenerTraduccion("Estado")
                dg.Columns(3).HeaderText = modToast.estilo.ObtenerTraduccion("Email")

            ' Empty case: for index 11 nothing is renamed, so the selector lists the raw column
            ' headers.
            Case 11
            Case 12
                ltitulo.Text = modToast.estilo.ObtenerTraduccion("Listado de Logs")
                dg.Columns(0).HeaderText = modToast.estilo.ObtenerTraduccion("Código")
                dg.Columns(1).HeaderText = modToast.estilo.ObtenerTraduccion("Tipo")
                dg.Columns(2).HeaderText = modToast.estilo.ObtenerTraduccion("Usuario")
                dg.Columns(3).HeaderText = modToast.estilo.ObtenerTraduccion("Acción")

            ' Empty case: for index 13 nothing is renamed either.
            Case 13
            Case 14
                ltitulo.Text = modToast.estilo.ObtenerTraduccion("Listado de Tipos de Ciclo")
                dg.Columns(0).HeaderText = modToast.estilo.ObtenerTraduccion("Código")
                dg.Columns(1).HeaderText = modToast.estilo.ObtenerTraduccion("Nombre")
                dg.Columns(2).HeaderText = modToast.estilo.ObtenerTraduccion("Estado")
                dg.Columns(3).HeaderText = modToast.estilo.ObtenerTraduccion("Colores Imputables")

            Case 15
                ltitulo.Text = modToast.estilo.ObtenerTraduccion("Listado de Íconos")
                dg.Columns(0).HeaderText = modToast.estilo.ObtenerTraduccion("Código")
                dg.Columns(1).HeaderText = modToast.estilo.ObtenerTraduccion("Símbolo")
                dg.Columns(2).HeaderText = modToast.estilo.ObtenerTraduccion("Expresión")
                dg.Columns(3).HeaderText = modToast.estilo.ObtenerTraduccion("Categoría")

            ' Empty case: for index 16 nothing is renamed.
            Case 16

        End Select


    End Sub
    ''' <summary>
    ''' Applies or clears the filter on the shared binding source. Empty or Nothing text removes it;
    ''' any other text filters the selector's column by that text. Any exception from the table's
    ''' filter methods is discarded, so a failed filter leaves the list as it was, with no message.
    ''' It runs on the search box's action click, is forwarded from its text-change event by
    ''' `lkseek_Click`, and is called once from `Load`.
    ''' </summary>
    Private Sub etseek_TextOnChanged(c As Object, e As EventArgs) Handles etseek.ActionClick

        Try

            If String.IsNullOrEmpty(etseek.Text) Then
                base.tablas(indexf).FilterBindingSourceRemove()
            Else
                ' The selector position is passed as a column index, which relies on the
                ' one-to-one order built in `Load`.
                base.tablas(indexf).FilterBindingSourceAdd(ecbtoseek.SelectedIndex, etseek.Text)
            End If


        Catch ex As Exception

        End Try

    End Sub


    'Si es posible en wintrack no usamos la traduccion. Pero aqui sí y mucho.

    Private Sub ebok_Click(c As Object, e As EventArgs) Handles ebok.Click
        ' The dialog only closes with OK if reading the first field of the current row succeeds.
        ' With no current row, for example when the filter matches nothing, or a first field that
        ' cannot convert to String, the exception is swallowed, `DialogResult` is not set and the
        ' form stays open.
        Try

            ' The value is only read, not kept. The selected row stays as `Current` on the table's
            ' binding source, where it can be read after the dialog closes.
            Dim ir As String = base.tablas(indexf).BindingSourceMy.Current(0)
            ' Setting `DialogResult` on a form shown modally closes it. The filter is not removed
            ' on this path, so `Current` still refers to the chosen row within the filtered list.
            DialogResult = System.Windows.Forms.DialogResult.OK

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Cancel clears the filter before closing, so the shared table's binding source is not left
    ''' filtered for other code that uses it.
    ''' </summary>
    Private Sub ebcancel_Click(c As Object, e As EventArgs) Handles ebcancel.Click
        base.tablas(indexf).FilterBindingSourceRemove()
        DialogResult = DialogResult.Cancel

    End Sub

    ''' <summary>
    ''' Forwards every text change in the search box to the filter logic, so the list narrows as the
    ''' user types.
    ''' </summary>
    Private Sub lkseek_Click(c As Object, e As EventArgs) Handles etseek.TextOnChanged
        etseek_TextOnChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Applies the shared theme, fonts, icons, colours and translated button captions. Unlike the
    ''' silent catches elsewhere in this form, a failure here is shown to the user in a message box,
    ''' and loading then continues with whatever styling was applied.
    ''' </summary>
    Private Sub AplicoEstiloinicial()
        Try

            ' Runs first so that the specific fonts and colours set below take precedence over the
            ' general theme.
            modToast.estilo.pintaYColorea(Me)

            With ltitulo
                .Font = modToast.estilo.getFontNormal(eFont.title)
            End With

            'FILTROS Control
            With ecbtoseek
                .IconChar = eIcon.ArrowDown
                .Font = modToast.estilo.getFontNormal(eFont.small)
            End With
            With etseek
                .Icono = "--"
                .Font = modToast.estilo.getFontNormal(eFont.small)

                ' The search box's action icon is what raises `ActionClick`, which is handled by
                ' `etseek_TextOnChanged`.
                .IconAction = eIcon.cancel
            End With


            'BOTONERA
            With ebcancel
                .IconText = eIcon.cancel
                ' The colour and icon choices here are the only visual difference between the
                ' cancel and accept buttons besides their translated text.
                .ColorGeneral = modToast.estilo.ColorRojo
                .Text = modToast.estilo.ObtenerTraduccion("ebcancel")
            End With
            With ebok
                .IconText = eIcon.ok
                .ColorGeneral = modToast.estilo.ColorVerde
                .Text = modToast.estilo.ObtenerTraduccion("ebok")
            End With


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


End Class
