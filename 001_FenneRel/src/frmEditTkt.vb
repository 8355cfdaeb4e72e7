' Windows Forms designer for print templates in .tkd files. It places labels, typed text and group
' panels on the page panel PanelGeneral, edits them in PropertyGrid1, and saves or reloads them as
' pipe-delimited lines in code page 1252. Eni_Flag picks one of two modes. In free layout, items
' are dragged anywhere on the page or inside a group panel. In list mode, labels stack in the
' FlowLayoutPanel FL, and drag-and-drop sets their order. Each control gets a nested wrapper
' (myLabel, myPanel or myLabelEni) that holds its editable values, pushes them onto the control in
' refresh, and handles dragging and selection through the default form instance. The mode and
' selectedPanel must be set before adding items, because new labels go to FL or to selectedPanel.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Text
Public Class frmEditTkt
  ''' <summary>
  ''' The label last clicked through a myLabel or myLabelEni wrapper. Its background goes back to
  ''' white when another label is clicked, and Button5 removes it from its container.
  ''' </summary>
  Public selectedLabel As Label = Nothing
  ''' <summary>
  ''' Shared so that the nested myPanel class can assign it without a form reference. In free-layout
  ''' mode, new labels are added here. It goes back to PanelGeneral on a page click, on Load, at the
  ''' start of each file read and after a group panel is deleted.
  ''' </summary>
  Public Shared selectedPanel As Panel
  ''' <summary>
  ''' Chooses where new labels go (FL when True, selectedPanel when False) and which line format
  ''' saveTktdefFile writes. TquetEni and a file whose header is eni set it. The page-size items and
  ''' the open and template loaders clear it.
  ''' </summary>
  Public Eni_Flag As Boolean = False
  ''' <summary>
  ''' Replaced by TquetEni and by every ReadTktdefFile. The Tag of each label in it holds that
  ''' label's myLabelEni wrapper, not a table|column string; saving and deleting depend on this.
  ''' </summary>
  Public FL As FlowLayoutPanel
  ''' <summary>
  ''' Set from Globales.dbsqlite on Load, before processTableLayout reads its tablas.
  ''' </summary>
  Private baseDatos As myDB

#Region "Metus vars"
  ''' <summary>
  ''' Cursor made from a snapshot of the control being dragged in agarrarObjeto, and shown by
  ''' jojogive while the drag lasts.
  ''' </summary>
  Private DialogCursor As Cursor
  ''' <summary>
  ''' Runtime type of the dragged control, used as the data-format key when the drag enters FL and
  ''' when it is dropped.
  ''' </summary>
  Private objetoAgarrado As Type
#End Region

#Region " Mover formulrio "  ' ESTO CONTROLA MOVER EL FORMULARIO
  ''' <summary>
  ''' State for moving the borderless form: Dragging is set while the left button is held, and
  ''' xMouse/yMouse hold the grab point inside the control that was pressed.
  ''' </summary>
  Dim Dragging As Boolean
  Dim xMouse As Integer
  Dim yMouse As Integer
#End Region

#Region " ************************************** EVENTOS DE LA BARRA DE TITULO."  ' EVENTOS DE LA BARRA DE TITULO
  ''' <summary>
  ''' Double-clicking the title toggles between maximized and normal. A minimized window also goes
  ''' back to normal.
  ''' </summary>
  Private Sub etiTitulo_DoubleClick(sender As Object, e As EventArgs) Handles etiTitulo.DoubleClick
    Select Case Me.WindowState
      Case FormWindowState.Normal
        Me.WindowState = FormWindowState.Maximized
      Case FormWindowState.Minimized
        Me.WindowState = FormWindowState.Normal
      Case FormWindowState.Maximized
        Me.WindowState = FormWindowState.Normal
    End Select
  End Sub

  ''' <summary>
  ''' One handler serves the form, the header panel and the title label. The grab point is in the
  ''' coordinates of whichever control was pressed.
  ''' </summary>
  Private Sub etiTitulo_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown, PanelCabecera.MouseDown, etiTitulo.MouseDown
    If e.Button = MouseButtons.Left Then
      Dragging = True
      xMouse = e.X
      yMouse = e.Y
      Me.Cursor = Cursors.NoMove2D
    End If
  End Sub

  Private Sub etiTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove, PanelCabecera.MouseMove, etiTitulo.MouseMove
    If Dragging Then
      ' The pressed control keeps mouse capture, so e.X/e.Y stay in its coordinates. Example:
      ' grabbed at (40,10), the pointer now at (55,12) moves the form by (15,2).
      Me.Location = New Point(Me.Left + e.X - xMouse, Me.Top + e.Y - yMouse)
    End If
  End Sub

  Private Sub etiTitulo_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp, PanelCabecera.MouseUp, etiTitulo.MouseUp
    Dragging = False
    Me.Cursor = Cursors.Default
  End Sub

  Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
    Try
      Me.Close()
    Catch ex As Exception

    End Try
  End Sub

  Private Sub btnMaximizar_Click(sender As Object, e As EventArgs) Handles btnMaximizar.Click
    Select Case Me.WindowState
      Case FormWindowState.Normal
        Me.WindowState = FormWindowState.Maximized
      Case FormWindowState.Minimized
        Me.WindowState = FormWindowState.Normal
      Case FormWindowState.Maximized
        Me.WindowState = FormWindowState.Normal
    End Select

  End Sub

  Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar.Click
    Me.WindowState = FormWindowState.Minimized
  End Sub

  ''' <summary>
  ''' The menu's exit closes the form and then disposes it.
  ''' </summary>
  Private Sub SalirToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalirToolStripMenuItem.Click
    Me.Close()
    Me.Dispose()
  End Sub
#End Region

#Region ""
  ''' <summary>
  ''' Builds one MenuAdd entry per baseDatos table and one submenu per colunnas entry. The Tag is
  ''' "i|j": the submenu was just added, so Count - 1 equals j. Example: the third column of the
  ''' second table gets "1|2". Clicking a submenu runs joder.
  ''' </summary>
  Private Sub processTableLayout()
    For i = 0 To baseDatos.tablas.Count - 1
      MenuAdd.Items.Add(baseDatos.tablas(i).descriptivo)
      For j = 0 To baseDatos.tablas(i).colunnas.Count - 1
        Dim m As ToolStripMenuItem = MenuAdd.Items(MenuAdd.Items.Count - 1)
        Dim submenu As New ToolStripMenuItem(baseDatos.tablas(i).colunnas(j).descriptivo)
        m.DropDown.Items.Add(submenu)
        submenu.Tag = (i & "|" & m.DropDown.Items.Count - 1)
        AddHandler submenu.Click, AddressOf joder
      Next
    Next
  End Sub
  Private Sub procesItem(sender As String, addMenu As MenuStrip)
  End Sub
#End Region

#Region " EVENTOS Load "  ' EVENTOS Load
  ''' <summary>
  ''' Translations are loaded before they are applied. baseDatos must be set before
  ''' processTableLayout reads it. lfont starts by showing the form's default font name, and new
  ''' labels go onto the page until a group panel is clicked.
  ''' </summary>
  Private Sub frmEditTkt_Load(sender As Object, e As EventArgs) Handles Me.Load
    modToast.estilo.CargarTraducciones(Me.Name)
    baseDatos = Globales.dbsqlite
    modToast.estilo.AplicarTraducciones(Me)
    processTableLayout()
    poblarmElementos()
    traducirmenu()
    Me.lfont.Text = Me.lfont.Font.Name
    selectedPanel = Me.PanelGeneral

  End Sub
