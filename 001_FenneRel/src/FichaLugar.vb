''' <summary>
''' A dialog for editing one place record. On load it copies fields from the optional DataRowView
''' into the text boxes, positions table 13's binding source on the matching row and shows that
''' row's relations as one string. The picker button lets the user choose another row of table 13,
''' which replaces the stored group id and the relation text. Save packs the edited values into lreg
''' and closes with OK; exit closes with Cancel.
''' </summary>
Public Class FichaLugar
    ''' <summary>
    ''' When set before the form loads, its fields fill the controls; left as Nothing, the form
    ''' opens empty.
    ''' </summary>
    Public dr As DataRowView = Nothing
    ''' <summary>
    ''' Holds code, name, info and group id, in that order, once save is pressed.
    ''' </summary>
    Public lreg As New List(Of String) From {}

    Dim idgroup As Integer

    Private Sub FichaLugar_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not IsNothing(dr) Then
            dr2fm()
        End If
        modToast.estilo.CargarTraducciones(XML_WORDS)
        modToast.estilo.AplicarTraducciones(Me)
        modToast.estilo.pintaYColorea(Me)

        Colorea()
    End Sub

    Private Sub dr2fm()
        Try
            If IsNothing(dr) Then Return

            etcode.Text = dr(DB_PLACES.IDGROUP)
            etname.Text = dr(DB_PLACES.NAME).ToString()
            etinfo.Text = dr(DB_PLACES.INFO).ToString()
            idgroup = dr(DB_PLACES.IDS)

            Try
                ' If Find throws, the catch falls back to the first row, so the relation lookup
                ' below still runs against some current row.
                Globales.dbsqlite.tablas(13).BindingSourceMy.Position = Globales.dbsqlite.tablas(13).BindingSourceMy.Find(DB_PLACES.IDGROUP, idgroup)
            Catch ex As Exception
                Globales.dbsqlite.tablas(13).BindingSourceMy.MoveFirst()
            End Try

            ' Relations come from the IDS value of whichever row is current, which after the
            ' fallback may not be the one matching idgroup.
            Globales.dbsqlite.relationSetRelations(CStr(Globales.dbsqlite.tablas(13).BindingSourceMy.Current(DB_PLACES.IDS)), apply:=False)

            lrelations.Text = String.Empty
            lrelations.Text = Globales.dbsqlite.relationGetAllHumanRelationOnlyOneString()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub fm2dr()
        ' Clearing first keeps repeated saves from appending a second set of values.
        lreg.Clear()
        lreg.Add(etcode.Text)
        lreg.Add(etname.Text)
        lreg.Add(etinfo.Text)
        ' Zero when neither a supplied row nor the picker set idgroup.
        lreg.Add(CStr(idgroup))
    End Sub

    Private Sub bsave_Click(sender As Object, e As EventArgs) Handles bsave.Click
        fm2dr()
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub bfiltro_Click(sender As Object, e As EventArgs) Handles bfiltro.Click
        Try
            ' The picker is a shared instance reconfigured on every click; setting f to Nothing
            ' only drops this local reference.
            Dim f As frmPicker = frmMain.el

            f.ltitulo.Text = modToast.estilo.ObtenerTraduccion(ID_SELECT_PLACE)
            f.base = Globales.dbsqlite

            f.indexf = 13

            If f.ShowDialog = DialogResult.OK Then

                ' This placeholder stays visible if the relation calls below throw, since the
                ' catch does nothing.
                lrelations.Text = "&&"
                ' The picker's choice is read from table 13's current row, the same table it was
                ' pointed at above.
                idgroup = Globales.dbsqlite.tablas(13).BindingSourceMy.Current(DB_PLACES.IDGROUP)

                Globales.dbsqlite.relationSetRelations(CStr(Globales.dbsqlite.tablas(13).BindingSourceMy.Current(DB_PLACES.IDS)), apply:=False)

                lrelations.Text = Globales.dbsqlite.relationGetAllHumanRelationOnlyOneString()

            End If

            f = Nothing
        Catch ex As Exception
        End Try
    End Sub

    Private Sub bexit_Click(sender As Object, e As EventArgs) Handles bexit.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub Colorea()
        ' One exception here skips every styling step after it.
        Try
            With licon
                .Font = modToast.estilo.getFontIcon(font_icons_basico)
            End With
            With ltitulo
                .Font = modToast.estilo.getFontNormal(font_icons_basico)
            End With
            With etcode
                .Icono = icono_lugar
            End With
            With bexit
                .IconText = icono_close
                .ColorGeneral = modToast.estilo.ColorRojo
                .Text = modToast.estilo.ObtenerTraduccion("bexit")
            End With
            With bsave
                .IconText = icono_save
                .ColorGeneral = modToast.estilo.ColorVerde
                .Text = modToast.estilo.ObtenerTraduccion("bsave")
            End With
            With bfiltro
                .IconText = icono_blank
                .Text = modToast.estilo.ObtenerTraduccion("bfiltro")

            End With
        Catch ex As Exception
        End Try
    End Sub
End Class
