' Draws one scale entry as a Label: two icon strings at the top left, then the name, with the
' weight under it in FontPeso. Everything is drawn in one colour that shows whether this item is
' the selected one. The owner calls setCurrentSelected with the selected index and then Repintar,
' because setCurrentSelected only changes _currentColor. OnPaint recomputes the size: the height
' from one line of Font plus one line of FontPeso, and the width copied from the parent.
Imports System.Drawing.Drawing2D
Imports FenneRel.a

Public Class itemBascula
    Inherits Label

    Private _nombre As String = ay.eba
    Private _peso As String = ay.ebb
    Private _iconcom As String = ay.das
    Private _iconscale As String = ay.das
    ''' <summary>
    ''' Stays -1 until Indice is set; with that default, setCurrentSelected matches only when -1 is
    ''' passed.
    ''' </summary>
    Private _index As Integer = -1
    Private _iconfont As Font
    Private _fontpeso As Font
    ''' <summary>
    ''' Both colours are captured from ForeColor when the fields initialise. A ForeColor set later
    ''' therefore reaches _currentColor only through setCurrentSelected, and never changes
    ''' SelectedColor.
    ''' </summary>
    Private _SelectedColor As Color = ForeColor
    Private _iamselected As Boolean = False
    Private _currentColor As Color = ForeColor
    Property Nombre As String
        Get
            Return _nombre
        End Get
        Set(value As String)
            _nombre = value
        End Set
    End Property
    ''' <summary>
    ''' Unlike the other properties, setting Peso repaints immediately.
    ''' </summary>
    Property Peso As String
        Get
            Return _peso
        End Get
        Set(value As String)
            _peso = value
            Invalidate()
        End Set
    End Property
    Property IconCom As String
        Get
            Return _iconcom
        End Get
        Set(value As String)
            _iconcom = value
        End Set
    End Property
    Property IconScale As String
        Get
            Return _iconscale
        End Get
        Set(value As String)
            _iconscale = value
        End Set
    End Property
    Property Indice As Integer
        Get
            Return _index
        End Get
        Set(value As Integer)
            _index = value
        End Set
    End Property
    Property FontIcon As Font
        Get
            Return _iconfont
        End Get
        Set(value As Font)
            _iconfont = value
        End Set
    End Property
    Public Property SelectedColor As Color
        Get
            Return _SelectedColor
        End Get
        Set(value As Color)
            _SelectedColor = value
        End Set
    End Property
    Property FontPeso As Font
        Get
            Return _fontpeso
        End Get
        Set(value As Font)
            _fontpeso = value
        End Set
    End Property

    Property Iamselected As Boolean
        Get
            Return _iamselected
        End Get
        Set(value As Boolean)
            _iamselected = value
        End Set
    End Property
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Try
            Dim _graficos As Graphics = e.Graphics
            _graficos.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            _graficos.TextRenderingHint = Drawing.Text.TextRenderingHint.ClearTypeGridFit
            _graficos.CompositingQuality = Drawing.Drawing2D.CompositingQuality.HighQuality

            Using _brocha As New SolidBrush(_currentColor)
            _graficos.DrawString(_iconcom, _iconfont, _brocha, 0, 0)
            Dim _labelwithd As Integer = _graficos.MeasureString(_iconcom, _iconfont).Width
            _graficos.DrawString(_iconscale, _iconfont, _brocha, _labelwithd + 3, 0)
            ' The name column starts 20 px past the combined width of both icons; for example,
            ' icons measuring 40 px together put the name and weight at X 60.
            _labelwithd = _graficos.MeasureString(_iconcom & _iconscale, _iconfont).Width + 20


            _graficos.DrawString(_nombre, Font, _brocha, _labelwithd, 0)
            ' The weight is drawn one Font line below the name, at the same X.
            _graficos.DrawString(_peso, _fontpeso, _brocha, _labelwithd, _graficos.MeasureString(ay.ebc, Font).Height)
            End Using
            Me.Height = _graficos.MeasureString(ay.ebc, Font).Height + _graficos.MeasureString(ay.ebd, FontPeso).Height
            ' Without a Parent this line throws, and the empty Catch skips the width update after
            ' the drawing and the height change are done.
            Me.Width = Parent.Width
        Catch ex As Exception

        End Try
    End Sub
    Public Sub Repintar()
        Try
            Invalidate()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Only changes the drawing colour; call Repintar afterwards to show it.
    ''' </summary>
    Public Sub setCurrentSelected(scurrentindex As Integer)
        If scurrentindex = _index Then
            _currentColor = _SelectedColor
        Else : _currentColor = ForeColor
        End If
    End Sub
End Class
