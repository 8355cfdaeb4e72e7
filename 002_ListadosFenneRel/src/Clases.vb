' Defines a plain data record and three owner-drawn Windows Forms controls. The controls are a
' flat button that paints a text icon with a shadow and a side caption, a panel-based picker that
' opens a borderless pop-up list, and a panel clipped to a rounded rectangle with an optional
' title. Each control takes its colours and fonts from settable fields and paints them in its
' paint override. Many setters call Invalidate so changes show at once. The picker keeps its
' selection in fields that are set either by the SelectedIndex setter or by clicking a pop-up
' label, and both routes raise OnSelectedindexChanged.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

''' <summary>
''' Property bag with no behaviour of its own. Every member is an auto-property, so numbers start at
''' zero, dates at Date.MinValue and strings at Nothing until a caller fills them.
''' </summary>
Public Class classTabla2p
    Public Property id As Int32
    Public Property matricula As String
    Public Property fecha1 As Date
    Public Property fecha2 As Date
    Public Property tiempo As String
    Public Property codprod As String
    Public Property producto As String
    Public Property codcli As String
    Public Property cliente As String
    Public Property nifcliente As String
    Public Property tipocli As Integer
    Public Property codtrans As String
    Public Property transportista As String
    Public Property codcond As String
    Public Property conductor As String
    Public Property nota1 As String
    Public Property nota2 As String
    Public Property codorigen As String
    Public Property desorigen As String
    Public Property matremolque As String
    Public Property desremolque As String

    Public Property txtlibre1 As String
    Public Property txtlibre2 As String

    Public Property tipoPesada As String
    Public Property bruto As Double
    Public Property tara As Double
    Public Property neto As Double
    Public Property bascula1P As String
    Public Property bascula2P As String
    Public Property empresa As String
    Public Property usuario As String
    Public Property pesomanual1p As Boolean
    Public Property pesomanual2p As Boolean

    Public Property precio As Double
    Public Property iva As Double
    Public Property base As Double
    Public Property impuestos As Double
    Public Property importe As Double
    Public Property ntiquet As Int32

    Public Property coddestino As Int32
    Public Property descdestino As String

    Public Property memHom1P As Int32
    Public Property memHom2P As Int32
End Class

Public Class clTextos

End Class



