' Shows one product row in a dialog, lets the user pick its group from table 13 through a picker,
' and on save hands the field texts back through lreg before closing with OK. On load it reads
' translations, applies them and styling, then fills the fields from dr if one was set beforehand.
' Muestra and the filter button both move table 13's binding source to the chosen group and then
' read the relation text from the database object, so that position is shared state. The caller
' reads lreg only after an OK result.
Imports FenneRel.apartados

Public Class FichaProducto
    ''' <summary>
    ''' Row whose columns Muestra copies into the fields; if it is still Nothing at load, the fields
    ''' keep their designer text.
    ''' </summary>
    Public dr As DataRowView = Nothing
    ''' <summary>
    ''' Filled by PasaValores with 19 entries in a fixed order, so callers must read it by position.
    ''' </summary>
    Public lreg As New List(Of String)
    ''' <summary>
    ''' Group key: taken from dr's groupid column in Muestra, or from the picked row's codein column
    ''' in bfiltro_Click, and stored as text at index 15 of lreg.
    ''' </summary>
    Private idgroup As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Copies the row's columns into the fields one by one, then positions table 13 on the matching
    ''' group and shows that group's relations.
    ''' </summary>
    Private Sub Muestra()
        ' Any exception, such as a group id that cannot become a number, stops filling at that
        ' field and is ignored. Later fields keep their previous text, and idgroup stays unchanged
        ' if the failure comes before it.
        Try
            If IsNothing(dr) Then Exit Sub

            etcode2.Text = dr("codein").ToString()
            etname.Text = dr("name").ToString()
            etfam.Text = dr("et15").ToString()
            et0.Text = dr("bpairplanetid").ToString()
            et1.Text = dr("code2").ToString()
            et2.Text = dr("et2").ToString()
            et3.Text = dr("et3").ToString()
            et4.Text = dr("et4").ToString()
            et5.Text = dr("et5").ToString()
            et6.Text = dr("et6").ToString()
            et7.Text = dr("et7").ToString()
            et8.Text = dr("et8").ToString()
            et9.Text = dr("sizedesc").ToString()
            etcodeext.Text = dr("codeext").ToString()
            etcodein.Text = dr("codeint").ToString()
            etean.Text = dr("code").ToString()

            ' A value such as "12" becomes 12; a DBNull or non-numeric value throws and ends the
            ' fill here.
            idgroup = CInt(dr("groupid"))
            etprice.Text = dr("price").ToString()
            ettax.Text = dr("tax").ToString()

            Try
                ' Groups are matched on their codein column; if the search throws, the first group
                ' row is used instead.
                Globales.dbsqlite.tablas(13).BindingSourceMy.Position = Globales.dbsqlite.tablas(13).BindingSourceMy.Find("codein", idgroup)
            Catch ex As Exception
                Globales.dbsqlite.tablas(13).BindingSourceMy.MoveFirst()
            End Try

            ' Relations are keyed by the group row's groupid column, not by the codein used to
            ' find it.
            Globales.dbsqlite.relationSetRelations(Globales.dbsqlite.tablas(13).BindingSourceMy.Current("groupid"), False)
            lrelations.Text = String.Empty
            lrelations.Text = Globales.dbsqlite.relationGetAllHumanRelationOnlyOneString()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same order as Muestra reads the columns, so each index corresponds to the same field.
    ''' Clearing first stops repeated saves from appending a second set.
    ''' </summary>
    Private Sub PasaValores()
        lreg.Clear()
        lreg.Add(etcode2.Text)
        lreg.Add(etname.Text)
        lreg.Add(etfam.Text)
        lreg.Add(et0.Text)
        lreg.Add(et1.Text)
        lreg.Add(et2.Text)
        lreg.Add(et3.Text)

        lreg.Add(et4.Text)
        lreg.Add(et5.Text)
        lreg.Add(et6.Text)
        lreg.Add(et7.Text)
        lreg.Add(et8.Text)
        lreg.Add(et9.Text)
        lreg.Add(etcodeext.Text)
        lreg.Add(etcodein.Text)
        lreg.Add(etean.Text)
        ' The Integer is stored as its decimal text.
        lreg.Add(idgroup)
        lreg.Add(etprice.Text)
        lreg.Add(ettax.Text)

    End Sub

    ''' <summary>
    ''' Translations must be loaded before traduce and cargarficha call ObtenerTraduccion.
    ''' </summary>
    Private Sub FichaDeudas_Load(sender As Object, e As EventArgs) Handles Me.Load
        modToast.estilo.CargarTraducciones(es.Detalle)
        modToast.estilo.AplicarTraducciones(Me)
        traduce()
        modToast.estilo.pintaYColorea(Me)
        cargarficha()

        If Not IsNothing(dr) Then
            Muestra()
        End If


    End Sub

    Private Sub bguardar_Click(sender As Object, e As EventArgs) Handles bguardar.Click
        ' Runs before DialogResult is set, because setting it closes the modal form and the caller
        ' then reads lreg.
        PasaValores()
        Me.DialogResult = DialogResult.OK
    End Sub


    Private Sub bfiltro_Click(sender As Object, e As EventArgs) Handles bfiltro.Click
        Try

            ' Uses the form's shared default instance, so settings from an earlier call remain on
            ' it.
            Dim pick As frmPicker = frmPicker


            pick.base = Globales.dbsqlite
            pick.ebok.Text = modToast.estilo.ObtenerTraduccion("Select")
            pick.indexf = 13


            ' After OK, table 13's current row is the one chosen in the picker.
            If pick.ShowDialog() = DialogResult.OK Then
                lrelations.Text = "]"
                ' Storing codein keeps idgroup consistent with the column Muestra searches, so
                ' reopening the same data finds this group again. Any exception in this handler is
                ' ignored, leaving idgroup unchanged if it comes before this line.
                idgroup = CInt(Globales.dbsqlite.tablas(13).BindingSourceMy.Current("codein"))
                Globales.dbsqlite.relationSetRelations(Globales.dbsqlite.tablas(13).BindingSourceMy.Current("groupid"), False)
                lrelations.Text = Globales.dbsqlite.relationGetAllHumanRelationOnlyOneString()

            End If
            pick = Nothing

        Catch ex As Exception

        End Try

    End Sub

    Private Sub Bsalir_click(sender As Object, e As EventArgs) Handles bsalir.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

