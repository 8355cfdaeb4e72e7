''' <summary>
''' A pick dialog that loads one table of the caller's base into a grid, lets the user filter and
''' step through its rows, and closes with OK only when a row is current. The caller sets indexf and
''' base, and optionally filtro and titulo, before showing it. Load then fills the table's binding
''' source, binds the grid, relabels the columns and fills the search-field combo from those
''' headers. Search, navigation and OK all act on base.tablas(indexf).BindingSourceMy, so its
''' current row is the pick. Dragging the title or form moves the window through the x, y and mover
''' fields.
''' </summary>
Public Class frmPick2
    ''' <summary>
    ''' Index into base.tablas, used by every handler, so it must be set before the form loads.
    ''' </summary>
    Public indexf As Integer = 0
    Public base As myDB
    ''' <summary>
    ''' Expected as "columns:values", each side split on ';' and paired by position; for example
    ''' "a;b:1;2" pairs column a with 1 and b with 2.
    ''' </summary>
    Public filtro As String
    Public isBtnNew As Boolean = False
    Private filtroCols As String()
    Private filtroVals As String()
    Public StyleColor As String
    Public stylgrid As String
    Public titulo As String = ""
    Public matri As String = ""
    ''' <summary>
    ''' Mouse position at the moment of the left press, subtracted in MouseMove to get the drag
    ''' distance.
    ''' </summary>
    Private x As Integer
    Private y As Integer
    Private mover As Boolean
    Public resultPick2 As Boolean

    Private idioma As String
    ''' <summary>
    ''' DialogResult starts at None so the shown form stays open until OK or Cancel assigns a
    ''' result.
    ''' </summary>
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        DialogResult = Windows.Forms.DialogResult.None
    End Sub

    Private Sub frmPicker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            stilo.pintaYColorea(Me)
            idioma = frmListados.idioma

            ' rellenamos la lista de control para poder buscar
            base.tablas(indexf).FilterBindingSourceRemove()

            ' Any earlier filter has already been removed, so an empty filtro loads the whole
            ' table.
            If String.IsNullOrEmpty(filtro) Then
                base.tablas(indexf).FillBindingSource()
            Else
                filtroCols = filtro.Split(":"c)(0).Split(";"c)
                filtroVals = filtro.Split(":"c)(1).Split(";"c)
                ' For table 3 only the first value is used, as a numeric type code; rows of that
                ' type or of type 0 are loaded. For example "x:5" gives "WHERE type=5 OR type=0".
                ' Parsing to Long keeps only a number in the concatenated SQL, and a non-numeric
                ' value loads nothing.
                If indexf = 3 Then
                    Dim tipo As Long
                    If Long.TryParse(filtroVals(0), tipo) Then
                        base.tablas(indexf).FillbyOrden("SELECT * FROM tclipro WHERE type=" & tipo.ToString() & " OR type=0")
                    End If
                Else
                    base.tablas(indexf).FillBindingSource(filtroCols, filtroVals)
                End If
            End If
            ' poner titulo ******************************
            If titulo = "" Then
                ' With no caller title, the title is the translated "Buscar" followed by the
                ' table's descriptive name.
                etiTitulo.Text = frmListados.ObtenerTraduccion("Buscar") & base.tablas(indexf).descriptivo
            Else
                etiTitulo.Text = titulo
            End If
            dg.DataSource = base.tablas(indexf).BindingSourceMy
            ' *********************************************
            ' *** arreglos varios *************************
            arreglarTextosIdiomaGrid(indexf)
            ' rellenarlista de campos para buscar
            cbtoseek.Item.Clear()
            ' Entries are added in column order, so the combo's SelectedIndex equals the column
            ' index that bseek_Click passes to FilterBindingSourceAdd.
            For i = 0 To dg.Columns.Count - 1
                cbtoseek.Item.Add(dg.Columns(i).HeaderText)
            Next
            ' The table's default search column; it must fall within the header count just added.
            cbtoseek.SelectedIndex = base.tablas(indexf).indiceDefecto
            base.tablas(indexf).ArreglarElGrid(dg)
            tbtseek.setFocus()
            ' Runs last, so any exception in the steps above skips this styling through the empty
            ' Catch.
            cargarcomponentes()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cargarcomponentes()
        With cbtoseek
            .Description = frmListados.ObtenerTraduccion("BuscarPor")
            .IconChar = ChrW(&HEF4F)
        End With
        With tbtseek
            .Description = ""
            .DescSpace = 30
            .IconAction = ChrW(&HE8B6)
            .Icono = ChrW(&HF51A)
        End With
        With bpriimero
            .IconText = ChrW(&HF71A)
            .Text = ""
            .TextAlign = ContentAlignment.MiddleCenter
        End With
        With banterior
            .IconText = ChrW(&HF182)
            .Text = ""
            .TextAlign = ContentAlignment.MiddleCenter
        End With
        With bsiguiente
            .IconText = ChrW(&HF181)
            .Text = ""
            .TextAlign = ContentAlignment.MiddleCenter
        End With
        With bultimo
            .IconText = ChrW(&HF70E)
            .Text = ""
            .TextAlign = ContentAlignment.MiddleCenter
        End With
        With bok
            .IconText = ChrW(&HE86C)
            .ColorGeneral = stilo.ColorVerde
            .Text = ""
            .TextAlign = ContentAlignment.MiddleCenter
        End With
        With bcancel
            ' Same glyph as bok; the two buttons differ only by their green and red colors.
            .IconText = ChrW(&HE86C)
            .ColorGeneral = stilo.ColorRojo
            .Text = ""
            .TextAlign = ContentAlignment.MiddleCenter
        End With
        With etiTitulo
            .Font = stilo.getFontNormal("big")
        End With
        With licono
            .Font = stilo.getFontIcon("big")
            .Text = ChrW(&HE8B6)
        End With
    End Sub

    Private Sub etiTitulo_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles etiTitulo.DoubleClick
        ' Double-click toggles maximized and normal; a minimized window is restored to normal.
        Select Case Me.WindowState
            Case Windows.Forms.FormWindowState.Maximized
                Me.WindowState = Windows.Forms.FormWindowState.Normal
            Case Windows.Forms.FormWindowState.Minimized
                Me.WindowState = Windows.Forms.FormWindowState.Normal
            Case Windows.Forms.FormWindowState.Normal
                Me.WindowState = Windows.Forms.FormWindowState.Maximized
        End Select
    End Sub

    Private Sub Form1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, etiTitulo.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            mover = True
            x = e.X
            y = e.Y
            Me.Cursor = Cursors.NoMove2D
        End If
    End Sub

    Private Sub Form1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove, etiTitulo.MouseMove
        If mover Then
            ' Press and move come from the same control, so e.X - x is the drag distance even when
            ' the label reports label-relative coordinates. For example, pressing at X=10 and
            ' moving to X=25 shifts the form 15 pixels right.
            Me.Location = New Point(Me.Left + e.X - x, Me.Top + e.Y - y)
        End If
    End Sub

    Private Sub Form1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp, etiTitulo.MouseUp
        mover = False
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub bexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bcancel.Click
        ' Assigning a DialogResult closes a form shown modally and returns Cancel to the caller.
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub frmEdit_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
    End Sub

    ''' <summary>
    ''' Errors from the binding source, such as moving on an empty list, are ignored.
    ''' </summary>
    Private Sub bmoveup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bpriimero.Click
        Try
            base.tablas(indexf).BindingSourceMy.MoveFirst()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub bmoveprev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles banterior.Click
        Try
            base.tablas(indexf).BindingSourceMy.MovePrevious()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub bmovenext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bsiguiente.Click
        Try
            base.tablas(indexf).BindingSourceMy.MoveNext()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub bmovedown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bultimo.Click
        Try
            base.tablas(indexf).BindingSourceMy.MoveLast()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub bseek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbtseek.ActionClick
        Try
            ' Empty search text drops the filter; otherwise the text filters on the column chosen
            ' in cbtoseek.
            If String.IsNullOrEmpty(tbtseek.Text) Then
                base.tablas(indexf).FilterBindingSourceRemove()
            Else
                base.tablas(indexf).FilterBindingSourceAdd(cbtoseek.SelectedIndex, tbtseek.Text)
            End If
        Catch ex As Exception
            MsgBox("error al buscar")
        End Try
    End Sub

    Private Sub dg_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg.CellDoubleClick
        btnOk_Click(Nothing, Nothing)
    End Sub

    Private Sub tbtseek_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbtseek.TextOnChanged
        ' Every text change re-runs the search, so filtering follows typing without pressing the
        ' action icon.
        bseek_Click(Nothing, Nothing)
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bok.Click
        ' With no current row the result stays unset and the dialog remains open; a grid
        ' double-click goes through this same check.
        If base.tablas(indexf).BindingSourceMy.Current IsNot Nothing Then
            DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    ' traduccion

    Private Sub arreglarTextosIdiomaGrid(ByVal ind As Integer)
        Try
            ' This runs after frmPicker_Load sets the title, so it only fills the title when
            ' none was set.
            If Me.etiTitulo.Text = "" Then Me.etiTitulo.Text = frmListados.base.tablas(ind).descriptivo
            ' textos columnas
            For ii = 0 To base.tablas(ind).colunnas.Count - 1
                ' Headers are matched by position, so the grid's columns must come in the same
                ' order as colunnas; any mismatch that throws is ignored by the empty Catch.
                dg.Columns(ii).HeaderText = frmListados.base.tablas(ind).colunnas(ii).descriptivo
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmPick2_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
    End Sub


End Class