''' <summary>
''' Flat button whose look is mostly painted in OnPaint. The base paints Text first, then the icon
''' string is drawn on top at a spot chosen from TextAlign, with a shadow copy offset by the shadow
''' position fields.
''' </summary>
Public Class garreniaBoton
    Inherits System.Windows.Forms.Button
#Region "Propiedades"

    ' Variables
    Private _colorShadow As Color = SystemColors.ButtonShadow
    ''' <summary>
    ''' Offset in pixels of the icon's shadow copy from the icon itself; with the defaults of 2 and
    ''' 2 the shadow sits two pixels right of and below the icon.
    ''' </summary>
    Private _positionOfShadowX As Integer = 2
    Private _positionOfShadowY As Integer = 2
    ''' <summary>
    ''' Resting text colour, restored on mouse leave and on a parent back colour change, while
    ''' ColorResalte is shown during hover.
    ''' </summary>
    Private _colorGeneral As Color = SystemColors.ControlText
    Private _colorResalte As Color = SystemColors.ActiveBorder

    Private _iconText As String = String.Empty
    Private _iconDown As String = String.Empty
    Private _iconForeText As String = String.Empty ' Texto Exra en el lateral
    ''' <summary>
    ''' Both icon fonts capture the base font at construction, so a later change to Font does not
    ''' reach them unless these properties are set too.
    ''' </summary>
    Private _iconForeFont As Font = MyBase.Font ' Tipo de letra Extra en el lateral
    ''' <summary>
    ''' A coordinate of 0 here means unset: OnPaint replaces it with the matching icon coordinate
    ''' and stores that value back into this field.
    ''' </summary>
    Private _iconForePosition As Point = New Point(0, 0) ' posicion del letral
    Private _colorForeIcon As Color = SystemColors.ControlDark ' Color del texto extra
    Private _iconFont As Font = MyBase.Font ' Tipo de letra del texto


    ' Propiedades
    Property ColorGeneral() As Color
        Get
            Return _colorGeneral
        End Get
        Set(ByVal value As Color)
            ' Also pushes the colour into ForeColor, because the painted icon is drawn with
            ' ForeColor.
            _colorGeneral = value
            ForeColor = _colorGeneral
            Invalidate()
        End Set
    End Property
    Property ColorShadow() As Color
        Get
            Return _colorShadow
        End Get
        Set(ByVal value As Color)
            _colorShadow = value
            Invalidate()
        End Set
    End Property
    Property IconText() As String
        Get
            Return _iconText
        End Get
        Set(ByVal value As String)
            ' No Invalidate here, so a new icon text appears only on the next repaint triggered
            ' elsewhere.
            _iconText = value
        End Set
    End Property
    Property IconFont() As Font
        Get
            Return _iconFont
        End Get
        Set(ByVal value As Font)
            _iconFont = value
        End Set
    End Property
    ''' <summary>
    ''' Overridden to force a repaint on change, since the icon position computed in OnPaint depends
    ''' on the alignment.
    ''' </summary>
    Overrides Property TextAlign() As ContentAlignment
        Get
            Return MyBase.TextAlign
        End Get
        Set(ByVal value As ContentAlignment)
            MyBase.TextAlign = value
            Invalidate()
        End Set
    End Property
    Property IconForeText() As String
        Get
            Return _iconForeText
        End Get
        Set(ByVal value As String)
            _iconForeText = value
        End Set
    End Property
    Property IconForeFont() As Font
        Get
            Return _iconForeFont
        End Get
        Set(ByVal value As Font)
            _iconForeFont = value
        End Set
    End Property
    Property ColorForeIcon() As Color
        Get
            Return _colorForeIcon
        End Get
        Set(ByVal value As Color)
            _colorForeIcon = value
            Invalidate()
        End Set
    End Property
    Property IconForePosition() As Point
        Get
            Return _iconForePosition
        End Get
        Set(ByVal value As Point)
            _iconForePosition = value
        End Set
    End Property
    Property PositionOfShadowX() As Integer
        Get
            Return _positionOfShadowX
        End Get
        Set(ByVal value As Integer)
            _positionOfShadowX = value
        End Set
    End Property
    Property PositionOfShadowY() As Integer
        Get
            Return _positionOfShadowY
        End Get
        Set(ByVal value As Integer)
            _positionOfShadowY = value
        End Set
    End Property
    Property ColorResalte() As Color
        Get
            Return _colorResalte
        End Get
        Set(ByVal value As Color)
            _colorResalte = value
        End Set
    End Property


#End Region

#Region "Constructor "
    ''' <summary>
    ''' A flat style with a zero-width border leaves the painted text and icon as the only visible
    ''' chrome; 150 by 40 is only the starting size.
    ''' </summary>
    Public Sub New()
        FlatStyle = Windows.Forms.FlatStyle.Flat
        FlatAppearance.BorderSize = 0
        Size = New Size(150, 40)
    End Sub
#End Region

    ''' <summary>
    ''' Any exception while painting is swallowed, which leaves the button showing just what the
    ''' base class painted.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal pevent As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(pevent)
        Try : pevent.Graphics.SmoothingMode = SmoothingMode.AntiAlias
            pevent.Graphics.TextRenderingHint = TextRenderingHint.ClearTypeGridFit
            pevent.Graphics.CompositingQuality = CompositingQuality.HighQuality

            ' Margin in pixels kept between the icon and the button edge.
            Dim mDespl As Int32 = 3

            If Not String.IsNullOrWhiteSpace(_iconText) Then
                ' MeasureString returns Single sizes; storing them in Int32 rounds them, so every
                ' later position is a whole pixel.
                Dim mHeigth As Int32 = pevent.Graphics.MeasureString(_iconText, _iconFont).Height
                Dim mWidth As Int32 = pevent.Graphics.MeasureString(_iconText, _iconFont).Width
                Dim _iconPosition As New Point(0, 0)
                ' The icon goes on the side opposite the text alignment so the two do not overlap.
                ' Example: MiddleLeft text on a 150 by 40 button with a 20 by 16 icon gives X =
                ' 150 - (20 + 3) = 127 and Y = (40 - 16) / 2 = 12.
                Select Case TextAlign
                    Case ContentAlignment.BottomCenter
                        _iconPosition.X = (Width - mWidth) / 2
                        _iconPosition.Y = mDespl
                        Exit Select
                    Case ContentAlignment.BottomLeft
                        _iconPosition.X = Width - mWidth
                        _iconPosition.Y = mDespl
                        Exit Select
                    Case ContentAlignment.BottomRight
                        _iconPosition.X = mDespl
                        _iconPosition.Y = mDespl
                        Exit Select
                    Case ContentAlignment.TopCenter
                        _iconPosition.X = (Width - mWidth) / 2
                        _iconPosition.Y = Height - (mHeigth + mDespl)
                        Exit Select
                    Case ContentAlignment.TopLeft
                        _iconPosition.X = Width - (mWidth + mDespl)
                        _iconPosition.Y = Height - (mHeigth + mDespl)
                        Exit Select
                    Case ContentAlignment.TopRight
                        _iconPosition.X = mDespl
                        _iconPosition.Y = Height - (mHeigth + mDespl)
                        Exit Select
                    Case ContentAlignment.MiddleLeft
                        _iconPosition.X = Width - (mWidth + mDespl)
                        _iconPosition.Y = (Height - mHeigth) / 2
                        Exit Select
                    Case ContentAlignment.MiddleRight
                        _iconPosition.X = mDespl
                        _iconPosition.Y = (Height - mHeigth) / 2
                        Exit Select
                    Case ContentAlignment.MiddleCenter
                        _iconPosition.X = (Width - mWidth) / 2
                        _iconPosition.Y = (Height - mHeigth) / 2
                        Exit Select
                End Select
                ' The shadow copy is drawn before the ForeColor copy so the main icon lands on top
                ' of it.
                Using shadowBrush As New SolidBrush(_colorShadow), foreBrush As New SolidBrush(ForeColor)
                pevent.Graphics.DrawString(_iconText, _iconFont, shadowBrush, _iconPosition.X + _positionOfShadowX, _iconPosition.Y + _positionOfShadowY)
                If String.IsNullOrEmpty(_iconDown) Then
                    pevent.Graphics.DrawString(_iconDown, _iconFont, shadowBrush, _iconPosition.X + _positionOfShadowX, _iconPosition.Y + _positionOfShadowY)
                End If
                pevent.Graphics.DrawString(_iconText, _iconFont, foreBrush, _iconPosition.X, _iconPosition.Y)
                If String.IsNullOrEmpty(_iconDown) Then
                    pevent.Graphics.DrawString(_iconDown, _iconFont, foreBrush, _iconPosition.X, _iconPosition.Y)
                End If
                End Using
                ' The side caption is drawn only inside the icon branch, so it never shows on a
                ' button with a blank icon text.
                If Not String.IsNullOrWhiteSpace(_iconForeText) Then
                    ' The default is written into the field, so after the first paint the caption
                    ' stays at that spot even if TextAlign later moves the icon.
                    If (_iconForePosition.X = 0) Then
                        _iconForePosition.X = _iconPosition.X
                    End If
                    If (_iconForePosition.Y = 0) Then
                        _iconForePosition.Y = _iconPosition.Y
                    End If
                    Using foreIconBrush As New SolidBrush(_colorForeIcon)
                        pevent.Graphics.DrawString(_iconForeText, _iconForeFont, foreIconBrush, _iconForePosition.X, _iconForePosition.Y)
                    End Using
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Hover switches to the highlight colour and re-copies the parent's back colour so the flat
    ''' button keeps blending into its container.
    ''' </summary>
    Protected Overrides Sub OnMouseEnter(ByVal e As System.EventArgs)
        MyBase.OnMouseEnter(e)
        ForeColor = _colorResalte
        BackColor = Parent.BackColor
    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As System.EventArgs)
        Try
            MyBase.OnMouseLeave(e)
            ForeColor = _colorGeneral
            BackColor = Parent.BackColor
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Keeps the button's background in step with its container and drops any hover colour.
    ''' </summary>
    Protected Overrides Sub OnParentBackColorChanged(e As System.EventArgs)
        MyBase.OnParentBackColorChanged(e)
        ForeColor = _colorGeneral
        BackColor = Parent.BackColor
        Invalidate()
    End Sub

End Class
''' <summary>
''' Panel that acts as a drop-down picker. It paints an icon character, a description, an expand
''' character and an underline around an embedded text box showing the selection; clicking the panel
''' or the text box opens the pop-up list.
''' </summary>
Public Class garreniaCombo
    Inherits System.Windows.Forms.Panel

    ''' <summary>
    ''' Item strings in display order. An index into this list is what SelectedIndex and each pop-up
    ''' label's Tag carry.
    ''' </summary>
    Private _item As New List(Of String)
    Private _selectedIndex As Int32
    Private _selectedName As String
    ''' <summary>
    ''' Height in pixels of each pop-up label, also used to size the pop-up; for example, 6 items at
    ''' 30 give 180.
    ''' </summary>
    Private _itemHeigth As Int32 = 30
    Private _textbox As New TextBox
    Private _iconFont As Font
    Private _iconChar As String = "X"
    Private _iconExpant As String = "v"
    Private _description As String = "mi descripcion"
    ''' <summary>
    ''' Horizontal pixels reserved left of the text box for the icon and description; the text box
    ''' starts at this X.
    ''' </summary>
    Private _descSpace As Int32 = 150


    Public Event OnSelectedindexChanged(ByVal sender As garreniaCombo)

