Imports System.IO
Imports System.Net.Http
Imports Newtonsoft.Json
Imports System.Data.SqlClient
Imports System.Math
Imports System.Globalization

''' <summary>
''' Collects customer details and a license reference, then activates this machine through the
''' dormeTecSecurity instance held in oiler, using the machine's MAC address. On load it fills the
''' reference combo and a matching list of reference values, and refills the fields from the saved
''' data file if that file exists. Activation checks for an earlier activation and the remaining
''' quantity, then consumes or creates a license and turns the returned code into a number of days
''' to expiry. It then saves the data file and calls GENERAR with those days and a folder chosen
''' from the reference. oiler.LData is state shared by the combo handler, the load step and the
''' activation path, and each of them sets its licenseReference.
''' </summary>
Public Class frmActivacionApp
    Dim sfileData As String = My.Application.Info.DirectoryPath & a.ay.eil()
    Dim sfileLic = My.Application.Info.DirectoryPath & a.ay.eim()
    ''' <summary>
    ''' Kept index-aligned with cbxRef's items, so the selected combo index picks the reference
    ''' value from this list.
    ''' </summary>
    Dim lista_ref As List(Of String) = New List(Of String)
    Dim code_activacion As String
    Dim oiler As dormeTecSecurity = New dormeTecSecurity()
    Dim m_macAddress As String
    Dim m_folder As String
    Dim m_files As String
    ''' <summary>
    ''' Days from today to the decrypted expiry date, or zero when the decrypted code equals
    ''' a.ay.hea().
    ''' </summary>
    Dim m_diasDateExp As Integer
    Dim m_quantity As String
    Dim m_licenseReference As String

    Public Sub New()
        InitializeComponent()
    End Sub
    Private Sub frmActivacionApp_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        modToast.estilo.CargarTraducciones(a.ay.ejx())
        modToast.estilo.AplicarTraducciones(Me)
        Try

            modToast.estilo.pintaYColorea(Me)
            'Refs
            Me.cbxRef.Items.Clear()
            ' Five combo entries are added here and five list values below;
            ' cbxRef_SelectedIndexChanged relies on both having the same order and count.
            Me.cbxRef.Items.Add(a.ay.ejy())
            Me.cbxRef.Items.Add(a.ay.ejz())
            Me.cbxRef.Items.Add(a.ay.eka())
            Me.cbxRef.Items.Add(a.ay.ekb())
            Me.cbxRef.Items.Add(a.ay.ekc())

            'licencias
            Me.lista_ref.Clear()
            Me.lista_ref.Add(a.ay.ekd())
            Me.lista_ref.Add(a.ay.eke())
            Me.lista_ref.Add(a.ay.ekf())
            Me.lista_ref.Add(a.ay.ekg())
            Me.lista_ref.Add(a.ay.ekh())

            fijarTextos()
            ' Shifts the form down by half of Globales.Pantalla.Alto from where it would otherwise
            ' appear.
            Me.Location = New System.Drawing.Point(Me.Location.X, Me.Location.Y + (Globales.Pantalla.Alto / 2))

            Me.m_macAddress = Me.oiler.n_mac

            If File.Exists(Me.sfileData) Then
                loadFileDatosCli(Me.sfileData)
                ' Check if m_licenseReference has a value before setting combobox
                If Not String.IsNullOrEmpty(Me.m_licenseReference) Then
                    ' The reference is locked once restored from the file. LData.licenseReference
                    ' is taken from m_quantity, which holds the file's ninth line, the one
                    ' saveFileDatosCli writes from LData.licenseReference.
                    Me.cbxRef.Text = Me.m_licenseReference
                    Me.oiler.LData.licenseReference = Me.m_quantity
                    Me.cbxRef.Enabled = False
                End If
            End If

        Catch ex As Exception
            Me.etiInfo.Text = a.ay.eki() & ex.Message
        End Try

    End Sub
    Private Sub cbxRef_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxRef.SelectedIndexChanged
        ' A SelectedIndex of -1 would throw here because there is no such list entry.
        Me.oiler.LData.licenseReference = Me.lista_ref(Me.cbxRef.SelectedIndex)
    End Sub

    Private Sub fijarTextos()
        Try

            Me.Text = modToast.estilo.ObtenerTraduccion(a.ay.ekj())

            Me.etiAplicacion.Text = modToast.estilo.ObtenerTraduccion(a.ay.ejg())

            Me.etiNomEmpresa.Text = modToast.estilo.ObtenerTraduccion(a.ay.eiu())
            Me.etiNif.Text = modToast.estilo.ObtenerTraduccion(a.ay.eiy())
            Me.etiPoblacion.Text = modToast.estilo.ObtenerTraduccion(a.ay.eja())
            Me.etiPais.Text = modToast.estilo.ObtenerTraduccion(a.ay.ejn())
            Me.etiEmail.Text = modToast.estilo.ObtenerTraduccion(a.ay.ejd())
            Me.NumLicencia.Text = modToast.estilo.ObtenerTraduccion(a.ay.ejk())

            Me.btnActivar.Text = modToast.estilo.ObtenerTraduccion(a.ay.eji())

        Catch ex As Exception


        End Try
    End Sub

    Private Sub txtHovers_MouseEnter(sender As Object, e As EventArgs) Handles btnActivar.MouseEnter
        ' The property named by a.ay.ekk() is set to the a.ay.ekl() value minus the a.ay.ekm()
        ' value plus 5. MouseLeave does the same with minus 5, so the two changes cancel out.
        CallByName(sender, a.ay.ekk(), CallType.Let, CallByName(sender, a.ay.ekl(), CallType.Get) - CallByName(sender, a.ay.ekm(), CallType.Get) + 5)
        CallByName(sender, a.ay.ekn(), CallType.Let, CallByName(sender, a.ay.eko(), CallType.Get) - CallByName(sender, a.ay.ekp(), CallType.Get) + 5)
    End Sub

    Private Sub txtHovers_MouseLeave(sender As Object, e As EventArgs) Handles btnActivar.MouseLeave
        CallByName(sender, a.ay.ekk(), CallType.Let, CallByName(sender, a.ay.ekl(), CallType.Get) - CallByName(sender, a.ay.ekm(), CallType.Get) - 5)
        CallByName(sender, a.ay.ekn(), CallType.Let, CallByName(sender, a.ay.eko(), CallType.Get) - CallByName(sender, a.ay.ekp(), CallType.Get) - 5)
    End Sub
    Private Async Sub btnActivar_Click(sender As Object, e As EventArgs) Handles btnActivar.Click
        Try
            ' All five customer fields must be non-empty. The separate reference check below only
            ' runs after this passes.
            If (Not String.IsNullOrEmpty(Me.txtEmpresa.Text) And Not String.IsNullOrEmpty(Me.txtNif.Text) _
                And Not String.IsNullOrEmpty(Me.txtPoblacion.Text) And Not String.IsNullOrEmpty(Me.txtPais.Text) _
                And Not String.IsNullOrEmpty(Me.txtEmail.Text)) Then

                If String.IsNullOrEmpty(Me.cbxRef.Text) Then
                    Me.etiInfo.Text = modToast.estilo.ObtenerTraduccion(a.ay.eem())
                    Return
                End If

                ' A True result means this MAC address already has an activation, and the click
                ' stops there.
                Dim trySearchLastActivations As Boolean = Await Me.oiler.reusarLicencia(Me.m_macAddress)

                If (trySearchLastActivations) Then
                    'Mensaje de que instalacion ya está activada
                    Me.etiInfo.Text = modToast.estilo.ObtenerTraduccion(a.ay.eeo())
                    Return
                Else
                    'Manejar copia de licencia valida no generada por este equipo
                    If (Me.oiler.LData.licenseReference Is Nothing) Then

                    Else
                        If (String.IsNullOrEmpty(Me.txtNumLicencia.Text)) Then
                            Me.etiInfo.Text = modToast.estilo.ObtenerTraduccion(a.ay.een())
                            Return
                        End If

                        ' Replaces LData with the server's answer, which the quantity check and
                        ' the license call then use.
                        Me.oiler.LData = Await Me.oiler.getQuantityAvailableLicenses(Me.txtNumLicencia.Text, Me.oiler.LData.licenseReference)

                    End If

                    'Manejo quantity=0 -> nueva licencia
                    If (Me.oiler.LData.license_quantityavailable <= 0) Then
                        'NO se puede activa mas
                        Me.etiInfo.Text = modToast.estilo.ObtenerTraduccion(a.ay.edu())
                        Return
                    Else
                        'puede activar [hace falta o recuperar lic ant o leer lic cliente]                    
                    End If

                End If
                Me.code_activacion = Await Me.oiler.licenciaConsumirCrear(Me.txtNumLicencia.Text, Me.oiler.LData.licenseReference, Me.m_macAddress)

                ' The code is decrypted with this machine's MAC address. The result is either the
                ' a.ay.hea() value or a date in the a.ay.hec() format. For example, an expiry date
                ' ten days after today gives m_diasDateExp = 10.
                Dim lastValidate As String = Me.oiler.desencriptar(Me.code_activacion, Me.m_macAddress)
                If (lastValidate.Equals(a.ay.hea())) Then
                    Me.m_diasDateExp = -0
                    Me.etiDataExpired.Text = modToast.estilo.ObtenerTraduccion(a.ay.fbh())
                Else
                    Dim dateExp As Date = Date.ParseExact(lastValidate, a.ay.hec(), CultureInfo.InvariantCulture)
                    Me.m_diasDateExp = (dateExp - Date.Now.Date).Days

                    ' The Date is turned into text using the current culture's format.
                    Me.etiDataExpired.Text = dateExp
                End If

                ' The file is saved before GENERAR runs, so the entered details persist even if
                ' GENERAR returns False.
                Me.saveFileDatosCli(Me.sfileData)

                ' Matches the same reference values that were loaded into lista_ref. If nothing
                ' matches, m_folder keeps its previous value.
                Select Case Me.oiler.LData.licenseReference
                    Case a.ay.ekh()
                        Me.m_folder = a.ay.dbc()
                    Case a.ay.ekd()
                        Me.m_folder = a.ay.gll()
                    Case a.ay.eke()
                        Me.m_folder = a.ay.hhx()
                    Case a.ay.ekf()
                        Me.m_folder = a.ay.geo()
                    Case a.ay.ekg()
                        Me.m_folder = a.ay.hhy()
                End Select

                If (Me.oiler.GENERAR(Me.m_diasDateExp, Me.m_folder)) Then
                    Me.etiInfo.Text = modToast.estilo.ObtenerTraduccion(a.ay.eib()) & a.ay.dan() & modToast.estilo.ObtenerTraduccion(a.ay.fbe())
                Else
                    Me.etiInfo.Text = modToast.estilo.ObtenerTraduccion(a.ay.fbf())
                End If

            Else
                Me.etiInfo.Text = modToast.estilo.ObtenerTraduccion(a.ay.ffe())
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub cbxPais_SelectedIndexChanged(sender As Object, e As EventArgs) Handles btnDevolucion.Click

    End Sub


