''' <summary>
''' A dialog that edits one conductor record. On load it pulls in translated texts and styling. When
''' a row is supplied in dr, it copies that row into the text boxes, moves the shared Conductor
''' binding source onto the matching row, and shows that row's relations in lrelations. The filter
''' button opens a picker over the same binding source, which resets indice_original and the
''' relation text from the row picked. OK copies the fields into lreg and closes with OK, while
''' Cancel closes with Cancel and leaves lreg as it was.
''' </summary>
Public Class FichaConductor

    ''' <summary>
    ''' Row to edit. It is set before the form is shown; if it stays Nothing, the form opens empty.
    ''' </summary>
    Public dr As DataRowView = Nothing
    ''' <summary>
    ''' Filled only by Save, and read after the dialog closes with OK.
    ''' </summary>
    Public lreg As New List(Of String)
    ''' <summary>
    ''' Key kept for the record being edited. It is taken from cId when loading, replaced with the
    ''' picked row's strCodigo by the filter button, and stored last in lreg.
    ''' </summary>
    Private indice_original As Integer

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Fills the form from dr, then syncs the shared binding source and the relation summary to
    ''' that row.
    ''' </summary>
    Private Sub LoadOnEdition()
        Try
            If IsNothing(dr) Then Return  ' Si esta  creacion entonces salimos.

            ' A DBNull column loads as an empty field. Any other failure here leaves the rest of the
            ' fields and the relations empty without notice.
            GarreniaTextBoxCodigo.Text = dr(db.conductor.strCodigo).ToString()
            GarreniaTextBoxNombre.Text = dr(db.conductor.strNombre).ToString()
            GarreniaTextBoxNif.Text = dr(db.conductor.strNIF).ToString()
            GarreniaTextBoxDireccion.Text = dr(db.conductor.strdireccion).ToString()
            GarreniaTextBoxCP.Text = dr(db.conductor.cp).ToString()
            GarreniaTextBoxPoblacion.Text = dr(db.conductor.strPoblacion).ToString()
            GarreniaTextBoxTelf1.Text = dr(db.conductor.Telefono1).ToString()
            GarreniaTextBoxTelf2.Text = dr(db.conductor.Telefono2).ToString()
            GarreniaTextBoxMail.Text = dr(db.conductor.strMail).ToString()
            GarreniaTextBoxGrupo.Text = dr(db.conductor.strGrupo).ToString()
            GarreniaTextBoxt1.Text = dr(db.conductor.txt1).ToString()
            GarreniaTextBoxt2.Text = dr(db.conductor.txt2).ToString()
            GarreniaTextBoxt3.Text = dr(db.conductor.txt3).ToString()
            GarreniaTextBoxt4.Text = dr(db.conductor.txt4).ToString()
            GarreniaTextBoxt5.Text = dr(db.conductor.txt5).ToString()

            ' Find looks in the strCodigo column for this value; if Find throws, the binding
            ' source falls back to its first row.
            indice_original = dr(db.conductor.cId)
            Try
                Globales.dbsqlite.tablas(db.tablas.Conductor).BindingSourceMy.Position = Globales.dbsqlite.tablas(db.tablas.Conductor).BindingSourceMy.Find(db.conductor.strCodigo, indice_original)
            Catch ex As Exception
                Globales.dbsqlite.tablas(db.tablas.Conductor).BindingSourceMy.MoveFirst()
            End Try
            ' The relations are built from whichever row is current after the Find or MoveFirst
            ' above, not read straight from dr.
            Globales.dbsqlite.relationSetRelations(Globales.dbsqlite.tablas(db.tablas.Conductor).BindingSourceMy.Current(db.conductor.cId), False)
            lrelations.Text = ""
            lrelations.Text = Globales.dbsqlite.relationGetAllHumanRelationOnlyOneString


        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Each value's position in lreg follows this order: code at index 0 through txt5 at index 14,
    ''' and indice_original, converted to text, at index 15.
    ''' </summary>
    Private Sub Save()
        lreg.Clear()
        lreg.Add(GarreniaTextBoxCodigo.Text)
        lreg.Add(GarreniaTextBoxNombre.Text)
        lreg.Add(GarreniaTextBoxNif.Text)
        lreg.Add(GarreniaTextBoxDireccion.Text)
        lreg.Add(GarreniaTextBoxCP.Text)
        lreg.Add(GarreniaTextBoxPoblacion.Text)
        lreg.Add(GarreniaTextBoxTelf1.Text)
        lreg.Add(GarreniaTextBoxTelf2.Text)
        lreg.Add(GarreniaTextBoxMail.Text)
        lreg.Add(GarreniaTextBoxGrupo.Text)
        lreg.Add(GarreniaTextBoxt1.Text)
        lreg.Add(GarreniaTextBoxt2.Text)
        lreg.Add(GarreniaTextBoxt3.Text)
        lreg.Add(GarreniaTextBoxt4.Text)
        lreg.Add(GarreniaTextBoxt5.Text)
        lreg.Add(indice_original)
    End Sub

    ''' <summary>
    ''' Translations are loaded first, so the later steps that call ObtenerTraduccion run after
    ''' them. Edit-mode loading runs last, once styling is done.
    ''' </summary>
    Private Sub FichaConductor_Load(sender As Object, e As EventArgs) Handles Me.Load
        modToast.estilo.CargarTraducciones(lang.TempcargaCON)

        ' Sustituimos los textos e iconos, segun el idioma seleccionado
        modToast.estilo.AplicarTraducciones(Me)
        configurarEstilo()
        modToast.estilo.pintaYColorea(Me)
        configurarToolTips()

        If Not IsNothing(dr) Then
            LoadOnEdition()
        End If
    End Sub

    Private Sub GarreniaBotonOk_Click(sender As Object, e As EventArgs) Handles GarreniaBotonOk.Click
        ' Save runs before DialogResult is set, because setting it closes a modal form and the
        ' caller then reads lreg.
        Save()
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub GarreniaBotonFiltro_Click(sender As Object, e As EventArgs) Handles GarreniaBotonFiltro.Click
        Try

            ' My.Forms hands back the shared default instance, so the picker keeps its state
            ' between openings; setting lpicker to Nothing below only drops this local reference.
            Dim lpicker As frmPicker = My.Forms.frmPicker
            lpicker.base = Globales.dbsqlite
            lpicker.ltitulo.Text = modToast.estilo.ObtenerTraduccion(lang.TempcargaSEC)
            lpicker.indexf = db.tablas.Conductor

            If lpicker.ShowDialog = DialogResult.OK Then
                lrelations.Text = ""
                ' Current(strCodigo) is converted to an Integer. A non-numeric code throws, and
                ' the empty Catch then leaves lrelations cleared and the relations unchanged.
                indice_original = Globales.dbsqlite.tablas(db.tablas.Conductor).BindingSourceMy.Current(db.conductor.strCodigo)

                Globales.dbsqlite.relationSetRelations(Globales.dbsqlite.tablas(db.tablas.Conductor).BindingSourceMy.Current(db.conductor.cId), False)
                lrelations.Text = Globales.dbsqlite.relationGetAllHumanRelationOnlyOneString

            End If
            lpicker = Nothing
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GarreniaBotonCancel_Click(sender As Object, e As EventArgs) Handles GarreniaBotonCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Any exception stops the remaining icon, font and text assignments, and no error is shown.
    ''' </summary>
    Private Sub configurarToolTips()
        Try
            licon.Font = modToast.estilo.getFontIcon(key.fuente_titulo)
            licon.Text = key.icokey_tarjetav

            ltitulo.Font = modToast.estilo.getFontNormal(key.fuente_titulo)
            GarreniaTextBoxCodigo.Icono = key.icokey_codtar

            GarreniaBotonFiltro.IconText = key.icokey_searchrel
            GarreniaBotonFiltro.Text = modToast.estilo.ObtenerTraduccion("GarreniaBotonFiltro")

            GarreniaBotonCancel.IconText = key.icokey_cancelar
            GarreniaBotonCancel.Text = modToast.estilo.ObtenerTraduccion("GarreniaBotonCancel")
            GarreniaBotonCancel.ColorGeneral = modToast.estilo.ColorRojo

            GarreniaBotonOk.IconText = key.icokey_ok
            GarreniaBotonOk.Text = modToast.estilo.ObtenerTraduccion("GarreniaBotonOk")
            GarreniaBotonOk.ColorGeneral = modToast.estilo.ColorVerde

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Nothing here catches exceptions, so a failure passes up into the Load handler, before
    ''' edit-mode loading runs.
    ''' </summary>
    Private Sub configurarEstilo()
        Me.Text = modToast.estilo.ObtenerTraduccion(lang.TempcargaEST)
        ltitulo.Text = modToast.estilo.ObtenerTraduccion(lang.TempcargaIDC)

        ' Ahora sustituimos los textos e iconos correspondientes.
        GarreniaTextBoxCodigo.Description = modToast.estilo.ObtenerTraduccion("GarreniaTextBoxCodigo")
        GarreniaTextBoxNombre.Description = modToast.estilo.ObtenerTraduccion("GarreniaTextBoxNombre")
        GarreniaTextBoxDireccion.Description = modToast.estilo.ObtenerTraduccion("GarreniaTextBoxDireccion")
        GarreniaTextBoxPoblacion.Description = modToast.estilo.ObtenerTraduccion("GarreniaTextBoxPoblacion")
        GarreniaTextBoxTelf1.Description = modToast.estilo.ObtenerTraduccion("GarreniaTextBoxTelf1")
        GarreniaTextBoxTelf2.Description = modToast.estilo.ObtenerTraduccion("GarreniaTextBoxTelf2")
        GarreniaTextBoxMail.Description = modToast.estilo.ObtenerTraduccion("GarreniaTextBoxMail")
        GarreniaTextBoxt1.Description = modToast.estilo.ObtenerTraduccion("GarreniaTextBoxt1")
        GarreniaTextBoxt2.Description = modToast.estilo.ObtenerTraduccion("GarreniaTextBoxt2")
        GarreniaTextBoxt3.Description = modToast.estilo.ObtenerTraduccion("GarreniaTextBoxt3")
        GarreniaTextBoxt4.Description = modToast.estilo.ObtenerTraduccion("GarreniaTextBoxt4")
        GarreniaTextBoxt5.Description = modToast.estilo.ObtenerTraduccion("GarreniaTextBoxt5")
        GarreniaTextBoxNif.Description = modToast.estilo.ObtenerTraduccion("GarreniaTextBoxNif")
        GarreniaTextBoxCP.Description = modToast.estilo.ObtenerTraduccion("GarreniaTextBoxCP")
        GarreniaTextBoxGrupo.Description = modToast.estilo.ObtenerTraduccion("GarreniaTextBoxGrupo")
    End Sub


End Class