#Region "Traducciones"
    Private Sub traduce()
        Me.Text = modToast.estilo.ObtenerTraduccion("Informacion Adicional")
        ltitulo.Text = modToast.estilo.ObtenerTraduccion("Cliente Ficha")
        etcode2.Description = modToast.estilo.ObtenerTraduccion("etcode2")
        etname.Description = modToast.estilo.ObtenerTraduccion("etname")
        et0.Description = modToast.estilo.ObtenerTraduccion("et0")
        et1.Description = modToast.estilo.ObtenerTraduccion("et1")
        et2.Description = modToast.estilo.ObtenerTraduccion("et2")
        et3.Description = modToast.estilo.ObtenerTraduccion("et3")
        et4.Description = modToast.estilo.ObtenerTraduccion("et4")
        et5.Description = modToast.estilo.ObtenerTraduccion("et5")
        et6.Description = modToast.estilo.ObtenerTraduccion("et6")
        et7.Description = modToast.estilo.ObtenerTraduccion("et7")
        et8.Description = modToast.estilo.ObtenerTraduccion("et8")
        et9.Description = modToast.estilo.ObtenerTraduccion("et9")
        etcodeext.Description = modToast.estilo.ObtenerTraduccion("etcodeext")
        etcodein.Description = modToast.estilo.ObtenerTraduccion("etcodein")
        etfam.Description = modToast.estilo.ObtenerTraduccion("etfam")

        etean.Description = modToast.estilo.ObtenerTraduccion("etean")

    End Sub

    ''' <summary>
    ''' Sets icon glyphs, colors and translated captions on the title and buttons. Unlike Muestra,
    ''' an error here is shown to the user in a message box instead of being ignored.
    ''' </summary>
    Private Sub cargarficha()
        Try
            With licon
                .Font = modToast.estilo.getFontIcon(fonts.DefaultSize)
                .Text = "C"
            End With

            With ltitulo
                .Font = modToast.estilo.getFontNormal(fonts.DefaultSize)

            End With

            With etcode2
                .Icono = "I "
                .Refresh()
            End With


            With bsalir

                .IconText = "B " ' Establecer el icono a mostrar en el botón
                .ColorGeneral = modToast.estilo.ColorRojo ' Establecer el color general
                .Text = modToast.estilo.ObtenerTraduccion("bsalir") ' Establecer el texto del botón

            End With


            With bguardar
                .IconText = "A "
                .ColorGeneral = modToast.estilo.ColorVerde
                .Text = modToast.estilo.ObtenerTraduccion("bguardar")

            End With

            With bfiltro
                .IconText = "F " ' Establecer el icono a mostrar en el botón
                .Text = modToast.estilo.ObtenerTraduccion("bfiltro")

            End With


        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub


#End Region

End Class
