''' <summary>
''' Edits one user record in a dialog. On load it translates and styles the form and fills the level
''' list with four fixed levels. If the caller set dr before showing the form, it copies that row's
''' fields into the inputs. OK copies the inputs into lreg and closes with DialogResult.OK, while
''' Cancel leaves lreg unchanged.
''' </summary>
Public Class FichaUsuarios

    ''' <summary>
    ''' Row to edit; when Nothing the inputs start empty, as for a new user.
    ''' </summary>
    Public dr As DataRowView = Nothing

    ''' <summary>
    ''' Filled only on OK, in fixed order: code, name, password, level index, hidden flag, all as
    ''' text.
    ''' </summary>
    Public lreg As New List(Of String)

    Private Sub FichaUsuarios_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            modToast.estilo.CargarTraducciones("FichaUsuarios")
            modToast.estilo.AplicarTraducciones(Me)
            Me.Iconos()
            modToast.estilo.pintaYColorea(Me)
            Me.Aspecto()

            ' Entry order is the level number: index 0 is Admin through 3 User, matching usunivel
            ' on load and the index saved in lreg.
            Dim lnivel As List(Of String) = Me.cbNivel.Item
            lnivel.Clear()
            lnivel.Add(("Admin"))
            lnivel.Add(("Management"))
            lnivel.Add(("Super User"))
            lnivel.Add(("User"))
            lnivel = Nothing

            ' Runs after the level list is filled, so SelectedIndex has items to select.
            If Not IsNothing(dr) Then
                Me.recargaRegistro()
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub recargaRegistro()

        Try
            Me.tcode.Text = dr("usucode").ToString()
            Me.tname.Text = dr("usuname").ToString()
            Me.tpassword.Text = dr("usupass").ToString()
            ' usunivel must parse as 0 to 3, for example "2" selects Super User; a non-numeric
            ' value throws and the hidden switch is then not set.
            Me.cbNivel.SelectedIndex = Integer.Parse(dr("usunivel"))
            ' Any text containing an "S" turns the switch on.
            Me.switchOculto.ValueBoolean = dr("usuoculto").ToString().Contains("S")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cargaLreg()
        lreg.Clear()
        lreg.Add(Me.tcode.Text)
        lreg.Add(Me.tname.Text)
        lreg.Add(Me.tpassword.Text)
        ' The index is stored as its text, for example 3 becomes "3".
        lreg.Add(Me.cbNivel.SelectedIndex)
        lreg.Add((Me.switchOculto.ValueInteger.ToString()))

    End Sub

    Private Sub GarreniaBotonCancel_Click(sender As Object, e As EventArgs) Handles GarreniaBotonCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub GarreniaBotonOk_Click(sender As Object, e As EventArgs) Handles GarreniaBotonOk.Click
        ' lreg is filled before DialogResult is set, because setting it closes the modal dialog.
        Me.cargaLreg()
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub Iconos()
        Me.Text = modToast.estilo.ObtenerTraduccion("eco6")
        Me.ltitulo.Text = modToast.estilo.ObtenerTraduccion("ltitulo")
        Me.tcode.Description = modToast.estilo.ObtenerTraduccion("tcode")
        Me.tname.Description = modToast.estilo.ObtenerTraduccion("tname")
        Me.tpassword.Description = modToast.estilo.ObtenerTraduccion("tpassword")
        Me.cbNivel.Description = modToast.estilo.ObtenerTraduccion("cbNivel")
        Me.switchOculto.TextPositive = modToast.estilo.ObtenerTraduccion("switchOculto")
        ' Both texts use the same key, so the label reads the same on and off.
        Me.switchOculto.TextNegative = modToast.estilo.ObtenerTraduccion("switchOculto")

    End Sub

    Private Sub Aspecto()

        Try
            With Me.licon
                .Font = modToast.estilo.getFontIcon("14")
                .Text = "ã"
            End With

            With Me.ltitulo
                .Font = modToast.estilo.getFontNormal("14")
            End With

            With Me.tcode
                .Icono = "à"
            End With

            With Me.GarreniaBotonCancel
                .IconText = "è"
                .Text = modToast.estilo.ObtenerTraduccion("GarreniaBotonCancel")
                .ColorGeneral = modToast.estilo.ColorRojo
            End With

            With Me.GarreniaBotonOk
                .IconText = "é"
                .Text = modToast.estilo.ObtenerTraduccion("GarreniaBotonOk")
                .ColorGeneral = modToast.estilo.ColorVerde
            End With


        Catch ex As Exception

        End Try
    End Sub


End Class
