''' <summary>
''' Shows a small notice with an icon, a title and a message, then fades it out and closes it.
''' Titulo, Mensaje and IconText must be set before the form loads, because Load copies them into
''' the labels and reads the colours from the shared style. Load sizes the form from its labels and
''' places it in the bottom-right corner of the primary screen. Timer1 then lowers the opacity on
''' each tick until the form closes.
''' </summary>
Public Class frmToast
  Sub New()
    InitializeComponent()
  End Sub


  Private _Titulo As String = a.ay.das
  Public Property Titulo() As String
    Get
      Return _Titulo
    End Get
    Set(ByVal value As String)
      _Titulo = value
    End Set
  End Property

  Private _Mensaje As String = a.ay.das
  Public Property Mensaje() As String
    Get
      Return _Mensaje
    End Get
    Set(ByVal value As String)
      _Mensaje = value
    End Set
  End Property

  Private _IconText As String = a.ay.fku
  Public Property IconText() As String
    Get
      Return _IconText
    End Get
    Set(ByVal value As String)
      _IconText = value
    End Set
  End Property

  Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
    ' Starting from the opacity of 1 set in Load, about 50 ticks bring it to zero.
    Me.Opacity -= 0.02
    If Me.Opacity <= 0 Then
      Me.Close()
      MyBase.Dispose()
    End If
  End Sub

  Private Sub frmToast_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Me.Opacity = 1

    Me.BackColor = b.modToast.estilo.ColorSelecionado
    licon.ForeColor = b.modToast.estilo.ColorTextoResaltado
    ltitulo.ForeColor = b.modToast.estilo.ColorTextoResaltado
    lmensaje.ForeColor = b.modToast.estilo.ColorTextoResaltado
    licon.Font = b.modToast.estilo.getFontIcon(a.ay.dxt)

    licon.Text = _IconText
    ltitulo.Text = _Titulo
    lmensaje.Text = _Mensaje

    ' The height is the two text rows plus a 50-pixel margin, so a 20-pixel message and a 16-pixel
    ' title give 86.
    Me.Height = lmensaje.Height + ltitulo.Height + 50
    Me.Width = licon.Width + lmensaje.Width + 50

    ' Bounds covers the whole screen, so the right and bottom edges line up with the screen's own
    ' corner.
    Me.Location = New System.Drawing.Point(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width - Me.Width, System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height - Me.Height)

  End Sub

End Class
