Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The weighbridge main window: the menu on the left, the tab buttons above, the weighing,
    ''' access-control and chat panels in the middle and the status line below.
    ''' </summary>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tlp_principal = New TableLayoutPanel()
        Me.epMenu = New garreniaPanel()
        Me.tlpMenu = New TableLayoutPanel()
        Me.tlp_abajo = New TableLayoutPanel()
        Me.linfopaso = New garreniaPanel()
        Me.linfohora = New Label()
        Me.linfouser = New Label()
        Me.linfopasos = New Label()
        Me.linfoinfo = New Label()
        Me.pContenido = New Panel()
        Me.pPesada = New Panel()
        Me.TableLayoutPanel2 = New TableLayoutPanel()
        Me.flpBasculas = New FlowLayoutPanel()
        Me.flp1p = New FlowLayoutPanel()
        Me.pAcceso = New Panel()
        Me.cat = New FlowLayoutPanel()
        Me.pChat = New Panel()
        Me.lbChat = New ListBox()
        Me.etchattosend = New garreniaTextBox()
        Me.tmrReloj = New Timer(Me.components)
        Me.eptabpesada = New garreniaBoton() With {.Name = "eptabpesada"}
        Me.eptabacceso = New garreniaBoton() With {.Name = "eptabacceso"}
        Me.eptabchat = New garreniaBoton() With {.Name = "eptabchat"}
        Me.ebCero = New garreniaBoton() With {.Name = "ebCero"}
        Me.ebfichas = New garreniaBoton() With {.Name = "ebfichas"}
        Me.ebtickets = New garreniaBoton() With {.Name = "ebtickets"}
        Me.ebhistorico = New garreniaBoton() With {.Name = "ebhistorico"}
        Me.ebpesadamanual = New garreniaBoton() With {.Name = "ebpesadamanual"}
        Me.ebutilReset = New garreniaBoton() With {.Name = "ebutilReset"}
        Me.ebutilBloquear = New garreniaBoton() With {.Name = "ebutilBloquear"}
        Me.ebutilDesbloquear = New garreniaBoton() With {.Name = "ebutilDesbloquear"}
        Me.ebutilBdImportar = New garreniaBoton() With {.Name = "ebutilBdImportar"}
        Me.ebutilBdMigrar = New garreniaBoton() With {.Name = "ebutilBdMigrar"}
        Me.ebutilTestTarjeta = New garreniaBoton() With {.Name = "ebutilTestTarjeta"}
        Me.ebconfajustes = New garreniaBoton() With {.Name = "ebconfajustes"}
        Me.ebconfficheros = New garreniaBoton() With {.Name = "ebconfficheros"}
        Me.ebconfnodos = New garreniaBoton() With {.Name = "ebconfnodos"}
        Me.ebutilTarjetero = New garreniaBoton() With {.Name = "ebutilTarjetero"}
        Me.ebhelptest = New garreniaBoton() With {.Name = "ebhelptest"}
        Me.ebhelpModoDemo = New garreniaBoton() With {.Name = "ebhelpModoDemo"}
        Me.ebhelplicencia = New garreniaBoton() With {.Name = "ebhelplicencia"}
        Me.ebhelptipolice = New garreniaBoton() With {.Name = "ebhelptipolice"}
        Me.ebhelpacerca = New garreniaBoton() With {.Name = "ebhelpacerca"}
        Me.ebhelpsalir = New garreniaBoton() With {.Name = "ebhelpsalir"}
        '
        'tlp_principal: the menu beside the tabs, the content and the status line
        '
        Me.tlp_principal.Dock = DockStyle.Fill
        Me.tlp_principal.ColumnCount = 2
        Me.tlp_principal.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 160.0!))
        Me.tlp_principal.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0!))
        Me.tlp_principal.RowCount = 3
        Me.tlp_principal.RowStyles.Add(New RowStyle(SizeType.Absolute, 60.0!))
        Me.tlp_principal.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0!))
        Me.tlp_principal.RowStyles.Add(New RowStyle(SizeType.Absolute, 32.0!))
        Me.tlp_principal.Controls.Add(Me.epMenu, 0, 0)
        Me.tlp_principal.SetRowSpan(Me.epMenu, 3)
        Me.tlp_principal.Controls.Add(Me.tlp_abajo, 1, 0)
        Me.tlp_principal.Controls.Add(Me.pContenido, 1, 1)
        Me.tlp_principal.Controls.Add(Me.linfopaso, 1, 2)
        '
        'epMenu, tlpMenu: one button a row
        '
        Me.epMenu.Dock = DockStyle.Fill
        Me.epMenu.Controls.Add(Me.tlpMenu)
        Me.tlpMenu.Dock = DockStyle.Fill
        Me.tlpMenu.AutoScroll = True
        Me.tlpMenu.ColumnCount = 1
        Me.tlpMenu.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0!))
        For Each b As garreniaBoton In {Me.ebCero, Me.ebfichas, Me.ebtickets, Me.ebhistorico, Me.ebpesadamanual, Me.ebutilReset, Me.ebutilBloquear, Me.ebutilDesbloquear, Me.ebutilBdImportar, Me.ebutilBdMigrar, Me.ebutilTestTarjeta, Me.ebutilTarjetero, Me.ebconfajustes, Me.ebconfficheros, Me.ebconfnodos, Me.ebhelptest, Me.ebhelpModoDemo, Me.ebhelplicencia, Me.ebhelptipolice, Me.ebhelpacerca, Me.ebhelpsalir}
            b.Dock = DockStyle.Fill
            b.Text = b.Name
            Me.tlpMenu.RowStyles.Add(New RowStyle(SizeType.Absolute, 52.0!))
            Me.tlpMenu.Controls.Add(b)
        Next
        '
        'tlp_abajo: the tab buttons
        '
        Me.tlp_abajo.Dock = DockStyle.Fill
        Me.tlp_abajo.ColumnCount = 3
        Me.tlp_abajo.RowCount = 1
        For Each b As garreniaBoton In {Me.eptabpesada, Me.eptabacceso, Me.eptabchat}
            b.Dock = DockStyle.Fill
            b.Text = b.Name
            Me.tlp_abajo.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 33.3!))
            Me.tlp_abajo.Controls.Add(b)
        Next
        '
        'linfopaso: time, user, step, info
        '
        Me.linfopaso.Dock = DockStyle.Fill
        For Each l As Label In {Me.linfoinfo, Me.linfopasos, Me.linfouser, Me.linfohora}
            l.Dock = DockStyle.Left
            l.AutoSize = True
            l.TextAlign = ContentAlignment.MiddleLeft
            Me.linfopaso.Controls.Add(l)
        Next
        Me.linfoinfo.Dock = DockStyle.Fill
        '
        'pContenido: the weighing, access-control and chat panels, one shown at a time
        '
        Me.pContenido.Dock = DockStyle.Fill
        Me.pContenido.Controls.Add(Me.pPesada)
        Me.pContenido.Controls.Add(Me.pAcceso)
        Me.pContenido.Controls.Add(Me.pChat)
        Me.pPesada.Dock = DockStyle.Fill
        Me.pPesada.Controls.Add(Me.TableLayoutPanel2)
        Me.TableLayoutPanel2.Dock = DockStyle.Fill
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Percent, 60.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Percent, 40.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.flpBasculas, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.flp1p, 0, 1)
        Me.flpBasculas.Dock = DockStyle.Fill
        Me.flpBasculas.AutoScroll = True
        Me.flp1p.Dock = DockStyle.Fill
        Me.flp1p.AutoScroll = True
        Me.pAcceso.Dock = DockStyle.Fill
        Me.pAcceso.Visible = False
        Me.pAcceso.Controls.Add(Me.cat)
        Me.cat.Dock = DockStyle.Fill
        Me.cat.AutoScroll = True
        Me.pChat.Dock = DockStyle.Fill
        Me.pChat.Visible = False
        Me.pChat.Controls.Add(Me.lbChat)
        Me.pChat.Controls.Add(Me.etchattosend)
        Me.lbChat.Dock = DockStyle.Fill
        Me.etchattosend.Name = "etchattosend"
        Me.etchattosend.Dock = DockStyle.Bottom
        Me.etchattosend.Height = 40
        '
        'tmrReloj
        '
        Me.tmrReloj.Interval = 1000
        '
        'frmMain
        '
        Me.ClientSize = New Size(1024, 700)
        Me.Controls.Add(Me.tlp_principal)
        Me.Name = "frmMain"
        Me.Text = "frmMain"
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Friend WithEvents pContenido As Panel
    Friend WithEvents pPesada As Panel
    Friend WithEvents pAcceso As Panel
    Friend WithEvents pChat As Panel
    Friend WithEvents flpBasculas As FlowLayoutPanel
    Friend WithEvents flp1p As FlowLayoutPanel
    Friend WithEvents cat As FlowLayoutPanel
    Friend WithEvents lbChat As ListBox
    Friend WithEvents tmrReloj As Timer
    Friend WithEvents ebfichas As garreniaBoton

    Friend WithEvents ebutilReset As garreniaBoton
    Friend WithEvents ebtickets As garreniaBoton
    Friend WithEvents ebhistorico As garreniaBoton
    Friend WithEvents ebpesadamanual As garreniaBoton
    Friend WithEvents ebhelpModoDemo As garreniaBoton
    Friend WithEvents ebutilBdMigrar As garreniaBoton
    Friend WithEvents ebutilDesbloquear As garreniaBoton
    Friend WithEvents ebutilBdImportar As garreniaBoton
    Friend WithEvents ebutilBloquear As garreniaBoton
    Friend WithEvents ebutilBdBackup As garreniaBoton
    Friend WithEvents ebutilTestTarjeta As garreniaBoton
    Friend WithEvents ebconfajustes As garreniaBoton
    Friend WithEvents ebconfficheros As garreniaBoton
    Friend WithEvents ebconfnodos As garreniaBoton
    Friend WithEvents ebutilTarjetero As garreniaBoton
    Friend WithEvents tlpMenu As TableLayoutPanel
    Friend WithEvents ebCero As garreniaBoton
    Friend WithEvents ebhelptest As garreniaBoton
    Friend WithEvents ebhelpsalir As garreniaBoton
    Friend WithEvents ebhelpacerca As garreniaBoton
    Friend WithEvents ebhelptipolice As garreniaBoton
    Friend WithEvents ebhelplicencia As garreniaBoton
    Friend WithEvents epMenu As garreniaPanel
    Friend WithEvents tlp_principal As TableLayoutPanel
    Friend WithEvents linfopaso As garreniaPanel
    Friend WithEvents linfohora As Label
    Friend WithEvents linfouser As Label
    Friend WithEvents linfopasos As Label
    Friend WithEvents linfoinfo As Label
    Friend WithEvents tlp_abajo As TableLayoutPanel
    Friend WithEvents eptabacceso As garreniaBoton
    Friend WithEvents eptabpesada As garreniaBoton
    Friend WithEvents eptabchat As garreniaBoton
    Friend WithEvents eptabhardlock As garreniaBoton
    Friend WithEvents etchattosend As garreniaTextBox
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
End Class
