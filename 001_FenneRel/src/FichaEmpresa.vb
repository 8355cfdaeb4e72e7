''' <summary>
''' A modal dialog that shows one company record from the DataRowView `dr`, lets the user change the
''' logo file, the tariff and the next ticket number, and returns the edited values. On load it
''' translates and styles the controls, then fills them from `dr` if the caller set it. Choosing a
''' tariff moves the shared binding source of table 13 and rebuilds the relations text from the
''' current row. Saving copies the fields into `lreg` in a fixed order and closes with OK. The form
''' never writes back to `dr`, so the caller must read `lreg` after an OK result.
''' </summary>
Public Class FichaEmpresa
    Public dr As DataRowView = Nothing
    ''' <summary>
    ''' Filled only by GuardarRegistro with 17 values in field order: code, name, ec1 to ec5, ep1 to
    ''' ep5, switch as integer, ticket counter, logo path, tariff id and etplant text.
    ''' </summary>
    Public lreg As New List(Of String)()
    ''' <summary>
    ''' Tariff id kept across calls: first from the record's campIdLookupT11 column, then replaced
    ''' by the campModi value of the row picked in bfiltro_Click.
    ''' </summary>
    Private idtarifaActual As Integer
    Dim laTabla As New myDB(Class1.tabla)

    Sub New()

        ' Esta llamada es exigida por el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    Private Sub rellenar()
        Try


            If IsNothing(dr) Then Exit Sub

            ' A null text column loads as an empty field. Any other exception in this block ends the
            ' fill and is shown, since the fields after the failing column keep their earlier values.
            etcode.Text = dr(Class1.campModi)
            etname.Text = dr(Class1.campDesc).ToString()
            ec1.Text = dr(Class1.campEmail).ToString()
            ec2.Text = dr(Class1.campWeb).ToString()
            ec3.Text = dr(Class1.campNif).ToString()
            ec4.Text = dr(Class1.campEuro).ToString()
            ec5.Text = dr(Class1.campDolar).ToString()
            ep1.Text = dr(Class1.campLibra).ToString()
            ep2.Text = dr(Class1.campFranco).ToString()
            ep3.Text = dr(Class1.campLiteral).ToString()
            ep4.Text = dr(Class1.campAlfa).ToString()
            ep5.Text = dr(Class1.campPais).ToString()
            ' The switch takes the campIva column as a Boolean, and GuardarRegistro later returns
            ' it as an integer.
            swajustar.ValueBoolean = dr(Class1.campIva)

            ' The bindings must be loaded before the counter is read. The company code is parsed
            ' as an integer, so a non-numeric code jumps to the outer handler and leaves the rest
            ' of the form unfilled.
            laTabla.loadAllBindings(7)
            Dim num As Integer = laTabla.tablas(0).getContadorEmpresa(Integer.Parse(dr(Class1.campModi)))
            lntkt.Text = num.ToString

            etruta.Text = dr(Class1.campUrl).ToString()
            Try
                ' Copying the bitmap and disposing the file-based one lets GDI+ release the file.
                ' A missing or unreadable path clears the logo and paints the box white without
                ' stopping the fill.
                Using tmp As New Bitmap(etruta.Text)
                    pblogo.BackgroundImage = New Bitmap(tmp)
                End Using
            Catch ex As Exception
                pblogo.BackgroundImage = Nothing
                pblogo.BackColor = Color.White
            End Try

            idtarifaActual = dr(Class1.campIdLookupT11)
            Try
                ' Moves the tariff list to the row whose campModi equals the stored id. If the
                ' lookup throws, the list falls back to its first row.
                Globales.dbsqlite.tablas(13).BindingSourceMy.Position = Globales.dbsqlite.tablas(13).BindingSourceMy.Find(Class1.campModi, idtarifaActual)
            Catch ex As Exception
                Globales.dbsqlite.tablas(13).BindingSourceMy.MoveFirst()
            End Try
            ' The relations text is built from the current tariff row's campIdLookupT11 value, so
            ' it follows whatever row the positioning above left current.
            Globales.dbsqlite.relationSetRelations(Globales.dbsqlite.tablas(13).BindingSourceMy.Current(Class1.campIdLookupT11), False)
            lrelations.Text = String.Empty
            lrelations.Text = Globales.dbsqlite.relationGetAllHumanRelationOnlyOneString
            etplant.Text = dr(Class1.campIcono).ToString()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub GuardarRegistro()
        lreg.Clear()
        lreg.Add(etcode.Text)
        lreg.Add(etname.Text)
        lreg.Add(ec1.Text)
        lreg.Add(ec2.Text)
        lreg.Add(ec3.Text)
        lreg.Add(ec4.Text)
        lreg.Add(ec5.Text)
        lreg.Add(ep1.Text)
        lreg.Add(ep2.Text)
        lreg.Add(ep3.Text)
        lreg.Add(ep4.Text)
        lreg.Add(ep5.Text)
        lreg.Add(swajustar.ValueInteger)
        lreg.Add(lntkt.Text)
        lreg.Add(etruta.Text)
        lreg.Add(idtarifaActual)
        lreg.Add(etplant.Text)

    End Sub
    ''' <summary>
    ''' Translations must be loaded before they are applied and before TraducirTodo looks them up.
    ''' The record is filled last so the data lands on already styled controls.
    ''' </summary>
    Private Sub FichaEmpresa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        modToast.estilo.CargarTraducciones("FichaEmpresa")
        modToast.estilo.AplicarTraducciones(Me)
        TraducirTodo()
        modToast.estilo.pintaYColorea(Me)
        AplicarIconos()
        If Not IsNothing(dr) Then
            rellenar()
        End If
    End Sub


    Private Sub bsave_Click(sender As Object, e As EventArgs) Handles bsave.Click
        GuardarRegistro()
        ' Setting DialogResult closes the modal form. The caller sees OK only after lreg has been
        ' rebuilt.
        DialogResult = DialogResult.OK
    End Sub


    Private Sub bfiltro_Click(sender As Object, e As EventArgs) Handles bfiltro.Click
        Try


            ' The picker lists table 13 of the shared database. On OK its chosen row stays Current
            ' in that binding source, which the lines below read. Any exception is swallowed and
            ' leaves the previous tariff in place.
            Dim f As frmPicker = My.Forms.frmPicker
            f.base = Globales.dbsqlite
            f.ltitulo.Text = modToast.estilo.ObtenerTraduccion("Seleccionar Tarifa")
            f.indexf = 13
            If f.ShowDialog = DialogResult.OK Then
                idtarifaActual = Globales.dbsqlite.tablas(13).BindingSourceMy.Current(Class1.campModi)

                Globales.dbsqlite.relationSetRelations(Globales.dbsqlite.tablas(13).BindingSourceMy.Current(Class1.campIdLookupT11), False)
                lrelations.Text = String.Empty
                lrelations.Text = Globales.dbsqlite.relationGetAllHumanRelationOnlyOneString

            End If
            f = Nothing
        Catch ex As Exception

        End Try
    End Sub

    Private Sub bexit_Click(sender As Object, e As EventArgs) Handles bexit.Click
        DialogResult = DialogResult.Cancel
    End Sub

    Private Sub beditar_Click(sender As Object, e As EventArgs) Handles beditar.Click
        ' Cancel or an empty entry makes Integer.Parse throw, so the method exits with the label
        ' unchanged. Parsing only validates the input: the command text is built from the typed
        ' string. For example, "150" runs the command when NumFormEnUso is non-zero, and in every
        ' case sets the label to "150".
        Dim ini As String = InputBox(modToast.estilo.ObtenerTraduccion("Numero para el siguiente numero"), modToast.estilo.ObtenerTraduccion("Siguiente numero Tickets"), lntkt.Text)
        Try
            Dim n As Integer = Integer.Parse(ini)
            If varGlobal.NumFormEnUso <> 0 Then
                Globales.dbsqlite.tablas(0).ejecutarOrden(Class1.consEmpre3 & ini & Class1.consEmpre4)
            End If
        Catch ex As Exception
            Exit Sub
        End Try

        lntkt.Text = ini
    End Sub


    Private Sub etruta_ActionClick(sender As Object, e As EventArgs) Handles etruta.ActionClick
        Dim d As OpenFileDialog = New OpenFileDialog
        d.Title = modToast.estilo.ObtenerTraduccion(Traduccion.dat_Seleccionar_Ruta)

        If d.ShowDialog() = DialogResult.OK Then
            etruta.Text = d.FileName
            ' CargarLogo reads the file named in etruta.Text, so the text is set first.
            CargarLogo(etruta.Text)
        End If
    End Sub

    ''' <summary>
    ''' The image is copied out of the file before the Using block ends, so the file is not held
    ''' open. The old image is disposed only after the new one is assigned. A failed load keeps the
    ''' previous logo.
    ''' </summary>
    Private Sub CargarLogo(path As String)
        Try
            Dim imag As Image
            Using fs As Image = Image.FromFile(etruta.Text)
                imag = New Bitmap(fs)
            End Using
            Dim anterior As Image = pblogo.BackgroundImage
            pblogo.BackgroundImage = imag
            If anterior IsNot Nothing Then anterior.Dispose()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' An exception here stops the remaining assignments silently, leaving the later controls with
    ''' their designer settings.
    ''' </summary>
    Private Sub AplicarIconos()
        Try
            With licon
                .Font = modToast.estilo.getFontIcon(EnuIconos.bpicon)
                .Text = "4"
            End With
            With ltitulo
                .Font = modToast.estilo.getFontNormal(EnuIconos.bpicon)
            End With
            With bexit
                .IconText = Class1.idm_close
                .ColorGeneral = modToast.estilo.ColorRojo
                .Text = modToast.estilo.ObtenerTraduccion("bexit")
            End With
            With bsave
                .IconText = Class1.idm_restablecer
                .ColorGeneral = modToast.estilo.ColorVerde
                .Text = modToast.estilo.ObtenerTraduccion("bsave")

            End With
            With bfiltro
                .IconText = Class1.idm_check
                .Text = modToast.estilo.ObtenerTraduccion("bfiltro")
            End With
            With beditar
                .IconText = Class1.idm_down
            End With
            With etruta
                .IconAction = Class1.idm_directorio
            End With
            With etcode
                .Icono = Class1.iconoMID_settings
            End With
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TraducirTodo()

        Me.Text = modToast.estilo.ObtenerTraduccion("Ficha Empresa")
        ltitulo.Text = modToast.estilo.ObtenerTraduccion("Ficha Empresa")
        etcode.Description = modToast.estilo.ObtenerTraduccion("etcode")
        etname.Description = modToast.estilo.ObtenerTraduccion("etname")
        ec1.Description = modToast.estilo.ObtenerTraduccion("ec1")
        ec2.Description = modToast.estilo.ObtenerTraduccion("ec2")
        ec3.Description = modToast.estilo.ObtenerTraduccion("ec3")
        ec4.Description = modToast.estilo.ObtenerTraduccion("ec4")
        ec5.Description = modToast.estilo.ObtenerTraduccion("ec5")
        ep1.Description = modToast.estilo.ObtenerTraduccion("ep1")
        ep2.Description = modToast.estilo.ObtenerTraduccion("ep2")
        ep3.Description = modToast.estilo.ObtenerTraduccion("ep3")
        ep4.Description = modToast.estilo.ObtenerTraduccion("ep4")
        ep5.Description = modToast.estilo.ObtenerTraduccion("ep5")
        etruta.Description = modToast.estilo.ObtenerTraduccion("etruta")
        ' The switch texts use their current text as the lookup key, so a second call would look
        ' up already translated strings.
        swajustar.TextPositive = modToast.estilo.ObtenerTraduccion(swajustar.TextPositive)
        swajustar.TextNegative = modToast.estilo.ObtenerTraduccion(swajustar.TextNegative)
        etiNumTiquet.Text = modToast.estilo.ObtenerTraduccion("etiNumTiquet")
    End Sub

End Class
