''' <summary>
''' Shows one entity record in a dialog, lets the user pick a linked entity, and returns the edited
''' values. The row to show is set in dr before the form is shown. Load translates and styles the
''' controls, then ver copies the row's columns into the text boxes. ver and the picker button both
''' position the binding source of table 13 and rebuild the relations label from it. OK packs every
''' box, plus RowAct, into lreg and closes with DialogResult.OK.
''' </summary>
Public Class FichaTransportista
    Public dr As DataRowView = Nothing
    Public lreg As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Key of the linked row, set by ver from the record or by the picker, and sent back as the
    ''' last lreg entry.
    ''' </summary>
    Dim RowAct As Integer

    Sub New()
        ' El diseñador llama a esta llamada.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    ''' <summary>
    ''' Returns at once without a row; any error in a column lookup or conversion is swallowed,
    ''' leaving the boxes filled so far.
    ''' </summary>
    Private Sub ver()
        Try
            If IsNothing(dr) Then Return
            tCodigo.Text = dr(tt.dk.dxt).ToString()
            tNombre.Text = dr(tt.GE.t1).ToString()
            tNif.Text = dr("Razón Social").ToString()
            tDireccion.Text = dr(tt.GE.t201).ToString()
            tCP.Text = dr("Código Postal").ToString()
            tPoblacion.Text = dr(tt.GE.t3).ToString()
            tTelf1.Text = dr(tt.GE.t4).ToString()
            tTelf2.Text = dr(tt.GE.t196).ToString()
            tMail.Text = dr("Correo Electrónico").ToString()
            tt1.Text = dr(tt.GE.t6).ToString()
            tt2.Text = dr(tt.GE.t7).ToString()
            tt3.Text = dr(tt.GE.t8).ToString()
            tt4.Text = dr(tt.GE.t9).ToString()
            tt5.Text = dr(tt.GE.t2).ToString()

            ' The key is read from the tt.Rs.PK column but searched in the tt.dk.dxt column of
            ' table 13; Find gives the matching index for Position.
            RowAct = CInt(dr(tt.Rs.PK))
            Try
                Globales.dbsqlite.tablas(13).BindingSourceMy.Position = Globales.dbsqlite.tablas(13).BindingSourceMy.Find(tt.dk.dxt, RowAct)
            Catch ex As Exception
                ' If Find throws, the first row is used, so the Globales.dbsqlite shown may not belong to
                ' this carrier.
                Globales.dbsqlite.tablas(13).BindingSourceMy.MoveFirst()
            End Try
            ' The relations are computed for whatever row is current after positioning, then
            ' flattened into one string for the label.
            Globales.dbsqlite.relationSetRelations(Globales.dbsqlite.tablas(13).BindingSourceMy.Current(tt.Rs.PK), False)
            lrelaciones.Text = String.Empty

            lrelaciones.Text = Globales.dbsqlite.relationGetAllHumanRelationOnlyOneString()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' lreg is rebuilt from scratch, so its 15 positions follow exactly this order: the 14 boxes in
    ''' form order, then RowAct.
    ''' </summary>
    Private Sub getDatos()
        lreg.Clear()
        lreg.Add(tCodigo.Text)
        lreg.Add(tNombre.Text)
        lreg.Add(tNif.Text)
        lreg.Add(tDireccion.Text)
        lreg.Add(tCP.Text)
        lreg.Add(tPoblacion.Text)
        lreg.Add(tTelf1.Text)
        lreg.Add(tTelf2.Text)
        lreg.Add(tMail.Text)
        lreg.Add(tt1.Text)
        lreg.Add(tt2.Text)
        lreg.Add(tt3.Text)
        lreg.Add(tt4.Text)
        lreg.Add(tt5.Text)
        ' RowAct is an Integer in a String list, so it goes in as its text form through implicit
        ' conversion.
        lreg.Add(RowAct)
    End Sub

    ''' <summary>
    ''' Translations are loaded before they are applied and before the text helpers look them up;
    ''' ver runs last so the filled values are not overwritten.
    ''' </summary>
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        modToast.estilo.CargarTraducciones("FichaTransportista-FichaTransportista")
        modToast.estilo.AplicarTraducciones(Me)
        aplicaColoresATextos()
        modToast.estilo.pintaYColorea(Me)
        defineColoresBotones()
        If Not IsNothing(dr) Then
            ver()
        End If


    End Sub

    Private Sub bok_Click(sender As Object, e As EventArgs) Handles bok.Click
        getDatos()
        ' lreg is filled before DialogResult is set, because setting DialogResult closes the modal
        ' dialog.
        DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' The picker is opened on table 13, the same table whose binding source is read afterwards, so
    ''' the choice is taken from that source's current row.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles bfiltro.Click
        Try
            Dim p As frmPicker = My.Forms.frmPicker
            p.base = Globales.dbsqlite
            p.ltitulo.Text = modToast.estilo.ObtenerTraduccion("GESTIÓN ENTIDADES")
            p.indexf = 13
            If p.ShowDialog() = DialogResult.OK Then
                lrelaciones.Text = ""

                ' Here RowAct comes from the tt.dk.dxt column, while ver takes it from tt.Rs.PK.
                RowAct = CInt(Globales.dbsqlite.tablas(13).BindingSourceMy.Current(tt.dk.dxt))

                Globales.dbsqlite.relationSetRelations(Globales.dbsqlite.tablas(13).BindingSourceMy.Current(tt.Rs.PK), False)
                lrelaciones.Text = Globales.dbsqlite.relationGetAllHumanRelationOnlyOneString()
            End If
            p = Nothing
        Catch ex As Exception
        End Try
    End Sub

    Private Sub bexit_Click(sender As Object, e As EventArgs) Handles bexit.Click
        ' Cancel skips getDatos, so lreg keeps whatever it held before.
        DialogResult = DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Icons, captions and colours are set inside one Try, so a failure stops the remaining buttons
    ''' from being styled.
    ''' </summary>
    Private Sub defineColoresBotones()
        Try

            With lIcon
                .Font = modToast.estilo.getFontIcon(fonts.DefaultSize)
                .Text = ico.Entidades
            End With
            With lTitulo
                .Font = modToast.estilo.getFontNormal(fonts.DefaultSize)
            End With
            With tCodigo
                .Icono = ico.usuario
            End With

            With bfiltro
                .IconText = ico.transportista
                .Text = modToast.estilo.ObtenerTraduccion("bfiltro")
            End With


            With bexit
                .IconText = ico.btCANCELAR
                .Text = modToast.estilo.ObtenerTraduccion("bCancel")
                .ColorGeneral = modToast.estilo.ColorRojo
            End With

            With bok
                .IconText = ico.btOK
                .Text = modToast.estilo.ObtenerTraduccion("bok")
                .ColorGeneral = modToast.estilo.ColorVerde
            End With


        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each box's Description comes from a translation key with the same name as the control.
    ''' </summary>
    Private Sub aplicaColoresATextos()
        Text = modToast.estilo.ObtenerTraduccion("Entidad")
        lTitulo.Text = modToast.estilo.ObtenerTraduccion(ico.btADDTransportistas)
        tCodigo.Description = modToast.estilo.ObtenerTraduccion("tCodigo")
        tNombre.Description = modToast.estilo.ObtenerTraduccion("tNombre")
        tDireccion.Description = modToast.estilo.ObtenerTraduccion("tDireccion")
        tPoblacion.Description = modToast.estilo.ObtenerTraduccion("tPoblacion")
        tTelf1.Description = modToast.estilo.ObtenerTraduccion("tTelf1")
        tTelf2.Description = modToast.estilo.ObtenerTraduccion("tTelf2")
        tt1.Description = modToast.estilo.ObtenerTraduccion("tt1")
        tt2.Description = modToast.estilo.ObtenerTraduccion("tt2")
        tt3.Description = modToast.estilo.ObtenerTraduccion("tt3")
        tt4.Description = modToast.estilo.ObtenerTraduccion("tt4")
        tt5.Description = modToast.estilo.ObtenerTraduccion("tt5")
        tNif.Description = modToast.estilo.ObtenerTraduccion("tNif")
        tCP.Description = modToast.estilo.ObtenerTraduccion("tCP")
    End Sub

End Class
