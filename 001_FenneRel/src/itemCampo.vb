Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
''' <summary>
''' Control para mostrar un key|value
''' </summary>
Public Class itemCampo
    Inherits Label

    Private _tableIndex As Integer = 0
    Private _id As String = a.ay.dki
    Private _value As String = a.ay.das
    ''' <summary>
    ''' Sixteen strings, chosen by TableIndex and drawn in IconFont at the left edge, so valid
    ''' indexes are 0 to 15.
    ''' </summary>
    Private _tables As String() = {a.ay.ebe, a.ay.ebf, a.ay.ebg, a.ay.ebh, a.ay.ebi, a.ay.ebj, a.ay.ebk, a.ay.ebl, a.ay.ebm, a.ay.ebn, a.ay.ebo, a.ay.ebp, a.ay.ebq, a.ay.ebr, a.ay.ebs, a.ay.ebt}

    ''' <summary>
    ''' Not range-checked: an index outside 0 to 15 makes OnPaint throw before it draws anything,
    ''' and its Catch hides the error.
    ''' </summary>
    Public Property TableIndex As Integer
        Get
            Return _tableIndex
        End Get
        Set(value As Integer)
            _tableIndex = value
        End Set
    End Property

    Public Property Id As String
        Get
            Return _id
        End Get
        Set(value As String)
            _id = value
        End Set
    End Property

    Public Property Value As String
        Get
            Return _value
        End Get
        Set(value As String)
            _value = value
        End Set
    End Property

    Private _iconFont As Font
    ''' <summary>
    ''' Must be set before painting, since DrawString throws on a null font and OnPaint then draws
    ''' nothing.
    ''' </summary>
    Public Property IconFont As Font
        Get
            Return _iconFont
        End Get
        Set(value As Font)
            _iconFont = value
        End Set
    End Property

    Public Sub New()
        Try
            ' Turned off so the label keeps the Height that OnPaint sets, rather than sizing
            ' itself to Text.
            AutoSize = False
        Catch ex As Exception
        End Try
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)

        Try
            Dim g As Graphics = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            g.TextRenderingHint = TextRenderingHint.ClearTypeGridFit
            g.CompositingQuality = CompositingQuality.HighQuality

            Dim xAlign As Integer
            Dim measureIdHeight As Integer
            Using textBrush As New SolidBrush(ForeColor)
                g.DrawString(_tables(_tableIndex), _iconFont, textBrush, 0, 0)

                ' The width of the table string decides where Id and Value start, 3 pixels to its
                ' right.
                xAlign = CInt(g.MeasureString(_tables(_tableIndex), _iconFont).Width)

                g.DrawString(_id, Font, textBrush, xAlign + 3, 0)
                'Aquí obtenemos la altura del ID medido
                measureIdHeight = CInt(g.MeasureString(_id, Font).Height)
                g.DrawString(_value, Font, textBrush, xAlign + 3, measureIdHeight + 3)
            End Using

            'Resize
            Dim measureIconHeight As Integer = CInt(g.MeasureString(_tables(_tableIndex), _iconFont).Height)

            ' One Id line doubled plus 6 covers Id, Value (same Font) and both 3-pixel gaps, e.g.
            ' a 15-pixel line gives 36.
            measureIdHeight *= 2
            measureIdHeight += 6

            ' The control takes the taller of the text block and the table string, e.g. 36 against
            ' 40 gives Height 40.
            If measureIdHeight > measureIconHeight Then
                Height = measureIdHeight
            Else
                Height = measureIconHeight
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
