' Builds an underlined single-line input field: a borderless TextBox sits inside a Panel, with an
' icon label on its left and two clickable labels on its right. One right-hand label opens an
' on-screen keyboard and the other raises ActionClick. OnPaintBackground does the layout: it reads
' the current properties, sizes the inner TextBox and places the labels, so most property setters
' only store a value and wait for the next repaint. The keyboard is a borderless popup form whose
' buttons teclas rebuilds. Each key handler edits _textbox directly and copies the result into
' _Text, while _textbox_TextChanged keeps _Text in step with typed input and raises TextOnChanged.
Imports FenneRel.a

Public Class garreniaTextBox
    Inherits Panel

    'Configuración del tamaño del teclado en px
    Private _sizeKey As Integer = 30
    Public Event ActionClick(sender As Object, e As EventArgs)
    Public Event TextOnChanged(sender As Object, e As EventArgs)
    ''' <summary>
    ''' _textbox holds the value being edited. _Text is a copy that the Text property returns; the
    ''' Text setter, the key handlers and _textbox_TextChanged keep it in step.
    ''' </summary>
    WithEvents _textbox As New TextBox
    Private _iconFont As Font
    ''' <summary>
    ''' Icon strings are drawn with _iconFont. Changing one takes effect only on the next background
    ''' paint, which reassigns the labels' Text.
    ''' </summary>
    Private _iconAction As String = ay.eah
    Private _icono As String = ay.eai
    Private _iconKeyDelete As String = ay.eah
    Private _iconKeyDeleteAll As String = ay.eah
    Private _iconKeyMayus As String = ay.ean
    Private _iconKeyClose As String = ay.eao
    Private _iconKeyBoard As String = ay.eap

    Private _description As String = ay.eaj
    ''' <summary>
    ''' X offset in pixels where the inner TextBox and its underline begin; the space to its left
    ''' holds the icon label and the Description text.
    ''' </summary>
    Private _spacedesc As Integer = 150
    Private _asla As New Label
    Private _accio As New Label
    Private _keyBoardShowOnClick As Boolean = False
    Private _keyBoardSize As Integer = 50
    Private _Text As String = ay.das
    Private _maxlen As Integer = 0
    Private _sololectura As Boolean = False
    Private _solonumeros As Boolean = False
    Private _secretText As Boolean = False
    Private WithEvents _labelAction As New Label
    ''' <summary>
    ''' Writing _textbox.Text fires _textbox_TextChanged, which copies the value back into _Text and
    ''' raises TextOnChanged unless Sololectura is on. With SoloNumeros set, that handler replaces
    ''' non-numeric text, so Text can afterwards return something other than what was assigned.
    ''' </summary>
    Public Overrides Property Text As String
        Get
            Return _Text
        End Get
        Set(value As String)
            _Text = value
            Me._textbox.Text = Text
            Invalidate()
        End Set
    End Property
    ''' <summary>
    ''' The new font reaches the three labels at the next paint and the four keyboard control keys
    ''' the next time teclas builds them. The constructor seeds it from the panel's Font.
    ''' </summary>
    Public Property IconFont As Font
        Get
            Return _iconFont
        End Get
        Set(value As Font)
            _iconFont = value
        End Set
    End Property

    Public Property IconAction As String
        Get
            Return _iconAction
        End Get
        Set(value As String)
            _iconAction = value
        End Set
    End Property
    Public Property Icono As String
        Get
            Return _icono
        End Get
        Set(value As String)
            _icono = value
        End Set
    End Property
    'Si se ioncluye un botón de para mostrar el tecldo al hacer click en el texbox
    Public Property KeyBoardShowOnClick As Boolean
        Get
            Return _keyBoardShowOnClick
        End Get
        Set(value As Boolean)
            If Not _sololectura Then
                _keyBoardShowOnClick = value
            Else
                _keyBoardShowOnClick = False
            End If
        End Set
    End Property
    Public Property KeyBoardSize As Integer
        Get
            Return _keyBoardSize
        End Get
        Set(value As Integer)
            _keyBoardSize = value
        End Set
    End Property
    'Configuración del texto de cada tecla del teclado
    Public Property IconKeyDelete As String
        Get
            Return _iconKeyDelete
        End Get
        Set(value As String)
            _iconKeyDelete = value
        End Set
    End Property
    Public Property IconKeyDeleteAll As String
        Get
            Return _iconKeyDeleteAll
        End Get
        Set(value As String)
            _iconKeyDeleteAll = value
        End Set
    End Property
    Public Property IconKeyClose As String
        Get
            Return _iconKeyClose
        End Get
        Set(value As String)
            _iconKeyClose = value
        End Set
    End Property
    Public Property Description As String
        Get
            Return _description
        End Get
        Set(value As String)
            _description = value
        End Set
    End Property
    Public Property IconKeyMayus As String
        Get
            Return _iconKeyMayus
        End Get
        Set(value As String)
            _iconKeyMayus = value
        End Set
    End Property

    Public Property IconkeyBoard As String
        Get
            Return _iconKeyBoard
        End Get
        Set(value As String)
            _iconKeyBoard = value
        End Set
    End Property
    Public Property DescSpace As Integer
        Get
            Return _spacedesc
        End Get
        Set(value As Integer)
            _spacedesc = value
        End Set
    End Property

    Public Property ColorDescription As Color
    Public Property ColorFocus As Color

    ''' <summary>
    ''' A value of 0 leaves both the TextBox and the keyboard without a limit. A negative value
    ''' makes TextBox.MaxLength throw; the exception is swallowed after _maxlen has already been
    ''' stored.
    ''' </summary>
    Public Property MaxLength As Integer
        Get
            Return _maxlen
        End Get
        Set(value As Integer)
            _maxlen = value
            Try
                _textbox.MaxLength = _maxlen
            Catch ex As Exception

            End Try
        End Set
    End Property

    ''' <summary>
    ''' Setting this to either value clears _keyBoardShowOnClick, so KeyBoardShowOnClick has to be
    ''' set after Sololectura to keep the keyboard. ReadOnly reaches the TextBox only on the next
    ''' background paint.
    ''' </summary>
    Public Property Sololectura As Boolean
        Get
            Return _sololectura
        End Get
        Set(value As Boolean)
            _sololectura = value
            _keyBoardShowOnClick = False
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Checked in two places: the keyboard handler rejects keys not found in listanros, and
    ''' _textbox_TextChanged rejects text that Double.Parse cannot read.
    ''' </summary>
    Public Property SoloNumeros As Boolean
        Get
            Return _solonumeros
        End Get
        Set(value As Boolean)
            _solonumeros = value
        End Set
    End Property

    ''' <summary>
    ''' Applied at the next paint, either as PasswordChar '*' or as no mask.
    ''' </summary>
    Public Property SecretText As Boolean
        Get
            Return _secretText
        End Get
        Set(value As Boolean)
            _secretText = value
        End Set
    End Property

    ''' <summary>
    ''' Two alternative key layouts, with one string per keyboard row and one button per character.
    ''' Shift swaps between them, and _mostrarMayus records which one is shown; the flag survives
    ''' from one popup to the next.
    ''' </summary>
    Private _listameses As String() = {ay.eaq, ay.ear, ay.eas, ay.eat}
    Private _listamayusmeses As String() = {ay.eau, ay.eav, ay.eaw, ay.eax}
    Private _petipopup As Form
    Private _mostrarMayus As Boolean = True

    ''' <summary>
    ''' The labels receive the panel's current Font and their initial texts here, but their sizes
    ''' and positions are set only by the first background paint. _accio gets its click handler
    ''' added here, while _labelAction uses Handles.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Try
            _iconFont = Font
            BorderStyle = BorderStyle.None
            Controls.Add(_textbox)
            _labelAction.Font = _iconFont
            _asla.Font = _iconFont
            _labelAction.Text = _iconAction
            _accio.Font = _iconFont
            _accio.Text = _iconKeyBoard
            _asla.Text = _icono
            AddHandler _accio.Click, AddressOf _accio_Click
            Controls.Add(_accio)
            Controls.Add(_labelAction)
            Controls.Add(_asla)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs the whole layout on every background paint. It measures the three icon strings, fits
    ''' the TextBox between _spacedesc and the right-hand labels, draws the underline and the
    ''' description, then positions the labels. It also sets Height to the TextBox height plus 6, so
    ''' the control's height follows Font rather than any height the designer assigned.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(pevent As PaintEventArgs)
        MyBase.OnPaintBackground(pevent)
        Try
            pevent.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            pevent.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.ClearTypeGridFit
            pevent.Graphics.CompositingQuality = Drawing.Drawing2D.CompositingQuality.HighQuality
            BorderStyle = BorderStyle.None
            ' The left icon's width doubles as the X where Description is drawn.
            Dim _labelDescWidth As Integer = pevent.Graphics.MeasureString(_icono, _iconFont).Width
            Dim _labelIconWidth As Integer = pevent.Graphics.MeasureString(_iconAction, _iconFont).Width
            Dim _iconKeyBoardWidth As Integer = pevent.Graphics.MeasureString(_iconKeyBoard, _iconFont).Width
            ' With the keyboard disabled, its label gets zero width and takes no space.
            If Not KeyBoardShowOnClick Then _iconKeyBoardWidth = 0
            _textbox.Font = Font
            _textbox.BorderStyle = BorderStyle.None
            _textbox.ForeColor = ForeColor
            _textbox.BackColor = BackColor
            _textbox.ReadOnly = _sololectura
            If SecretText Then
                _textbox.PasswordChar = "*"
            Else
                _textbox.PasswordChar = Nothing
            End If
            _textbox.Location = New Point(_spacedesc, 0)
            ' Example: Width 400, _spacedesc 150, action icon 20 px and keyboard icon 20 px give
            ' 400 - (20 + 20 + 150 + 15) = 195. The TextBox then spans X 150 to 345, and the
            ' right-hand labels start at 347. With both icons empty, the TextBox reaches the right
            ' edge with no margin.
            If _labelIconWidth + _iconKeyBoardWidth = 0 Then
                _textbox.Width = Width - _spacedesc
            Else
                _textbox.Width = Width - (_labelIconWidth + _iconKeyBoardWidth + _spacedesc + 15)
            End If
            Using _pen As New Pen(ForeColor)
                ' The underline sits 3 px above the bottom edge and spans exactly the TextBox's
                ' width.
                pevent.Graphics.DrawLine(_pen, _spacedesc, Height - 3, _spacedesc + _textbox.Width, Height - 3)
            End Using
            Height = _textbox.Height + 6
            Using _brush As New SolidBrush(ForeColor)
                pevent.Graphics.DrawString(Description, Font, _brush, _labelDescWidth, 0)
            End Using
            With _asla
                .Font = _iconFont
                .AutoSize = False
                .Width = _labelDescWidth + 3
                .Height = Height
                .TextAlign = ContentAlignment.MiddleCenter
                .Location = New Point(0, 0)
                .Text = _icono
                .Padding = New Padding(0)
            End With

            With _accio
                .Font = _iconFont
                .AutoSize = False
                .Width = _iconKeyBoardWidth
                .Height = Height
                .TextAlign = ContentAlignment.MiddleCenter
                ' _accio and _labelAction share this X. Because _accio was added to Controls
                ' first, it sits above _labelAction in z-order and takes clicks across its own
                ' width.
                .Location = New Point(_textbox.Location.X + _textbox.Width + 2, 0)
                .Text = _iconKeyBoard
            End With
            With _labelAction
                .Font = _iconFont
                .AutoSize = False
                .Width = Width - (_textbox.Location.X + _textbox.Width + 2 - _accio.Width)
                .Height = Height
                .TextAlign = ContentAlignment.MiddleCenter
                .Location = New Point(_textbox.Location.X + _textbox.Width + 2, 0)
                .Text = _iconAction
            End With
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Each click builds a new popup 11 keys wide and 4 keys high, which is 550 by 200 px at the
    ''' default KeyBoardSize of 50. Ten columns hold character keys, and the eleventh holds the
    ''' control keys.
    ''' </summary>
    Private Sub _accio_Click(sender As Object, e As EventArgs)
        Try
            If _sololectura Then Exit Sub
            If Not _keyBoardShowOnClick Then Exit Sub
            _petipopup = New Form
            _petipopup.AutoScroll = True
            _petipopup.StartPosition = FormStartPosition.Manual
            _petipopup.BackColor = BackColor
            _petipopup.Font = Font
            _petipopup.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            _petipopup.Width = 11 * _keyBoardSize
            _petipopup.Height = 4 * _keyBoardSize

            ' Placed 30 px right of the control's left edge and just below it, in screen
            ' coordinates.
            _petipopup.Location = Me.PointToScreen(New Point(30, Height))
            'Se comprueba si el teclado cabe en la pantalla, si no es así se coloca a la izquierda
            Dim _restante As Integer = Screen.PrimaryScreen.Bounds.Width - (_petipopup.Width + _petipopup.Location.X)
            ' Example: a primary screen 1920 px wide, a 550 px popup and X at 1500 give _restante
            ' = 1920 - 2050 = -130, so the popup moves to 130 px left of the control's left edge.
            ' Only the primary screen's width is checked.
            If _restante < 0 Then
                _petipopup.Location = Me.PointToScreen(New Point(_restante, Height))
            End If
            _petipopup.BackColor = BackColor
            If _mostrarMayus Then
                teclas(_listameses)
            Else
                teclas(_listamayusmeses)
            End If
            ' When the popup loses activation, for example after a click back on the main form, it
            ' closes.
            AddHandler _petipopup.Deactivate, AddressOf CerrarPopup
            _petipopup.Show()

        Catch ex As Exception
            ' Unlike the other handlers, this one reports a failure in a message box.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the popup's buttons from a layout. The old buttons are copied out, removed and
    ''' disposed first, so Shift can redraw on the same form without piling up controls. The row
    ''' index sets Y and the character index sets X, each in steps of _keyBoardSize; for example,
    ''' row 2, character 3 lands at (150, 100) when the size is 50.
    ''' </summary>
    Private Sub teclas(sconjunto As String())
        Try
            Dim _viejas(_petipopup.Controls.Count - 1) As Control
            _petipopup.Controls.CopyTo(_viejas, 0)
            _petipopup.Controls.Clear()
            For Each _vieja As Control In _viejas
                _vieja.Dispose()
            Next
            'filas de teclas
            For index = 0 To sconjunto.Count - 1
                For index2 = 0 To sconjunto(index).Length - 1
                    Dim _boton = New Button
                    _boton.FlatStyle = FlatStyle.Flat
                    _boton.Height = _keyBoardSize
                    _boton.Width = _keyBoardSize
                    _boton.Font = Me.Font
                    _boton.Location = New Point(index2 * _keyBoardSize, index * _keyBoardSize)
                    _boton.Text = sconjunto(index).ElementAt(index2)
                    _boton.ForeColor = ForeColor
                    ' Every character key shares _botonmes, which reads the clicked button's own
                    ' Text.
                    AddHandler _boton.Click, AddressOf _botonmes
                    _petipopup.Controls.Add(_boton)
                Next
            Next

            'Cerrar
            Dim _borrar = New Button
            With _borrar
                .FlatStyle = FlatStyle.Flat
                .Height = _keyBoardSize
                .Width = _keyBoardSize
                ' The control keys fill column 10 in rows 0 to 3, in this order: close, delete
                ' last, delete all, shift.
                .Location = New Point(10 * _keyBoardSize, 0 * _keyBoardSize)
                .Font = _iconFont
                .Text = _iconKeyClose
                .ForeColor = ForeColor
                AddHandler .Click, AddressOf Closepopup
                _petipopup.Controls.Add(_borrar)
            End With
            'Borrarlast
            Dim _borrarlast = New Button
            With _borrarlast
                .FlatStyle = FlatStyle.Flat
                .Height = _keyBoardSize
                .Width = _keyBoardSize
                .Location = New Point(10 * _keyBoardSize, 1 * _keyBoardSize)
                .Font = _iconFont
                .Text = _iconKeyDelete
                .ForeColor = ForeColor
                AddHandler .Click, AddressOf borrarlast
                _petipopup.Controls.Add(_borrarlast)
            End With
            'Borraralls
            Dim _borrarall = New Button
            With _borrarall
                .FlatStyle = FlatStyle.Flat
                .Height = _keyBoardSize
                .Width = _keyBoardSize
                .Location = New Point(10 * _keyBoardSize, 2 * _keyBoardSize)
                .Font = _iconFont
                .Text = _iconKeyDeleteAll
                .ForeColor = ForeColor
                AddHandler .Click, AddressOf borarall
                _petipopup.Controls.Add(_borrarall)
            End With
            'Minusmayus
            Dim _shift = New Button
            With _shift
                .FlatStyle = FlatStyle.Flat
                .Height = _keyBoardSize
                .Width = _keyBoardSize
                .Location = New Point(10 * _keyBoardSize, 3 * _keyBoardSize)
                .Font = _iconFont
                .Text = _iconKeyMayus
                .ForeColor = ForeColor
                AddHandler .Click, AddressOf Shift
                _petipopup.Controls.Add(_shift)
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Deactivate handler; it closes whichever form _petipopup currently refers to.
    ''' </summary>
    Private Sub CerrarPopup(sender As Object, e As EventArgs)
        Try
            _petipopup.Close()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Appends a key's text after three checks, in order. With SoloNumeros on, the key must appear
    ''' in listanros. A key equal to ay.dar or ay.dat is refused once the text already contains it,
    ''' so each of those appears at most once. When MaxLength is non-zero, the text must be shorter
    ''' than it; for example, MaxLength 5 with 5 characters typed rejects the key.
    ''' </summary>
    Private Sub _botonmes(sender As Object, e As EventArgs)
        Try
            Dim _a As Button = sender
            Dim listanros = ay.eay
            If _solonumeros Then
                If Not listanros.Contains(_a.Text) Then Exit Sub
            End If

            If _textbox.Text.Contains(ay.dar) And _a.Text = ay.dar Then Exit Sub
            If _textbox.Text.Contains(ay.dat) And _a.Text = ay.dat Then Exit Sub
            If Not (_textbox.MaxLength = 0) Then
                If Not (_textbox.Text.Length < _textbox.MaxLength) Then Exit Sub
            End If

            ' Assigning _textbox.Text fires _textbox_TextChanged, which already updates _Text and
            ' raises TextOnChanged. The next line repeats the copy so _Text still follows when
            ' that handler exits early under Sololectura.
            _textbox.Text = _textbox.Text & _a.Text
            _Text = _textbox.Text
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Drops the last character. On empty text, Substring gets a length of -1 and throws, and the
    ''' empty Catch leaves the text unchanged.
    ''' </summary>
    Private Sub borrarlast(sender As Object, e As EventArgs)
        Try
            Dim _a As Button = sender
            _textbox.Text = _textbox.Text.Substring(0, _textbox.Text.Length - 1)
            _Text = _textbox.Text
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Replaces the text with ay.das; like any other edit, this passes through TextChanged.
    ''' </summary>
    Private Sub borarall(sender As Object, e As EventArgs)
        Try
            Dim _a As Button = sender
            _textbox.Text = ay.das
            _Text = _textbox.Text
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Closepopup(sender As Object, e As EventArgs)
        Try
            Dim _a As Button = sender
            _petipopup.Close()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Flips _mostrarMayus and rebuilds the keys. The flag persists, so the next popup opens in the
    ''' same layout.
    ''' </summary>
    Private Sub Shift(sender As Object, e As EventArgs)
        Try
            Dim _a As Button = sender
            _mostrarMayus = Not _mostrarMayus
            If _mostrarMayus Then
                teclas(_listameses)
            Else : teclas(_listamayusmeses)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub _labelAction_Click(sender As Object, e As EventArgs) Handles _labelAction.Click
        RaiseEvent ActionClick(Me, e)
    End Sub

    ''' <summary>
    ''' Runs for typed input and for every code assignment to _textbox.Text. Under Sololectura it
    ''' returns before touching _Text or raising TextOnChanged. With SoloNumeros on, text that
    ''' Double.Parse rejects is replaced by ay.dbb; that assignment re-enters this handler, and the
    ''' nested call finishes before the outer one.
    ''' </summary>
    Private Sub _textbox_TextChanged(sender As Object, e As EventArgs) Handles _textbox.TextChanged
        If _sololectura Then Exit Sub
        If _solonumeros Then
            Try
                Double.Parse(_textbox.Text)
            Catch ex As Exception
                _textbox.Text = ay.dbb
            End Try
        End If
        _Text = _textbox.Text
        RaiseEvent TextOnChanged(Me, e)
    End Sub

    ''' <summary>
    ''' Sends focus to the inner TextBox rather than the panel, so key presses reach the editor.
    ''' </summary>
    Public Sub setFocus()
        _textbox.Focus()
    End Sub
End Class
