Imports Bp.MyScript
Imports Bp.MyDataBase
Imports Bp.MyUtil
Imports Bp.MyLang
Imports Bp.MyCustom.Control

''' <summary>
''' Dialog that lists one table of base in a grid and lets the user filter it by one column. On
''' Accept the chosen row is left as the Current row of base.tablas(indexf).BindingSourceMy.
''' </summary>
Public Class frmPicker
    ''' <summary>
    ''' Must be set before the form is shown. Load and every handler index base.tablas with it.
    ''' </summary>
    Public indexf As Integer
    ''' <summary>
    ''' Must be set before the form is shown. The table's binding source and filter are kept in
    ''' base, so they outlast this form.
    ''' </summary>
    Public base As myDB
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmpicker_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'El listado está definido a nivel de sqlcientes. Aquí solo le ponemos el filtro. 
        LangUtil.CargarTraducciones("Selector")
        ' Runs before AplicoEstiloinicial, which sets the button texts and fonts again afterwards.
        ' The later values are the ones shown.
        LangUtil.AplicarTraducciones(Me)
        AplicoEstiloinicial()
        ' The grid is unbound before the table is refilled, then bound again. Its columns are
        ' rebuilt from the refreshed binding source.
        dg.DataSource = Nothing
        base.tablas(indexf).FillBindingSource()
        dg.DataSource = base.tablas(indexf).BindingSourceMy
        ' Must run after binding, because it renames headers by column position on the columns
        ' just created.
        AplicoEstiloALista(indexf)

        'Creo que mejor que analizarlas todas las columnas recorremos las columnas
        ecbtoseek.Item.Clear()
        ' Built from the translated headers after AplicoEstiloALista, so combo entry i is grid
        ' column i. FilterBindingSourceAdd relies on that, since it receives the combo's
        ' SelectedIndex as the column. The combo is filled before ArreglarElGrid, so it lists the
        ' columns as they stand at this point.
        For i As Integer = 0 To dg.Columns.Count - 1
            ecbtoseek.Item.Add(dg.Columns(i).HeaderText)
        Next
        ' indiceDefecto must be between 0 and the column count minus 1.
        ecbtoseek.SelectedIndex = base.tablas(indexf).indiceDefecto
        base.tablas(indexf).ArreglarElGrid(dg, True)

        ecbtoseek.Description = LangUtil.ObtenerTraduccion("ecbtoseek")
        etseek.Description = LangUtil.ObtenerTraduccion("etseek")
        ' Applies the filter for whatever text the box holds now. With empty text it removes any
        ' filter still left on the table from an earlier use.
        etseek_TextOnChanged(Nothing, Nothing)

        ' Focus goes to the filter box so the user can type at once.
        etseek.Focus()

    End Sub

    ''' <summary>
    ''' Sets the title and headers for the table index. Each case assumes the bound table has at
    ''' least as many columns as it names. With fewer, dg.Columns throws. An index with no case
    ''' keeps the title and headers set earlier.
    ''' </summary>
    Private Sub AplicoEstiloALista(index As Integer)

        Select Case index


            Case 0
                ltitulo.Text = LangUtil.ObtenerTraduccion("Listado Tratamientos")
                dg.Columns(0).HeaderText = LangUtil.ObtenerTraduccion("Código")
                dg.Columns(1).HeaderText = LangUtil.ObtenerTraduccion("Nombre")
                dg.Columns(2).HeaderText = LangUtil.ObtenerTraduccion("Abrev.")
                dg.Columns(3).HeaderText = LangUtil.ObtenerTraduccion("Color")
                dg.Columns(4).HeaderText = LangUtil.ObtenerTraduccion("disponible?")

            Case 1
                ltitulo.Text = LangUtil.ObtenerTraduccion("Listado Máquinas")
                dg.Columns(0).HeaderText = LangUtil.ObtenerTraduccion("Código")
                dg.Columns(1).HeaderText = LangUtil.ObtenerTraduccion("Nombre")
                dg.Columns(2).HeaderText = LangUtil.ObtenerTraduccion("Serial")
            Case 2
                ltitulo.Text = LangUtil.ObtenerTraduccion("Listado Empresas")
                dg.Columns(0).HeaderText = LangUtil.ObtenerTraduccion("Código")
                dg.Columns(1).HeaderText = LangUtil.ObtenerTraduccion("Nombre")
                dg.Columns(2).HeaderText = LangUtil.ObtenerTraduccion("Dirección")
                dg.Columns(3).HeaderText = LangUtil.ObtenerTraduccion("Ciudad")
                dg.Columns(4).HeaderText = LangUtil.ObtenerTraduccion("Pais")
                dg.Columns(5).HeaderText = LangUtil.ObtenerTraduccion("Zona")
                dg.Columns(6).HeaderText = LangUtil.ObtenerTraduccion("CIF")
                dg.Columns(7).HeaderText = LangUtil.ObtenerTraduccion("Tfno1")
                dg.Columns(8).HeaderText = LangUtil.ObtenerTraduccion("Tfno2")
                dg.Columns(9).HeaderText = LangUtil.ObtenerTraduccion("Fax")
                dg.Columns(10).HeaderText = LangUtil.ObtenerTraduccion("E-mail")
                dg.Columns(11).HeaderText = LangUtil.ObtenerTraduccion("WEB")
                dg.Columns(12).HeaderText = LangUtil.ObtenerTraduccion("C.Postal")
                dg.Columns(13).HeaderText = LangUtil.ObtenerTraduccion("Estado")
                dg.Columns(14).HeaderText = LangUtil.ObtenerTraduccion("Contacto")
                dg.Columns(15).HeaderText = LangUtil.ObtenerTraduccion("Info Adicional")
                dg.Columns(16).HeaderText = LangUtil.ObtenerTraduccion("Planta")

            Case 3

                ltitulo.Text = LangUtil.ObtenerTraduccion("Listado de Clientes")
                dg.Columns(0).HeaderText = LangUtil.ObtenerTraduccion("Ana Ejemplo")
                dg.Columns(1).HeaderText = LangUtil.ObtenerTraduccion("Código")
                dg.Columns(2).HeaderText = LangUtil.ObtenerTraduccion("F.Alta")
                dg.Columns(3).HeaderText = LangUtil.ObtenerTraduccion("Nombre")
                dg.Columns(4).HeaderText = LangUtil.ObtenerTraduccion("Dirección")
                dg.Columns(5).HeaderText = LangUtil.ObtenerTraduccion("Ciudad")
                dg.Columns(6).HeaderText = LangUtil.ObtenerTraduccion("Provincia")
                dg.Columns(7).HeaderText = LangUtil.ObtenerTraduccion("País")
                dg.Columns(8).HeaderText = LangUtil.ObtenerTraduccion("C. Postal")
                dg.Columns(9).HeaderText = LangUtil.ObtenerTraduccion("Centro")
                dg.Columns(10).HeaderText = LangUtil.ObtenerTraduccion("Tfno")
                dg.Columns(11).HeaderText = LangUtil.ObtenerTraduccion("Fax")
                dg.Columns(12).HeaderText = LangUtil.ObtenerTraduccion("E-Mail")
                dg.Columns(13).HeaderText = LangUtil.ObtenerTraduccion("Contacto")
                dg.Columns(14).HeaderText = LangUtil.ObtenerTraduccion("Cargo")
                dg.Columns(15).HeaderText = LangUtil.ObtenerTraduccion("Empresa")
                dg.Columns(16).HeaderText = LangUtil.ObtenerTraduccion("Observaciones")

            Case 4

                ltitulo.Text = LangUtil.ObtenerTraduccion("Listado de Recetas")
                dg.Columns(0).HeaderText = LangUtil.ObtenerTraduccion("Código")
                dg.Columns(1).HeaderText = LangUtil.ObtenerTraduccion("Código Cliente")
                dg.Columns(2).HeaderText = LangUtil.ObtenerTraduccion("Cartucho")
                dg.Columns(3).HeaderText = LangUtil.ObtenerTraduccion("Revisión")
                dg.Columns(4).HeaderText = LangUtil.ObtenerTraduccion("Fecha")
                dg.Columns(5).HeaderText = LangUtil.ObtenerTraduccion("Pab. Mín")
                dg.Columns(6).HeaderText = LangUtil.ObtenerTraduccion("Pab. Max")
                dg.Columns(7).HeaderText = LangUtil.ObtenerTraduccion("Fraguado")
                dg.Columns(8).HeaderText = LangUtil.ObtenerTraduccion("Exp.Min")
                dg.Columns(9).HeaderText = LangUtil.ObtenerTraduccion("Exp.Max")
                dg.Columns(10).HeaderText = LangUtil.ObtenerTraduccion("Motor")
                dg.Columns(11).HeaderText = LangUtil.ObtenerTraduccion("Tipo Dimensiones")
                dg.Columns(12).HeaderText = LangUtil.ObtenerTraduccion("Ruedas")
                dg.Columns(13).HeaderText = LangUtil.ObtenerTraduccion("Anchura")
                dg.Columns(14).HeaderText = LangUtil.ObtenerTraduccion("Altura Fuera")


            Case 5
                ltitulo.Text = LangUtil.ObtenerTraduccion("Listado de Parametros de Maquina")
                dg.Columns(0).HeaderText = LangUtil.ObtenerTraduccion("idMaquina")
                dg.Columns(1).HeaderText = LangUtil.ObtenerTraduccion("idCliente")
                dg.Columns(2).HeaderText = LangUtil.ObtenerTraduccion("idReceta")
                dg.Columns(3).HeaderText = LangUtil.ObtenerTraduccion("velGen")
                dg.Columns(4).HeaderText = LangUtil.ObtenerTraduccion("humedad")
                dg.Columns(5).HeaderText = LangUtil.ObtenerTraduccion("distPlato")
                dg.Columns(6).HeaderText = LangUtil.ObtenerTraduccion("gCuracion")
                dg.Columns(7).HeaderText = LangUtil.ObtenerTraduccion("velRueda")
                dg.Columns(8).HeaderText = LangUtil.ObtenerTraduccion("condRueda")
                dg.Columns(9).HeaderText = LangUtil.ObtenerTraduccion("avMateresina")
                dg.Columns(10).HeaderText = LangUtil.ObtenerTraduccion("avMateresinaAut")
                dg.Columns(11).HeaderText = LangUtil.ObtenerTraduccion("Espesor")
                dg.Columns(12).HeaderText = LangUtil.ObtenerTraduccion("Introf")
                dg.Columns(13).HeaderText = LangUtil.ObtenerTraduccion("plato")
                dg.Columns(14).HeaderText = LangUtil.ObtenerTraduccion("prensa")
                dg.Columns(15).HeaderText = LangUtil.ObtenerTraduccion("Ruedas")

            Case 6

                ltitulo.Text = LangUtil.ObtenerTraduccion("Listado de Fabricaciones")
                dg.Columns(0).HeaderText = LangUtil.ObtenerTraduccion("Start")
                dg.Columns(1).HeaderText = LangUtil.ObtenerTraduccion("Cod.Barras")
                dg.Columns(2).HeaderText = LangUtil.ObtenerTraduccion("Orden")
                dg.Columns(3).HeaderText = LangUtil.ObtenerTraduccion("Cliente")
                dg.Columns(4).HeaderText = LangUtil.ObtenerTraduccion("Pab.Min")
                dg.Columns(5).HeaderText = LangUtil.ObtenerTraduccion("Pab.Max")
                dg.Columns(6).HeaderText = LangUtil.ObtenerTraduccion("Espesor")
                dg.Columns(7).HeaderText = LangUtil.ObtenerTraduccion("Exp.Min")
                dg.Columns(8).HeaderText = LangUtil.ObtenerTraduccion("Exp.Max")
                dg.Columns(9).HeaderText = LangUtil.ObtenerTraduccion("Exp.Max")
                dg.Columns(10).HeaderText = LangUtil.ObtenerTraduccion("Tfrg.")
                dg.Columns(11).HeaderText = LangUtil.ObtenerTraduccion("Peso")
                dg.Columns(12).HeaderText = LangUtil.ObtenerTraduccion("Func.")
                dg.Columns(13).HeaderText = LangUtil.ObtenerTraduccion("Receta")
                dg.Columns(14).HeaderText = LangUtil.ObtenerTraduccion("Pro.g1")
                dg.Columns(15).HeaderText = LangUtil.ObtenerTraduccion("Tmp.Pro.g1")
                dg.Columns(16).HeaderText = LangUtil.ObtenerTraduccion("Pro.g2")
                dg.Columns(17).HeaderText = LangUtil.ObtenerTraduccion("Tmp.Pro.g2")
                dg.Columns(18).HeaderText = LangUtil.ObtenerTraduccion("Pro.g3")
                dg.Columns(19).HeaderText = LangUtil.ObtenerTraduccion("Tmp.Pro.g3")
                dg.Columns(20).HeaderText = LangUtil.ObtenerTraduccion("Pro.g4")
                dg.Columns(21).HeaderText = LangUtil.ObtenerTraduccion("Tmp.Pro.g4")
                dg.Columns(22).HeaderText = LangUtil.ObtenerTraduccion("Nom.Caj.")
                dg.Columns(23).HeaderText = LangUtil.ObtenerTraduccion("Grp.Fb.")

            Case 7
                ltitulo.Text = LangUtil.ObtenerTraduccion("Listado de Parámetros de Producción")
                dg.Columns(0).HeaderText = LangUtil.ObtenerTraduccion("Orden Fab.")
                dg.Columns(1).HeaderText = LangUtil.ObtenerTraduccion("Fase 1")
                dg.Columns(2).HeaderText = LangUtil.ObtenerTraduccion("T1")
                dg.Columns(3).HeaderText = LangUtil.ObtenerTraduccion("Fase 2")
                dg.Columns(4).HeaderText = LangUtil.ObtenerTraduccion("T2")
                dg.Columns(5).HeaderText = LangUtil.ObtenerTraduccion("Fase 3")
                dg.Columns(6).HeaderText = LangUtil.ObtenerTraduccion("T3")
                dg.Columns(7).HeaderText = LangUtil.ObtenerTraduccion("Fase 4")
                dg.Columns(8).HeaderText = LangUtil.ObtenerTraduccion("T4")
                dg.Columns(9).HeaderText = LangUtil.ObtenerTraduccion("Fase 5")
                dg.Columns(10).HeaderText = LangUtil.ObtenerTraduccion("T5")
                dg.Columns(11).HeaderText = LangUtil.ObtenerTraduccion("Fase 6")
                dg.Columns(12).HeaderText = LangUtil.ObtenerTraduccion("T6")
                dg.Columns(13).HeaderText = LangUtil.ObtenerTraduccion("Fase 7")
                dg.Columns(14).HeaderText = LangUtil.ObtenerTraduccion("T7")
                dg.Columns(15).HeaderText = LangUtil.ObtenerTraduccion("Fase 8")

            ' A VB Case with no body does nothing. Index 8 does not run Case 9's code.
            Case 8
            Case 9
                ltitulo.Text = LangUtil.ObtenerTraduccion("Listado de Protocolo")
                dg.Columns(0).HeaderText = LangUtil.ObtenerTraduccion("Protocolo")
                dg.Columns(1).HeaderText = LangUtil.ObtenerTraduccion("Nombre")
                dg.Columns(2).HeaderText = LangUtil.ObtenerTraduccion("Estado")
                dg.Columns(3).HeaderText = LangUtil.ObtenerTraduccion("Descripción")

            Case 10
                ltitulo.Text = LangUtil.ObtenerTraduccion("Listado de Operarios")
                dg.Columns(0).HeaderText = LangUtil.ObtenerTraduccion("Código")
                dg.Columns(1).HeaderText = LangUtil.ObtenerTraduccion("Nombre")
                dg.Columns(2).HeaderText = LangUtil.ObtenerTraduccion("Estado")
                dg.Columns(3).HeaderText = LangUtil.ObtenerTraduccion("Email")

            ' Does nothing for index 11. It does not run Case 12's code.
            Case 11
            Case 12
                ltitulo.Text = LangUtil.ObtenerTraduccion("Listado de Logs")
                dg.Columns(0).HeaderText = LangUtil.ObtenerTraduccion("Código")
                dg.Columns(1).HeaderText = LangUtil.ObtenerTraduccion("Tipo")
                dg.Columns(2).HeaderText = LangUtil.ObtenerTraduccion("Usuario")
                dg.Columns(3).HeaderText = LangUtil.ObtenerTraduccion("Acción")

            ' Does nothing for index 13. It does not run Case 14's code.
            Case 13
            Case 14
                ltitulo.Text = LangUtil.ObtenerTraduccion("Listado de Tipos de Ciclo")
                dg.Columns(0).HeaderText = LangUtil.ObtenerTraduccion("Código")
                dg.Columns(1).HeaderText = LangUtil.ObtenerTraduccion("Nombre")
                dg.Columns(2).HeaderText = LangUtil.ObtenerTraduccion("Estado")
                dg.Columns(3).HeaderText = LangUtil.ObtenerTraduccion("Colores Imputables")

            Case 15
                ltitulo.Text = LangUtil.ObtenerTraduccion("Listado de Íconos")
                dg.Columns(0).HeaderText = LangUtil.ObtenerTraduccion("Código")
                dg.Columns(1).HeaderText = LangUtil.ObtenerTraduccion("Símbolo")
                dg.Columns(2).HeaderText = LangUtil.ObtenerTraduccion("Expresión")
                dg.Columns(3).HeaderText = LangUtil.ObtenerTraduccion("Categoría")

            Case 16

        End Select


    End Sub
    ''' <summary>
    ''' Runs on the box's action icon and, through lkseek_Click, on every text change. Empty text
    ''' clears the filter. Otherwise it filters on the column chosen in the combo.
    ''' </summary>
    Private Sub etseek_TextOnChanged(c As Object, e As EventArgs) Handles etseek.ActionClick

        ' Any error from filtering is discarded, and the grid keeps its previous filter state.
        Try

            If String.IsNullOrEmpty(etseek.Text) Then
                base.tablas(indexf).FilterBindingSourceRemove()
            Else
                base.tablas(indexf).FilterBindingSourceAdd(ecbtoseek.SelectedIndex, etseek.Text)
            End If


        Catch ex As Exception

        End Try

    End Sub


    'Si es posible en wintrack no usamos la traduccion. Pero aqui sí y mucho.

    Private Sub ebok_Click(c As Object, e As EventArgs) Handles ebok.Click
        ' Accept leaves any filter in place on the table's binding source. Only Cancel removes it.
        Try

            ' Reading field 0 of Current throws when there is no current row, for example when the
            ' filter leaves the list empty. The catch then skips setting OK, so the dialog stays
            ' open.
            Dim ir As String = base.tablas(indexf).BindingSourceMy.Current(0)
            DialogResult = System.Windows.Forms.DialogResult.OK

        Catch ex As Exception

        End Try

    End Sub
    Private Sub ebcancel_Click(c As Object, e As EventArgs) Handles ebcancel.Click
        ' Cancel clears the filter so the next picker on the same table starts unfiltered.
        base.tablas(indexf).FilterBindingSourceRemove()
        DialogResult = DialogResult.Cancel

    End Sub

    ''' <summary>
    ''' Runs the filter on each change of the text.
    ''' </summary>
    Private Sub lkseek_Click(c As Object, e As EventArgs) Handles etseek.TextOnChanged
        etseek_TextOnChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Sets the base colours, fonts, icons and translated button texts. An exception is shown in a
    ''' message box, and the steps after the failing one are skipped.
    ''' </summary>
    Private Sub AplicoEstiloinicial()
        Try

            LangUtil.pintaYColorea(Me)

            With ltitulo
                .Font = LangUtil.getFontNormal(eFont.title)
            End With

            'FILTROS Control
            With ecbtoseek
                .IconChar = eIcon.ArrowDown
                .Font = LangUtil.getFontNormal(eFont.small)
            End With
            With etseek
                ' Replaces the search icon set in the designer.
                .Icono = "--"
                .Font = LangUtil.getFontNormal(eFont.small)

                ' The action icon is the one whose click runs etseek_TextOnChanged.
                .IconAction = eIcon.cancel
            End With


            'BOTONERA
            With ebcancel
                .IconText = eIcon.cancel
                .ColorGeneral = LangUtil.ColorRojo
                .Text = LangUtil.ObtenerTraduccion("ebcancel")
            End With
            With ebok
                .IconText = eIcon.ok
                .ColorGeneral = LangUtil.ColorVerde
                .Text = LangUtil.ObtenerTraduccion("ebok")
            End With


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


End Class
