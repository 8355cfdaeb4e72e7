''' <summary>
''' A dialog form that shows one container record and hands the edited field values back to its
''' caller. The caller sets dr before the form loads; Load applies translations, colours, fonts and
''' icons, then copies five of the row's columns into text boxes. Pressing OK copies the five box
''' texts into lreg and closes with an OK result, while Cancel closes without touching lreg. Errors
''' while filling fields or styling are swallowed, so fields after a failing step keep their
''' designer defaults.
''' </summary>
Public Class FichaContenedor

    ''' <summary>
    ''' Row to display; it is only read during Load, so it must be assigned before the form is
    ''' shown.
    ''' </summary>
    Public dr As DataRowView = Nothing
    ''' <summary>
    ''' Filled only on OK, in the order code, name, info, tara, m3, so callers read it by position.
    ''' </summary>
    Public lreg As New List(Of String)

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub


#Region "Funciones"

    Private Sub mostrar()
        Try
            If IsNothing(dr) Then Exit Sub

            ' Code, description and counter are assigned without ToString, so a DBNull here throws
            ' and the Catch skips every later field; Info and Tara use ToString and turn DBNull
            ' into empty text.
            etcode.Text = dr(Tablas.TMaterials._codigo)
            etname.Text = dr(Tablas.TMaterials._descripcion)
            etinfo.Text = dr("Info").ToString()
            ettara.Text = dr("Tara").ToString()
            etm3.Text = dr(Tablas.TMaterials._Contador)

        Catch ex As Exception

        End Try
    End Sub


    Private Sub UpdateList()

        ' Cleared first so pressing OK twice does not leave two sets of values.
        lreg.Clear()


        lreg.Add(etcode.Text)
        lreg.Add(etname.Text)
        lreg.Add(etinfo.Text)
        lreg.Add(ettara.Text)
        lreg.Add(etm3.Text)

    End Sub

#End Region

#Region "Load"

    Private Sub FichaMaquinas_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        modToast.estilo.CargarTraducciones("Contenedores")
        modToast.estilo.AplicarTraducciones(Me)
        modToast.estilo.pintaYColorea(Me)
        SetTraducTextbox()
        SetFuente()


        If Not IsNothing(dr) Then
            mostrar()
        End If


    End Sub

#End Region


#Region "Botones"
    Private Sub ebcancel_Click(sender As Object, e As EventArgs) Handles ebcancel.Click
        ' Assigning DialogResult closes a form shown modally.
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub GarreniaBoton1_Click(sender As Object, e As EventArgs) Handles ebok.Click

        UpdateList()

        DialogResult = Windows.Forms.DialogResult.OK

    End Sub
#End Region

#Region "Funciones"

    Private Sub SetTraducTextbox()

        etcode.Description = modToast.estilo.ObtenerTraduccion("etcode")
        etname.Description = modToast.estilo.ObtenerTraduccion("etname")
        etinfo.Description = modToast.estilo.ObtenerTraduccion("etinfo")
        ' etm3 gets no translated description here.
        ettara.Description = modToast.estilo.ObtenerTraduccion("ettara")


    End Sub

#Region "setfuente"

    Private Sub SetFuente()
        ' A failure in any block skips all styling after it.
        Try
            With licon
                .Font = modToast.estilo.getFontIcon(Tablas.TGlobal._SIZE_GENERAL)
                .Text = ap.IconChars.edit_
            End With
            With ltitulo
                .Font = modToast.estilo.getFontNormal(Tablas.TGlobal._SIZE_GENERAL)

            End With
            With etcode
                .Icono = ap.IconChars.coins_
            End With
            With ebcancel
                .IconText = ap.IconChars.times_
                .ColorGeneral = modToast.estilo.ColorRojo
                .Text = modToast.estilo.ObtenerTraduccion("ebcancel")
            End With
            With ebok
                .IconText = ap.IconChars.accept_
                .ColorGeneral = modToast.estilo.ColorVerde
                .Text = modToast.estilo.ObtenerTraduccion("ebok")
            End With

        Catch ex As Exception

        End Try

    End Sub

#End Region

#End Region



End Class