#Region "SWITCH_SCREEN" 'Cliente
    ''' <summary>
    ''' Reads nine lines in the order saveFileDatosCli writes them. If the file is short, ReadLine
    ''' returns Nothing, ToString throws, and the function returns False, leaving the fields already
    ''' set in place.
    ''' </summary>
    Public Function loadFileDatosCli(sfile As String) As Boolean
        Try
            Dim reader As StreamReader

            reader = New StreamReader(sfile)

            Me.m_licenseReference = reader.ReadLine().ToString()
            Me.cbxRef.Text = Me.m_licenseReference

            Me.txtNumLicencia.Text = reader.ReadLine().ToString()
            Me.txtEmpresa.Text = reader.ReadLine().ToString()
            Me.txtNif.Text = reader.ReadLine().ToString()
            Me.txtPoblacion.Text = reader.ReadLine().ToString()
            Me.txtPais.Text = reader.ReadLine().ToString()
            Me.txtEmail.Text = reader.ReadLine().ToString()

            Me.code_activacion = reader.ReadLine().ToString()

            Me.m_quantity = reader.ReadLine().ToString()

            reader.Close()

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Line order must stay in step with loadFileDatosCli. The first line is the product name,
    ''' which the loader shows as the reference text.
    ''' </summary>
    Public Function saveFileDatosCli(ByVal sfile As String) As Boolean
        Try
            Dim writer As StreamWriter
            writer = New StreamWriter(sfile)
            writer.WriteLine(Me.oiler.LData.licenseProductName)
            writer.WriteLine(Me.txtNumLicencia.Text)
            writer.WriteLine(Me.txtEmpresa.Text)
            writer.WriteLine(Me.txtNif.Text)
            writer.WriteLine(Me.txtPoblacion.Text)
            writer.WriteLine(Me.txtPais.Text)
            writer.WriteLine(Me.txtEmail.Text)
            writer.WriteLine(Me.code_activacion)
            writer.WriteLine(Me.oiler.LData.licenseReference)
            writer.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Attached to btnRefresExpiredDate.Click and asks oiler for the expiry date of this MAC
    ''' address.
    ''' </summary>
    Private Sub btnDevolucion_Click(sender As Object, e As EventArgs) Handles btnRefresExpiredDate.Click
        Me.oiler.getMyFechaExpiracion(Me.m_macAddress)
    End Sub

    Private Sub btnSalir_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnTfn_Click(sender As Object, e As EventArgs) Handles btnTfn.Click
        Try
            ' Cancelling the InputBox yields an empty string, so Substring(3) throws and the catch
            ' ends the handler silently.
            Dim resp As String = InputBox(modToast.estilo.ObtenerTraduccion(a.ay.ekq()), a.ay.das(), a.ay.das())

            ' The first three characters of the reply are dropped before DESMONTAR converts the
            ' rest to a number.
            Dim m_input_license_key As Double = Me.oiler.DESMONTAR(resp.Substring(3))

            Dim sModalFecha As String = Format(Date.Now(), a.ay.dbr())

            ' Val reads only the leading numeric part of today's date formatted with a.ay.dbr(),
            ' and that number must equal the decoded key.
            Dim m_sentinela_local As Double = Val(sModalFecha)
            If m_input_license_key = m_sentinela_local Then
                ' The licence generator is not part of this program.
            Else
                MessageBox.Show(modToast.estilo.ObtenerTraduccion(a.ay.ekr()), modToast.estilo.ObtenerTraduccion(a.ay.eks()), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception

        End Try
    End Sub
End Class