#Region "Propiedades y eventos"
    Public Property SelectedIndex() As Int32
        Get
            Return _selectedIndex
        End Get
        Set(ByVal value As Int32)
            ' The index is stored before the lookup. An out-of-range value is kept, but ElementAt
            ' throws, the error is swallowed, and neither the text box nor listeners are updated.
            ' SelectedName is not set on this route.
            _selectedIndex = value
            Try
                _textbox.Text = _item.ElementAt(_selectedIndex)
                RaiseEvent OnSelectedindexChanged(Me)
            Catch ex As Exception
            End Try
        End Set
    End Property
    Public Property SelectedName() As String
        Get
            Return _selectedName
        End Get
        Set(ByVal value As String)
            _selectedName = value
        End Set
    End Property
    Public Property ItemHeigth() As Int32
        Get
            Return _itemHeigth
        End Get
        Set(ByVal value As Int32)
            _itemHeigth = value
        End Set
    End Property
    ''' <summary>
    ''' The setter keeps the caller's list reference, so later changes the caller makes through that
    ''' list are seen here too.
    ''' </summary>
    Public Property Item() As List(Of String)
        Get
            Return _item
        End Get
        Set(ByVal value As List(Of String))
            _item = value
        End Set
    End Property
    Public Property IconFont() As Font
        Get
            Return _iconFont
        End Get
        Set(ByVal value As Font)
            _iconFont = value
        End Set
    End Property
    Public Property IconChar() As String
        Get
            Return _iconChar
        End Get
        Set(ByVal value As String)
            _iconChar = value
        End Set
    End Property
    Public Property IconExpant() As String
        Get
            Return _iconExpant
        End Get
        Set(ByVal value As String)
            _iconExpant = value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return _description
        End Get
        Set(ByVal value As String)
            _description = value
        End Set
    End Property
    Public Property DescSpace() As Int32
        Get
            Return _descSpace
        End Get
        Set(ByVal value As Int32)
            _descSpace = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' The text box becomes a child, and its Click is wired to the panel's own click handler, so a
    ''' click on either opens the pop-up.
    ''' </summary>
    Public Sub New()
        Try
            _iconFont = Me.Font
            BorderStyle = BorderStyle.Fixed3D
            _item.Clear()
            AddHandler _textbox.Click, AddressOf garreniaCombo_Click
            Controls.Add(_textbox)

        Catch ex As Exception
        End Try

    End Sub

