''' <summary>
''' Holds the application's visual theme (a colour palette, seven font sizes in three typefaces, and
''' grid and scale sizes) and applies it to Windows Forms controls. The constructor loads two font
''' files into a private collection and builds a text, digital and icon font plus a pixel line
''' height for each of the seven point sizes. The getters and setStyle methods then look these up by
''' a size name such as "small" or "big". setMaterial or loadFromFile fill the palette, and
''' pintaYColorea walks a control tree to apply it, so a palette change shows only after the tree is
''' painted again; generoXMLTextos exports a form's texts to XML.
''' </summary>
Public Class myEstilo
    ''' <summary>
    ''' Fonts loaded from files in the constructor; their first and second families supply the
    ''' digital and icon typefaces.
    ''' </summary>
    Private _fuentePrivada As New Drawing.Text.PrivateFontCollection
    Private _colorinferior As Color = Color.FromArgb(0, 0, 0)
    Private _colorintermedio As Color = Color.FromArgb(0, 0, 0)
    Private _colorSuperior As Color = Color.FromArgb(0, 0, 0)
    Private _colorTextInactive As Color = Color.FromArgb(0, 0, 0)
    Private _colorTextoResaltado As Color = Color.FromArgb(0, 0, 0)
    Private _colorTexto As Color = Color.FromArgb(0, 0, 0)
    Private _colorTextoSeleccionado As Color = Color.FromArgb(0, 0, 0)
    Private _colorError As Color = Color.FromArgb(0, 0, 0)
    Private _colorSelecionado As Color = Color.FromArgb(0, 0, 0)
    Private _colorVerde As Color = Color.FromArgb(0, 0, 0)
    Private _colorRojo As Color = Color.FromArgb(0, 0, 0)
    ''' <summary>
    ''' Pixel height given to DataGridView rows by pintaYColorea; 60 unless changed through
    ''' GridSize.
    ''' </summary>
    Private _gridSize As Integer = 60
    Private _scaleSize As Integer = 120
    ''' <summary>
    ''' Point sizes for the seven size names, in order: tiny, small, normal, medium, big, super,
    ''' mega; index i of every font array below uses _fontSize(i).
    ''' </summary>
    Private _fontSize As Integer() = {6, 10, 14, 20, 27, 36, 72}
    ''' <summary>
    ''' Starts as a copy of the point sizes, and the constructor replaces each entry with a measured
    ''' pixel line height for the text font of that index.
    ''' </summary>
    Private _fontSizeHeing As Integer() = {6, 10, 14, 20, 27, 36, 72}
    ''' <summary>
    ''' All three font arrays start with the system default font in every slot, so a lookup still
    ''' returns a usable font if the constructor fails before replacing them.
    ''' </summary>
    Private _fontTexto As System.Drawing.Font() = {System.Drawing.SystemFonts.DefaultFont, System.Drawing.SystemFonts.DefaultFont, System.Drawing.SystemFonts.DefaultFont, System.Drawing.SystemFonts.DefaultFont, System.Drawing.SystemFonts.DefaultFont, System.Drawing.SystemFonts.DefaultFont, System.Drawing.SystemFonts.DefaultFont}
    Private _fontDigital As System.Drawing.Font() = {System.Drawing.SystemFonts.DefaultFont, System.Drawing.SystemFonts.DefaultFont, System.Drawing.SystemFonts.DefaultFont, System.Drawing.SystemFonts.DefaultFont, System.Drawing.SystemFonts.DefaultFont, System.Drawing.SystemFonts.DefaultFont, System.Drawing.SystemFonts.DefaultFont}
    Private _fontIcono As System.Drawing.Font() = {System.Drawing.SystemFonts.DefaultFont, System.Drawing.SystemFonts.DefaultFont, System.Drawing.SystemFonts.DefaultFont, System.Drawing.SystemFonts.DefaultFont, System.Drawing.SystemFonts.DefaultFont, System.Drawing.SystemFonts.DefaultFont, System.Drawing.SystemFonts.DefaultFont}
    Public traducciones As New Dictionary(Of String, String)
    Private diccionario As Dictionary(Of String, String) = New Dictionary(Of String, String)
    ''' <summary>
    ''' Everything runs inside a Try with an empty Catch: a missing font file or any other error
    ''' stops the setup silently, and the slots not yet filled keep the default font and the raw
    ''' point size as their height.
    ''' </summary>
    Public Sub New()
        Try

            ' Paths are relative to the current working directory, not to the executable's folder.
            _fuentePrivada.AddFontFile("./Fuentes/digital.ttf")
            _fuentePrivada.AddFontFile("./Fuentes/MaterialSymbols.ttf")
            ' A temporary form exists only to get a Graphics object for measuring text; both are
            ' disposed once the loop ends.
            Dim frm As New Form()
            Dim g As Graphics = frm.CreateGraphics()
            For i = 0 To _fontSize.Count() - 1
                ' The text typeface is taken from the font of frmListados, so that form must be
                ' reachable when the style is constructed.
                _fontTexto(i) = New Font(frmListados.Font.FontFamily, _fontSize(i))
                _fontDigital(i) = New Font(_fuentePrivada.Families(0), _fontSize(i))
                ' Height is the measured height of a sample with a tall capital and descenders,
                ' plus 10 pixels of padding, rounded by CInt; a measurement of 22.6 gives
                ' CInt(32.6) = 33.
                _fontSizeHeing(i) = CInt(g.MeasureString("Ajf", _fontTexto(i)).Height + 10)

                _fontIcono(i) = New Font(_fuentePrivada.Families(1), _fontSize(i))
            Next
            g.Dispose()
            frm.Dispose()

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Writes one value per line to the file "style" in the application folder: nine colours as
    ''' signed ARGB integers, then ScaleSize, then GridSize; returns False on any exception.
    ''' </summary>
    Public Function saveFromFile() As Boolean
        Try
            Dim writer = New System.IO.StreamWriter(My.Application.Info.DirectoryPath + "\style")
            ' The order of these lines is the file format; loadFromFile reads them back by
            ' position, so both methods must change together.
            writer.WriteLine(_colorinferior.ToArgb)
            writer.WriteLine(_colorintermedio.ToArgb)
            writer.WriteLine(_colorSuperior.ToArgb)
            writer.WriteLine(_colorTextInactive.ToArgb)
            writer.WriteLine(_colorTextoResaltado.ToArgb)
            writer.WriteLine(_colorTexto.ToArgb)
            writer.WriteLine(_colorTextoSeleccionado.ToArgb)
            writer.WriteLine(_colorError.ToArgb)
            writer.WriteLine(_colorSelecionado.ToArgb)
            ' The green and red colours are not part of the file; they come only from setMaterial
            ' or their setters.
            writer.WriteLine(_scaleSize)
            writer.WriteLine(_gridSize)
            writer.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Reads the first nine lines back as colours in the order saveFromFile writes them; the lines
    ''' after them are left unread, so ScaleSize and GridSize keep their current values.
    ''' </summary>
    Public Function loadFromFile() As Boolean
        Try
            ' The Using block closes the reader even when a line fails to convert.
            Using writer = New System.IO.StreamReader(My.Application.Info.DirectoryPath + "\style")
            ' A missing file or a non-numeric line raises an exception and returns False, but
            ' colours assigned on earlier lines keep their new values.
            _colorinferior = Color.FromArgb(CInt(writer.ReadLine))
            _colorintermedio = Color.FromArgb(CInt(writer.ReadLine))
            _colorSuperior = Color.FromArgb(CInt(writer.ReadLine))
            _colorTextInactive = Color.FromArgb(CInt(writer.ReadLine))
            _colorTextoResaltado = Color.FromArgb(CInt(writer.ReadLine))
            _colorTexto = Color.FromArgb(CInt(writer.ReadLine))
            _colorTextoSeleccionado = Color.FromArgb(CInt(writer.ReadLine))
            _colorError = Color.FromArgb(CInt(writer.ReadLine))
            _colorSelecionado = Color.FromArgb(CInt(writer.ReadLine))
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Row height applied to DataGridView controls the next time pintaYColorea visits them.
    ''' </summary>
    Public Property GridSize() As Integer
        Get
            Return _gridSize
        End Get
        Set(ByVal value As Integer)
            _gridSize = value
        End Set
    End Property
    ''' <summary>
    ''' Only stored and written by saveFromFile within this class.
    ''' </summary>
    Public Property ScaleSize() As Integer
        Get
            Return _scaleSize
        End Get
        Set(ByVal value As Integer)
            _scaleSize = value
        End Set
    End Property
    ''' <summary>
    ''' Background of forms and TextBoxes, and of the grid area of DataGridViews.
    ''' </summary>
    Public Property Colorinferior() As Color
        Get
            Return _colorinferior
        End Get
        Set(ByVal value As Color)
            _colorinferior = value
        End Set
    End Property
    ''' <summary>
    ''' Button shadow colour and grid line colour.
    ''' </summary>
    Public Property Colorintermedio() As Color
        Get
            Return _colorintermedio
        End Get
        Set(ByVal value As Color)
            _colorintermedio = value
        End Set
    End Property
    ''' <summary>
    ''' Background of labels, panels, tab pages, list controls and grid cells.
    ''' </summary>
    Public Property ColorSuperior() As Color
        Get
            Return _colorSuperior
        End Get
        Set(ByVal value As Color)
            _colorSuperior = value
        End Set
    End Property

    Public Property ColorTextInactive() As Color
        Get
            Return _colorTextInactive
        End Get
        Set(ByVal value As Color)
            _colorTextInactive = value
        End Set
    End Property


    Public Property ColorTextoResaltado() As Color
        Get
            Return _colorTextoResaltado
        End Get
        Set(ByVal value As Color)
            _colorTextoResaltado = value
        End Set
    End Property
    Public Property ColorTexto() As Color
        Get
            Return _colorTexto
        End Get
        Set(ByVal value As Color)
            _colorTexto = value
        End Set
    End Property


    Public Property ColorError() As Color
        Get
            Return _colorError
        End Get
        Set(ByVal value As Color)
            _colorError = value
        End Set
    End Property
    Public Property ColorSelecionado() As Color
        Get
            Return _colorSelecionado
        End Get
        Set(ByVal value As Color)
            _colorSelecionado = value
        End Set
    End Property
    Public Property ColorVerde() As Color
        Get
            Return _colorVerde
        End Get
        Set(ByVal value As Color)
            _colorVerde = value
        End Set
    End Property
    Public Property ColorRojo() As Color
        Get
            Return _colorRojo
        End Get
        Set(ByVal value As Color)
            _colorRojo = value
        End Set
    End Property
    Public Sub setStylo(obj As Object, tamfont As String)

    End Sub
    ''' <summary>
    ''' Maps a size name to an index from 0 to 6 and returns the shared text font for that index;
    ''' any other name, including Nothing, falls through to index 2 ("normal").
    ''' </summary>
    Public Function getFontNormal(tam As String) As Font

        ' The returned Font is the same object on every call and is shared by every control using
        ' it, so callers must not dispose it.
        Select Case tam
            Case "tiny" : Return _fontTexto(0)
            Case "small" : Return _fontTexto(1)
            Case "normal" : Return _fontTexto(2)
            Case "medium" : Return _fontTexto(3)
            Case "big" : Return _fontTexto(4)
            Case "super" : Return _fontTexto(5)
            Case "mega" : Return _fontTexto(6)
        End Select
        Return _fontTexto(2)
    End Function
    Public Function getFontDigital(tam As String) As Font

        Select Case tam
            Case "tiny" : Return _fontDigital(0)
            Case "small" : Return _fontDigital(1)
            Case "normal" : Return _fontDigital(2)
            Case "medium" : Return _fontDigital(3)
            Case "big" : Return _fontDigital(4)
            Case "super" : Return _fontDigital(5)
            Case "mega" : Return _fontDigital(6)
        End Select
        Return _fontDigital(2)
    End Function
    ''' <summary>
    ''' Same lookup as getFontNormal, over the icon typeface; a control's text must hold the icon's
    ''' character code for it to show.
    ''' </summary>
    Public Function getFontIcon(tam As String) As Font
        Select Case tam
            Case "tiny" : Return _fontIcono(0)
            Case "small" : Return _fontIcono(1)
            Case "normal" : Return _fontIcono(2)
            Case "medium" : Return _fontIcono(3)
            Case "big" : Return _fontIcono(4)
            Case "super" : Return _fontIcono(5)
            Case "mega" : Return _fontIcono(6)
        End Select
        Return _fontIcono(2)

    End Function
    ''' <summary>
    ''' Returns the measured pixel height for a size name; an unknown name gives index 1, so "xyz"
    ''' returns the height of the 10-point font, not of "normal".
    ''' </summary>
    Public Function getWihgt(tam As String) As Integer
        Dim tamNum As Integer = 1
        Select Case tam
            Case "tiny" : tamNum = 0
            Case "small" : tamNum = 1
            Case "normal" : tamNum = 2
            Case "medium" : tamNum = 3
            Case "big" : tamNum = 4
            Case "super" : tamNum = 5
            Case "mega" : tamNum = 6
        End Select
        Return _fontSizeHeing(tamNum)
    End Function
    ''' <summary>
    ''' Applies the palette to one control and, for containers, recursively to their children; c is
    ''' late-bound Object, so members such as BackColor are resolved at run time.
    ''' </summary>
    Public Sub pintaYColorea(c As Object)
        Try
            ' The custom controls are tested first and end with Exit Sub, so none of the generic
            ' checks below apply to them.
            If TypeOf (c) Is garreniaCombo Then
                Dim combo As garreniaCombo = c
                With combo
                    .IconFont = getFontIcon("normal")
                    .IconExpant = ChrW(&HE313)
                    .ForeColor = _colorTexto
                    ' Copies the parent's background, so the parent must already be coloured;
                    ' Form, TabPage and the panels set their own BackColor before looping over
                    ' children.
                    .BackColor = combo.Parent.BackColor
                End With
                Exit Sub
            End If
            If TypeOf (c) Is garreniaTextBox Then
                Dim txt As garreniaTextBox = c
                With txt
                    .ForeColor = _colorTexto
                    .BackColor = txt.Parent.BackColor
                    .IconFont = getFontIcon("normal")
                    .IconAction = ""
                    .Icono = ""
                    .IconkeyBoard = ChrW(&HE312)
                    .IconKeyClose = ChrW(&HF67A)
                    .IconKeyDelete = ChrW(&HE14A)
                    .IconKeyDeleteAll = ChrW(&HE872)
                    .IconKeyMayus = ChrW(&HF7DE)
                    .KeyBoardShowOnClick = True
                End With
                Exit Sub
            End If
            ' Buttons get a large icon font and small caption text placed at the bottom centre.
            If TypeOf (c) Is garreniaBoton Then
                Dim btn As garreniaBoton = c
                btn.IconFont = getFontIcon("big")
                btn.Font = getFontNormal("small")

                btn.TextAlign = ContentAlignment.BottomCenter
                btn.ColorGeneral = _colorTexto
                btn.ColorShadow = _colorintermedio
                btn.ColorResalte = _colorSelecionado
                Exit Sub
            End If
            If TypeOf (c) Is Label Then
                Dim lb As Label = c
                lb.BackColor = _colorSuperior
                lb.ForeColor = _colorTexto
                Exit Sub
            End If
            ' From here the checks have no Exit Sub, so one control can match several of them;
            ' each match runs in turn.
            If TypeOf (c) Is TextBox Then
                c.BackColor = _colorinferior
                c.ForeColor = _colorTexto
            End If
            If TypeOf (c) Is CheckBox Then
                c.BackColor = _colorSuperior
                c.ForeColor = _colorTexto
            End If
            If TypeOf (c) Is RadioButton Then
                c.BackColor = _colorSuperior
                c.ForeColor = _colorTexto
            End If
            If TypeOf (c) Is ComboBox Then
                c.BackColor = _colorSuperior
                c.ForeColor = _colorTexto
            End If
            If TypeOf (c) Is ListBox Then

                c.BackColor = _colorSuperior
                c.ForeColor = _colorTexto
            End If
            ' The form's BackColor is set before its children are visited because garreniaCombo
            ' and garreniaTextBox copy their parent's BackColor. A child that has no parent
            ' throws, and the catch below shows the message.
            If TypeOf (c) Is Form Then
                Dim cf As Form = c
                cf.BackColor = _colorinferior
                ' Each child's call has its own Try, so a child that fails shows its message and
                ' the loop still goes on to its siblings.
                For Each ctrl As Control In (cf.Controls)
                    pintaYColorea(ctrl)
                Next
            End If
            ' A TabControl gets no colour itself; only its pages are visited.
            If TypeOf (c) Is TabControl Then
                Dim cf As TabControl = c
                For Each ctrl As TabPage In (cf.TabPages)
                    pintaYColorea(ctrl)
                Next
            End If
            If TypeOf (c) Is TabPage Then
                Dim cf As TabPage = c
                cf.BackColor = _colorSuperior
                For Each ctrl As Control In (cf.Controls)
                    pintaYColorea(ctrl)
                Next
            End If
            ' Also colours the panel's border, then stops before the generic Panel check further
            ' down.
            If TypeOf (c) Is garreniaPanel Then
                Dim cf As garreniaPanel = c
                cf.BackColor = _colorSuperior
                cf.ColorBorde = _colorTexto
                For Each ctrl As Object In (cf.Controls)
                    pintaYColorea(ctrl)
                Next
                Exit Sub
            End If
            If TypeOf (c) Is TableLayoutPanel Then
                Dim cf As TableLayoutPanel = c
                cf.BackColor = _colorSuperior
                For Each ctrl As Object In cf.Controls
                    pintaYColorea(ctrl)
                Next

            End If
            If TypeOf (c) Is FlowLayoutPanel Then
                Dim cf As FlowLayoutPanel = c
                cf.BackColor = _colorSuperior
                For Each ctrl As Object In (cf.Controls)
                    pintaYColorea(ctrl)
                Next

            End If
            ' Besides colours, this fixes grid behaviour: single full-row selection, no adding or
            ' deleting rows by the user, editing only through code, no row headers, and row height
            ' from _gridSize.
            If TypeOf (c) Is DataGridView Then
                Dim cf As DataGridView = c
                With cf
                    .BackgroundColor = _colorinferior
                    .DefaultCellStyle.BackColor = _colorSuperior
                    .DefaultCellStyle.ForeColor = _colorTexto
                    .DefaultCellStyle.SelectionBackColor = _colorSelecionado
                    .DefaultCellStyle.SelectionForeColor = _colorTextoSeleccionado
                    .MultiSelect = False
                    .AllowUserToAddRows = False
                    .AllowUserToDeleteRows = False
                    .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                    .GridColor = _colorintermedio
                    .EditMode = DataGridViewEditMode.EditProgrammatically
                    .RowTemplate.Height = _gridSize
                    .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.None
                    .ColumnHeadersDefaultCellStyle.ForeColor = _colorTexto
                    .ColumnHeadersDefaultCellStyle.BackColor = _colorSelecionado
                    .AllowUserToAddRows = False
                    .AllowUserToDeleteRows = False
                    .RowHeadersVisible = False
                    .BackgroundColor = _colorSuperior
                End With

            End If

            ' The colours every PropertyGrid has are set here; the rest go through
            ' pintaYColoreaBordes.
            If TypeOf (c) Is PropertyGrid Then
                Dim cf As PropertyGrid = c
                With cf
                    .PropertySort = PropertySort.CategorizedAlphabetical
                    .BackColor = _colorSuperior  'Fondo general del grid
                    .ViewBackColor = _colorSuperior 'Fondo de los valores de la grid
                    .ViewForeColor = _colorTexto
                    .HelpBackColor = _colorSuperior
                    .HelpForeColor = _colorTexto
                    .CategoryForeColor = _colorSuperior
                    .LineColor = _colorintermedio
                    .CommandsActiveLinkColor = Color.Green
                    .CommandsBackColor = Color.Blue
                    .CommandsForeColor = Color.Yellow
                End With
                ' If this call throws, the Catch below shows the message and the remaining checks
                ' for this control are skipped.
                pintaYColoreaBordes(cf)

            End If

            If TypeOf (c) Is ListBox Then
                Dim cf As ListBox = c
                With cf
                    .BackColor = _colorSuperior
                    .ForeColor = _colorTexto
                End With

            End If

            ' Any Panel, including derived controls that reached this point, gets the upper colour
            ' and has its children visited.
            If TypeOf (c) Is Panel Then
                Dim cf As Panel = c
                cf.BackColor = _colorSuperior
                For Each ctrl As Object In (cf.Controls)
                    pintaYColorea(ctrl)
                Next
            End If

        Catch ex As Exception
            ' Errors are reported to the user in a message box and not rethrown.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' For a Label only: sets the text font and measured height for the size name (unknown names
    ''' give "normal"); other controls are left unchanged.
    ''' </summary>
    Public Sub setStyleNormal(c As Object, tam As String, Optional stext As String = "")
        Dim tamNum As Integer = 2
        Select Case tam
            Case "tiny" : tamNum = 0
            Case "small" : tamNum = 1
            Case "normal" : tamNum = 2
            Case "medium" : tamNum = 3
            Case "big" : tamNum = 4
            Case "super" : tamNum = 5
            Case "mega" : tamNum = 6
        End Select
        If TypeOf (c) Is Label Then
            Dim lb As Label = c
            lb.Font = _fontTexto(tamNum)
            lb.Height = _fontSizeHeing(tamNum)
            ' Text is replaced only when stext has two or more characters, so the default empty
            ' string, or a single character such as "A", keeps the current text.
            If stext.Length > 1 Then lb.Text = stext
        End If
    End Sub
    ''' <summary>
    ''' Same as setStyleNormal but with the digital typeface; a name not matched in the Select Case
    ''' gives index 2.
    ''' </summary>
    Public Sub setStyleDigital(c As Object, tam As String, Optional stext As String = "")
        Dim tamNum As Integer = 2
        Select Case tam
            Case "tiny" : tamNum = 0
            Case "small" : tamNum = 1
            Case "nomal" : tamNum = 2
            Case "medium" : tamNum = 3
            Case "big" : tamNum = 4
            Case "super" : tamNum = 5
            Case "mega" : tamNum = 6
        End Select
        If TypeOf (c) Is Label Then
            Dim lb As Label = c
            lb.Font = _fontDigital(tamNum)
            lb.Height = _fontSizeHeing(tamNum)
            If stext.Length > 1 Then lb.Text = stext
        End If
    End Sub
    ''' <summary>
    ''' For a Label: sets the icon font and height, optionally makes it square, and puts the icon
    ''' character in its text.
    ''' </summary>
    Public Sub setStyleIcon(c As Object, tam As String, issquare As Boolean, sicon As String, sdesc As String)
        Dim tamNum As Integer = 2
        Select Case tam
            Case "tiny" : tamNum = 0
            Case "small" : tamNum = 1
            Case "nomal" : tamNum = 2
            Case "medium" : tamNum = 3
            Case "big" : tamNum = 4
            Case "super" : tamNum = 5
            Case "mega" : tamNum = 6
        End Select
        If TypeOf (c) Is Label Then
            Dim lb As Label = c
            lb.Font = _fontIcono(tamNum)
            lb.Height = _fontSizeHeing(tamNum)
            ' A square label takes its width from the height just set, such as 33 pixels for both
            ' if that index measured 33.
            If issquare = True Then lb.Width = lb.Height
            ' Unlike the text setters, a single-character sicon is accepted, since an icon is
            ' usually one character.
            If sicon.Length > 0 Then
                lb.Text = sicon
            End If
        End If
    End Sub

    ' The PropertyGrid colours that Mono's PropertyGrid lacks: kept in their own method, so that
    ' where they are missing only this call fails, not pintaYColorea as a whole.
    Private Sub pintaYColoreaBordes(cf As PropertyGrid)
        With cf
            .ViewBorderColor = _colorSuperior
            .HelpBorderColor = _colorSuperior
            .CategorySplitterColor = _colorSuperior
            .SelectedItemWithFocusBackColor = _colorSelecionado
            .SelectedItemWithFocusForeColor = _colorTextoSeleccionado
            .CommandsBorderColor = Color.Purple
            .CommandsBorderColor = Color.Aquamarine
        End With
    End Sub
    ''' <summary>
    ''' Fills the palette with a fixed dark or light set. _colorTextoSeleccionado, GridSize and
    ''' ScaleSize stay as they were, and controls change only when pintaYColorea runs afterwards.
    ''' </summary>
    Public Sub setMaterial(isDark As Boolean)
        If isDark Then
            _colorinferior = Color.FromArgb(15, 23, 42)
            _colorintermedio = Color.FromArgb(15, 23, 42)
            _colorSuperior = Color.FromArgb(51, 65, 85)
            _colorTextInactive = Color.FromArgb(148, 163, 184)
            _colorTextoResaltado = Color.FromArgb(0, 0, 0)
            _colorTexto = Color.FromArgb(226, 232, 240)
            _colorError = Color.FromArgb(239, 68, 68)
            _colorSelecionado = Color.FromArgb(252, 211, 77)
            _colorVerde = Color.FromArgb(144, 238, 2)
            _colorRojo = Color.FromArgb(248, 113, 113)

        Else
            _colorinferior = Color.FromArgb(241, 245, 249)
            _colorintermedio = Color.FromArgb(226, 232, 240)
            _colorSuperior = Color.FromArgb(203, 213, 225)
            _colorTextInactive = Color.FromArgb(0, 0, 0)
            _colorTextoResaltado = Color.FromArgb(0, 0, 0)
            _colorTexto = Color.FromArgb(15, 23, 42)
            _colorError = Color.FromArgb(239, 68, 68)
            _colorSelecionado = Color.FromArgb(234, 88, 12)
            _colorVerde = Color.FromArgb(9, 175, 0)
            _colorRojo = Color.FromArgb(183, 28, 28)
        End If

    End Sub
    ''' <summary>
    ''' Collects the texts of every control under c, at any depth, into a flat XML document with
    ''' root "idioma_espa", and saves it as the control's name plus ".xml" in the current working
    ''' directory.
    ''' </summary>
    Public Sub generoXMLTextos(c As Object)
        Dim doc As New XElement("idioma_espa")

        ' c is late-bound, so it must expose Controls and name; exceptions from here or from Save
        ' are not caught.
        For Each ctrl As Control In c.Controls
            RecorrerControles(ctrl, doc)
        Next

        doc.Save(c.name & ".xml")
        ' The confirmation is shown only after Save returns without an exception.
        MessageBox.Show("Archivo XML generado correctamente.", "Éxito", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub
    ''' <summary>
    ''' Adds one Texto element for control c, if it has text, then recurses into its children, so
    ''' elements from every depth end up side by side under the same root.
    ''' </summary>
    Private Sub RecorrerControles(c As Control, xml As XElement)
        ' 1. Lógica de extracción de texto
        Dim textoEncontrado As String = ""
        ' Only the first branch whose type matches is used; the custom text box and combo give
        ' their Description property instead of Text.
        If TypeOf c Is Label Then
            textoEncontrado = c.Text
        ElseIf TypeOf c Is Button Then
            textoEncontrado = c.Text
        ElseIf TypeOf c Is TextBox Then
            textoEncontrado = c.Text
        ElseIf TypeOf c Is ComboBox Then
            Dim cbb As ComboBox = CType(c, ComboBox)
            textoEncontrado = cbb.Text
        ElseIf TypeOf c Is garreniaTextBox Then
            Dim cbb As garreniaTextBox = CType(c, garreniaTextBox)
            textoEncontrado = cbb.Description
        ElseIf TypeOf c Is garreniaCombo Then
            Dim cbb As garreniaCombo = CType(c, garreniaCombo)
            textoEncontrado = cbb.Description
        ElseIf TypeOf c Is CheckBox Then
            Dim cbb As CheckBox = CType(c, CheckBox)
            textoEncontrado = cbb.Text
        End If

        ' 2. Guardamos en el XML si hay texto real
        If Not String.IsNullOrEmpty(textoEncontrado) Then
            ' The Key attribute is the control's Name, so two controls with the same name produce
            ' two elements with the same Key.
            xml.Add(New XElement("Texto",
            New XAttribute("Key", c.Name),
            textoEncontrado
        ))
        End If

        ' 3. Recursividad para navegar por los hijos
        For Each hijo As Control In c.Controls
            ' Children are visited even when the parent itself had no text, so texts inside plain
            ' containers are still found.
            RecorrerControles(hijo, xml)
        Next
    End Sub
End Class
