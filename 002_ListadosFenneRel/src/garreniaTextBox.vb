''' <summary>
''' A Panel-based input field that combines a borderless inner TextBox with three labels: an icon on
''' the left, a keyboard label and an action label on the right, plus a description string painted
''' between the icon and the text. All layout is recomputed in OnPaintBackground from the measured
''' widths of the icon strings in the icon font. When KeyBoardShowOnClick is true, clicking the
''' keyboard label opens a borderless popup form with a grid of buttons, and each button edits the
''' inner TextBox. _text mirrors the inner TextBox, and TextBox changes raise TextOnChanged. A click
''' on the action label raises ActionClick.
''' </summary>
Public Class garreniaTextBox
    Inherits System.Windows.Forms.Panel

    Private _itemHeigth As Integer = 30

    Private WithEvents _textbox As New TextBox
    Private _iconFont As Font
    ''' <summary>
    ''' The icon strings in these fields are shown on the labels and on the popup's command buttons,
    ''' and the labels only pick up property changes at the next background paint.
    ''' </summary>
    Private _iconAction As String = "X" 'x
    Private _icono As String = "v" 'down arrow
    Private _iconKeyDelete As String = "X"
    Private _iconKeyDeleteAll As String = "X"
    Private _iconKeyMayus As String = "Aa"
    Private _iconKeyClose As String = "^"
    Private _iconkeyBoard As String = "kb"
    Private _description As String = "mi descripcion"
    ''' <summary>
    ''' X position in pixels where the inner TextBox starts; the left icon and the painted
    ''' description share the space before it.
    ''' </summary>
    Private _descSpace As Integer = 150
    Private _labelIcon As New Label
    Private _labelKey As New Label
    ''' <summary>
    ''' Gates both the keyboard popup and whether the keyboard label is given any width in the
    ''' layout.
    ''' </summary>
    Private _keyBoardShowOnClick As Boolean = False
    ''' <summary>
    ''' Side length in pixels of each popup button; the popup is 11 buttons wide and 4 high.
    ''' </summary>
    Private _keyBoardSize As Integer = 50
    ''' <summary>
    ''' Copy of the inner TextBox text returned by Text, kept in step by the key handlers and by
    ''' TextChanged.
    ''' </summary>
    Private _text As String = ""
    ''' <summary>
    ''' itemL_Click treats 0 as no length limit.
    ''' </summary>
    Private _maxLength As Integer = 0
    Private WithEvents _labelAction As New Label
    Private _formItem As Form
    ''' <summary>
    ''' The two arrays align row by row, four rows of ten characters each, so the case key swaps one
    ''' set for the other in the same button positions; the ten columns leave column 10 free for the
    ''' command keys.
    ''' </summary>
    Dim fila As String() = {"1234567890", "QWERTYUIOP", "ASDFGHJKLÑ", "ZXCVBNM;:_"}
    Dim alterFila As String() = {"!@·$%&/()=", "qwertyuiop", "asdfghjklñ", "zxcvbnm,.-"}
    ''' <summary>
    ''' True selects fila, false selects alterFila; itemLMayus_Click toggles it, and the value
    ''' carries over to the next time the popup opens.
    ''' </summary>
    Dim bkeymayus As Boolean = True

    Public Event ActionClick(ByVal sender As Object, ByVal e As EventArgs)
    Public Event TextOnChanged(ByVal sender As Object, ByVal e As EventArgs)


    Public Sub New()
        With Me
            Try
                ' Takes the panel font at construction; fonts set later through IconFont reach the
                ' labels at the next paint, because OnPaintBackground reassigns them.
                _iconFont = Me.Font
                .BorderStyle = Windows.Forms.BorderStyle.None
                .Controls.Add(_textbox)

                _labelAction.Font = _iconFont
                _labelIcon.Font = _iconFont
                _labelAction.Text = _iconAction ' "x"
                _labelKey.Font = _iconFont
                _labelKey.Text = _iconkeyBoard '"kb"
                _labelIcon.Text = _icono '"v"

                ' Only the keyboard label is wired here; the action label's click comes through
                ' WithEvents and Handles.
                AddHandler _labelKey.Click, AddressOf needKeyBoard_Click
                .Controls.Add(_labelKey)
                .Controls.Add(_labelAction)
                .Controls.Add(_labelIcon)

            Catch ex As Exception
            End Try
        End With
    End Sub

    Public Property IconFont As Font
        Get
            IconFont = _iconFont
        End Get
        Set(value As Font)
            _iconFont = value
        End Set
    End Property
    Public Property IconAction As String
        Get
            IconAction = _iconAction
        End Get
        Set(value As String)
            _iconAction = value
        End Set
    End Property

    Public Property Icono As String
        Get
            Icono = _icono
        End Get
        Set(value As String)
            _icono = value
        End Set
    End Property
    Public Property KeyBoardShowOnClick As Boolean
        Get
            KeyBoardShowOnClick = _keyBoardShowOnClick
        End Get
        Set(value As Boolean)
            _keyBoardShowOnClick = value
        End Set
    End Property

    Public Property KeyBoardSize As Integer
        Get
            KeyBoardSize = _keyBoardSize
        End Get
        Set(value As Integer)
            _keyBoardSize = value
        End Set
    End Property

    Public Property IconKeyDelete As String
        Get
            IconKeyDelete = _iconKeyDelete
        End Get
        Set(value As String)
            _iconKeyDelete = value
        End Set
    End Property

    Public Property IconKeyDeleteAll As String
        Get
            IconKeyDeleteAll = _iconKeyDeleteAll
        End Get
        Set(value As String)
            _iconKeyDeleteAll = value
        End Set
    End Property

    Public Property IconKeyClose As String
        Get
            IconKeyClose = _iconKeyClose
        End Get
        Set(value As String)
            _iconKeyClose = value
        End Set
    End Property
    Public Property Description As String
        Get
            Description = _description
        End Get
        Set(value As String)
            _description = value
        End Set
    End Property

    Public Property IconKeyMayus As String
        Get
            IconKeyMayus = _iconKeyMayus
        End Get
        Set(value As String)
            _iconKeyMayus = value
        End Set
    End Property

    Public Property IconkeyBoard As String
        Get
            IconkeyBoard = _iconkeyBoard
        End Get
        Set(value As String)
            _iconkeyBoard = value
        End Set
    End Property
    Public Property DescSpace As Integer
        Get
            DescSpace = _descSpace
        End Get
        Set(value As Integer)
            _descSpace = value
        End Set
    End Property

    ''' <summary>
    ''' The setter pushes the value into the inner TextBox, whose TextChanged handler writes the
    ''' same value back to _text and raises TextOnChanged.
    ''' </summary>
    Public Overrides Property Text As String
        Get
            Text = _text
        End Get
        Set(value As String)
            _text = value
            _textbox.Text = Me.Text
        End Set
    End Property
    Public Property MaxLength As Integer
        Get
            MaxLength = _maxLength
        End Get
        Set(value As Integer)
            _maxLength = value
            ' TextBox rejects a negative limit by throwing; the catch then leaves the TextBox
            ' limit unchanged while _maxLength holds the new value.
            Try
                _textbox.MaxLength = _maxLength
            Catch ex As Exception

            End Try
        End Set
    End Property

    Protected Overrides Sub OnPaintBackground(ByVal pevent As PaintEventArgs)
        MyBase.OnPaintBackground(pevent)

        Try

            pevent.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            pevent.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.ClearTypeGridFit
            pevent.Graphics.CompositingQuality = Drawing2D.CompositingQuality.HighQuality


            With Me
                .BorderStyle = Windows.Forms.BorderStyle.None
                ' These measured widths drive all positions: the icon width is where the
                ' description is drawn, and the right-hand widths shrink the TextBox.
                Dim lmywith As Integer = CInt(pevent.Graphics.MeasureString(_icono, _iconFont).Width)
                Dim lmywithIconAction As Integer = CInt(pevent.Graphics.MeasureString(_iconAction, _iconFont).Width)
                Dim lmywithIconKeyboard As Integer = CInt(pevent.Graphics.MeasureString(_iconkeyBoard, _iconFont).Width)
                ' With the keyboard hidden, its width counts as 0, so the TextBox extends into
                ' that space.
                If _keyBoardShowOnClick = False Then
                    lmywithIconKeyboard = 0
                End If

                _textbox.Font = Me.Font

                _textbox.BorderStyle = Windows.Forms.BorderStyle.None
                _textbox.ForeColor = Me.ForeColor
                _textbox.BackColor = Me.BackColor
                _textbox.Location = New Point(_descSpace, 0)
                ' Example: Width 400, _descSpace 150, action icon 12 px, keyboard icon 20 px gives
                ' 400 - (12 + 20 + 150 + 15) = 203, so the TextBox spans x 150 to 353.
                If lmywithIconAction + lmywithIconKeyboard = 0 Then
                    _textbox.Width = Me.Width - (_descSpace)
                Else
                    _textbox.Width = Me.Width - (lmywithIconAction + lmywithIconKeyboard + _descSpace + 15)

                End If
                'En la parte de abajo Create Line for Punch
                'Monto la kinea por abajo
                Using linePen As New Pen(Me.ForeColor)
                    ' Underline drawn 3 px above the bottom edge, spanning exactly the TextBox
                    ' width.
                    pevent.Graphics.DrawLine(linePen, _descSpace, Me.Height - 3, _descSpace + _textbox.Width, Me.Height - 3)
                End Using
                ' The panel height follows the TextBox height plus 6, overriding any height set
                ' from outside; the underline above used the height from before this assignment.
                Me.Height = _textbox.Height + 6
                Using textBrush As New SolidBrush(Me.ForeColor)
                    ' The description starts right after the left icon, at x equal to its width,
                    ' in the panel font; text longer than the gap up to _descSpace lies under the
                    ' TextBox.
                    pevent.Graphics.DrawString(Me.Description, Me.Font, textBrush, lmywith, 0)
                End Using
                With _labelIcon
                    .Font = Me.IconFont
                    .AutoSize = False
                    .Width = lmywith
                    .Height = Me.Height

                    .TextAlign = ContentAlignment.MiddleCenter
                    .Location = New Point(0, 0)
                    .Text = _icono
                End With

                With _labelKey
                    .Font = Me.IconFont
                    .AutoSize = False
                    .Width = lmywithIconKeyboard
                    .Height = Me.Height

                    .TextAlign = ContentAlignment.MiddleCenter
                    ' Placed 2 px right of the TextBox; its width is 0 when the keyboard is
                    ' disabled.
                    .Location = New Point(_textbox.Location.X + _textbox.Width + 2, 0)
                    .Text = _iconkeyBoard
                End With
                With _labelAction
                    .Font = Me.IconFont

                    .AutoSize = False
                    .Width = Me.Width - (_textbox.Location.X + _textbox.Width + 2 - _labelKey.Width)
                    .Height = Me.Height

                    .TextAlign = ContentAlignment.MiddleCenter
                    .Location = New Point(_textbox.Location.X + _textbox.Width + 2, 0)
                    .Text = _iconAction
                End With
            End With

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each click builds a new popup form and replaces the _formItem reference.
    ''' </summary>
    Private Sub needKeyBoard_Click(sender As Object, e As EventArgs)
        Try
            If _keyBoardShowOnClick Then

                _formItem = New Form()
                _formItem.AutoScroll = True
                _formItem.StartPosition = FormStartPosition.Manual
                _formItem.BackColor = Me.BackColor
                _formItem.Font = Me.Font
                _formItem.FormBorderStyle = FormBorderStyle.None
                ' Ten character columns plus one command column by four rows; with _keyBoardSize
                ' 50 the popup is 550 x 200.
                _formItem.Width = 11 * _keyBoardSize
                _formItem.Height = 4 * _keyBoardSize
                ' Opens just below the control, 30 px in from its left edge.
                _formItem.Location = Me.PointToScreen(New Point(30, Me.Height))

                Dim x_antes As Integer = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width
                ' Example: screen width 1920, popup width 550, screen X 1500 gives 1920 - 2050 =
                ' -130, so the popup moves to client x -130, which is 160 px further left, and its
                ' right edge lands at 1890.
                Dim x_actual As Integer = x_antes - (_formItem.Width + _formItem.Location.X)
                If (x_actual < 0) Then
                    _formItem.Location = Me.PointToScreen(New Point(x_actual, Me.Height))
                End If

                _formItem.BackColor = Me.BackColor
                If bkeymayus Then
                    crearLetras(fila)
                Else
                    crearLetras(alterFila)

                End If
                ' Closes the popup when it loses activation, so clicking anywhere else dismisses
                ' it.
                AddHandler _formItem.Deactivate, AddressOf Form_Deactivate
                _formItem.Show()
            End If
        Catch ex As Exception
            ' Unlike the other handlers, errors here are shown in a message box instead of being
            ' swallowed.
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Rebuilds every popup button from the given rows; called when the popup opens and on each
    ''' case toggle.
    ''' </summary>
    Private Sub crearLetras(ByVal sfila As String())
        Try
            ' The old buttons are copied out before Clear so they can be disposed without changing
            ' the collection while it is being looped over.
            Dim oldKeys(_formItem.Controls.Count - 1) As Control
            _formItem.Controls.CopyTo(oldKeys, 0)
            _formItem.Controls.Clear()
            For Each oldKey As Control In oldKeys
                oldKey.Dispose()
            Next
            For i = 0 To sfila.Count - 1
                For j = 0 To sfila(i).Length - 1
                    Dim itemL As New Button
                    With itemL
                        .FlatStyle = FlatStyle.Flat
                        .Height = _keyBoardSize
                        .Width = _keyBoardSize
                        .Font = Me.Font
                        ' The character at row i, column j sits at (j * size, i * size).
                        .Location = New Point(j * _keyBoardSize, i * _keyBoardSize)
                        ' ElementAt yields a Char, which becomes the button's one-character text.
                        .Text = sfila(i).ElementAt(j)
                        .ForeColor = Me.ForeColor
                        AddHandler .Click, AddressOf itemL_Click
                        _formItem.Controls.Add(itemL)
                    End With
                Next
            Next

            Dim itemLClose As New Button
            With itemLClose
                .FlatStyle = FlatStyle.Flat
                .Height = _keyBoardSize
                .Width = _keyBoardSize
                ' The four command buttons fill column 10, top to bottom: close, delete, delete
                ' all, case toggle.
                .Location = New Point(10 * _keyBoardSize, 0 * _keyBoardSize)
                .Font = Me.IconFont
                .Text = _iconKeyClose
                .ForeColor = Me.ForeColor
                AddHandler .Click, AddressOf itemLClose_Click
                _formItem.Controls.Add(itemLClose)
            End With
            Dim itemLDelete As New Button
            With itemLDelete
                .FlatStyle = FlatStyle.Flat
                .Height = _keyBoardSize
                .Width = _keyBoardSize
                .Location = New Point(10 * _keyBoardSize, 1 * _keyBoardSize)
                .Font = Me.IconFont
                .Text = _iconKeyDelete
                .ForeColor = Me.ForeColor
                AddHandler .Click, AddressOf itemLDelete_Click
                _formItem.Controls.Add(itemLDelete)
            End With

            Dim itemLDeleteAll As New Button
            With itemLDeleteAll
                .FlatStyle = FlatStyle.Flat
                .Height = _keyBoardSize
                .Width = _keyBoardSize
                .Location = New Point(10 * _keyBoardSize, 2 * _keyBoardSize)
                .Font = Me.IconFont
                .Text = _iconKeyDeleteAll
                .ForeColor = Me.ForeColor
                AddHandler .Click, AddressOf itemLDeleteAll_Click
                _formItem.Controls.Add(itemLDeleteAll)
            End With
            Dim itemLMayus As New Button
            With itemLMayus
                .FlatStyle = FlatStyle.Flat
                .Height = _keyBoardSize
                .Width = _keyBoardSize
                .Location = New Point(10 * _keyBoardSize, 3 * _keyBoardSize)
                .Font = Me.IconFont
                .Text = _iconKeyMayus
                .ForeColor = Me.ForeColor
                AddHandler .Click, AddressOf itemLMayus_Click
                _formItem.Controls.Add(itemLMayus)
            End With
        Catch ex As Exception

        End Try

    End Sub
    Private Sub Form_Deactivate(sender As Object, e As EventArgs)
        Try
            _formItem.Close()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub itemL_Click(sender As Object, e As EventArgs)
        Try
            Dim buttonX As Button = DirectCast(sender, Button)
            ' A character is refused once the text has reached the limit; a limit of 0 skips the
            ' check.
            If _textbox.MaxLength <> 0 Then
                If _textbox.Text.Length >= _textbox.MaxLength Then
                    Exit Sub
                End If
            End If
            ' Characters are always appended at the end, whatever the caret position; the
            ' assignment also fires TextChanged, which updates _text and raises TextOnChanged.
            _textbox.Text = _textbox.Text & buttonX.Text
            _text = _textbox.Text
        Catch ex As Exception

        End Try

    End Sub

    Private Sub itemLDelete_Click(sender As Object, e As EventArgs)
        Try
            Dim buttonX As Button = DirectCast(sender, Button)

            ' Removes the last character; on empty text Substring gets a length of -1 and throws,
            ' and the catch leaves the text as it is.
            _textbox.Text = _textbox.Text.Substring(0, _textbox.Text.Length - 1)
            _text = _textbox.Text
        Catch ex As Exception

        End Try

    End Sub
    Private Sub itemLDeleteAll_Click(sender As Object, e As EventArgs)
        Try
            Dim buttonX As Button = DirectCast(sender, Button)

            ' Clearing fires TextChanged as well, so listeners see the empty value.
            _textbox.Text = ""
            _text = _textbox.Text
        Catch ex As Exception

        End Try

    End Sub
    Private Sub itemLClose_Click(sender As Object, e As EventArgs)
        Try
            Dim buttonX As Button = DirectCast(sender, Button)
            ' Closing from a button works the same way as the close on deactivation.
            _formItem.Close()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub itemLMayus_Click(sender As Object, e As EventArgs)
        Try
            Dim buttonX As Button = DirectCast(sender, Button)
            ' The buttons are rebuilt in place on the open popup, so it stays open with the other
            ' character set.
            bkeymayus = Not bkeymayus
            If bkeymayus Then
                crearLetras(fila)
            Else
                crearLetras(alterFila)

            End If
        Catch ex As Exception

        End Try

    End Sub
    Private Sub _labelAction_Click(sender As Object, e As EventArgs) Handles _labelAction.Click
        ' The panel is passed as sender, so subscribers never see the inner label.
        RaiseEvent ActionClick(Me, e)
    End Sub
    Private Sub _textbox_TextChanged(sender As Object, e As EventArgs) Handles _textbox.TextChanged
        ' Keeps _text in step with typing in the inner TextBox and forwards the change with the
        ' panel as sender.
        _text = _textbox.Text
        RaiseEvent TextOnChanged(Me, e)

    End Sub

    Public Sub setFocus()
        ' The panel itself takes no typing, so focus has to go to the inner TextBox.
        _textbox.Focus()
    End Sub
End Class
