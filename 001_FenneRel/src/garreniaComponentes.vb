' Defines four owner-drawn WinForms controls that paint icon strings in chosen fonts on top of
' standard controls. garreniaBoton is a flat Button that draws an icon with a drop shadow on the
' side opposite its text alignment, and it swaps its fore colour on hover. garreniaCombo is a
' Panel that holds a TextBox; clicking either one opens a borderless popup form of labels, and
' picking a label writes back the selection and raises onSelectedIndexChange. garreniaPanel clips
' itself to a rounded outline and draws a title whose measured height it keeps. garreniaSwitch is
' a Label that flips a boolean on each mouse click and draws a coloured icon and text for the
' current state.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

''' <summary>
''' Garrenia bontton component
''' </summary>
''' <remarks>
''' The main use of this component is to change of ccolor into texts that contains a button
''' <para>Additionally, you can put an Icon an Icon text </para>
''' </remarks>
Public Class garreniaBoton
    Inherits Button

#Region "Declaraciones"

    ''' <summary>
    ''' _shadowC, _shadowX and _shadowY give the colour and pixel offset of the copy drawn behind
    ''' the icon; with 2 and 2 the shadow sits two pixels right of the icon and two pixels below it.
    ''' </summary>
    Dim _shadowC As Color = SystemColors.ButtonShadow
    Dim _shadowX As Integer = 2
    Dim _shadowY As Integer = 2
    ''' <summary>
    ''' _MainColor is the resting fore colour, restored on mouse leave and when the parent's back
    ''' colour changes; _hoverColor replaces it while the pointer is over the button.
    ''' </summary>
    Dim _MainColor As Color = SystemColors.ControlText
    Dim _hoverColor As Color = SystemColors.ActiveBorder
    ''' <summary>
    ''' Alracena
    ''' </summary>
    Dim _iCode As String = String.Empty
    Dim _iCodeForeString As String = String.Empty
    ''' <summary>
    ''' _iCodeForeText is a second string drawn over the icon with its own font, colour and
    ''' position; a zero coordinate in _iCodeForePosition means that coordinate is taken from the
    ''' icon's paint point.
    ''' </summary>
    Dim _iCodeForeText As String = String.Empty
    ''' <summary>
    ''' Both icon fonts start as the base font at construction, so an unset IconFont draws the icon
    ''' in the button's own font.
    ''' </summary>
    Dim _iCodeForefone As Font = MyBase.Font
    Dim _iCodeForePosition As New Point(0, 0)
    Dim _iCodeForeColor As Color = SystemColors.ControlDark

    Dim _iCodeFone As Font = MyBase.Font


#End Region

    Public Property ColorGeneral As Color
        Get
            Return (_MainColor)
        End Get
        Set(value As Color)
            _MainColor = value
            ' The colour is also applied at once as ForeColor, which OnPaint uses for the icon;
            ' OnMouseEnter replaces it until the pointer leaves.
            Me.ForeColor = _MainColor
            Me.Invalidate()
        End Set
    End Property


    Public Property ColorShadow As Color
        Get
            Return (_shadowC)
        End Get
        Set(value As Color)
            _shadowC = value
            Me.Invalidate()
        End Set
    End Property


    ''' <summary>
    ''' Icon (iText and derived) are not the same as ". TextImageRelation" , (ControlImageRelation),
    ''' that as available its only to use an image.
    ''' But, an Icon is an Text like. so its necesary a lot of forces for just put it
    ''' For that reason, rely on an icon for windows form its not really usefull
    ''' </summary>
    Public Property IconText As String
        Get
            Return (_iCode)
        End Get
        Set(value As String)
            ' No repaint is requested, so a new icon appears on the next paint; the same holds for
            ' IconFont, IconForeText, IconForeFont, IconForePosition and both shadow offsets.
            _iCode = value
        End Set
    End Property

    Public Property IconFont As Font
        Get
            Return (_iCodeFone)
        End Get
        Set(value As Font)
            _iCodeFone = value
        End Set
    End Property

    Public Overrides Property TextAlign As ContentAlignment
        Get
            Return (MyBase.TextAlign)
        End Get
        Set(value As ContentAlignment)
            MyBase.TextAlign = value
            Me.Invalidate()
        End Set
    End Property

    Public Property IconForeText As String
        Get
            Return (_iCodeForeText)
        End Get
        Set(value As String)
            _iCodeForeText = value
        End Set
    End Property

    Public Property IconForeFont As Font
        Get
            Return (_iCodeForefone)
        End Get
        Set(value As Font)
            _iCodeForefone = value
        End Set
    End Property

    Public Property ColorForeIcon As Color
        Get
            Return (_iCodeForeColor)
        End Get
        Set(value As Color)
            _iCodeForeColor = value
            Me.Invalidate()
        End Set
    End Property

    Public Property IconForePosition As Point
        Get
            Return (_iCodeForePosition)
        End Get
        Set(value As Point)
            ' A coordinate set to 0 is replaced on the next paint by the icon's own coordinate,
            ' and that value is stored back here, so later paints keep it until this property is
            ' set again.
            _iCodeForePosition = value
        End Set
    End Property

    Public Property PositionOfShadowX As Integer
        Get
            Return (_shadowX)
        End Get
        Set(value As Integer)
            _shadowX = value
        End Set
    End Property


    Public Property PositionOfShadowY As Integer
        Get
            Return (_shadowY)
        End Get
        Set(value As Integer)
            _shadowY = value
        End Set
    End Property

    ''' <summary>
    ''' Applied on the next mouse enter, so no repaint is requested here.
    ''' </summary>
    ''' <summary>
    ''' Radius of the rounded corners the designers set.
    ''' </summary>
    Public Property BorderRadius As Integer

    ''' <summary>
    ''' Used only by OnMouseEnter, so a change takes effect the next time the pointer enters.
    ''' </summary>
    Public Property ColorResalte As Color
        Get
            Return (_hoverColor)
        End Get
        Set(value As Color)
            _hoverColor = value
        End Set
    End Property

    ''' <summary>
    ''' Flat style with a zero border leaves the face to the back colour, which the mouse and parent
    ''' handlers keep equal to the parent's; 150 by 40 is the starting size.
    ''' </summary>
    Public Sub New()
        Me.FlatStyle = FlatStyle.Flat
        Me.FlatAppearance.BorderSize = 0
        Me.Size = New Size(150, 40)
    End Sub

    Protected Overrides Sub OnPaint(ByVal pevent As System.Windows.Forms.PaintEventArgs)
        ' The base paint draws the normal button text first, so the icon and its overlay land on
        ' top of it.
        MyBase.OnPaint(pevent)

        ' Any exception while drawing is dropped, leaving whatever was already drawn in place.
        Try
            pevent.Graphics.SmoothingMode = SmoothingMode.AntiAlias
            pevent.Graphics.TextRenderingHint = TextRenderingHint.ClearTypeGridFit
            pevent.Graphics.CompositingQuality = CompositingQuality.HighQuality
            Dim marg As Integer = 3

            ' Nothing extra is drawn when the icon string is empty or whitespace; because the
            ' overlay text is handled only inside this branch, it never shows without an icon.
            If Not String.IsNullOrWhiteSpace(_iCode) Then
                ' MeasureString returns Single sizes that are rounded into these Integers,
                ' measured in the icon font rather than the button font.
                Dim h As Integer = pevent.Graphics.MeasureString(_iCode, _iCodeFone).Height
                Dim w As Integer = pevent.Graphics.MeasureString(_iCode, _iCodeFone).Width
                Dim point As New Point(0, 0)

                ' The icon goes to the side opposite the text alignment: bottom alignments put it
                ' at the top margin, left alignments near the right edge, right alignments at the
                ' left margin. For BottomCenter on a 150-wide button with a 20-wide icon, x = (150
                ' - 20) / 2 = 65 and y = 3. Any alignment not listed leaves the point at 0,0.
                Select Case TextAlign
                    'The center of high and low size could be between 25 and 50 or whaterver, we have to pay attention to the high
                    Case ContentAlignment.BottomCenter
                        point.x = (Me.Width - w) / 2
                        point.y = marg
                    Case ContentAlignment.BottomLeft
                        point.x = Me.Width - w
                        point.y = marg
                    Case ContentAlignment.BottomRight
                        point.x = marg
                        point.y = marg

                    Case ContentAlignment.TopCenter
                        point.x = (Me.Width - w) / 2
                        point.y = Me.Height - (h + marg)
                    Case ContentAlignment.TopLeft
                        point.x = Me.Width - (w + marg)
                        point.y = Me.Height - (h + marg)
                    Case ContentAlignment.TopRight
                        point.x = marg
                        point.y = Me.Height - (h + marg)

                    Case ContentAlignment.MiddleLeft
                        point.x = Me.Width - (w + marg)
                        point.y = (Me.Height - h) / 2
                    Case ContentAlignment.MiddleRight
                        point.x = marg
                        point.y = (Me.Height - h) / 2

                    Case ContentAlignment.MiddleCenter
                        point.x = (Me.Width - w) / 2
                        point.y = (Me.Height - h) / 2
                End Select

                ' The shadow copy is drawn first at the shadow offset, then the icon over it in
                ' the current ForeColor, so the hover colour also recolours the icon.
                Using shadowBrush As New SolidBrush(_shadowC), foreBrush As New SolidBrush(Me.ForeColor)
                    pevent.Graphics.DrawString(_iCode, _iCodeFone, shadowBrush, point.X + _shadowX, point.Y + _shadowY)
                    If String.IsNullOrEmpty(_iCodeForeString) Then
                        pevent.Graphics.DrawString(_iCodeForeString, _iCodeFone, shadowBrush, point.X + _shadowX, point.Y + _shadowY)
                    End If
                    pevent.Graphics.DrawString(_iCode, _iCodeFone, foreBrush, point.X, point.Y)
                    If String.IsNullOrEmpty(_iCodeForeString) Then
                        pevent.Graphics.DrawString(_iCodeForeString, _iCodeFone, foreBrush, point.X, point.Y)
                    End If
                End Using

                ' The overlay is drawn last, above the icon and its shadow, using IconForeFont and
                ' ColorForeIcon.
                If Not String.IsNullOrWhiteSpace(_iCodeForeText) Then
                    If _iCodeForePosition.X = 0 Then
                        _iCodeForePosition.X = point.X
                    End If
                    If _iCodeForePosition.Y = 0 Then
                        _iCodeForePosition.Y = point.Y
                    End If
                    Using iconForeBrush As New SolidBrush(_iCodeForeColor)
                        pevent.Graphics.DrawString(_iCodeForeText, _iCodeForefone, iconForeBrush, _iCodeForePosition.X, _iCodeForePosition.Y)
                    End Using
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub


    Protected Overrides Sub OnMouseEnter(e As EventArgs)
        MyBase.OnMouseEnter(e)
        Me.ForeColor = _hoverColor
        ' Only the fore colour changes on hover; the back colour is copied from the parent on
        ' enter and on leave. Parent must be set when this runs, because no exception is caught
        ' here.
        Me.BackColor = Me.Parent.BackColor
    End Sub

    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        ' Unlike OnMouseEnter, failures here are dropped; the fore colour is restored before the
        ' parent's back colour is read.
        Try
            MyBase.OnMouseLeave(e)
            Me.ForeColor = _MainColor
            Me.BackColor = Me.Parent.BackColor
        Catch ex As Exception

        End Try
    End Sub

    Protected Overrides Sub OnParentBackColorChanged(e As EventArgs)
        MyBase.OnParentBackColorChanged(e)
        ' A change to the parent's colour also resets the fore colour to ColorGeneral and
        ' repaints.
        Me.ForeColor = _MainColor
        Me.BackColor = Me.Parent.BackColor
        Me.Invalidate()
    End Sub