#Region "ejecucion "
    ''' <summary>
    ''' Layout of the child text box is redone on every background paint rather than on resize, so
    ''' font, colour and width changes apply at the next repaint. Setting Height here resizes the
    ''' panel to the text box height plus 8 pixels.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal pevent As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaintBackground(pevent)

        Try
            ' The Fixed3D border set in the constructor is switched off at the first paint,
            ' leaving the painted underline as the only edge.
            BorderStyle = BorderStyle.None
            pevent.Graphics.SmoothingMode = SmoothingMode.AntiAlias
            pevent.Graphics.TextRenderingHint = TextRenderingHint.ClearTypeGridFit
            pevent.Graphics.CompositingQuality = CompositingQuality.HighQuality
            'Icono Derecho
            Dim mWidthExpand As Int32 = pevent.Graphics.MeasureString(_iconExpant, _iconFont).Width
            Dim mWidthIconChar As Int32 = pevent.Graphics.MeasureString(_iconChar, _iconFont).Width

            ' ajustamos el tamaño y el texto del textobox
            _textbox.Font = Me.Font
            _textbox.BorderStyle = BorderStyle.None
            _textbox.ForeColor = Me.ForeColor
            _textbox.BackColor = Me.BackColor
            _textbox.Location = New Point(_descSpace, 0)
            ' Width is whatever remains after both icon widths, the description space and a
            ' 15-pixel margin. For example, a 400-wide panel with icons 10 and 8 wide and
            ' DescSpace 150 gives 400 - (10 + 8 + 150 + 15) = 217.
            _textbox.Width = Me.Width - (mWidthIconChar + mWidthExpand + _descSpace + 15)
            Height = _textbox.Height + 8
            'Iconos *Characters
            Using foreBrush As New SolidBrush(ForeColor), forePen As New Pen(ForeColor)
            pevent.Graphics.DrawString(_iconChar, _iconFont, foreBrush, 0, 0)
            pevent.Graphics.DrawString(_description, Font, foreBrush, mWidthIconChar, 0)
            ' The expand character sits just right of the text box's end, measured from the
            ' panel's left edge.
            pevent.Graphics.DrawString(_iconExpant, _iconFont, foreBrush, _textbox.Width + mWidthIconChar + _descSpace, 0)

            ' The underline runs from the text box's left edge to the right end of the expand
            ' character, 3 pixels above the bottom.
            pevent.Graphics.DrawLine(forePen, _descSpace, Height - 3, _textbox.Width + mWidthIconChar + _descSpace + mWidthExpand, Height - 3)
            End Using

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Builds a fresh pop-up on every click and disposes the previous one first, so each picker has
    ''' at most one. Nothing opens when the list is empty.
    ''' </summary>
    Private Sub garreniaCombo_Click(sender As Object, e As System.EventArgs) Handles Me.Click
        Try
            If _item.Count = 0 Then Exit Sub
            If _formItem IsNot Nothing Then _formItem.Dispose()
            _formItem = New Form
            _formItem.Width = Width
            _formItem.AutoScroll = True
            _formItem.StartPosition = FormStartPosition.Manual
            _formItem.BackColor = BackColor
            _formItem.Font = Font
            _formItem.FormBorderStyle = FormBorderStyle.None
            ' The pop-up is placed just below the panel, indented 30 pixels, in screen coordinates
            ' because it is a top-level form.
            _formItem.Location = PointToScreen(New Point(30, Height))

            ' Starts with all the space down to the bottom of the primary screen's working area.
            ' If the items need less, the pop-up shrinks to items times ItemHeigth and scrolling
            ' is turned off.
            _formItem.Height = Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height - _formItem.Location.Y
            If _formItem.Height > (_itemHeigth * _item.Count) Then
                _formItem.Height = _itemHeigth * _item.Count
                _formItem.AutoScroll = False
            End If
            Dim mPanel As New FlowLayoutPanel
            mPanel.Location = New Point(0, 0)
            mPanel.FlowDirection = FlowDirection.TopDown
            mPanel.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
            mPanel.AutoSize = True
            mPanel.AutoScroll = True
            mPanel.WrapContents = False
            mPanel.Height = _itemHeigth * _item.Count
            mPanel.Width = Width

            _formItem.Controls.Add(mPanel)
            For index1 = 0 To _item.Count - 1
                Dim labelItem As New Label
                labelItem.Text = _item(index1)
                ' The Tag holds the item's index so the click handler can restore SelectedIndex
                ' without searching the list.
                labelItem.Tag = index1
                labelItem.ForeColor = ForeColor
                labelItem.Height = _itemHeigth
                labelItem.Width = Width - 30
                labelItem.Visible = True
                labelItem.TextAlign = ContentAlignment.MiddleLeft
                AddHandler labelItem.Click, AddressOf itemL_Click
                mPanel.Controls.Add(labelItem)
            Next
            ' Clicking elsewhere deactivates the pop-up, which only hides it; disposal happens on
            ' the next open.
            AddHandler _formItem.Deactivate, AddressOf Form_Deactivate
            _formItem.Show()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Form_Deactivate(sender As Object, e As System.EventArgs)
        Try
            If Not _formItem Is Nothing Then
                If _formItem.Visible Then
                    _formItem.Hide()
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' The pop-up currently shown, or Nothing until the first open.
    ''' </summary>
    Private _formItem As Form = Nothing
    ''' <summary>
    ''' Applies the clicked label as the selection in Text, the text box and SelectedName, and
    ''' parses the index back from Tag. It then raises OnSelectedindexChanged before closing the
    ''' pop-up.
    ''' </summary>
    Private Sub itemL_Click(sender As Object, e As System.EventArgs)
        Try
            Dim mLabel As Label = sender
            Me.Text = mLabel.Text
            _textbox.Text = mLabel.Text
            _selectedName = mLabel.Text
            _selectedIndex = Int32.Parse(mLabel.Tag)
            RaiseEvent OnSelectedindexChanged(Me)
            _formItem.Close()
        Catch ex As Exception

        End Try
    End Sub
