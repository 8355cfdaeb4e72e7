' Shows a debtor's tax id and name and lets the user choose a relation type, returning the result
' to the caller. On load it applies translations and styling, then fills the fields from dr if one
' was given. It also moves table 13's binding source to the row that matches the stored type and
' shows that row's relations as readable text. bfiltro changes the type through a picker on the
' same table, and bguardar copies the fields into lreg before closing with OK.
Imports std_constantes.constantes

Public Class FichaPesada
    ''' <summary>
    ''' Must be set before the form loads; if it is left Nothing, the fields stay empty.
    ''' </summary>
    Public dr As DataRowView = Nothing
    ''' <summary>
    ''' Filled only by the save button with three entries, in order: tax id text, name text, type id
    ''' as text.
    ''' </summary>
    Public lreg As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Read from the row's relations column on load, and replaced by the picker's choice.
    ''' </summary>
    Dim idtipo As Integer

    Sub New()
        InitializeComponent()
    End Sub

    Private Sub cargarrow()

        Try
            ''ponemos los textboxes con datos
            GarreniaTextBox1.Text = dr.Item(cst_deutors_nif).ToString()
            GarreniaTextBox2.Text = dr.Item(cst_deutors_nom).ToString()

            idtipo = dr.Item(cst_deutors_relations)

            ' If the lookup throws, the binding source falls back to the first row.
            Try

                Globales.dbsqlite.tablas(13).BindingSourceMy.Position = Globales.dbsqlite.tablas(13).BindingSourceMy.Find(cst_deutors_nif, idtipo)

            Catch ex As Exception
                Globales.dbsqlite.tablas(13).BindingSourceMy.MoveFirst()
            End Try

            ' Uses whichever table 13 row ended up current, so the label follows the lookup or its
            ' fallback, not dr itself.
            Globales.dbsqlite.relationSetRelations(Globales.dbsqlite.tablas(13).BindingSourceMy.Current(cst_deutors_relations), False)

            lrelations.Text = String.Empty
            lrelations.Text = Globales.dbsqlite.relationGetAllHumanRelationOnlyOneString()

            ' Shifts the form down by half of relacionalturas.altura; for example, 200 moves it
            ' 100 pixels.
            Me.Location = New Point(Me.Location.X, Me.Location.Y + (relacionalturas.altura / 2))

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cargarlista()

        ' Cleared first so that pressing save twice doesn't leave six entries.
        lreg.Clear()
        lreg.Add(GarreniaTextBox1.Text)
        lreg.Add(GarreniaTextBox2.Text)

        ' The integer is stored as its decimal text; for example, 7 becomes "7".
        lreg.Add(idtipo)

    End Sub

    Private Sub FichaAlbaraValoradoResumen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Translations must be loaded before the ObtenerTraduccion calls made in the steps below.
        modToast.estilo.CargarTraducciones(textos.Dialogos_FichaPesada)
        modToast.estilo.AplicarTraducciones(Me)
        CargarTextosBotones()
        modToast.estilo.pintaYColorea(Me)
        pintariconos()

        If Not IsNothing(dr) Then
            cargarrow()
        End If

    End Sub

    Private Sub bguardar_Click(sender As Object, e As EventArgs) Handles bguardar.Click
        cargarlista()

        ' lreg is filled before this line, so the caller can read it once ShowDialog returns OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub
    Private Sub bfiltro_Click(sender As Object, e As EventArgs) Handles bfiltro.Click
        Try
            Dim f As frmPicker = My.Forms.frmPicker
            f.base = Globales.dbsqlite
            f.ebcancel.Text = modToast.estilo.ObtenerTraduccion(textos.frmPicker_Tipo_Relacion)
            ' Points the picker at table 13, the same table whose current row is read below.
            f.indexf = 13

            If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' After OK, the row chosen in the picker is current, and its tax id column gives
                ' the new type.
                idtipo = Globales.dbsqlite.tablas(13).BindingSourceMy.Current(cst_deutors_nif)
                Globales.dbsqlite.relationSetRelations(Globales.dbsqlite.tablas(13).BindingSourceMy.Current(cst_deutors_relations), False)
                lrelations.Text = String.Empty
                lrelations.Text = Globales.dbsqlite.relationGetAllHumanRelationOnlyOneString()

            End If

            f = Nothing
        Catch ex As Exception

        End Try
    End Sub

    Private Sub bsalir_Click(sender As Object, e As EventArgs) Handles bsalir.Click
        ' Cancelling leaves lreg as it was.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub
    Private Sub CargarTextosBotones()

        GarreniaTextBox1.Description = modToast.estilo.ObtenerTraduccion("GarreniaTextBox1")
        GarreniaTextBox2.Description = modToast.estilo.ObtenerTraduccion("GarreniaTextBox2")

    End Sub

    ''' <summary>
    ''' a los campos que tienen teclado virtual y que teniamos que pulsar sobre ellos para que lo abriera, le asignamos icono
    ''' para indicarles a los usuarios que sobre ese punto podemos pulsar
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub pintariconos()
        ' Styling errors are shown in a message box rather than ignored.
        Try
            With licon
                .Font = modToast.estilo.getFontIcon(iconos.SO_Pizarra)
            End With
            With ltitulo
                .Font = modToast.estilo.getFontNormal(iconos.SO_Pizarra)
            End With
            With GarreniaTextBox1
                .Icono = iconos.SO_Teclado
            End With

            With bsalir
                .IconText = iconos.BasclasAlmacen_CancelarCambiosMini
                .ColorGeneral = modToast.estilo.ColorRojo
                .Text = modToast.estilo.ObtenerTraduccion("bsalir")
            End With
            With bguardar
                .IconText = iconos.BasclasAlmacen_GuardarCambiosMini
                .ColorGeneral = modToast.estilo.ColorVerde
                .Text = modToast.estilo.ObtenerTraduccion("bguardar")
            End With
            With bfiltro
                .IconText = iconos.SO_Filtrarmini
                .Text = modToast.estilo.ObtenerTraduccion("bfiltro")
            End With

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
