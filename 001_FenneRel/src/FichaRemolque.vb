' Shows one record as four editable fields and returns the edited values to the caller. The caller
' may set dr before showing the form, and Form_Load then fills the fields from that row. Load
' first prepares translations, then labels, styling and values, because the later steps look up
' translated texts. Pressing save copies the fields into lreg and ends the dialog with OK, while
' closing ends it with Cancel.
Imports bp_winApi_net.Clases

Public Class FichaRemolque
    ''' <summary>
    ''' Row to edit. When left as Nothing, the fields keep their designer values, so the form acts
    ''' as a blank entry.
    ''' </summary>
    Public dr As DataRowView = Nothing
    ''' <summary>
    ''' Filled only on save, in the fixed order etcode, etname, etinfo, ettara. The caller should
    ''' read it only after an OK result.
    ''' </summary>
    Public lreg As New List(Of String)

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()


        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub


    ''' <summary>
    ''' A DBNull cell loads as an empty field; any other failure, such as a missing column, is shown
    ''' and leaves later fields with their designer values.
    ''' </summary>
    Private Sub CargarValores()
        Try
            If IsNothing(dr) Then
                Exit Sub
            End If

            etcode.Text = dr.Item(My.Resources.Resources.TR_n_licsenar).ToString()  'N_LICSENAR
            etname.Text = dr.Item(My.Resources.Resources.TR_n_Invitados).ToString() 'N_INVITADOS
            etinfo.Text = dr.Item(My.Resources.Resources.TR_n_Remolques).ToString() 'N_REMOLQUES
            ettara.Text = dr.Item(My.Resources.Resources.TR_n_Rueda2).ToString()  'N_RUEDA2
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CargarRegistroEnLista()
        ' Clearing first keeps exactly four entries, even if save runs more than once.
        lreg.Clear()
        lreg.Add(etcode.Text) 'N_LICSENAR
        lreg.Add(etname.Text) 'N_INVITADOS
        lreg.Add(etinfo.Text) 'N_REMOLQUES
        lreg.Add(ettara.Text) 'N_RUEDA2
    End Sub


    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The translation set must be loaded before it is applied and before CargarTextos and
        ' CargarEstilosBotnoes look up texts.
        modToast.estilo.CargarTraducciones(My.Resources.Resources.TR_FichaRemolque)
        modToast.estilo.AplicarTraducciones(Me)
        CargarTextos()
        modToast.estilo.pintaYColorea(Me)
        CargarEstilosBotnoes()
        If Not IsNothing(dr) Then
            CargarValores()
        End If
    End Sub

    ''' <summary>
    ''' Setting DialogResult on a modal form closes it, so the caller gets OK with lreg already
    ''' filled.
    ''' </summary>
    Private Sub btn_Click(sender As Object, e As EventArgs) Handles bguardar.Click
        CargarRegistroEnLista()
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub bsalir_Click(sender As Object, e As EventArgs) Handles bsalir.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub CargarTextos()

        etcode.Description = modToast.estilo.ObtenerTraduccion(My.Resources.Resources.txtcodigoCliente)
        etname.Description = modToast.estilo.ObtenerTraduccion(My.Resources.Resources.etidioma)
        etinfo.Description = modToast.estilo.ObtenerTraduccion(My.Resources.Resources.txtreg5)
        ettara.Description = modToast.estilo.ObtenerTraduccion(My.Resources.Resources.txtIdioma_Name)


    End Sub


    Private Sub CargarEstilosBotnoes()


        ' If any step fails, its message is shown and the steps after it are skipped, so the
        ' controls after it keep their designer look.
        Try
            With licon
                .Font = modToast.estilo.getFontIcon(My.Resources.Resources.Tamano_2)
                .Text = My.Resources.Resources.CI_database
            End With

            With ltitulo
                .Font = modToast.estilo.getFontNormal(My.Resources.Resources.Tamano_2)
            End With

            With etcode
                .Icono = My.Resources.Resources.CI_Flag_SpainCustom

            End With

            ' botn cerrar
            With bsalir
                .IconText = My.Resources.Resources.CI_cerrar_popup
                .ColorGeneral = modToast.estilo.ColorRojo
                .Text = modToast.estilo.ObtenerTraduccion(My.Resources.Resources.BT_cerrar)
            End With

            ' botn guardar
            With bguardar
                .IconText = My.Resources.Resources.CI_save
                .ColorGeneral = modToast.estilo.ColorVerde
                .Text = modToast.estilo.ObtenerTraduccion(My.Resources.Resources.bt_aceptar)
            End With


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