End Class

''' <summary>
''' Selection state lives in _SelectedIndex and _SelectedName and is shown in the inner TextBox;
''' onSelectedIndexChange fires from the SelectedIndex setter and from a popup item click.
''' </summary>
Public Class garreniaCombo
    Inherits Panel
    Public Event onSelectedIndexChange(ByVal selind As Integer)

    ''' <summary>
    ''' List of
    ''' </summary>
    Private _ItemList As List(Of String) = New List(Of String)
    Private _SelectedIndex As Integer
    Private _SelectedName As String
    ''' <summary>
    ''' _ItmeHeigth is the height of each popup label and the unit used to size the popup, which is
    ''' the item count times this value.
    ''' </summary>
    Private _ItmeHeigth As Integer = 30

    ''' <summary>
    ''' Es un cuadro de  texto CaPaZ
    ''' </summary>
    Private _TextBox As New TextBox

    ''' <summary>
    ''' Proceso
    ''' </summary>
    Private _Font As Font
    ''' <summary>
    ''' _uIcon is drawn at the left edge and _dIcon after the text box, both in _Font; _myDescr is
    ''' drawn between them in the control font.
    ''' </summary>
    Private _uIcon As String = a.ay.eah()
    Private _dIcon As String = a.ay.eai()
    Private _myDescr As String = a.ay.eaj()

    ''' <summary>
    ''' _descripSpace is the x offset where the text box starts, which leaves that many pixels at
    ''' the left for the up icon and the description.
    ''' </summary>
    Private _descripSpace As Integer = 150


    ''' <summary>
    ''' Selected index
    ''' </summary>
    Public Property SelectedIndex As Integer
        Get
            Return _SelectedIndex
        End Get
        Set(value As Integer)
            ' The index is stored before it is checked, so an out-of-range value stays in
            ' _SelectedIndex; ElementAt then throws, and the text, the name and the event are all
            ' skipped.
            _SelectedIndex = value
            Try
                Me._TextBox.Text = Me._ItemList.ElementAt(_SelectedIndex)
                Me._SelectedName = _TextBox.Text
                RaiseEvent onSelectedIndexChange(_SelectedIndex)
            Catch ex As Exception

            End Try
        End Set
    End Property

    ''' <summary>
    ''' Nombre seleccionaddo
    ''' </summary>
    Public Property SelectedName As String
        Get
            Return _SelectedName
        End Get
        Set(value As String)
            _SelectedName = value
            ' IndexOf returns -1 for a name that is not in the list. Setting "x" on a list without
            ' it therefore stores "x" as the name and -1 as the index, raises no event and leaves
            ' the text box unchanged.
            Me.SelectedIndex = Me._ItemList.IndexOf(value)
        End Set
    End Property

    ''' <summary>
    ''' Marca la altura del item de la lista
    ''' </summary>
    Public Property ItemHeigth As Integer
        Get
            Return _ItmeHeigth
        End Get
        Set(value As Integer)
            ' This value is read only when the popup opens, so a change affects the next popup
            ' only.
            _ItmeHeigth = value
        End Set
    End Property

    ''' <summary>
    ''' Get and set item
    ''' </summary>
    Public Property Item As List(Of String)
        Get
            Return _ItemList
        End Get
        Set(value As List(Of String))
            ' The list is taken as given and nothing is refreshed, and the current index is not
            ' checked against the new list.
            _ItemList = value
        End Set
    End Property


    ''' <summary>
    ''' Main font
    ''' </summary>
    Public Property IconFont As Font
        Get
            Return _Font
        End Get
        Set(value As Font)
            ' _Font draws and measures both icons only, not the description or the text box.
            _Font = value
        End Set
    End Property


    Public Property IconChar As String
        Get
            Return _uIcon
        End Get
        Set(value As String)
            _uIcon = value
        End Set
    End Property

    Public Property IconExpant As String
        Get
            Return _dIcon
        End Get
        Set(value As String)
            _dIcon = value
        End Set
    End Property

    Public Property Description As String
        Get
            Return _myDescr
        End Get
        Set(value As String)
            _myDescr = value
        End Set
    End Property

    Public Property DescSpace As Integer
        Get
            Return _descripSpace
        End Get
        Set(value As Integer)
            _descripSpace = value
        End Set
    End Property


    Public Sub New()
        Try
            ' The control's Font is read once here, so a later change to Font does not reach
            ' IconFont.
            _Font = Me.Font
            ' The first background paint sets the border to None, so this 3D border lasts only
            ' until then.
            Me.BorderStyle = BorderStyle.Fixed3D
            _ItemList.Clear()
            ' Clicks on the text box and clicks on the panel itself (through Handles Me.Click)
            ' both open the popup.
            AddHandler _TextBox.Click, AddressOf popThisList
            Me.Controls.Add(_TextBox)
        Catch ex As Exception

        End Try
    End Sub

    Protected Overrides Sub OnPaintBackground(ByVal pevent As PaintEventArgs)
        MyBase.OnPaintBackground(pevent)

        Try
            Me.BorderStyle = BorderStyle.None
            pevent.Graphics.SmoothingMode = SmoothingMode.AntiAlias
            pevent.Graphics.TextRenderingHint = TextRenderingHint.ClearTypeGridFit
            pevent.Graphics.CompositingQuality = CompositingQuality.HighQuality

            ' Layout is recomputed on every background paint, and the text box spans from
            ' _descripSpace to just before the down icon. For Width 400, both icons 16 wide and
            ' _descripSpace 150, its width is 400 - (16 + 16 + 150 + 15) = 203, and the down icon
            ' lands at 203 + 16 + 150 = 369.
            Dim W As Integer = pevent.Graphics.MeasureString(_dIcon, _Font).Width
            Dim wl As Integer = pevent.Graphics.MeasureString(_uIcon, _Font).Width

            _TextBox.Font = Me.Font
            _TextBox.BorderStyle = BorderStyle.None

            _TextBox.ForeColor = Me.ForeColor
            _TextBox.BackColor = Me.BackColor


            _TextBox.Location = New Point(_descripSpace, 0)
            _TextBox.Width = Me.Width - (wl + W + _descripSpace + 15)

            ' The control's height follows the text box height plus 8, so any Height set from
            ' outside is replaced on each paint.
            Me.Height = _TextBox.Height + 8


            Using textBrush As New SolidBrush(Me.ForeColor), linePen As New Pen(Me.ForeColor)
                pevent.Graphics.DrawString(_uIcon, _Font, textBrush, 0, 0)
                pevent.Graphics.DrawString(_myDescr, Me.Font, textBrush, wl, 0)
                pevent.Graphics.DrawString(_dIcon, _Font, textBrush, _TextBox.Width + wl + _descripSpace, 0)
                ' The underline runs from _descripSpace to the far edge of the down icon, 3 pixels
                ' above the bottom; with the numbers above, it runs from 150 to 385.
                pevent.Graphics.DrawLine(linePen, _descripSpace, Me.Height - 3, _TextBox.Width + wl + _descripSpace + W, Me.Height - 3)
            End Using

        Catch ex As Exception

        End Try
    End Sub


    Private _flotante As Form
    ''' <summary>
    ''' FUncion que popea todos los cuadros de la lista
    ''' </summary>
    Private Sub popThisList(c As Object, d As EventArgs) Handles Me.Click
        Try
            If _ItemList.Count = 0 Then
                Exit Sub
            End If
            ' Only one popup exists at a time, because the previous form is disposed before a new
            ' one is built.
            If _flotante IsNot Nothing Then _flotante.Dispose()
            _flotante = New Form
            _flotante.Width = Me.Width
            _flotante.AutoScroll = True
            _flotante.StartPosition = FormStartPosition.Manual
            _flotante.BackColor = Me.BackColor
            _flotante.Font = Me.Font
            _flotante.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            ' The popup opens in screen coordinates directly below the control, 30 pixels right of
            ' its left edge.
            _flotante.Location = Me.PointToScreen(New Point(30, Me.Height))
            ' The height first fills down to the bottom of the primary screen's working area, then
            ' shrinks to fit the items and turns scrolling off. With ItemHeigth 30 and 5 items it
            ' becomes 150; with 20 items that need 600 and only 400 available, it stays 400 and
            ' scrolls.
            _flotante.Height = Screen.PrimaryScreen.WorkingArea.Height - _flotante.Location.Y
            If _flotante.Height > Me._ItmeHeigth * Me._ItemList.Count Then
                _flotante.Height = Me._ItmeHeigth * Me._ItemList.Count
                _flotante.AutoScroll = False
            End If

            Dim pnl As New FlowLayoutPanel
            pnl.Location = New Point(0, 0)
            ' The flow panel lays the labels out in one column from top to bottom, without
            ' wrapping.
            pnl.FlowDirection = Windows.Forms.FlowDirection.TopDown
            pnl.BorderStyle = BorderStyle.FixedSingle
            pnl.AutoSize = True
            pnl.AutoScroll = True
            pnl.WrapContents = False
            pnl.Height = Me._ItmeHeigth * Me._ItemList.Count
            pnl.Width = Me.Width

            _flotante.Controls.Add(pnl)

            ''Itraciones
            For i As Integer = 0 To _ItemList.Count - 1
                Dim temp As New Label
                temp.Text = _ItemList(i)
                ' Tag holds the list position, which itemClick reads back as the new index.
                temp.Tag = i
                ' The current selection is shown with its fore and back colours swapped.
                If Me._SelectedIndex = i Then
                    temp.ForeColor = Me.BackColor
                    temp.BackColor = Me.ForeColor
                Else
                    temp.ForeColor = Me.ForeColor
                    temp.BackColor = Me.BackColor
                End If
                temp.Height = _ItmeHeigth
                temp.Width = Me.Width - 30
                temp.Visible = True
                temp.TextAlign = ContentAlignment.MiddleLeft
                AddHandler temp.Click, AddressOf itemClick
                pnl.Controls.Add(temp)
            Next

            ' Losing focus closes the popup, so clicking elsewhere dismisses it without changing
            ' the selection.
            AddHandler _flotante.Deactivate, AddressOf killThisDeactivate

            _flotante.Show()
        Catch ex As System.Exception
            ' Errors while building the popup are shown in a message box rather than dropped.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Elimina el flotante
    ''' </summary>
    Private Sub killThisDeactivate(c As Object, d As EventArgs)
        Try
            _flotante.Close()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Evento de click
    ''' </summary>
    Private Sub itemClick(c As Object, d As EventArgs)
        Try
            Dim item As Label = CType(c, Label)
            ' The fields are written directly rather than through SelectedIndex, so the event
            ' fires once, after the popup has closed.
            Me.Text = item.Text
            _TextBox.Text = item.Text
            ' Tag holds the Integer set in popThisList; Integer.Parse receives it through its
            ' string form.
            _SelectedIndex = Integer.Parse(item.Tag)
            _SelectedName = item.Text
            Me._flotante.Close()
            RaiseEvent onSelectedIndexChange(_SelectedIndex)
        Catch ex As Exception

        End Try
    End Sub

End Class


''' <summary>
''' Panel with a title
''' </summary>
Public Class garreniaPanel
    Inherits Panel

    ''' <summary>
    ''' _borde decides whether the outline is drawn at all (when it is at least 1) and shifts the
    ''' title, but the outline itself is drawn one pixel wide.
    ''' </summary>
    Dim _borde As Integer = 2
    Dim _titulo As String = a.ay.das()
    ''' <summary>
    ''' _alturaTitulo holds the last measured title height as a Single in an Object, and it is 0
    ''' until a non-blank title has been painted.
    ''' </summary>
    Dim _alturaTitulo As Object = 0
    Dim _colorbortde As Color = SystemColors.InactiveBorder


    ''' <summary>
    ''' Define el ancho del borde
    ''' </summary>
    Public Property Borde As Integer
        Get
            Return _borde
        End Get
        Set(value As Integer)
            ' No repaint is requested here, unlike Titulo and ColorBorde.
            _borde = value
        End Set
    End Property

    Public Property Titulo As String
        Get
            Return _titulo
        End Get
        Set(value As String)
            _titulo = value
            Me.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Height of a panel's title strip: the top padding a titled panel leaves for it.
    ''' </summary>
    Public Shared ReadOnly Property HeaderHeight As Integer
        Get
            Return 20
        End Get
    End Property

    Public Property ColorBorde As Color
        Get
            Return _colorbortde
        End Get
        Set(value As Color)
            _colorbortde = value
            Me.Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g = e.Graphics
        Dim cornerRadius As Integer = 20
        g.SmoothingMode = SmoothingMode.AntiAlias
        g.TextRenderingHint = TextRenderingHint.ClearTypeGridFit
        g.CompositingQuality = CompositingQuality.HighQuality
        Using Pen As New Pen(Color.FromArgb(30, _colorbortde), _borde)
            ' The title is drawn in the border colour and indented by half of the 20-pixel corner
            ' radius; with _borde 2 it starts at x = 2 + 3 + 10 = 15 and y = 3.
            If Not String.IsNullOrWhiteSpace(_titulo) Then
                Using titleBrush As New SolidBrush(_colorbortde)
                    g.DrawString(_titulo, Me.Font, titleBrush, _borde + 3 + (cornerRadius / 2), _borde + 1)
                End Using
                ' The height is updated only when a title is drawn, so clearing the title keeps
                ' the previous value.
                Me._alturaTitulo = g.MeasureString(_titulo, Me.Font).Height
            End If
        End Using

        Dim borderWidth As Integer = 1
        Dim outerRectangle = New RectangleF(0, 0, Width, Height)
        ' The inner rectangle is one pixel smaller than the client area, and the inset pen draws
        ' the visible outline along it.
        Dim innerRectangle = New RectangleF(0, 0, Width - borderWidth, Height - borderWidth)
        Dim outerBorder = GetRoundedRectangle(outerRectangle, cornerRadius, borderWidth)
        Dim innerBorder = GetRoundedRectangle(innerRectangle, cornerRadius, borderWidth)
        Dim borderColor = _colorbortde
        Dim outerPen = New Pen(Parent.BackColor, borderWidth)
        Dim innerPen = New Pen(borderColor, borderWidth)
        innerPen.Alignment = PenAlignment.Inset
        ' The region clips the control to the rounded outline, so corner pixels show the parent
        ' through. It is rebuilt on every paint, and the one it replaces is released.
        Dim oldRegion As Region = Region
        Region = New Region(outerBorder)
        If oldRegion IsNot Nothing Then oldRegion.Dispose()

        If Not _borde < 1 Then
            g.DrawPath(innerPen, innerBorder)
        End If
        ' Pens and paths are created on every paint and disposed here once the region has been
        ' built and the outline drawn.
        outerPen.Dispose()
        innerPen.Dispose()
        outerBorder.Dispose()
        innerBorder.Dispose()
    End Sub

    ''' <summary>
    ''' The outline is built clockwise from the top-left corner, and each corner is an arc inside a
    ''' radius-by-radius box, so with 20 the curve spans 20 pixels. The right and bottom arcs are
    ''' pulled in by borderWidth: for 200 by 100 bounds, radius 20 and width 1, the right arcs start
    ''' at x = 179 and the bottom arcs at y = 79.
    ''' </summary>
    Private Function GetRoundedRectangle(ByVal bounds As RectangleF, ByVal radius As Single, ByVal borderWidth As Single) As GraphicsPath
        Dim graphicsPath As GraphicsPath = New GraphicsPath()
        graphicsPath.StartFigure()
        graphicsPath.AddArc(bounds.X, bounds.Y, radius, radius, 180, 90)
        graphicsPath.AddArc(bounds.Width - radius - borderWidth, bounds.Y, radius, radius, 270, 90)
        graphicsPath.AddArc(bounds.Width - radius - borderWidth, bounds.Height - radius - borderWidth, radius, radius, 0, 90)
        graphicsPath.AddArc(bounds.X, bounds.Height - radius - borderWidth, radius, radius, 90, 90)
        graphicsPath.CloseFigure()
        Return graphicsPath
    End Function

    ''' <summary>
    ''' Devuleve la altura de la etiqueta de titulo
    ''' </summary>
    Public Function getTituloHeigth() As Integer
        Try
            ' CInt rounds the stored Single, so 15.6 becomes 16; a failed conversion returns 0.
            Return CInt(_alturaTitulo)
        Catch ex As Exception
            Return 0
        End Try
    End Function
End Class

Public Class garreniaSwitch
    Inherits Label

    ''' <summary>
    ''' _isChecked and _ichecked mirror each other as a boolean and an integer, and both value
    ''' setters update both fields.
    ''' </summary>
    Dim _isChecked As Boolean = False
    Dim _ichecked As Integer = 0
    Dim _fIcon As Font = MyBase.Font
    Dim _iNEgative As String = a.ay.dds()
    Dim _iPositive As String = a.ay.ddt()
    Dim _tNegative As String = a.ay.ddu()
    Dim _tPositive As String = a.ay.ddv()
    Dim _colorPositi As Color = Color.GreenYellow
    Dim _colorNegative As Color = Color.Red

    Public Event onStatusChange(ByVal sstatus As Boolean)

    Public Property FontIcon As Font
        Get
            Return _fIcon
        End Get
        Set(value As Font)
            ' The font, icon, text and colour setters do not repaint, so their changes show on the
            ' next paint.
            _fIcon = value
        End Set
    End Property

    Public Property IconNegative As String
        Get
            Return _iNEgative
        End Get
        Set(value As String)
            _iNEgative = value
        End Set
    End Property

    Public Property IconPositive As String
        Get
            Return _iPositive
        End Get
        Set(value As String)
            _iPositive = value
        End Set
    End Property

    Public Property TextNegative As String
        Get
            Return _tNegative
        End Get
        Set(value As String)
            _tNegative = value
        End Set
    End Property

    Public Property TextPositive As String
        Get
            Return _tPositive
        End Get
        Set(value As String)
            _tPositive = value
        End Set
    End Property

    Public Property ValueBoolean As Boolean
        Get
            Return _isChecked
        End Get
        Set(value As Boolean)
            ' Every set raises onStatusChange and repaints, even when the value has not changed.
            If value = True Then
                _ichecked = 1
            Else
                _ichecked = 0
            End If
            _isChecked = value

            RaiseEvent onStatusChange(Me._isChecked)
            Me.Invalidate()
        End Set
    End Property

    Public Property ValueInteger As Integer
        Get
            Return _ichecked
        End Get

        Set(value As Integer)
            ' Only 1 counts as checked: setting 2 gives ValueBoolean False while ValueInteger
            ' still returns 2.
            _isChecked = value = 1
            _ichecked = value
            RaiseEvent onStatusChange(Me._isChecked)
            Me.Invalidate()
        End Set
    End Property

    Public Property ColorPositive As Color
        Get
            Return _colorPositi
        End Get
        Set(value As Color)
            _colorPositi = value
        End Set
    End Property

    Public Property ColorNegative As Color
        Get
            Return _colorNegative
        End Get
        Set(value As Color)
            _colorNegative = value
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
        e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
        e.Graphics.TextRenderingHint = TextRenderingHint.ClearTypeGridFit
        e.Graphics.CompositingQuality = CompositingQuality.HighQuality
        Dim g As Graphics = e.Graphics

        ' Nothing is drawn for a state whose icon string is empty, not even its text.
        If _isChecked Then
            'Positivo
            If Not String.IsNullOrEmpty(_iPositive) Then
                Using iconBrush As New SolidBrush(_colorPositi), textBrush As New SolidBrush(Me.ForeColor)
                    ' Both strings are centred vertically from their measured height, and the text
                    ' starts 3 pixels right of the icon's measured width.
                    g.DrawString(_iPositive, _fIcon, iconBrush, 3, (Me.Height - e.Graphics.MeasureString(a.ay.dce() & _iPositive, _fIcon).Height) / 2)
                    g.DrawString(_tPositive, Me.Font, textBrush, g.MeasureString(_iPositive, _fIcon).Width + 3, (Me.Height - e.Graphics.MeasureString(a.ay.dce() & _tPositive, Me.Font).Height) / 2)
                End Using
            End If
        Else
            'Negativo
            If Not String.IsNullOrEmpty(_iNEgative) Then
                Using iconBrush As New SolidBrush(_colorNegative), textBrush As New SolidBrush(Me.ForeColor)
                    g.DrawString(_iNEgative, _fIcon, iconBrush, 3, (Me.Height - e.Graphics.MeasureString(a.ay.dce() & _iNEgative, _fIcon).Height) / 2)
                    g.DrawString(_tNegative, Me.Font, textBrush, g.MeasureString(_iPositive, _fIcon).Width + 3, (Me.Height - e.Graphics.MeasureString(a.ay.dce() & _tNegative, Me.Font).Height) / 2)
                End Using
            End If
        End If
    End Sub

    ''' <summary>
    ''' Evento cuando hace click
    ''' </summary>
    Private Sub clickswitch(c As Object, d As MouseEventArgs) Handles Me.MouseClick
        ' Each mouse click toggles through ValueBoolean, so it also raises onStatusChange and
        ' repaints.
        ValueBoolean = Not _isChecked
    End Sub

End Class


#Region "Componentes  app-tools"

#End Region