#End Region

  ''' <summary>
  ''' Adds a label for the clicked column submenu. Its text is "%%" plus the column caption, its
  ''' font comes from lfont and its Tag is the item's "i|j". Each wrapper is kept alive only by the
  ''' event handlers it attaches to the label.
  ''' </summary>
  Private Sub joder(sender As Object, e As EventArgs)
    Try

      Dim item As ToolStripMenuItem = CType(sender, ToolStripMenuItem)


      Dim cadena As String = "%%" & item.Text

      If cadena <> "" Then
        Dim etiq As New Label()
        etiq.Text = cadena
        etiq.Font = Me.lfont.Font
        etiq.Tag = item.Tag
        ' List mode stacks the label in FL. Otherwise it goes into the page or into the group
        ' panel selected last.
        If Eni_Flag Then
          FL.Controls.Add(etiq)
        Else
          selectedPanel.Controls.Add(etiq)
        End If

        etiq.Show()

        If Eni_Flag Then
          Dim m As New myLabelEni(etiq)
          ' The label just added is the last control in FL, so its Tag is swapped for the wrapper.
          ' myLabelEni's constructor has already copied the "i|j" into Valor.
          FL.Controls(FL.Controls.Count - 1).Tag = m
        Else
          ' myLabel keeps "i|j" in Valor, and refresh writes it back to the Tag, which
          ' getSavelineLabel saves.
          Dim m As New myLabel(etiq)
        End If

      End If


    Catch ex As Exception
    End Try

  End Sub

  ''' <summary>
  ''' Most grid edits change only the wrapper's private fields, so refresh is called late-bound to
  ''' push every value onto the control. An exception inside is ignored.
  ''' </summary>
  Private Sub PropertyGrid1_PropertyValueChanged(s As Object, e As PropertyValueChangedEventArgs) Handles PropertyGrid1.PropertyValueChanged
    Try
      Dim elsender As Object = PropertyGrid1.SelectedObject
      If TypeOf elsender Is myLabel Then
        elsender.refresh()
      End If
      If TypeOf elsender Is myPanel Then
        elsender.refresh()
      End If
      If TypeOf elsender Is myLabelEni Then
        elsender.refresh()
      End If

    Catch ex As Exception

    End Try
  End Sub


#Region "EDITOR DE TIQUETS"


#Region "Medidas de pagina"
  ''' <summary>
  ''' Sets a fixed page panel size and leaves list mode. New labels then go to selectedPanel again.
  ''' </summary>
  Private Sub EstablecerAA4ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EstablecerAA4ToolStripMenuItem.Click
    Me.PanelGeneral.Width = 757
    Me.PanelGeneral.Height = 998
    Eni_Flag = False
  End Sub
  ''' <summary>
  ''' Same width as the item above with a smaller height. It also leaves list mode.
  ''' </summary>
  Private Sub EstablecerAA5ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EstablecerAA5ToolStripMenuItem.Click
    Me.PanelGeneral.Width = 757
    Me.PanelGeneral.Height = 580
    Eni_Flag = False
  End Sub
#End Region

#Region "Menu Archivo"
  ''' <summary>
  ''' Adds a label with typed text, using the same placement and wrapper rules as joder.
  ''' </summary>
  Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
    Try
      ' InputBox returns an empty string on cancel, which skips the add. Typed text gets the Tag
      ' "-1|001": the negative table tells myImpresora to print the text itself.
      Dim t = InputBox(modToast.estilo.ObtenerTraduccion(LANG.salid_old), LANG.dashes, 1)
      If Not String.IsNullOrEmpty(t) Then
        Dim lb As New Label
        lb.Text = t
        lb.Font = Me.lfont.Font
        lb.Tag = "-1|001"
        If Eni_Flag Then
          FL.Controls.Add(lb)
        Else
          selectedPanel.Controls.Add(lb)
        End If
        lb.Show()
        If Eni_Flag Then
          Dim m As New myLabelEni(lb)
          FL.Controls(FL.Controls.Count - 1).Tag = m
        Else
          Dim f As New myLabel(lb)
        End If
      End If
    Catch ex As Exception

    End Try
  End Sub

  ''' <summary>
  ''' Field order per label line: 0 type, 1 Tag, 2 Text, 3 Y, 4 X, 5 alignment, 6 font name, 7 size,
  ''' 8 style, 9 ARGB colour, 10 width, 11 height. Every label's Tag is "table|column" (typed text
  ''' "-1|001"), which adds one more separator, so ReadTktdefFile and myImpresora read each field one
  ''' index further on. Text
  ''' is written raw, so a "|" inside it adds a field and shifts everything after it.
  ''' </summary>
  Private Function getSavelineLabel(ByVal sender As Label) As String
    Dim cadena As String = ENITypes.tiquetimpresora.etiqueta & "|"
    cadena &= sender.Tag & "|"
    cadena &= sender.Text & "|"
    ' A label inside a group panel is placed from the panel's corner on the page.
    Dim origen As Point = If(sender.Parent Is Me.PanelGeneral, Point.Empty, sender.Parent.Location)
    ' Example: a label at (10,5) inside a group panel at (100,200) is written with Y 205 and X
    ' 110.
    cadena &= sender.Location.Y + origen.Y & "|"
    cadena &= sender.Location.X + origen.X & "|"
    ' The alignment is written as its ContentAlignment integer value, which ReadTktdefFile casts
    ' back with CInt.
    cadena &= Integer.Parse(sender.TextAlign) & "|"
    cadena &= sender.Font.Name & "|"
    ' The font size is written as a Single. The readers convert it with CInt, so a fractional size
    ' such as 11.5 comes back rounded, as 12.
    cadena &= sender.Font.Size & "|"
    cadena &= CInt(sender.Font.Style) & "|"
    ' Colour as a signed ARGB integer; opaque black is written as -16777216, which Color.FromArgb
    ' reads back.
    cadena &= sender.ForeColor.ToArgb & "|"
    cadena &= sender.Width & "|"
    cadena &= sender.Height
    Return cadena
  End Function
  ''' <summary>
  ''' Panel line fields: type|Y|X|width|height|Tag. Y comes before X, matching the readers' New
  ''' Point(linea(2), linea(1)). The Tag is last, so a "|" inside it does not shift the geometry.
  ''' </summary>
  Private Function getSavelinePanel(ByVal sender As Panel) As String
    Dim cadena As String = ENITypes.tiquetimpresora.panel & "|"
    cadena &= sender.Location.Y & "|"
    cadena &= sender.Location.X & "|"
    cadena &= sender.Width & "|"
    cadena &= sender.Height & "|"
    cadena &= sender.Tag
    Return cadena
  End Function

  Private Sub saveTktdefFile(ByVal file As String)
    Try
      ' Code page 1252, the one both readers decode with.
      Dim writer As New IO.StreamWriter(file, False, System.Text.Encoding.GetEncoding(1252))
      If Eni_Flag Then
        ' The header is type|width|height. ReadTktdefFile sizes the page from fields 1 and 2 and
        ' checks field 0 for list mode.
        writer.WriteLine(ENITypes.tiquetimpresora.eni & "|" & Me.PanelGeneral.Width & "|" & Me.PanelGeneral.Height)
        ' FL.Controls order is the on-screen order, including drag reordering, so the file keeps
        ' the list order. Each Tag is cast to its myLabelEni wrapper.
        For Each l As Label In FL.Controls
          Dim m As myLabelEni = l.Tag
          writer.WriteLine(m.getSaveLine)
        Next
      Else
        writer.WriteLine(ENITypes.tiquetimpresora.tquet & "|" & Me.PanelGeneral.Width & "|" & Me.PanelGeneral.Height)
        ' Elements are written in Controls (z-order) order. The labels inside a group panel go
        ' just before it, at page coordinates, so a reload puts them on the page over it.
        For Each cadena As Control In Me.PanelGeneral.Controls
          ' A Label here sits directly on the page. Labels inside a group panel are written with
          ' the panel in the branch below.
          If TypeOf cadena Is Label Then writer.WriteLine(getSavelineLabel(cadena))
          If TypeOf cadena Is Panel Then
            For Each l As Label In cadena.Controls.OfType(Of Label)()
              writer.WriteLine(getSavelineLabel(l))
            Next
            writer.WriteLine(getSavelinePanel(cadena))
          End If
        Next
      End If
      ' Closing flushes the buffered text before the success message.
      writer.Close()
      MsgBox(LANG.sretfile, MsgBoxStyle.Information + MsgBoxStyle.OkOnly)

    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
    End Try
  End Sub

  ''' <summary>
  ''' Saves only when the dialog returns OK. The dialog starts in the template folder under the
  ''' application directory.
  ''' </summary>
  Private Sub GuardarPlantillaComoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GuardarPlantillaComoToolStripMenuItem.Click
    Dim Populatefiledialog As New SaveFileDialog
    Try
      With Populatefiledialog
        .InitialDirectory = My.Application.Info.DirectoryPath & LANG.dtktp
        .Title = LANG.sgc
        .Filter = LANG.dtkdx
        .RestoreDirectory = True
        If .ShowDialog = DialogResult.OK Then saveTktdefFile(.FileName)
      End With

    Catch ex As Exception

    End Try

  End Sub

  ''' <summary>
  ''' Rebuilds the page from a template. It reads the header first, then adds one control and
  ''' wrapper per line: etiqueta lines become free labels with myLabel, panel lines become group
  ''' panels with myPanel, and eni lines become list entries in FL. Any error stops the read and
  ''' shows a message, and the lines read so far stay on the page.
  ''' </summary>
  Private Sub ReadTktdefFile(ByVal file As String, ByVal pa As Panel)
    Try
      ' From here on, new labels added by the user go onto the page.
      selectedPanel = Me.PanelGeneral
      ' Removes every current element, including an earlier FL, before loading.
      pa.Controls.Clear()
      Dim icc As System.Text.Encoding = System.Text.Encoding.GetEncoding(1252)
      Using reader As New IO.StreamReader(file, icc)
      ' For an empty file ReadLine returns Nothing, so Split throws and the Catch shows the error.
      Dim linea() As String = reader.ReadLine.Split("|")
      pa.Width = linea(1)
      pa.Height = linea(2)
      pa.Tag = reader
      pa.AutoScroll = True

      ' A new FL is always created but is attached only for an eni header. Otherwise Eni_Flag
      ' keeps the value the caller set.
      FL = New FlowLayoutPanel
      If linea(0) = ENITypes.tiquetimpresora.eni Then
        Me.PanelGeneral.Controls.Add(FL)
        Eni_Flag = True
        Me.btnReordenarLayout.Visible = True
        FL.AutoScroll = True
        FL.Dock = DockStyle.Fill
        FL.AllowDrop = True
        FL.FlowDirection = FlowDirection.TopDown
        AddHandler FL.GiveFeedback, AddressOf jojogive
        AddHandler FL.DragEnter, AddressOf jojoenter
        AddHandler FL.DragDrop, AddressOf jojoDragDrop

      End If
      ' Blank lines are skipped, so a trailing newline does not add an element.
      Do Until reader.EndOfStream                 'Hasta que el cursor del texto haya llegado al final
        Dim lin As String = reader.ReadLine       'Leemos la linea
        If Not String.IsNullOrEmpty(lin) Then
          linea = lin.Split("|")                    'Partimos la linea en fragmentos que ponemos en el vector linea
          selectedPanel = Me.PanelGeneral
          If linea(0) = ENITypes.tiquetimpresora.etiqueta Then
            Dim m As New Label
            pa.Controls.Add(m)                      'Añadimos la etiqueta al formulario
            m.Show()                                'Le decimos que se muestre
            m.Tag = linea(1) & "|" & linea(2)       'Le indicamos cual es su identificador
            m.Text = linea(3)                       'Le grabamos el texto que debe de mostrar
            ' Field 5 is X and field 4 is Y, each one index past the saved order because of the
            ' two-part Tag.
            m.Location = New Point(CInt(linea(5)), CInt(linea(4)))      'Le indicamos la posicion
            m.TextAlign = CInt(linea(6))            'Le indicamos como se debe de alinear su contenido
            Dim estilot As FontStyle = CInt(linea(9))   'Le indicamos qué tipo de fuente debe de llevar
            m.Font = New Font(linea(7).ToString, CInt(linea(8)), estilot)
            m.ForeColor = Color.FromArgb(linea(10))     'Le indicamos cual es el color de la fuente
            m.Width = CInt(linea(11))                   'Le indicamos el ancho
            m.Height = CInt(linea(12))                  'Le indicamos el alto
            ' The wrapper is created only after every property is set, so it captures them. Its
            ' refresh can still enlarge the label to fit the measured text.
            Dim wo As New myLabel(m)

          End If
          ' Panel lines are matched with Contains, while label lines above need an exact match.
          If linea(0).Contains(ENITypes.tiquetimpresora.panel) Then
            Dim nuevopanel As New Panel
            pa.Controls.Add(nuevopanel)
            nuevopanel.Show()
            ' Location is built from X in field 2 and Y in field 1.
            nuevopanel.Location = New Point(linea(2), linea(1))
            nuevopanel.Width = linea(3)
            nuevopanel.Height = linea(4)
            nuevopanel.Tag = linea(5)
            Dim mywo As New myPanel(nuevopanel)
          End If


          ' List lines start as a 40 by 350 label. The wrapper parses the whole line (font, texts,
          ' value, sample text), and the height is then taken from lb.Alto.
          If linea(0) = ENITypes.tiquetimpresora.eni Then
            Dim creando As New Label
            creando.Height = 40
            creando.Width = 350
            creando.Tag = linea(3) & "|" & linea(4)


            Dim lb As New myLabelEni(creando, lin)
            lb.TextAligment = CInt(linea(6))
            creando.Height = lb.Alto

            FL.Controls.Add(creando)
            creando.Show()
            ' As in joder, the last control in FL is the label just added, and its Tag now holds
            ' the wrapper.
            FL.Controls(FL.Controls.Count - 1).Tag = lb
          End If

        End If
      Loop


      End Using
      ' The page is shown again once every line is in place.
      pa.Visible = True

    Catch ex As Exception
      MsgBox(LANG.errabfilere & ex.Message)
    End Try
  End Sub

#Region "Load"
  ''' <summary>
  ''' Clears Eni_Flag before reading, so only an eni header turns list mode on. The title then shows
  ''' the chosen file name without its extension.
  ''' </summary>
  Private Sub AbrirMisFormatosToolStripMenuItem_Click1(sender As Object, e As EventArgs) Handles AbrirMisFormatosToolStripMenuItem2.Click
    Try
      Dim formatname As String
      Dim Openfiledialog As New OpenFileDialog
      With Openfiledialog
        .InitialDirectory = My.Application.Info.DirectoryPath & LANG.dtktp
        .Filter = LANG.dtkdx
        If .ShowDialog = DialogResult.OK Then
          formatname = IO.Path.GetFileNameWithoutExtension(.FileName)
          Eni_Flag = False
          ReadTktdefFile(.FileName, Me.PanelGeneral)
          Me.etiTitulo.Text = "Editor de tickets"
          Me.etiTitulo.Text = Me.etiTitulo.Text & LANG.tikeditando & formatname & LANG.tkd
        End If
      End With

    Catch ex As Exception

    End Try
  End Sub
#End Region

  ''' <summary>
  ''' lfont is the font template: joder and the typed-text item copy lfont.Font onto each new label.
  ''' </summary>
  Private Sub fFuente_Click(sender As Object, e As EventArgs) Handles fFuente.Click
    Try
      Dim letra As Label = Me.lfont
      Dim letras As New FontDialog
      If letras.ShowDialog = Windows.Forms.DialogResult.OK Then
        letra.Text = letras.Font.Name
        letra.Font = letras.Font
      End If
    Catch ex As Exception

    End Try
  End Sub

  ''' <summary>
  ''' Deletes the element whose wrapper is in the grid, chosen by wrapper type. A myLabel label is
  ''' removed from its own parent, so this also works inside group panels. A panel is removed only
  ''' from PanelGeneral.
  ''' </summary>
  Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
    Try
      Dim elsender As Object = Me.PropertyGrid1.SelectedObject
      If TypeOf elsender Is myLabel Then
        Me.selectedLabel.Parent.Controls.Remove(Me.selectedLabel)
        Me.selectedLabel = Nothing
      End If
      If TypeOf elsender Is myPanel Then
        Me.PanelGeneral.Controls.Remove(selectedPanel)
        selectedPanel = Me.PanelGeneral
      End If
      If TypeOf elsender Is myLabelEni Then
        FL.Controls.Remove(Me.selectedLabel)
        Me.selectedLabel = Nothing
      End If
    Catch ex As Exception

    End Try
  End Sub

#Region "Panel parameters"
  Private Sub addpanel(ByVal sender As Object, ByVal e As EventArgs) Handles AddGroupToolStripMenuItem.Click
    Try
      Dim nuevopa As New Panel
      nuevopa.BorderStyle = BorderStyle.FixedSingle
      ' Sizes the group from the current page. On a 757 by 998 page, 378.5 and 199.6 are rounded
      ' on assignment to 378 by 200 (halves round to even). The group is placed at the page's
      ' top-left corner.
      nuevopa.Width = Me.PanelGeneral.Width / 2
      nuevopa.Height = Me.PanelGeneral.Height / 5
      nuevopa.Tag = ENITypes.tAux

      ' The wrapper is created before the panel is added. Its handlers make the panel draggable
      ' and selectable as the target for new labels.
      Dim mywo As New myPanel(nuevopa)
      Me.PanelGeneral.Controls.Add(nuevopa)
    Catch ex As Exception

    End Try

  End Sub
#End Region


  ''' <summary>
  ''' Shows a print preview of pdoc, whose pages are drawn by pdoc_printpage.
  ''' </summary>
  Private Sub PreviewToolStripMenuItem_Click(sender As Object, e As EventArgs)
    Dim pp As New PrintPreviewDialog
    pp.Document = Me.pdoc
    pp.ShowDialog()

  End Sub
  Private WithEvents pdoc As New System.Drawing.Printing.PrintDocument

  ''' <summary>
  ''' Relative path, resolved against the process's current directory when printing.
  ''' </summary>
  Private formatopath As String = "formato.tkd"

  ''' <summary>
  ''' Draws one page straight from the template file: text for label lines and outlines for panel
  ''' lines. Any read or parse error ends the drawing, and the page prints with whatever was drawn
  ''' so far.
  ''' </summary>
  Private Sub pdoc_printpage(sender As Object, e As PrintPageEventArgs) Handles pdoc.PrintPage
    Try


      Dim icc As System.Text.Encoding = System.Text.Encoding.GetEncoding(1252)
      Dim reader As New IO.StreamReader(formatopath, icc)
      ' Reads and skips the header line, which holds the page type and size.
      Dim linea() As String = reader.ReadLine.Split("|")

      Do Until reader.EndOfStream                 'Hasta que el cursor del texto haya llegado al final
        Dim lin As String = reader.ReadLine       'Leemos la linea
        If Not String.IsNullOrEmpty(lin) Then
          linea = lin.Split("|")                  'Partimos la linea en fragmentos que ponemos en el vector

          If linea(0).Contains(ENITypes.tiquetimpresora.etiqueta) Then
            Dim cadena As New Label
            Dim estilot As FontStyle = CInt(linea(9))
            ' Only text, font and position are used. Colour, alignment and the saved width and
            ' height are ignored, and every label is drawn in black.
            e.Graphics.DrawString(linea(3), New Font(linea(7), CInt(linea(8)), estilot), Brushes.Black, New Point(CInt(linea(5)), CInt(linea(4))))

          End If

          If linea(0).Contains(ENITypes.tiquetimpresora.panel) Then
            ' Draws the group's outline from X in field 2, Y in field 1, then width and height.
            e.Graphics.DrawRectangle(Pens.Black, New Rectangle(New Point(linea(2), linea(1)), New Size(linea(3), linea(4))))
          End If

        End If

      Loop
      reader.Close()

    Catch ex As Exception

    End Try
    ' Everything is drawn on a single page.
    e.HasMorePages = False
  End Sub
