''' <summary>
''' The weighing data selection: the plainest layout of the controls frmPickerDatos.Fields.vb uses, the
''' eleven field slots (caption and chosen value) on the left, the grid of the chosen field's table
''' with its search on the right, the accept and cancel buttons below. Its handlers have no Handles
''' clauses: they are wired here.
''' </summary>
Partial Public Class frmPickerDatos
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label7 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents Label57 As Label
    Friend WithEvents cbxUserRecupera As ComboBox
    Friend WithEvents btnProdDefault As garreniaBoton
    Friend WithEvents btnEdicionProd As garreniaBoton
    Friend WithEvents btnCancelar As garreniaBoton
    Friend WithEvents btnBuscaUser As Label
    Friend WithEvents dgDatosEsp As DataGridView
    Friend WithEvents cbxCamposABuscar As ComboBox
    Friend WithEvents txtFilter As TextBox
    Friend WithEvents cbxRelaciones As ComboBox
    Friend WithEvents chbBlockMatri As CheckBox
    Friend WithEvents dtpCaducidadIni As DateTimePicker
    Friend WithEvents dtpCaducidadFin As DateTimePicker
    Friend WithEvents txtBID_PROCE As TextBox
    Friend WithEvents txtIDDEFIN As TextBox
    Friend WithEvents txtIDINICI As TextBox
    Friend WithEvents lblCab1, lblCab2, lblCab3, lblCab4, lblCab5, lblCab6, lblCab7, lblCab8, lblCab9, lblCab10, lblCab11 As Label
    Friend WithEvents lblValCab1, lblValCab2, lblValCab3, lblValCab4, lblValCab5, lblValCab6, lblValCab7, lblValCab8, lblValCab9, lblValCab10, lblValCab11 As Label

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New ToolTip(Me.components)
        Me.Label7 = New Label() With {.Name = "Label7"}
        Me.Label10 = New Label() With {.Name = "Label10"}
        Me.Label30 = New Label() With {.Name = "Label30"}
        Me.Label55 = New Label() With {.Name = "Label55", .Visible = False}
        Me.Label57 = New Label() With {.Name = "Label57", .Visible = False}
        Me.cbxUserRecupera = New ComboBox() With {.Name = "cbxUserRecupera"}
        Me.btnProdDefault = New garreniaBoton() With {.Name = "btnProdDefault"}
        Me.btnEdicionProd = New garreniaBoton() With {.Name = "btnEdicionProd"}
        Me.btnCancelar = New garreniaBoton() With {.Name = "btnCancelar"}
        Me.btnBuscaUser = New Label() With {.Name = "btnBuscaUser"}
        Me.dgDatosEsp = New DataGridView() With {.Name = "dgDatosEsp", .Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
        Me.cbxCamposABuscar = New ComboBox() With {.Name = "cbxCamposABuscar", .DropDownStyle = ComboBoxStyle.DropDownList}
        Me.txtFilter = New TextBox() With {.Name = "txtFilter"}
        Me.cbxRelaciones = New ComboBox() With {.Name = "cbxRelaciones"}
        Me.chbBlockMatri = New CheckBox() With {.Name = "chbBlockMatri"}
        Me.dtpCaducidadIni = New DateTimePicker() With {.Name = "dtpCaducidadIni"}
        Me.dtpCaducidadFin = New DateTimePicker() With {.Name = "dtpCaducidadFin"}
        Me.txtBID_PROCE = New TextBox() With {.Name = "txtBID_PROCE"}
        Me.txtIDDEFIN = New TextBox() With {.Name = "txtIDDEFIN"}
        Me.txtIDINICI = New TextBox() With {.Name = "txtIDINICI"}
        Dim cab As Label() = {New Label, New Label, New Label, New Label, New Label, New Label, New Label, New Label, New Label, New Label, New Label}
        Dim val As Label() = {New Label, New Label, New Label, New Label, New Label, New Label, New Label, New Label, New Label, New Label, New Label}
        Me.lblCab1 = cab(0) : Me.lblCab2 = cab(1) : Me.lblCab3 = cab(2) : Me.lblCab4 = cab(3) : Me.lblCab5 = cab(4) : Me.lblCab6 = cab(5)
        Me.lblCab7 = cab(6) : Me.lblCab8 = cab(7) : Me.lblCab9 = cab(8) : Me.lblCab10 = cab(9) : Me.lblCab11 = cab(10)
        Me.lblValCab1 = val(0) : Me.lblValCab2 = val(1) : Me.lblValCab3 = val(2) : Me.lblValCab4 = val(3) : Me.lblValCab5 = val(4) : Me.lblValCab6 = val(5)
        Me.lblValCab7 = val(6) : Me.lblValCab8 = val(7) : Me.lblValCab9 = val(8) : Me.lblValCab10 = val(9) : Me.lblValCab11 = val(10)

        ' The slots: a caption above its value, hidden until a field is put in them.
        Dim campos As New TableLayoutPanel() With {.Dock = DockStyle.Left, .Width = 320, .ColumnCount = 1, .RowCount = 22}
        For i = 0 To 10
            cab(i).Name = "lblCab" & (i + 1) : cab(i).Visible = False : cab(i).AutoSize = True
            val(i).Name = "lblValCab" & (i + 1) : val(i).Visible = False : val(i).AutoSize = True
            campos.Controls.Add(cab(i), 0, 2 * i)
            campos.Controls.Add(val(i), 0, 2 * i + 1)
        Next
        Dim busqueda As New Panel() With {.Dock = DockStyle.Top, .Height = 70}
        colocar(busqueda, {Me.btnBuscaUser, Me.cbxCamposABuscar, Me.txtFilter, Me.cbxRelaciones})
        Dim datos As New Panel() With {.Dock = DockStyle.Fill}
        datos.Controls.Add(Me.dgDatosEsp)
        datos.Controls.Add(busqueda)
        Dim abajo As New Panel() With {.Dock = DockStyle.Bottom, .Height = 110}
        colocar(abajo, {Me.Label7, Me.cbxUserRecupera, Me.chbBlockMatri, Me.Label10, Me.dtpCaducidadIni, Me.Label55, Me.Label30, Me.dtpCaducidadFin, Me.Label57, Me.txtBID_PROCE, Me.txtIDINICI, Me.txtIDDEFIN, Me.btnCancelar, Me.btnEdicionProd, Me.btnProdDefault})
        Me.Controls.Add(datos)
        Me.Controls.Add(campos)
        Me.Controls.Add(abajo)
        Me.Name = "frmPickerDatos"
        Me.ClientSize = New Size(1024, 700)
        Me.StartPosition = FormStartPosition.CenterScreen

        AddHandler Me.btnEdicionProd.Click, AddressOf btnEdicionProd_Click
        AddHandler Me.btnProdDefault.Click, AddressOf btnEdicionProd_Click
        AddHandler Me.btnCancelar.Click, AddressOf btnCancelar_Click
        AddHandler Me.cbxRelaciones.Click, AddressOf cbx_MouseClick
        AddHandler Me.dgDatosEsp.CellClick, AddressOf cmUpdateSelectedValue
        AddHandler Me.txtFilter.TextChanged, AddressOf txtFilter_TextChanged1
        AddHandler Me.cbxCamposABuscar.SelectedIndexChanged, AddressOf txtFilter_TextChanged1
    End Sub

    ''' <summary>
    ''' A clicked value label: its field becomes the one chosen in the grid.
    ''' </summary>
    Private Sub showInfoSeccion()
        tablaGrid = cSeccion
        cmLoadSetLabels()
    End Sub
End Class
