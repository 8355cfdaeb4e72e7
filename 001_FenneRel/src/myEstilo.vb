' Holds the program's visual theme and its text translations: a colour palette, seven font sizes
' in three font sets, and a row height measured for each size. The constructor loads two font
' files and builds the font and height tables once. After that, the size getters and setStyle*
' methods map a size constant to one of the seven slots. setMaterial or loadFromFile fill the
' palette, and pintaYColorea copies the current palette onto a control tree, so it has to run
' again whenever the palette changes. CargarTraducciones fills a private dictionary from an XML
' file that TraducirControl applies by control name, and generoXMLTextos writes that same element
' layout from a live form.
Imports System.Drawing.Text

Public Class myEstilo
    'CLASE
    Private pfcl_FontCollection As New PrivateFontCollection
    ''' <summary>
    ''' Every palette entry starts as opaque black (alpha 255) until setMaterial, loadFromFile or a
    ''' property setter replaces it.
    ''' </summary>
    Private Color_Inferior As Color = Color.FromArgb(0, 0, 0)
    Private Color_Intermedio As Color = Color.FromArgb(0, 0, 0)
    Private Color_Superior As Color = Color.FromArgb(0, 0, 0)
    Private Color_inactivo As Color = Color.FromArgb(0, 0, 0)
    Private Color_Activo As Color = Color.FromArgb(0, 0, 0)
    Private Color_Texto As Color = Color.FromArgb(0, 0, 0)
    ''' <summary>
    ''' Used as the text colour of selected grid cells and PropertyGrid items. Only loadFromFile
    ''' assigns it; setMaterial leaves it unchanged.
    ''' </summary>
    Private fcl_Texto_Objetos As Color = Color.FromArgb(0, 0, 0)
    Private Color_Error As Color = Color.FromArgb(0, 0, 0)
    Private Color_Selecion As Color = Color.FromArgb(0, 0, 0)
    ''' <summary>
    ''' Color_Verde and Color_Rojo are neither written by saveFromFile nor read by loadFromFile, so
    ''' only setMaterial or their setters change them.
    ''' </summary>
    Private Color_Verde As Color = Color.FromArgb(0, 0, 0)
    Private Color_Rojo As Color = Color.FromArgb(0, 0, 0)
    ''' <summary>
    ''' Becomes the DataGridView row template height in pintaYColorea. The scale value below is only
    ''' stored and persisted here.
    ''' </summary>
    Private pintGridSize As Int32 = 60
    Private pintScaleSize As Int32 = 120
    ''' <summary>
    ''' Point sizes for the seven slots, ordered small, Mini, Normal, Medium, Big, Titel, Header,
    ''' which is the same order every Select Case below maps to indexes 0 to 6.
    ''' </summary>
    Private grid_List As Integer() = {6, 10, 14, 20, 27, 36, 72}
    ''' <summary>
    ''' The constructor replaces each entry with a measured pixel height. If it stops early, the
    ''' remaining slots keep the point size as their height.
    ''' </summary>
    Private gridHeights As Integer() = {6, 10, 14, 20, 27, 36, 72}
    ''' <summary>
    ''' Field initializers run before the constructor body, so each slot already holds a usable Font
    ''' if the constructor's catch fires partway through the loop.
    ''' </summary>
    Private fontsNormal As Font() = {My.Forms.frmMain.Font, My.Forms.frmMain.Font, My.Forms.frmMain.Font, My.Forms.frmMain.Font, My.Forms.frmMain.Font, My.Forms.frmMain.Font, My.Forms.frmMain.Font}
    Private fontsDigital As Font() = {My.Forms.frmMain.Font, My.Forms.frmMain.Font, My.Forms.frmMain.Font, My.Forms.frmMain.Font, My.Forms.frmMain.Font, My.Forms.frmMain.Font, My.Forms.frmMain.Font}
    Private fontsIcon As Font() = {My.Forms.frmMain.Font, My.Forms.frmMain.Font, My.Forms.frmMain.Font, My.Forms.frmMain.Font, My.Forms.frmMain.Font, My.Forms.frmMain.Font, My.Forms.frmMain.Font}
    Public traducciones As New Dictionary(Of String, String) 'Texto-Traducion
    ''' <summary>
    ''' Keys are control names, or a switch name plus the positive or negative suffix, and values
    ''' are the texts to show. CargarTraducciones replaces its contents, and every lookup reads it.
    ''' </summary>
    Private dic_tradOriginal As New Dictionary(Of String, String) 'Texto-Traducion


    ''' <summary>
    ''' Builds all three font tables and the height table in one pass. Any failure is swallowed, so
    ''' the object is still created, with form-font fallbacks.
    ''' </summary>
    Public Sub New()
        Try
            ' The font families are later read as Families(0) for digital fonts and Families(1)
            ' for icons. If either file cannot be added, the catch leaves every slot at its seeded
            ' value.
            pfcl_FontCollection.AddFontFile(p_con._fcl_resource_AlarmClock_Font_)
            pfcl_FontCollection.AddFontFile(p_con._fcl_resource_EndoMicondriaDemo_Font_)
            Dim gr_Hand As Graphics = My.Forms.frmMain.CreateGraphics
            For i = 0 To grid_List.Count - 1
                fontsNormal(i) = New Font(My.Forms.frmMain.Font.FontFamily, grid_List(i))
                fontsDigital(i) = New Font(pfcl_FontCollection.Families(0), grid_List(i))
                ' Row height is the sample text's measured height plus 10 pixels of padding,
                ' converted to Integer by rounding. For example, a 22.6 px measurement at 14 pt
                ' gives 32.6, which becomes 33.
                gridHeights(i) = gr_Hand.MeasureString(p_con._fcl_Temp_Text_area_height_size_, fontsNormal(i)).Height + 10
                fontsIcon(i) = New Font(pfcl_FontCollection.Families(1), grid_List(i))
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Writes eleven lines: the nine palette colours as signed ARGB integers, then ScaleSize, then
    ''' GridSize. Returns False on any exception.
    ''' </summary>
    Public Function saveFromFile() As Boolean
        Try
            ' The constant is appended directly to the executable's folder, with no separator
            ' added here. The file is overwritten each time.
            Dim sw As New IO.StreamWriter(My.Application.Info.DirectoryPath & p_con._fcl_Strin_Path_Estilos_)
            sw.WriteLine(Color_Inferior.ToArgb)
            sw.WriteLine(Color_Intermedio.ToArgb)
            sw.WriteLine(Color_Superior.ToArgb)
            sw.WriteLine(Color_inactivo.ToArgb)
            sw.WriteLine(Color_Activo.ToArgb)
            sw.WriteLine(Color_Texto.ToArgb)
            sw.WriteLine(fcl_Texto_Objetos.ToArgb)
            sw.WriteLine(Color_Error.ToArgb)
            sw.WriteLine(Color_Selecion.ToArgb)
            sw.WriteLine(pintScaleSize)
            sw.WriteLine(pintGridSize)
            sw.Close()
            Return True
        Catch ex As Exception
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Reads back the first nine lines in the same order saveFromFile writes them. Returns False on
    ''' any exception, but colours assigned before the failing line keep their new values.
    ''' </summary>
    Public Function loadFromFile() As Boolean
        Try
            Dim sr As New IO.StreamReader(My.Application.Info.DirectoryPath & p_con._fcl_Strin_Path_Estilos_)
            ' Each line is parsed as the signed ARGB value. For example, -15788246 is &HFF0F172A,
            ' which gives opaque RGB (15, 23, 42).
            Color_Inferior = Color.FromArgb(CInt(sr.ReadLine))
            Color_Intermedio = Color.FromArgb(CInt(sr.ReadLine))
            Color_Superior = Color.FromArgb(CInt(sr.ReadLine))
            Color_inactivo = Color.FromArgb(CInt(sr.ReadLine))
            Color_Activo = Color.FromArgb(CInt(sr.ReadLine))
            Color_Texto = Color.FromArgb(CInt(sr.ReadLine))
            fcl_Texto_Objetos = Color.FromArgb(CInt(sr.ReadLine))
            Color_Error = Color.FromArgb(CInt(sr.ReadLine))
            Color_Selecion = Color.FromArgb(CInt(sr.ReadLine))
            ' The scale and grid lines that follow are not read, so ScaleSize and GridSize keep
            ' their current values.
            sr.Close()
            Return True
        Catch ex As Exception
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Changing this affects only DataGridViews painted by pintaYColorea after the change.
    ''' </summary>
    Public Property GridSize As Integer
        Get
            Return pintGridSize
        End Get
        Set(value As Integer)
            pintGridSize = value
        End Set
    End Property

    Public Property ScaleSize As Integer
        Get
            Return pintScaleSize
        End Get
        Set(value As Integer)
            pintScaleSize = value
        End Set
    End Property

    ''' <summary>
    ''' These colour setters change only the field. Controls that are already painted keep their old
    ''' colours until pintaYColorea runs on them again.
    ''' </summary>
    Public Property Colorinferior() As Color
        Get
            Return Color_Inferior
        End Get
        Set(ByVal sNewValue As Color)
            Color_Inferior = sNewValue
        End Set
    End Property

    Public Property Colorintermedio() As Color
        Get
            Return Color_Intermedio
        End Get
        Set(ByVal sNewValue As Color)
            Color_Intermedio = sNewValue
        End Set
    End Property

    Public Property ColorSuperior() As Color
        Get
            Return Color_Superior
        End Get
        Set(ByVal sNewValue As Color)
            Color_Superior = sNewValue
        End Set
    End Property


    Public Property ColorTextInactive() As Color
        Get
            Return Color_inactivo
        End Get
        Set(ByVal sNewValue As Color)
            Color_inactivo = sNewValue
        End Set
    End Property

    Public Property ColorTextoResaltado() As Color
        Get
            Return Color_Activo
        End Get
        Set(ByVal sNewValue As Color)
            Color_Activo = sNewValue
        End Set
    End Property

    Public Property ColorTexto() As Color
        Get
            Return Color_Texto
        End Get
        Set(ByVal sNewValue As Color)
            Color_Texto = sNewValue
        End Set
    End Property

    Public Property ColorError() As Color
        Get
            Return Color_Error
        End Get
        Set(ByVal sNewValue As Color)
            Color_Error = sNewValue
        End Set
    End Property

    Public Property ColorSelecionado() As Color
        Get
            Return Color_Selecion
        End Get
        Set(ByVal sNewValue As Color)
            Color_Selecion = sNewValue
        End Set
    End Property

    Public Property ColorVerde() As Color
        Get
            Return Color_Verde
        End Get
        Set(ByVal sNewValue As Color)
            Color_Verde = sNewValue
        End Set
    End Property

    Public Property ColorRojo() As Color
        Get
            Return Color_Rojo
        End Get
        Set(ByVal sNewValue As Color)
            Color_Rojo = sNewValue
        End Set
    End Property


    Public Sub setStylo(obj As Object, tamfont As String)
    End Sub

    ''' <summary>
    ''' Maps a size constant to the normal font with the same slot index.
    ''' </summary>
    Function getFontNormal(tam As String) As Font
        Select Case tam
            Case p_con._fcl_Size_Font_small_
                Return fontsNormal(0)
            Case p_con._fcl_Size_Font_Mini_
                Return fontsNormal(1)
            Case p_con._fcl_Size_Font_Normal_
                Return fontsNormal(2)
            Case p_con._fcl_Size_Font_Medium_
                Return fontsNormal(3)
            Case p_con._fcl_Size_Font_Big_
                Return fontsNormal(4)
            Case p_con._fcl_Size_Font_Titel_
                Return fontsNormal(5)
            Case p_con._fcl_Size_Font_Header_
                Return fontsNormal(6)
        End Select
        ' The fallback indexes by grid_List(0), which is 6, so an unmatched size gets the Header
        ' slot. The digital and icon getters fall back to slot 2 instead.
        Return fontsNormal(grid_List(0))
    End Function

    Function getFontDigital(tam As String) As Font
        Select Case tam
            Case p_con._fcl_Size_Font_small_
                Return fontsDigital(0)
            Case p_con._fcl_Size_Font_Mini_
                Return fontsDigital(1)
            Case p_con._fcl_Size_Font_Normal_
                Return fontsDigital(2)
            Case p_con._fcl_Size_Font_Medium_
                Return fontsDigital(3)
            Case p_con._fcl_Size_Font_Big_
                Return fontsDigital(4)
            Case p_con._fcl_Size_Font_Titel_
                Return fontsDigital(5)
            Case p_con._fcl_Size_Font_Header_
                Return fontsDigital(6)
        End Select
        Return fontsDigital(2)
    End Function

    Function getFontIcon(tam As String) As Font
        Select Case tam
            Case p_con._fcl_Size_Font_small_
                Return fontsIcon(0)
            Case p_con._fcl_Size_Font_Mini_
                Return fontsIcon(1)
            Case p_con._fcl_Size_Font_Normal_
                Return fontsIcon(2)
            Case p_con._fcl_Size_Font_Medium_
                Return fontsIcon(3)
            Case p_con._fcl_Size_Font_Big_
                Return fontsIcon(4)
            Case p_con._fcl_Size_Font_Titel_
                Return fontsIcon(5)
            Case p_con._fcl_Size_Font_Header_
                Return fontsIcon(6)
        End Select
        Return fontsIcon(2)
    End Function

    ''' <summary>
    ''' Returns the measured row height for a size constant. An unmatched size falls back to slot 1
    ''' (Mini), because tamls starts at 1.
    ''' </summary>
    Function getWihgt(tam As String) As Integer
        Dim tamls As Int32 = 1
        Select Case tam
            Case p_con._fcl_Size_Font_small_
                tamls = 0
            Case p_con._fcl_Size_Font_Mini_
                tamls = 1
            Case p_con._fcl_Size_Font_Normal_
                tamls = 2
            Case p_con._fcl_Size_Font_Medium_
                tamls = 3
            Case p_con._fcl_Size_Font_Big_
                tamls = 4
            Case p_con._fcl_Size_Font_Titel_
                tamls = 5
            Case p_con._fcl_Size_Font_Header_
                tamls = 6
        End Select
        Return gridHeights(tamls)
    End Function

    ''' <summary>
    ''' The PropertyGrid colours that Mono's PropertyGrid lacks: a method that sets one fails as a
    ''' whole when it is compiled there, so they stand apart and the rest of the form is painted.
    ''' </summary>
    Private Sub pintaBordesPropertyGrid(pg As PropertyGrid)
        ' Border and splitter lines use Color_Superior, the same colour pintaYColorea gives the
        ' grid's background.
        With pg
                    .ViewBorderColor = Color_Superior
                    .HelpBorderColor = Color_Superior
                    .CategorySplitterColor = Color_Superior
                    .SelectedItemWithFocusBackColor = Color_Selecion
                    .SelectedItemWithFocusForeColor = fcl_Texto_Objetos
                    .CommandsBorderColor = Color.Purple
                    .CommandsBorderColor = Color.Aquamarine
        End With
    End Sub

    ''' <summary>
    ''' Walks a control tree and applies the palette according to the control's type. Some branches
    ''' end with Exit Sub, while others fall through, so one control can match several later checks.
    ''' Containers recurse into their children, and each recursive call has its own Try, so an error
    ''' in one child is shown and its siblings are still painted.
    ''' </summary>
    Public Sub pintaYColorea(c As Object)
        Try
            ' There is no Exit Sub here, so a switch also goes through every later type check.
            If TypeOf c Is GarreniaSwitch Then : With CType(c, GarreniaSwitch)
                    .FontIcon = getFontIcon(p_con._fcl_Size_Font_Medium_)
                    .Text = p_con._fcl_Propertie_IconAcion_
                    .IconNegative = p_con._fcl_Propertie_iconNegative_
                    .IconPositive = p_con._fcl_Propertie_IconPositive_
                    .ColorPositive = Color_Verde
                    .ColorNegative = Color_Rojo
                End With
            End If
            If TypeOf c Is GarreniaCombo Then : With CType(c, GarreniaCombo)
                    .IconFont = getFontIcon(p_con._fcl_Size_Font_Normal_)
                    .IconExpant = p_con._fcl_Propertie_IconContract_
                    .ForeColor = Color_Texto
                    ' Copies the parent's colour, so the combo must already be inside a container.
                    ' With no parent, the exception is shown by the handler at the end.
                    .BackColor = CType(c, GarreniaCombo).Parent.BackColor
                End With
                Exit Sub
            End If
            If TypeOf c Is GarreniaTextBox Then : With CType(c, GarreniaTextBox)
                    .ForeColor = Color_Texto
                    .BackColor = CType(c, GarreniaTextBox).Parent.BackColor
                    .IconFont = getFontIcon(p_con._fcl_Size_Font_Normal_)
                    .IconAction = p_con._fcl_Propertie_IconAcion_
                    .Icono = p_con._fcl_Propertie_IconAcion_
                    .IconkeyBoard = p_con._fcl_Propertie_ImageKeyboard_
                    .IconKeyClose = p_con._fcl_Propertie_ImageKeyClose_
                    .IconKeyDelete = p_con._fcl_Propertie_ImageKeyDelete_
                    .IconKeyDeleteAll = p_con._fcl_Propertie_ImageKeyDeleteAll_
                    .IconKeyMayus = p_con._fcl_Propertie_ImageKeyMayus_
                    ' The keyboard option is read from the global configuration at paint time, so
                    ' a later change needs another paint pass.
                    .KeyBoardShowOnClick = Globales.Configuracion.Propertie_KeyPadShowOnEnter_
                End With
                Exit Sub
            End If
            If TypeOf c Is GarreniaBoton Then : With CType(c, GarreniaBoton)
                    ' Icon fonts use the Big slot and the caption uses Mini, with the caption
                    ' placed under the icon.
                    .IconFont = getFontIcon(p_con._fcl_Size_Font_Big_)
                    .Font = getFontNormal(p_con._fcl_Size_Font_Mini_)
                    .TextAlign = ContentAlignment.BottomCenter
                    .ColorGeneral = Color_Texto
                    .ColorShadow = Color_Intermedio
                    .ColorResalte = Color_Selecion
                End With
                Exit Sub
            End If
            ' Labels exit at this point, so they never reach the generic Panel or container checks
            ' below.
            If TypeOf c Is Label Then : With CType(c, Label)
                    .BackColor = Color_Superior
                    .ForeColor = Color_Texto
                End With
                Exit Sub
            End If
            If TypeOf c Is TextBox Then
                c.BackColor = Color_Inferior
                c.ForeColor = Color_Texto
            End If
            If TypeOf c Is CheckBox Then
                c.BackColor = Color_Superior
                c.ForeColor = Color_Texto
            End If
            If TypeOf c Is RadioButton Then
                c.BackColor = Color_Superior
                c.ForeColor = Color_Texto
            End If
            If TypeOf c Is ComboBox Then
                c.BackColor = Color_Superior
                c.ForeColor = Color_Texto
            End If
            If TypeOf c Is System.Windows.Forms.ListBox Then
                c.BackColor = Color_Superior
                c.ForeColor = Color_Texto
            End If
            ' The form takes the lowest colour, and its children are painted after it, so a child
            ' that reads Parent.BackColor sees the new value.
            If TypeOf c Is Form Then : With CType(c, Form)
                    .BackColor = Color_Inferior
                    For Each ctr As Control In CType(c, Control).Controls : pintaYColorea(ctr) : Next
                End With
            End If
            If TypeOf c Is TabControl Then : With CType(c, TabControl)
                    ' The TabControl itself is left uncoloured; only its pages are painted.
                    For Each ctr As TabPage In CType(c, TabControl).TabPages : pintaYColorea(ctr) : Next
                End With
            End If
            If TypeOf c Is TabPage Then : With CType(c, TabPage)
                    .BackColor = Color_Superior
                    For Each ctr As Control In CType(c, Control).Controls : pintaYColorea(ctr) : Next
                End With
            End If
            ' The panel's border uses the text colour. Exit Sub stops the generic Panel branch
            ' below from recursing a second time.
            If TypeOf c Is GarreniaPanel Then
                With CType(c, GarreniaPanel)
                    .BackColor = Color_Superior
                    .ColorBorde = Color_Texto
                    For Each ctr In CType(c, Control).Controls : pintaYColorea(ctr) : Next
                End With
                Exit Sub
            End If
            If TypeOf c Is garreniaTextBox Then
                With CType(c, garreniaTextBox)
                    .ForeColor = Color_Texto
                    .ColorDescription = Color_inactivo
                    .ColorFocus = Color_Selecion
                End With
                Exit Sub
            End If
            If TypeOf c Is TableLayoutPanel Then
                With CType(c, TableLayoutPanel)
                    .BackColor = Color_Superior
                    For Each ctr In CType(c, TableLayoutPanel).Controls : pintaYColorea(ctr) : Next
                End With
            End If
            If TypeOf c Is FlowLayoutPanel Then
                With CType(c, FlowLayoutPanel)
                    .BackColor = Color_Superior
                    For Each ctr In CType(c, FlowLayoutPanel).Controls : pintaYColorea(ctr) : Next
                End With
            End If
            ' Besides colours, this locks the grid to single full-row selection, with no user
            ' edits, additions or deletions, and no row headers.
            If TypeOf c Is DataGridView Then
                With CType(c, DataGridView)
                    .BackgroundColor = Color_Inferior
                    .DefaultCellStyle.BackColor = Color_Superior
                    .DefaultCellStyle.ForeColor = Color_Texto
                    .DefaultCellStyle.SelectionBackColor = Color_Selecion
                    .DefaultCellStyle.SelectionForeColor = fcl_Texto_Objetos
                    .MultiSelect = False
                    .AllowUserToAddRows = False
                    .AllowUserToDeleteRows = False
                    .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                    .GridColor = Color_Intermedio
                    .EditMode = DataGridViewEditMode.EditProgrammatically
                    ' RowTemplate applies only to rows added after this point, so existing rows
                    ' keep their height.
                    .RowTemplate.Height = pintGridSize
                    .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.None
                    .ColumnHeadersDefaultCellStyle.ForeColor = Color_Texto
                    .ColumnHeadersDefaultCellStyle.BackColor = Color_Selecion
                    .AllowUserToAddRows = False
                    .AllowUserToDeleteRows = False
                    .RowHeadersVisible = False
                    ' This later assignment is what remains, so the grid background ends up as
                    ' Color_Superior rather than Color_Inferior.
                    .BackgroundColor = Color_Superior
                End With
            End If
            If TypeOf c Is PropertyGrid Then
                With CType(c, PropertyGrid)
                    .PropertySort = PropertySort.CategorizedAlphabetical
                    .BackColor = Color_Superior
                    .ViewBackColor = Color_Superior
                    .ViewForeColor = Color_Texto
                    .HelpBackColor = Color_Superior
                    .HelpForeColor = Color_Texto
                    .CategoryForeColor = Color_Superior
                    .LineColor = Color_Intermedio
                    .CommandsActiveLinkColor = Color.Green
                    .CommandsBackColor = Color.Blue
                    .CommandsForeColor = Color.Yellow
                End With
                ' Only MissingMethodException is absorbed here. Any other error reaches the outer
                ' handler and is shown in a message box.
                Try
                    pintaBordesPropertyGrid(CType(c, PropertyGrid))
                Catch ex As MissingMethodException
                End Try
            End If
            If TypeOf c Is System.Windows.Forms.ListBox Then
                With CType(c, System.Windows.Forms.ListBox)
                    .BackColor = Color_Superior
                    .ForeColor = Color_Texto
                End With
            End If
            If TypeOf c Is System.Windows.Forms.Panel Then
                With CType(c, System.Windows.Forms.Panel)
                    .BackColor = Color_Superior
                    For Each ctr In CType(c, Control).Controls : pintaYColorea(ctr) : Next
                End With
                Exit Sub
            End If
        Catch ex As Exception
            ' Shows the error and returns. Only this control's remaining type checks and children
            ' are skipped.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Applies a normal font and its matching row height to a Label or a garreniaTextBox, and
    ''' ignores any other type. An unmatched size uses slot 2.
    ''' </summary>
    Public Sub setStyleNormal(c As Object, tam As String, Optional stext As String = "")
        Dim idx As Int32 = 2
        Select Case tam
            Case p_con._fcl_Size_Font_small_
                idx = 0
            Case p_con._fcl_Size_Font_Mini_
                idx = 1
            Case p_con._fcl_Size_Font_Normal_
                idx = 2
            Case p_con._fcl_Size_Font_Medium_
                idx = 3
            Case p_con._fcl_Size_Font_Big_
                idx = 4
            Case p_con._fcl_Size_Font_Titel_
                idx = 5
            Case p_con._fcl_Size_Font_Header_
                idx = 6
        End Select

        If TypeOf c Is Label Then
            With CType(c, Label)
                .Font = fontsNormal(idx)
                .Height = gridHeights(idx)
                ' The text is replaced only when it has two or more characters, so the default
                ' empty string or a one-character value keeps the current text.
                If stext.Length > 1 Then .Text = stext
            End With
        Else
            If TypeOf c Is garreniaTextBox Then
                With CType(c, garreniaTextBox)
                    .Font = fontsNormal(idx)
                    .Height = gridHeights(idx)
                    If stext.Length > 1 Then .Description = stext
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only Labels are styled. Slot 2 is matched here by _fcl_Size_Font_Regular_, and any unmatched
    ''' size also lands on slot 2.
    ''' </summary>
    Public Sub setStyleDigital(c As Object, tam As String, Optional stext As String = "")
        Dim idx As Int32 = 2
        Select Case tam
            Case p_con._fcl_Size_Font_small_
                idx = 0
            Case p_con._fcl_Size_Font_Mini_
                idx = 1
            Case p_con._fcl_Size_Font_Regular_
                idx = 2
            Case p_con._fcl_Size_Font_Medium_
                idx = 3
            Case p_con._fcl_Size_Font_Big_
                idx = 4
            Case p_con._fcl_Size_Font_Titel_
                idx = 5
            Case p_con._fcl_Size_Font_Header_
                idx = 6
        End Select

        If TypeOf c Is Label Then
            With CType(c, Label)
                .Font = fontsDigital(idx)
                .Height = gridHeights(idx)
                If stext.Length > 1 Then .Text = stext
            End With
        End If
    End Sub

    ''' <summary>
    ''' Sets an icon font and height on a Label or a garreniaBoton. When issquare is True, the width
    ''' is set equal to the height, so each computed row height also gives a square size.
    ''' </summary>
    Public Sub setStyleIcon(c As Object, tam As String, issquare As Boolean, sicon As String, sdesc As String)
        Dim idx As Int32 = 2
        Select Case tam
            Case p_con._fcl_Size_Font_small_
                idx = 0
            Case p_con._fcl_Size_Font_Mini_
                idx = 1
            Case p_con._fcl_Size_Font_Regular_
                idx = 2
            Case p_con._fcl_Size_Font_Medium_
                idx = 3
            Case p_con._fcl_Size_Font_Big_
                idx = 4
            Case p_con._fcl_Size_Font_Titel_
                idx = 5
            Case p_con._fcl_Size_Font_Header_
                idx = 6
        End Select

        If TypeOf c Is Label Then
            With CType(c, Label)
                .Font = fontsIcon(idx)
                .Height = gridHeights(idx)
                If issquare Then .Width = .Height
                If sicon.Length > 0 Then .Text = sicon
            End With
        Else
            If TypeOf c Is garreniaBoton Then
                With CType(c, garreniaBoton)
                    .IconFont = fontsIcon(idx)
                    ' The button caption always uses the smallest normal font, whatever icon size
                    ' is chosen.
                    .Font = fontsNormal(0)
                    .Height = gridHeights(idx)
                    If issquare Then .Width = .Height
                    ' Both conditions hold for any non-null string, so an empty sdesc or sicon
                    ' still replaces the current value.
                    If sdesc.Length >= 0 Then .Text = sdesc
                    If sicon.Length >= 0 Then .IconText = sicon
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the dark or light palette. This leaves fcl_Texto_Objetos, the fonts and the sizes
    ''' unchanged, and it repaints nothing, so callers should run pintaYColorea afterwards.
    ''' </summary>
    Public Sub setMaterial(isDark As Boolean)
        If isDark Then
            Color_Inferior = Color.FromArgb(15, 23, 42)
            Color_Intermedio = Color.FromArgb(15, 23, 42)
            Color_Superior = Color.FromArgb(51, 65, 85)
            Color_inactivo = Color.FromArgb(148, 163, 184)
            Color_Activo = Color.FromArgb(0, 0, 0)
            Color_Texto = Color.FromArgb(226, 232, 240)
            Color_Error = Color.FromArgb(239, 68, 68)
            Color_Selecion = Color.FromArgb(252, 211, 77)
            Color_Verde = Color.FromArgb(144, 238, 2)
            Color_Rojo = Color.FromArgb(248, 113, 113)
        Else
            Color_Inferior = Color.FromArgb(241, 245, 249)
            Color_Intermedio = Color.FromArgb(226, 232, 240)
            Color_Superior = Color.FromArgb(203, 213, 225)
            Color_inactivo = Color.FromArgb(0, 0, 0)
            Color_Activo = Color.FromArgb(0, 0, 0)
            Color_Texto = Color.FromArgb(15, 23, 42)
            Color_Error = Color.FromArgb(239, 68, 68)
            Color_Selecion = Color.FromArgb(234, 88, 12)
            Color_Verde = Color.FromArgb(9, 175, 0)
            Color_Rojo = Color.FromArgb(183, 28, 28)
        End If
    End Sub

    ''' <summary>
    ''' Loads name-to-text pairs from the culture's XML file into the shared dictionary and returns
    ''' that same dictionary object, not a copy.
    ''' </summary>
    Function CargarTraducciones(sfile As String) As Dictionary(Of String, String)
        Dim textoBase As String = p_con._fcl_Propertie_IconAcion_
        Dim rutaBase As String = My.Application.Info.DirectoryPath & p_con._fcl_Const_Path_Estilos_Traduccion_
        ' The path is the base folder, then the current culture, then a separator, then the file
        ' name.
        Dim rutaXml As String = rutaBase & Globales.Propertie_ChildNodeCulture_ & p_con._fcl_Path_Separator & sfile
        ' Clearing before the existence check means a missing file leaves no translations at all,
        ' not the previous set.
        dic_tradOriginal.Clear()

        If Not IO.File.Exists(rutaXml) Then Return dic_tradOriginal

        Dim xml As XElement = XElement.Load(rutaXml)

        For Each el As XElement In xml.Elements(p_con._fcl_Const_Node_Text_Only_)
            ' An element without the name attribute makes Attribute return Nothing, and .Value
            ' then throws. That exception leaves this method uncaught.
            Dim clave As String = el.Attribute(p_con._fcl_Const_Propertie_Name_Only_).Value
            Dim valor As String = el.Value()
            ' Indexer assignment means a duplicate name keeps the text of its last element.
            dic_tradOriginal(clave) = valor
        Next

        Return dic_tradOriginal
    End Function
    ''' <summary>
    ''' Only the form's direct controls are passed in; TraducirControl handles the deeper levels
    ''' itself.
    ''' </summary>
    Public Sub AplicarTraducciones(frm As Form)
        For Each c As Control In frm.Controls
            TraducirControl(c)
        Next
    End Sub

    ''' <summary>
    ''' A control with no entry keeps the text it has.
    ''' </summary>
    Public Sub TraducirControl(c As Control)
        ' Si el nombre del control está en el diccionario de traducción
        If dic_tradOriginal.ContainsKey(c.Name) Then

            ' Aplicar traducción solo si es label, botón, combo o textbox
            If TypeOf c Is Label OrElse TypeOf c Is Button OrElse TypeOf c Is TextBox OrElse TypeOf c Is ComboBox Then
                ' Plain Label, Button, TextBox and ComboBox controls change only when their name
                ' is a key. The ContainsKey guard means no Nothing default is ever returned here.
                c.Text = ObtenerTraduccion(c.Name)
            End If

        End If
        If TypeOf c Is GarreniaSwitch Then
            Dim ctrl As GarreniaSwitch = CType(c, GarreniaSwitch)
            ' Switch texts are looked up under the name plus a suffix, the same keys
            ' ProcesarControl_ writes. The current text is passed as the default, so a missing key
            ' keeps it.
            ctrl.TextPositive = ObtenerTraduccion(ctrl.Name & p_con._fcl_Const_Namer_Positive_, ctrl.TextPositive)
            ctrl.TextNegative = ObtenerTraduccion(ctrl.Name & p_con._fcl_Const_Namer_Negative_, ctrl.TextNegative)

        ElseIf TypeOf c Is GarreniaBoton Then
            Dim ctrl As GarreniaBoton = CType(c, GarreniaBoton)
            ctrl.Text = ObtenerTraduccion(ctrl.Name, ctrl.Text)

        ElseIf TypeOf c Is GarreniaTextBox Then
            Dim ctrl As GarreniaTextBox = CType(c, GarreniaTextBox)
            ctrl.Description = ObtenerTraduccion(ctrl.Name, ctrl.Description)

        ElseIf TypeOf c Is GarreniaCombo Then
            Dim ctrl As GarreniaCombo = CType(c, GarreniaCombo)
            ctrl.Description = ObtenerTraduccion(ctrl.Name, ctrl.Description)

        ElseIf TypeOf c Is garreniaSwitch Then
            Dim ctrl As garreniaSwitch = CType(c, garreniaSwitch)
            ctrl.TextPositive = ObtenerTraduccion(ctrl.Name & p_con._fcl_Const_Namer_Positive_, ctrl.TextPositive)
            ctrl.TextNegative = ObtenerTraduccion(ctrl.Name & p_con._fcl_Const_Namer_Negative_, ctrl.TextNegative)

        ElseIf TypeOf c Is garreniaTextBox Then
            Dim ctrl As garreniaTextBox = CType(c, garreniaTextBox)
            ctrl.Description = ObtenerTraduccion(ctrl.Name, ctrl.Description)

        ElseIf TypeOf c Is garreniaBoton Then
            Dim ctrl As garreniaBoton = CType(c, garreniaBoton)
            ctrl.Text = ObtenerTraduccion(ctrl.Name, ctrl.Text)

        ElseIf TypeOf c Is garreniaPanel Then
            Dim ctrl As garreniaPanel = CType(c, garreniaPanel)
            ctrl.Titulo = ObtenerTraduccion(ctrl.Name, ctrl.Titulo)

        ElseIf TypeOf c Is CheckBox Then
            Dim ctrl As CheckBox = CType(c, CheckBox)
            ctrl.Text = ObtenerTraduccion(ctrl.Name, ctrl.Text)
        End If

        ' Procesar controles hijos recursivamente
        For Each cctrl As Control In c.Controls
            ' Children are translated whether or not their parent matched, so nested containers
            ' are fully covered.
            TraducirControl(cctrl)
        Next

    End Sub
    ''' <summary>
    ''' Returns porDefecto (Nothing, not an empty string, unless given) for a missing key.
    ''' </summary>
    Public Function ObtenerTraduccion(clave As String, Optional porDefecto As String = Nothing) As String
        ' The lookup is case-sensitive, because the dictionary uses the default string comparer.
        If dic_tradOriginal.ContainsKey(clave) Then
            Return dic_tradOriginal(clave)
        End If
        Return porDefecto
    End Function

    ''' <summary>
    ''' Builds a translation template from a live object and saves it as XML. The argument is
    ''' late-bound, so it must expose getControles and getclassName, or a MissingMemberException is
    ''' thrown.
    ''' </summary>
    Sub generoXMLTextos(c As Object)

        Dim xml As New XElement("Traducciones")
        ' Recorre los controles con la función recursiva
        For Each ctrl As Control In c.getControles
            ProcesarControl_(ctrl, xml)
        Next
        ' No directory is prefixed here, unlike the load path, so the file goes wherever the class
        ' name string points, relative to the current directory.
        xml.Save(c.getclassName & p_con._fcl_Const_Path_Estilos_Extensio_Xml_)
        MessageBox.Show(p_con._fcl_Message_text_Save_Lenguage_, p_con._fcl_Message_text_Save_Lenguage_Title_, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub
    ''' <summary>
    ''' Appends one text element per control that has text, using the layout CargarTraducciones
    ''' reads: element name, name attribute, and the text as the value.
    ''' </summary>
    Private Sub ProcesarControl_(c As Control, nodo As XElement)

        ' Controls that match no branch keep this starting value, so they are written too whenever
        ' it is non-empty.
        Dim texto As String = p_con._fcl_Propertie_IconAcion_

        ' Agregar el texto desde la propiedad `Text` de los controles comunes
        If TypeOf c Is Label Then
            texto = c.Text
        ElseIf TypeOf c Is Button Then
            texto = c.Text
        ElseIf TypeOf c Is TextBox Then
            texto = c.Text ' Solo si se desea incluir el texto del TextBox (puede quitarse si no es necesario)
        ElseIf TypeOf c Is ComboBox Then
            Dim combo As ComboBox = CType(c, ComboBox)
            texto = combo.Text
        ElseIf TypeOf c Is GarreniaSwitch Then
            Dim pe_switch As GarreniaSwitch = CType(c, GarreniaSwitch)
            ' A switch produces up to three elements: the positive and negative texts under
            ' suffixed names, then its Text under the bare name at the end.
            nodo.Add(New XElement(p_con._fcl_Const_Node_Text_Only_, New XAttribute(p_con._fcl_Const_Propertie_Name_Only_, pe_switch.Name & p_con._fcl_Const_Namer_Positive_), pe_switch.TextPositive))
            nodo.Add(New XElement(p_con._fcl_Const_Node_Text_Only_, New XAttribute(p_con._fcl_Const_Propertie_Name_Only_, pe_switch.Name & p_con._fcl_Const_Namer_Negative_), pe_switch.TextNegative))
            texto = pe_switch.Text
        ElseIf TypeOf c Is GarreniaBoton Then
            Dim le_Boton As GarreniaBoton = CType(c, GarreniaBoton)
            texto = le_Boton.Text
        ElseIf TypeOf c Is GarreniaTextBox Then
            Dim lst_LText As GarreniaTextBox = CType(c, GarreniaTextBox)
            texto = lst_LText.Description
        ElseIf TypeOf c Is GarreniaCombo Then
            Dim lst_LText As GarreniaCombo = CType(c, GarreniaCombo)
            texto = lst_LText.Description
        ElseIf TypeOf c Is garreniaBoton Then
            Dim llt_Lbl As garreniaBoton = CType(c, garreniaBoton)
            texto = llt_Lbl.Text

        ElseIf TypeOf c Is garreniaSwitch Then
            Dim llt_Lbl As garreniaSwitch = CType(c, garreniaSwitch)
            nodo.Add(New XElement(p_con._fcl_Const_Node_Text_Only_, New XAttribute(p_con._fcl_Const_Propertie_Name_Only_, c.Name & p_con._fcl_Const_Namer_Positive_), llt_Lbl.TextPositive))
            nodo.Add(New XElement(p_con._fcl_Const_Node_Text_Only_, New XAttribute(p_con._fcl_Const_Propertie_Name_Only_, c.Name & p_con._fcl_Const_Namer_Negative_), llt_Lbl.TextNegative))
            texto = llt_Lbl.Text


        ElseIf TypeOf c Is garreniaTextBox Then
            Dim lst_LText As garreniaTextBox = CType(c, garreniaTextBox)
            texto = lst_LText.Description

        ElseIf TypeOf c Is garreniaPanel Then
            Dim llt_Pan As garreniaPanel = CType(c, garreniaPanel)
            texto = llt_Pan.Titulo
        ElseIf TypeOf c Is System.Windows.Forms.CheckBox Then
            Dim lcb_Chc As System.Windows.Forms.CheckBox = CType(c, CheckBox)
            texto = lcb_Chc.Text

        End If

        ' Solo agregamos si encontramos un texto
        If Not String.IsNullOrEmpty(texto) Then
            ' Empty or Nothing texts are skipped, so a template never contains blank entries.
            nodo.Add(New XElement(p_con._fcl_Const_Node_Text_Only_, New XAttribute(p_con._fcl_Const_Propertie_Name_Only_, c.Name), texto))
        End If

        ' Recurre a los controles hijos
        For Each hijo As Control In c.Controls
            ' Recursion happens even when the parent was skipped, so children of untitled
            ' containers still appear, all as flat siblings under the root element.
            ProcesarControl_(hijo, nodo)
        Next
    End Sub
End Class