#End Region
#End Region

  Private Sub EstablecerTiquet80ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EstablecerTiquet80ToolStripMenuItem.Click
  End Sub

  ''' <summary>
  ''' Switches to list mode. The page becomes a 350-wide strip docked left, the template font is
  ''' reset to Courier New 10, and a new FL filling the page takes the labels and handles drag
  ''' reordering.
  ''' </summary>
  Private Sub TquetEniToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TquetEniToolStripMenuItem.Click
    Me.PanelGeneral.Width = 350
    Me.PanelGeneral.Dock = DockStyle.Left
    Me.btnReordenarLayout.Visible = True
    Eni_Flag = True
    Me.lfont.Font = New Font("Courier New", 10, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    Me.lfont.Text = Me.lfont.Font.Name



    FL = New FlowLayoutPanel
    FL.Dock = DockStyle.Fill
    FL.AllowDrop = True
    FL.FlowDirection = FlowDirection.TopDown

    AddHandler FL.GiveFeedback, AddressOf jojogive
    AddHandler FL.DragEnter, AddressOf jojoenter
    AddHandler FL.DragDrop, AddressOf jojoDragDrop
    Me.PanelGeneral.Controls.Add(FL)
  End Sub

  ''' <summary>
  ''' Starts a reorder drag for an FL item. The control is rendered into a bitmap that becomes the
  ''' drag cursor, and its type is recorded as the data key. The control itself is passed as the
  ''' drag data.
  ''' </summary>
  Private Sub agarrarObjeto(ByVal sender As Object, ByVal e As MouseEventArgs)
    Dim ctrl As Control = DirectCast(sender, Control)
    Using bmp = New Bitmap(ctrl.Width, ctrl.Height)
      ctrl.DrawToBitmap(bmp, New Rectangle(Point.Empty, ctrl.Size))
      DialogCursor = New Cursor(bmp.GetHicon)
    End Using
    objetoAgarrado = ctrl.GetType
    FL.DoDragDrop(sender, DragDropEffects.Move)
    ' DoDragDrop blocks until the drop or the cancel, so the cursor is disposed only after the
    ' drag has ended.
    DialogCursor.Dispose()
  End Sub
  Private Sub jojogive(ByVal sender As Object, ByVal e As GiveFeedbackEventArgs)
    ' Turns off the default drag cursors so the control snapshot follows the pointer.
    e.UseDefaultCursors = False
    Windows.Forms.Cursor.Current = DialogCursor
  End Sub

  Private Sub jojoenter(ByVal sender As Object, ByVal e As DragEventArgs)
    ' Accepts only a move carrying data of the recorded control type, so other drag sources show
    ' no drop effect.
    If e.AllowedEffect = DragDropEffects.Move AndAlso e.Data.GetDataPresent(objetoAgarrado) Then
      e.Effect = DragDropEffects.Move
    End If
  End Sub

  ''' <summary>
  ''' Moves the dragged control to the index of the item under the drop point, and FL reflows.
  ''' Example: dropping item 3 onto item 0 puts it at index 0 and shifts the old items 0 to 2 down
  ''' to 1 to 3.
  ''' </summary>
  Private Sub jojoDragDrop(ByVal sender As Object, ByVal e As DragEventArgs)
    Dim ctrl As Control = e.Data.GetData(objetoAgarrado)
    Dim ctrl2 As Control = FL.GetChildAtPoint(FL.PointToClient(New Point(e.X, e.Y)))
    ' A drop on empty space beneath the last item leaves the order unchanged.
    If ctrl2 Is Nothing Then Exit Sub
    Dim i As Integer = FL.Controls.GetChildIndex(ctrl2)
    FL.Controls.SetChildIndex(ctrl, i)

  End Sub


  ''' <summary>
  ''' Turns on reordering by hooking agarrarObjeto to MouseDown for each control in FL at the time
  ''' of the click. Labels added later are not hooked until it is clicked again.
  ''' </summary>
  Private Sub btnReordenarLayout_Click(sender As Object, e As EventArgs) Handles btnReordenarLayout.Click
    For Each ctrl As Control In FL.Controls
      AddHandler ctrl.MouseDown, AddressOf agarrarObjeto
    Next
  End Sub

  ''' <summary>
  ''' The menu item's Tag holds the full template path set by poblarmElementos. The load starts
  ''' outside list mode.
  ''' </summary>
  Private Sub refreshFL(ByVal s As Object, ByVal e As EventArgs)
    Eni_Flag = False
    ReadTktdefFile(s.Tag, Me.PanelGeneral)

  End Sub

  ''' <summary>
  ''' Lists the top-level .tkd files of the template folder in the sample menu. Each caption is the
  ''' text after the last ENITypes.bar and each Tag is the full path. If the folder is missing it is
  ''' created and the menu is left as it was.
  ''' </summary>
  Private Sub poblarmElementos()
    Dim carpeta As String = My.Application.Info.DirectoryPath & LANG.dtktp
    If IO.Directory.Exists(carpeta) Then
      With Me.PlantillaEjemploToolStripMenuItem
        .DropDown.Items.Clear()
        Dim newMenuItem As ToolStripMenuItem
        For Each foundFile As String In My.Computer.FileSystem.GetFiles(carpeta, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*.tkd")
          .DropDown.Items.Add(foundFile.Substring(foundFile.LastIndexOf(ENITypes.bar) + 1))
          newMenuItem = .DropDown.Items(.DropDown.Items.Count - 1)
          newMenuItem.Tag = foundFile
          AddHandler newMenuItem.Click, AddressOf refreshFL
        Next
      End With
    Else
      'En el caso de no existir la carpeta destino, la creamos
      System.IO.Directory.CreateDirectory(carpeta)
    End If
  End Sub

  ''' <summary>
  ''' Right minus Left equals Width, so hovering grows the button by 5 pixels each way, and
  ''' MouseLeave shrinks it back by the same amount.
  ''' </summary>
  Private Sub botones_MouseEnter(sender As Object, e As EventArgs) Handles Button5.MouseEnter, fFuente.MouseEnter
    sender.Width = sender.Right - sender.Left + 5
    sender.Height = sender.Bottom - sender.Top + 5
  End Sub

  Private Sub botones_MouseLeave(sender As Object, e As EventArgs) Handles Button5.MouseLeave, fFuente.MouseLeave
    sender.Width = sender.Right - sender.Left - 5
    sender.Height = sender.Bottom - sender.Top - 5
  End Sub

#Region "contenedor General"
  ''' <summary>
  ''' Replaces each menu, tab and group caption with the translation for its LANG key.
  ''' </summary>
  Private Sub traducirmenu()
    Me.ArchivoToolStripMenuItem.Text = modToast.estilo.ObtenerTraduccion(LANG.tiquet)
    Me.PlantillaEjemploToolStripMenuItem.Text = modToast.estilo.ObtenerTraduccion(LANG.tikejemp)
    Me.AbrirMisFormatosToolStripMenuItem2.Text = modToast.estilo.ObtenerTraduccion(LANG.abrirform)
    Me.GuardarPlantillaComoToolStripMenuItem.Text = modToast.estilo.ObtenerTraduccion(LANG.guardar)
    Me.SalirToolStripMenuItem.Text = modToast.estilo.ObtenerTraduccion(LANG.salir)
    Me.PáginaToolStripMenuItem.Text = modToast.estilo.ObtenerTraduccion(LANG.pagina)
    Me.EstablecerAA4ToolStripMenuItem.Text = modToast.estilo.ObtenerTraduccion(LANG.setpagA4)
    Me.EstablecerAA5ToolStripMenuItem.Text = modToast.estilo.ObtenerTraduccion(LANG.setpagA5)
    Me.EstablecerTiquet80ToolStripMenuItem.Text = modToast.estilo.ObtenerTraduccion(LANG.setpagtkt)
    Me.TquetEniToolStripMenuItem.Text = modToast.estilo.ObtenerTraduccion(LANG.tquet)
    Me.TabPage1.Text = modToast.estilo.ObtenerTraduccion(LANG.agregarelem)
    Me.TabPage2.Text = modToast.estilo.ObtenerTraduccion(LANG.propiedades)
    Me.TabPage3.Text = modToast.estilo.ObtenerTraduccion(LANG.tabtquet)
    Me.GroupBox1.Text = modToast.estilo.ObtenerTraduccion(LANG.fuente)
    Me.GroupBox2.Text = modToast.estilo.ObtenerTraduccion(LANG.seleccionado)
    Me.lselecionado.Text = modToast.estilo.ObtenerTraduccion(LANG.selectt)
    Me.btnReordenarLayout.Text = modToast.estilo.ObtenerTraduccion(LANG.reenumer)
  End Sub
#End Region

  Private Sub tktp()

  End Sub

#Region "Dibujando el form"

  ''' <summary>
  ''' Lists one entry per Panel placed directly on the page, using the prefix ENITypes.dibujo.Info
  ''' and the panel's Tag. A FlowLayoutPanel derives from Panel, so FL is listed too when present.
  ''' </summary>
  Public Sub refrescarCbPanels()
    Try
      Me.cbpanels.Items.Clear()
      For Each cont As Control In Me.PanelGeneral.Controls
        If TypeOf cont Is Panel Then
          Me.cbpanels.Items.Add(ENITypes.dibujo.Info & cont.Tag)
        End If
      Next
    Catch ex As Exception

    End Try
  End Sub
  Private Sub started(ByVal sender As Object, ByVal e As PaintEventArgs) Handles PanelGeneral.Paint
  End Sub

  Private Sub FlowLayoutPanel1_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles FlowLayoutPanel1.Paint
  End Sub

  ''' <summary>
  ''' Clicking the bare page makes it the target for new labels again, instead of the last clicked
  ''' group panel.
  ''' </summary>
  Private Sub PanelGeneral_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PanelGeneral.Click
    selectedPanel = Me.PanelGeneral
  End Sub
#End Region


  ''' <summary>
  ''' PropertyGrid wrapper for a free-layout label. It keeps editable copies of the label's
  ''' position, size, text, Tag value, font, colour and alignment; refresh writes them back, and its
  ''' mouse handlers drag the label and select it in the grid.
  ''' </summary>
  Public Class myLabel
    Public Event onObjectDataChange()

    Public objeto
    Private _Pos_X As Integer = 0
    <Category("Position"), Description("Establece la coordenada X dentro de su contenedor principal")>
    Public Property PosX() As Integer
      Get
        Return _Pos_X
      End Get
      Set(ByVal value As Integer)
        _Pos_X = value
      End Set
    End Property

    Private _Pos_Y As Integer = 0
    <Category("Position"), Description("Establece la coordenada Y dentro de su contenedor principal")>
    Public Property PosY() As Integer
      Get
        Return _Pos_Y
      End Get
      Set(ByVal value As Integer)
        _Pos_Y = value
      End Set
    End Property

    Private _Alto As Integer = 0
    <Category("Appearance"), Description("Establece el alto del control")>
    Public Property Alto() As Integer
      Get
        Return _Alto
      End Get
      Set(ByVal value As Integer)
        _Alto = value
      End Set
    End Property

    Private _Ancho As Integer = 0
    <Category("Appearance"), Description("Establece el ancho del control")>
    Public Property Ancho() As Integer
      Get
        Return _Ancho
      End Get
      Set(ByVal value As Integer)
        _Ancho = value
      End Set
    End Property

    ''' <summary>
    ''' The Integer 0 is converted to the string "0", and the constructor then replaces it with the
    ''' label's text.
    ''' </summary>
    Private _Texto As String = 0
    <Category("Values"), Description("Establece el valor del texto escrito")>
    Public Property Texto() As String
      Get
        Return _Texto
      End Get
      Set(ByVal value As String)
        ' A new text can only enlarge the label. It is measured with the current font, height is
        ' raised to the text height and width to the text width plus 10, and then everything is
        ' pushed through refresh.
        _Texto = value
        Dim insertmenot As New Label
        insertmenot.Font = _Fuente
        insertmenot.Text = value

        Dim g As Graphics = insertmenot.CreateGraphics
        Dim oleix As Integer
        oleix = g.MeasureString(insertmenot.Text, insertmenot.Font).Height
        If _Alto < oleix Then
          _Alto = oleix
        End If

        oleix = g.MeasureString(insertmenot.Text, insertmenot.Font).Width + 10
        If _Ancho < oleix Then
          _Ancho = oleix
        End If

        refresh()
      End Set
    End Property

    Private _Valor As String = 0
    <Category("Values"), Description("Establece el valor de la base de datos")>
    Public Property Valor() As String
      Get
        Return _Valor
      End Get
      Set(ByVal value As String)
        _Valor = value
      End Set
    End Property

    ''' <summary>
    ''' Defaults to the font of the form's default instance until the constructor copies the label's
    ''' own font.
    ''' </summary>
    Private _Fuente As Font = My.Forms.frmEditTkt.Font
    <Category("Appearance"), Description("Establece la fuente")>
    Public Property Fuente() As Font
      Get
        Return _Fuente
      End Get
      Set(ByVal value As Font)
        _Fuente = value
      End Set
    End Property

    Private _Alineacion As ContentAlignment = ContentAlignment.MiddleLeft
    <Category("Appearance"), Description("Establece el alineamiento del texto del control")>
    Public Property TextAligment() As ContentAlignment
      Get
        Return _Alineacion
      End Get
      Set(ByVal value As ContentAlignment)
        _Alineacion = value
      End Set
    End Property

    Private _Color As Color = Color.Black
    <Category("Appearance"), Description("Establece el color de la letra")>
    Public Property Color() As Color
      Get
        Return _Color
      End Get
      Set(ByVal value As Color)
        _Color = value
      End Set
    End Property

    Private isHandling As Boolean = False
    Private xOffset As Integer = 0
    Private yOffset As Integer = 0
    Private lab As Label
    ''' <summary>
    ''' Copies the label's current state into the fields. Height becomes the larger of the measured
    ''' text height and the current height, and width the larger of the measured width plus 10 and
    ''' the current width. Example: text 42.3 wide on a 100-wide label keeps 100, and on a 30-wide
    ''' label becomes 52.
    ''' </summary>
    Sub New(ByVal etiqueta As Label)
      Try

        Dim g As Graphics = etiqueta.CreateGraphics
        lab = etiqueta

        etiqueta.BorderStyle = BorderStyle.FixedSingle
        _Pos_X = etiqueta.Location.X
        _Pos_Y = etiqueta.Location.Y
        _Texto = etiqueta.Text
        Dim altura As Integer = g.MeasureString(etiqueta.Text, etiqueta.Font).Height
        If altura > etiqueta.Height Then
          _Alto = altura
        Else
          _Alto = etiqueta.Height
        End If

        Dim ancho As Integer = CInt(g.MeasureString(etiqueta.Text, etiqueta.Font).Width) + 10
        If ancho > etiqueta.Width Then
          _Ancho = ancho
        Else
          _Ancho = etiqueta.Width
        End If
        _Fuente = etiqueta.Font
        _Valor = etiqueta.Tag
        _Color = etiqueta.ForeColor
        _Alineacion = etiqueta.TextAlign
        refresh()


        AddHandler etiqueta.MouseMove, AddressOf OnMouseMove
        AddHandler etiqueta.MouseDown, AddressOf OnMouseDown
        ' MouseLeave passes plain EventArgs, so AddressOf binds the EventArgs overload of
        ' OnMouseDown, which ends any drag.
        AddHandler etiqueta.MouseLeave, AddressOf OnMouseDown
        AddHandler etiqueta.MouseUp, AddressOf onMouseUp

      Catch ex As Exception
      End Try
    End Sub
    ''' <summary>
    ''' Pushes every field onto the label, including Tag from Valor, which getSavelineLabel saves.
    ''' </summary>
    Public Sub refresh()
      Try
        lab.Location = New Point(_Pos_X, _Pos_Y)
        lab.Height = _Alto
        lab.Width = _Ancho
        lab.Text = _Texto
        lab.Tag = _Valor
        lab.Font = _Fuente
        lab.ForeColor = _Color
        lab.TextAlign = _Alineacion
      Catch ex As Exception
      End Try
    End Sub


    ''' <summary>
    ''' Selects this wrapper in the grid, restores the previous selection's white background,
    ''' records the label as selectedLabel and shows its text in lselecionado. isHandling is set
    ''' before the button check, so dragging starts on any press.
    ''' </summary>
    Private Sub OnMouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
      My.Forms.frmEditTkt.PropertyGrid1.SelectedObject = Me
      If My.Forms.frmEditTkt.selectedLabel IsNot Nothing Then
        My.Forms.frmEditTkt.selectedLabel.BackColor = Color.White
      End If
      My.Forms.frmEditTkt.selectedLabel = lab
      My.Forms.frmEditTkt.lselecionado.Text = ENITypes.fontstyles.Info & _Texto
      isHandling = True

      If e.Button = MouseButtons.None Then Exit Sub
      Dim elab As Label = CType(sender, Label)
      elab.Select()
      elab.BorderStyle = BorderStyle.FixedSingle
      elab.BackColor = Color.Coral
      ' The grab offset inside the label keeps the same point under the pointer while it moves.
      xOffset = e.X
      yOffset = e.Y
    End Sub
    Private Sub onMouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
      isHandling = False
      Dim elab As Label = CType(sender, Label)
      ' Syncs the position fields with the label's actual position when the button is released.
      _Pos_X = elab.Location.X
      _Pos_Y = elab.Location.Y
    End Sub
    Private Sub OnMouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
      If e.Button = MouseButtons.None Then Exit Sub
      Dim elab As Label = CType(sender, Label)
      If isHandling Then
        ' e.X is relative to the label. Example: grabbed at (5,3) on a label at (100,50), with the
        ' pointer at (12,3) inside it, the label moves to (107,50).
        _Pos_X = e.X + elab.Location.X - xOffset
        _Pos_Y = e.Y + elab.Location.Y - yOffset
        elab.Location = New Point(_Pos_X, _Pos_Y)
        ' Refreshes the grid so PosX and PosY follow the drag live.
        My.Forms.frmEditTkt.PropertyGrid1.Refresh()
      End If
    End Sub
    Private Sub OnMouseDown(ByVal sender As Object, ByVal e As EventArgs)
      isHandling = False
      My.Forms.frmEditTkt.PropertyGrid1.Refresh()
    End Sub
  End Class

  ''' <summary>
  ''' PropertyGrid wrapper for a group panel. It mirrors the panel's position, size, Tag and font,
  ''' and drags it like myLabel does. A press also makes the panel the shared selectedPanel, so new
  ''' labels go into it.
  ''' </summary>
  Public Class myPanel
    Public Event onObjectDataChange()

    Private _Pos_X As Integer = 0
    <Category("Position"), Description("Establece la coordenada X dentro de su contenedor principal")>
    Public Property PosX() As Integer
      Get
        Return _Pos_X
      End Get
      Set(ByVal value As Integer)
        _Pos_X = value
      End Set
    End Property

    Private _Pos_Y As Integer = 0
    <Category("Position"), Description("Establece la coordenada Y dentro de su contenedor principal")>
    Public Property PosY() As Integer
      Get
        Return _Pos_Y
      End Get
      Set(ByVal value As Integer)
        _Pos_Y = value
      End Set
    End Property

    Private _Alto As Integer = 0
    <Category("Appearance"), Description("Establece el alto del control")>
    Public Property Alto() As Integer
      Get
        Return _Alto
      End Get
      Set(ByVal value As Integer)
        _Alto = value
      End Set
    End Property

    Private _Ancho As Integer = 0
    <Category("Appearance"), Description("Establece el ancho del control")>
    Public Property Ancho() As Integer
      Get
        Return _Ancho
      End Get
      Set(ByVal value As Integer)
        _Ancho = value
      End Set
    End Property

    Private _Valor As String = 0
    <Category("Values"), Description("Establece el valor de la base de datos")>
    Public Property Valor() As String
      Get
        Return _Valor
      End Get
      Set(ByVal value As String)
        _Valor = value
      End Set
    End Property

    Private _Fuente As Font = My.Forms.frmEditTkt.Font
    <Category("Appearance"), Description("Establece la fuente")>
    Public Property Fuente() As Font
      Get
        Return _Fuente
      End Get
      Set(ByVal value As Font)
        _Fuente = value
      End Set
    End Property

    Private isHandling As Boolean = False
    Private xOffset As Integer = 0
    Private yOffset As Integer = 0
    Private pan As Panel
    ''' <summary>
    ''' Copies the panel's location, size and Tag into the fields and hooks the drag handlers. pan
    ''' is assigned before the Try, so refresh and the handlers have a panel even if a later step
    ''' throws.
    ''' </summary>
    Sub New(ByVal sender As Panel)
      pan = sender
      Try

        Dim g As Graphics = pan.CreateGraphics
        _Pos_X = pan.Location.X
        _Pos_Y = pan.Location.Y
        _Alto = sender.Height
        _Ancho = sender.Width
        sender.BorderStyle = BorderStyle.FixedSingle
        _Valor = pan.Tag
        refresh()

        AddHandler pan.MouseMove, AddressOf OnMouseMove
        AddHandler pan.MouseDown, AddressOf OnMouseDown
        AddHandler pan.MouseLeave, AddressOf OnMouseDown
        AddHandler pan.MouseUp, AddressOf onMouseUp

      Catch ex As Exception
      End Try
    End Sub
    ''' <summary>
    ''' Applies the fields to the panel, including the Tag that getSavelinePanel writes last.
    ''' </summary>
    Public Sub refresh()
      Try
        pan.Location = New Point(_Pos_X, _Pos_Y)
        pan.Height = _Alto
        pan.Width = _Ancho
        pan.Tag = _Valor
        pan.Font = _Fuente
      Catch ex As Exception
      End Try
    End Sub

    ''' <summary>
    ''' Selects this wrapper in the grid and, on a real button press, makes the panel the target for
    ''' new labels, highlights it in coral and stores the grab offset.
    ''' </summary>
    Private Sub OnMouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
      My.Forms.frmEditTkt.PropertyGrid1.SelectedObject = Me
      isHandling = True
      If e.Button = MouseButtons.None Then Exit Sub
      Dim elab As Panel = CType(sender, Panel)
      selectedPanel = elab
      elab.Select()
      elab.BorderStyle = BorderStyle.FixedSingle
      elab.BackColor = Color.Coral
      xOffset = e.X
      yOffset = e.Y
    End Sub

    ''' <summary>
    ''' Clears the highlight and stores the panel's final position.
    ''' </summary>
    Private Sub onMouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
      isHandling = False
      pan.BackColor = Color.White
      _Pos_X = pan.Location.X
      _Pos_Y = pan.Location.Y
    End Sub
    Private Sub OnMouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
      If e.Button = MouseButtons.None Then Exit Sub

      If isHandling Then
        ' Same offset rule as myLabel: the location plus the pointer's shift from the grab point.
        _Pos_X = e.X + pan.Location.X - xOffset
        _Pos_Y = e.Y + pan.Location.Y - yOffset
        pan.Location = New Point(_Pos_X, _Pos_Y)
        My.Forms.frmEditTkt.PropertyGrid1.Refresh()
      End If
    End Sub
    ''' <summary>
    ''' Leaving the panel ends the drag and clears the coral highlight.
    ''' </summary>
    Private Sub OnMouseDown(ByVal sender As Object, ByVal e As EventArgs)
      isHandling = False
      pan.BackColor = Color.White
      My.Forms.frmEditTkt.PropertyGrid1.Refresh()
    End Sub
  End Class

  ''' <summary>
  ''' PropertyGrid wrapper for a list-mode line in FL. The label shows TextoAnterior, Texto and
  ''' TextoPosterior joined together, its width is fixed at 350 and its font is one of three Courier
  ''' New sizes. getSaveLine writes the entry, and the second constructor parses it back.
  ''' </summary>
  Public Class myLabelEni
    Public Event onObjectDataChange()

    Public objeto
    Private _Linea As Integer
    <Category("Position"), Description("Establece numero de linea")>
    Public Property Linea() As Integer
      Get
        Return _Linea
      End Get
      Set(ByVal value As Integer)
        _Linea = value
      End Set
    End Property


    Private _Pos_X As Integer = 0
    <Category("Position"), Description("Establece la coordenada X dentro de su contenedor principal")>
    Public Property PosX() As Integer
      Get
        Return _Pos_X
      End Get
      Set(ByVal value As Integer)
        _Pos_X = value
      End Set
    End Property

    Private _Pos_Y As Integer = 0
    <Category("Position"), Description("Establece la coordenada Y dentro de su contenedor principal")>
    Public Property PosY() As Integer
      Get
        Return _Pos_Y
      End Get
      Set(ByVal value As Integer)
        _Pos_Y = value
      End Set
    End Property

    Private _Alto As Integer = 0
    <Category("Appearance"), Description("Establece el alto del control")>
    Public Property Alto() As Integer
      Get
        Return _Alto
      End Get
      Set(ByVal value As Integer)
        _Alto = value
      End Set
    End Property

    Private _Ancho As Integer = 0
    <Category("Appearance"), Description("Establece el ancho del control")>
    Public Property Ancho() As Integer
      Get
        Return _Ancho
      End Get
      Set(ByVal value As Integer)
        _Ancho = value
      End Set
    End Property

    ''' <summary>
    ''' New entries start with LANG.dashes before and after the value until edited.
    ''' </summary>
    Private _TextoAnterior As String = LANG.dashes
    <Category("Values"), Description("Establece el valor del texto escrito anterior al valor")>
    Public Property TextoAnterior() As String
      Get
        Return _TextoAnterior
      End Get
      Set(ByVal value As String)
        ' Measured with a new Label's default font rather than the entry's font. Like
        ' myLabel.Texto, it can only enlarge the height and width before refresh.
        _TextoAnterior = value
        Dim insertmenot As New Label
        insertmenot.Text = value

        Dim g As Graphics = insertmenot.CreateGraphics
        Dim oleix As Integer
        oleix = g.MeasureString(insertmenot.Text, insertmenot.Font).Height
        If _Alto < oleix Then
          _Alto = oleix
        End If

        oleix = g.MeasureString(insertmenot.Text, insertmenot.Font).Width + 10
        If _Ancho < oleix Then
          _Ancho = oleix
        End If

        refresh()
      End Set
    End Property


    ''' <summary>
    ''' Holds the entry's "table|column" Tag. It is saved as two fields, which ReadTktdefFile and
    ''' the line constructor join again.
    ''' </summary>
    Private _Valor As String = 0
    <Category("Values"), Description("Establece el valor de la base de datos")>
    Public Property Valor() As String
      Get
        Return _Valor
      End Get
      Set(ByVal value As String)
        _Valor = value
      End Set
    End Property

    Private _TextoPost As String = LANG.dashes
    <Category("Values"), Description("Establece el valor del texto escrito anterior al valor")>
    Public Property TextoPosterior() As String
      Get
        Return _TextoPost
      End Get
      Set(ByVal value As String)
        ' Only the displayed text changes; the size is not recalculated.
        _TextoPost = value
        refresh()
      End Set
    End Property

    Private _Texto As String = LANG.dashes
    <Category("Values"), Description("Establece un texto de ejemplo, no se guardarà en la plantilla")>
    Public Property Texto() As String
      Get
        Return _Texto
      End Get
      Set(ByVal value As String)
        ' Shown between the two fixed texts. getSaveLine writes it as the last field, and the line
        ' constructor reads it back from field 7.
        _Texto = value
        refresh()
      End Set
    End Property

    ''' <summary>
    ''' getSaveLine writes these as 0, 1 and 2 through CInt(Fuente).
    ''' </summary>
    Public Enum tipoLetra
      small = 0
      normal = 1
      big = 2
    End Enum
    Private _Fuente As tipoLetra
    <Category("Appearance"), Description("Establece la fuente")>
    Public Property Fuente() As tipoLetra
      Get
        Return _Fuente
      End Get
      Set(ByVal value As tipoLetra)
        ' Maps the choice to Courier New 10, 18 or 36 pt and sets _Alto to the measured text
        ' height plus 10. The label's height changes only at the next refresh, or when
        ' ReadTktdefFile copies Alto onto it. lab must already be set.
        _Fuente = value
        Dim g As Graphics = Me.lab.CreateGraphics
        Select Case _Fuente
          Case tipoLetra.big
            Me.lab.Font = New Font("Courier New", 36, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
          Case tipoLetra.normal
            Me.lab.Font = New Font("Courier New", 18, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
          Case tipoLetra.small
            Me.lab.Font = New Font("Courier New", 10, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        End Select
        Me._Alto = CInt(g.MeasureString(Me.lab.Text, Me.lab.Font).Height) + 10

      End Set
    End Property

    Private _Alineacion As ContentAlignment = ContentAlignment.MiddleLeft
    <Category("Appearance"), Description("Establece el alineamiento del texto del control")>
    Public Property TextAligment() As ContentAlignment
      Get
        Return _Alineacion
      End Get
      Set(ByVal value As ContentAlignment)
        _Alineacion = value
      End Set
    End Property

    Private isHandling As Boolean = False
    Private xOffset As Integer = 0
    Private yOffset As Integer = 0
    Private lab As Label
    ''' <summary>
    ''' Wraps a label created from a menu, as in joder. It copies the position, the text as the
    ''' sample Texto and the Tag as Valor, and takes the larger of the measured and current heights.
    ''' </summary>
    Sub New(ByVal etiqueta As Label)
      Try
        Dim g As Graphics = etiqueta.CreateGraphics
        lab = etiqueta

        etiqueta.BorderStyle = BorderStyle.FixedSingle
        _Pos_X = etiqueta.Location.X
        _Pos_Y = etiqueta.Location.Y
        _Texto = etiqueta.Text
        Dim altura As Integer = g.MeasureString(etiqueta.Text, etiqueta.Font).Height
        If altura > etiqueta.Height Then
          _Alto = altura
        Else
          _Alto = etiqueta.Height
        End If
        ' Fixed at 350, the page width that TquetEni sets for list mode.
        _Ancho = 350
        _Valor = etiqueta.Tag
        refresh()

        AddHandler etiqueta.MouseMove, AddressOf OnMouseMove
        AddHandler etiqueta.MouseDown, AddressOf OnMouseDown
        AddHandler etiqueta.MouseLeave, AddressOf OnMouseDown
        AddHandler etiqueta.MouseUp, AddressOf onMouseUp

      Catch ex As Exception
      End Try
    End Sub

    ''' <summary>
    ''' Builds an entry from a saved line: eni|font|before|table|column|after|alignment|sample. A
    ''' missing field throws inside the Try and leaves the rest at its defaults.
    ''' </summary>
    Public Sub New(ByVal etiqueta As Label, ByVal sreadedline As String)
      Try
        Dim partes() As String = sreadedline.Split("|"c)
        Dim g As Graphics = etiqueta.CreateGraphics
        ' lab is assigned before Me.Fuente below, because that setter changes lab's font.
        lab = etiqueta

        etiqueta.BorderStyle = BorderStyle.FixedSingle
        _Pos_X = etiqueta.Location.X
        _Pos_Y = etiqueta.Location.Y
        Select Case partes(1)
          Case ENITypes.letras.thin
            Me.Fuente = tipoLetra.small
          Case ENITypes.letras.normal
            Me.Fuente = tipoLetra.normal
          Case ENITypes.letras.big
            Me.Fuente = tipoLetra.big
        End Select
        ' LANG.conEni stands in as text only to measure the height. refresh then replaces it with
        ' the joined texts.
        etiqueta.Text = LANG.conEni
        Dim altura As Integer = g.MeasureString(etiqueta.Text, etiqueta.Font).Height
        If altura > etiqueta.Height Then
          ' This replaces the height that the Fuente setter computed. It uses the larger of the
          ' measured height and the label's current height, which is 40 when called from
          ' ReadTktdefFile.
          Me.Alto = altura
        Else
          Me.Alto = etiqueta.Height
        End If
        _Ancho = 350
        _TextoAnterior = partes(2)
        _TextoPost = partes(5)
        ' Fields 3 and 4 are the two halves of the value split by the "|" inside it.
        _Valor = partes(3) & "|" & partes(4)
        _Texto = partes(7)
        refresh()

        AddHandler etiqueta.MouseMove, AddressOf OnMouseMove
        AddHandler etiqueta.MouseDown, AddressOf OnMouseDown
        AddHandler etiqueta.MouseLeave, AddressOf OnMouseDown
        AddHandler etiqueta.MouseUp, AddressOf onMouseUp

      Catch ex As Exception
      End Try

    End Sub


    ''' <summary>
    ''' Applies position, size, the joined display text and alignment. Font and Tag are left alone,
    ''' because the label's Tag holds this wrapper.
    ''' </summary>
    Public Sub refresh()
      Try
        lab.Location = New Point(_Pos_X, _Pos_Y)
        lab.Height = _Alto
        lab.Width = _Ancho
        lab.Text = TextoAnterior & Texto & TextoPosterior
        lab.TextAlign = _Alineacion

      Catch ex As Exception

      End Try
    End Sub

    Private Sub OnMouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
      My.Forms.frmEditTkt.PropertyGrid1.SelectedObject = Me
      If My.Forms.frmEditTkt.selectedLabel IsNot Nothing Then
        My.Forms.frmEditTkt.selectedLabel.BackColor = Color.White
      End If
      My.Forms.frmEditTkt.selectedLabel = lab
      ' The selection caption shows TextoAnterior rather than the sample text.
      My.Forms.frmEditTkt.lselecionado.Text = ENITypes.fontstyles.Info & _TextoAnterior
      isHandling = True

      If e.Button = MouseButtons.None Then Exit Sub
      Dim elab As Label = CType(sender, Label)
      elab.Select()
      elab.BorderStyle = BorderStyle.FixedSingle
      elab.BackColor = Color.Coral
      xOffset = e.X
      yOffset = e.Y
    End Sub

    Private Sub onMouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
      isHandling = False
      Dim elab As Label = CType(sender, Label)
      _Pos_X = elab.Location.X
      _Pos_Y = elab.Location.Y
    End Sub
    Private Sub OnMouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
      If e.Button = MouseButtons.None Then Exit Sub
      Dim elab As Label = CType(sender, Label)
      If isHandling Then
        _Pos_X = e.X + elab.Location.X - xOffset
        _Pos_Y = e.Y + elab.Location.Y - yOffset
        elab.Location = New Point(_Pos_X, _Pos_Y)
        My.Forms.frmEditTkt.PropertyGrid1.Refresh()
      End If
    End Sub
    Private Sub OnMouseDown(ByVal sender As Object, ByVal e As EventArgs)
      isHandling = False
      My.Forms.frmEditTkt.PropertyGrid1.Refresh()
    End Sub
    ''' <summary>
    ''' Each text is written raw, so a "|" inside TextoAnterior or TextoPosterior adds a field and
    ''' shifts the ones after it when the line is read back.
    ''' </summary>
    Public Function getSaveLine() As String
      Dim cadena As String = ENITypes.tiquetimpresora.eni & "|"
      cadena &= CInt(Fuente) & "|"
      cadena &= TextoAnterior & "|"
      cadena &= Valor & "|"
      cadena &= TextoPosterior & "|"
      cadena &= CInt(TextAligment) & "|"
      cadena &= Texto
      Return cadena
    End Function
  End Class
End Class