#End Region
End Class
''' <summary>
''' Panel clipped to a rounded rectangle with 20-pixel corner arcs. It can draw a title at the top
''' left and an inset outline.
''' </summary>
Public Class garreniaPanel

    Inherits Panel

    Private _borde As Integer = 2
    Private _titulo As String = ""
    ''' <summary>
    ''' Declared without a type, so it is an Object. It holds the last measured title height and
    ''' stays 0 until a non-blank title has been painted.
    ''' </summary>
    Private _minTituloHeigth = 0
    Private _colorBorde As Color = SystemColors.InactiveBorder
    ''' <summary>
    ''' The size the current Region was built for; OnPaint compares it with Size and rebuilds the
    ''' clip only after a resize.
    ''' </summary>
    Private _regionSize As Size

    Property Borde() As Integer
        Get
            Return _borde
        End Get
        Set(ByVal value As Integer)
            _borde = value
        End Set
    End Property
    Property Titulo() As String
        Get
            Return _titulo
        End Get
        Set(ByVal value As String)
            _titulo = value
            Invalidate()
        End Set
    End Property
    Property ColorBorde() As Color
        Get
            Return _colorBorde
        End Get
        Set(ByVal value As Color)
            _colorBorde = value
            Invalidate()
        End Set
    End Property
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)

        Dim g As Graphics = e.Graphics
        Dim mMarginTitulo As Integer = 20


        g.SmoothingMode = SmoothingMode.AntiAlias
        g.TextRenderingHint = TextRenderingHint.ClearTypeGridFit
        g.CompositingQuality = CompositingQuality.HighQuality

        Using pen As New Pen(Color.FromArgb(30, _colorBorde), _borde)
            If Not String.IsNullOrWhiteSpace(_titulo) Then
                Using titleBrush As New SolidBrush(_colorBorde)
                    ' The title starts at X = Borde + 3 + 10, which is 15 with the default Borde
                    ' of 2, and at Y = Borde + 1.
                    g.DrawString(_titulo, Font, titleBrush, _borde + 3 + mMarginTitulo / 2, _borde + 1)
                End Using
                _minTituloHeigth = g.MeasureString(_titulo, Font).Height

            End If

        End Using

        Dim borderWidth As Integer = 1
        Dim outterRect As RectangleF = New RectangleF(0, 0, Width, Height)
        ' The inner rectangle is one pixel smaller, so the inset outline stays inside the clip
        ' region built from the outer one.
        Dim innerRect As RectangleF = New RectangleF(0, 0, Width - borderWidth, Height - borderWidth)

        Using outterPath As GraphicsPath = GetFigurePath(outterRect, mMarginTitulo, borderWidth), innterPath As GraphicsPath = GetFigurePath(innerRect, mMarginTitulo, borderWidth)

        Using pn As Pen = New Pen(Parent.BackColor, borderWidth), pnBorder As Pen = New Pen(_colorBorde, borderWidth)
        pnBorder.Alignment = PenAlignment.Inset
        ' The new Region is assigned before the old one is disposed, so the control never refers
        ' to a disposed region.
        If Region Is Nothing OrElse _regionSize <> Me.Size Then
            Dim oldRegion As Region = Region
            Region = New Region(outterPath)
            _regionSize = Me.Size
            If oldRegion IsNot Nothing Then oldRegion.Dispose()
        End If

        ' A Borde below 1 skips the outline. The outline's pen width is borderWidth, not Borde.
        If _borde >= 1 Then

            g.DrawPath(pnBorder, innterPath)

        End If
        End Using
        End Using

    End Sub


    ''' <summary>
    ''' Builds a closed rounded rectangle from four quarter arcs, each fitted in a box radius wide,
    ''' going clockwise from the top left; GraphicsPath joins consecutive arcs with straight edges.
    ''' The right and bottom arcs are pulled in by gruesoborde, with rect.Width and rect.Height as
    ''' the far edges. Example: a 200 by 100 rect with radius 20 and border 1 puts the right arc
    ''' boxes at X = 179 and the bottom arc boxes at Y = 79.
    ''' </summary>
    Private Function GetFigurePath(rect As RectangleF, radius As Single, gruesoborde As Single) As GraphicsPath
        Dim path As GraphicsPath = New GraphicsPath
        path.StartFigure()
        path.AddArc(rect.X, rect.Y, radius, radius, 180, 90)
        path.AddArc(rect.Width - radius - gruesoborde, rect.Y, radius, radius, 270, 90)
        path.AddArc(rect.Width - radius - gruesoborde, rect.Height - radius - gruesoborde, radius, radius, 0, 90)
        path.AddArc(rect.X, rect.Height - radius - gruesoborde, radius, radius, 90, 90)
        path.CloseFigure()

        Return path
    End Function
    ''' <summary>
    ''' Returns the title height from the last paint, converted to Integer. It is 0 before any paint
    ''' with a non-blank title, so callers that lay out children by it should call it after the
    ''' panel has painted.
    ''' </summary>
    Public Function getTituloHeigth() As Integer
        Dim alturaTitulo As Integer
        Try
            alturaTitulo = _minTituloHeigth
        Catch ex As Exception
            alturaTitulo = 0
        End Try


        Return alturaTitulo
    End Function

End Class
