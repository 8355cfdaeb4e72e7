' Shows a borderless window holding an icon string and a message, then hides it after Tiempo
' milliseconds. mostrar stores the text, shows the window and restarts the timer. OnPaint sizes
' the window to its contents and centres it, and the timer's tick hides it again.
Imports System.Drawing.Drawing2D
Imports FenneRel.a

Public Class garreniaToast

    Dim _iconText As String = ay.das
    Private _iconFont As Font
    Private _tiempoAparicion As Integer = 1000
    Property FontIcon As Font
        Get
            Return _iconFont
        End Get
        Set(value As Font)
            _iconFont = value
        End Set
    End Property
    Property Tiempo As Integer
        Get
            Return _tiempoAparicion
        End Get
        Set(value As Integer)
            _tiempoAparicion = value
        End Set
    End Property
    WithEvents tempo As New Windows.Forms.Timer
    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.None
        Me.StartPosition = FormStartPosition.Manual
        Me.Location = New Point(0, 0)
        Me.Width = 800
        Me.Height = 600
    End Sub

    ''' <summary>
    ''' The timer is stopped before Interval is set, so a second call while the window is visible
    ''' restarts the full countdown. The default icon is a single space.
    ''' </summary>
    Public Sub mostrar(smensaje As String, Optional sicono As String = " ")
        Me.Text = smensaje
        Me._iconText = sicono
        Me.Show()
        Me.Invalidate()
        tempo.Stop()
        tempo.Interval = _tiempoAparicion
        tempo.Enabled = True
        tempo.Start()
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)

        Dim _graficos As Graphics = e.Graphics
        Dim _sizeICO As SizeF = _graficos.MeasureString(_iconText, _iconFont)
        Dim _size As SizeF = _graficos.MeasureString(Text, Me.Font)
        Dim _brushfont As New SolidBrush(Me.ForeColor)
        ' Example: an icon 20 px wide and text 100 px wide give a width of 12 + 20 + 100 = 132.
        ' Because the size can change, the window re-centres on every paint.
        Width = 12 + _sizeICO.Width + _size.Width
        Height = 6 + Math.Max(_sizeICO.Height, _size.Height)
        Me.CenterToScreen()

        _graficos.DrawString(_iconText, _iconFont, _brushfont, 3, 3)
        ' Centres the text vertically; with Height 40 and a text height of 20, the text is drawn
        ' at Y 10.
        Dim ajp As Integer = (Height - _size.Height) / 2
        _graficos.DrawString(Text, Font, _brushfont, 3 + _sizeICO.Width + 3, ajp)
        _brushfont.Dispose()
    End Sub

    Private Sub tempo_Tick(sender As Object, e As EventArgs) Handles tempo.Tick
        tempo.Enabled = False
        tempo.Stop()
        Hide()
    End Sub
End Class
