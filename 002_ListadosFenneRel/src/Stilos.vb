' Holds the visual theme shared by the application's forms: a colour palette, font collections and
' an image folder. The named and indexed getColor overloads both read fields of currentPaleta, so
' assigning a palette from PaletaGarrenia or PaletaMateril changes every later lookup.
' pintaYColorea pushes palette colours onto a form's controls according to their Tag. Icon fonts
' come from currentFontsPrivate, which a caller must create and fill, for example through
' LoadSpriPhosforus, before any getFontIcon call. Text fonts come from spri_fonts or from Segoe
' UI.
Imports System.Drawing.Text
Imports System.IO
Imports System.Drawing
Public Class Stilos
    ''' <summary>
    ''' Base font whose family the one-argument getFontText reuses; it must be set before that
    ''' overload runs, since each of its cases reads spri_fonts.FontFamily.
    ''' </summary>
    Public spri_fonts As Font
    Public radius As Integer = 14
    Public posSpriFonts As Integer = 0
    Public isTouch, isMaterial As Boolean
    ''' <summary>
    ''' Starts as the default palette, so colour lookups work before any other palette is assigned;
    ''' every getColor overload and pintaYColorea read this instance.
    ''' </summary>
    Public currentPaleta As Paleta = PaletaPredeterminada()
    ''' <summary>
    ''' Private font collection that LoadSpriPhosforus adds to and getFontIcon reads by position; it
    ''' is not created here and stays Nothing until a caller assigns one.
    ''' </summary>
    Public currentFontsPrivate As PrivateFontCollection
    Public fontFilePath As String
    ''' <summary>
    ''' Image folder resolved against the executable's directory; for an app in C:\App it is
    ''' C:\App\images, and getImage combines it with the requested file name.
    ''' </summary>
    Public dirImagenes As String = My.Application.Info.DirectoryPath & "\images"
    Public currentImg As Bitmap

    ' Definición de la propiedad Image que gestiona el uso de dirImagenes
    Public ReadOnly Property getImage(ByVal nombreImagen As String) As Bitmap
        Get
            ' Retorna la imagen desde el directorio especificado
            Return New Bitmap(Path.Combine(dirImagenes, nombreImagen))
        End Get
    End Property
    ''' <summary>
    ''' Adds the font file at fontFilePath to currentFontsPrivate. VB compares a string with Nothing
    ''' as if it were empty, so an unset path and an empty path both skip the call. When the
    ''' collection has not been created, nothing is loaded.
    ''' </summary>
    Public Overridable Sub LoadSpriPhosforus()
        If Me.fontFilePath <> Nothing Then
            If currentFontsPrivate IsNot Nothing Then
                currentFontsPrivate.AddFontFile(fontFilePath)
            Else
            End If
        End If
    End Sub

    Public Sub setMaterial(ByVal trueOrfalse As Boolean)
        Me.isMaterial = trueOrfalse
    End Sub
    ''' <summary>
    ''' isTouch switches the one-argument getFontIcon between its larger touch sizes and its smaller
    ''' desktop sizes.
    ''' </summary>
    Public Sub setStylTouch(ByVal trueOrfalse As Boolean)
        Me.isTouch = trueOrfalse
    End Sub
    ''' <summary>
    ''' Parameterless overload: the palette's foreground colour, the same value the named and
    ''' indexed overloads fall back to.
    ''' </summary>
    Public Overloads Function getColor() As Color
        Return currentPaleta.colorFore
    End Function
    ''' <summary>
    ''' Reads the pixel on the diagonal at (position, position) and hands it back boxed in Value.
    ''' position must lie inside both the width and the height of the bitmap, or GetPixel throws.
    ''' </summary>
    Public Sub getBypixel(ByRef Value As Object, bm As Bitmap, position As Integer)
        Dim pixelColor As Color = bm.GetPixel(position, position)
        Value = pixelColor
    End Sub
    ''' <summary>
    ''' Maps a role name to a palette field. A name not listed, including Nothing, keeps the initial
    ''' colorFore, so an unknown name gives the same colour as "fore".
    ''' </summary>
    Public Overloads Function getColor(ByVal codePanName As String) As Color
        Dim value As Color = currentPaleta.colorFore
        Select Case codePanName
            Case "light"
                value = currentPaleta.colorLight
            Case "tonecolor_hiden"
                value = currentPaleta.toneColor_hiden
            Case "fore"
                value = currentPaleta.colorFore
            Case "panNormal"
                value = currentPaleta.colorPanel
            Case "panMedium"
                value = currentPaleta.colorPanel2
            Case "panSpy"
                value = currentPaleta.colorPanel3
            Case "panBlue"
                value = currentPaleta.colorPanel4
            Case "extraSpy"
                value = currentPaleta.colorPanel5
            Case "delete"
                value = currentPaleta.colorError
            Case "dark"
                value = currentPaleta.colorDark
            Case "cancel"
                value = currentPaleta.colorCancel
            Case "colorTitulo"
                value = currentPaleta.colorTitulo
        End Select
        Return value
    End Function
    ''' <summary>
    ''' Colours only the form's direct child controls, choosing by Tag. "spy" and "dark" set
    ''' ForeColor, the other listed tags set BackColor, and controls with any other Tag or none keep
    ''' their colours. Controls inside panels or other containers are not visited.
    ''' </summary>
    Public Sub pintaYColorea(ByVal form As Form)
        For Each cnt As Control In form.Controls
            Select Case cnt.Tag
                Case "spy"
                    cnt.ForeColor = currentPaleta.colorPanel3
                Case "spy3"
                    cnt.BackColor = currentPaleta.colorTitulo
                Case "extraSpy"
                    cnt.BackColor = currentPaleta.colorPanel5
                Case "delete"
                    cnt.BackColor = currentPaleta.colorError
                Case "dark"
                    cnt.ForeColor = currentPaleta.colorDark
                Case "cancel"
                    cnt.BackColor = currentPaleta.colorCancel
            End Select
        Next
    End Sub
    ''' <summary>
    ''' Each line reads a field through getColor's name mapping ("light" to colorLight, "fore" to
    ''' colorFore, "extraSpy" to colorPanel5) and stores it back in that same field.
    ''' </summary>
    Public Sub pintaTexto()
        Me.currentPaleta.colorLight = Me.getColor("light")
        Me.currentPaleta.colorFore = Me.getColor("fore")
        Me.currentPaleta.colorPanel5 = Me.getColor("extraSpy")


    End Sub
    ''' <summary>
    ''' Index lookup: 0 foreground, 1 light, 2 to 4 the first three panel colours, 5 title, 6 error.
    ''' Any other index, negative ones included, falls through to colorFore.
    ''' </summary>
    Public Overloads Function getColor(ByVal index As Integer) As Color
        Select Case index
            Case 0
                Return Me.currentPaleta.colorFore
            Case 1
                Return Me.currentPaleta.colorLight
            Case 2
                Return Me.currentPaleta.colorPanel
            Case 3
                Return Me.currentPaleta.colorPanel2
            Case 4
                Return Me.currentPaleta.colorPanel3
            Case 5
                Return Me.currentPaleta.colorTitulo
            Case 6
                Return Me.currentPaleta.colorError
        End Select
        Return Me.currentPaleta.colorFore

    End Function


    ''' <summary>
    ''' Builds a regular font in spri_fonts' family at 12, 20 or 28 points for "small", "medium" or
    ''' "big". Any other value leaves myfont unassigned, so Nothing is returned.
    ''' </summary>
    Public Overloads Function getFontText(ByVal sizeSmallMediumOrBig As String) As Font
        Dim myfont As Font
        Select Case sizeSmallMediumOrBig
            Case "small"
                myfont = New Font(spri_fonts.FontFamily, 12, FontStyle.Regular)
            Case "medium"
                myfont = New Font(spri_fonts.FontFamily, 20, FontStyle.Regular)
            Case "big"
                myfont = New Font(spri_fonts.FontFamily, 28, FontStyle.Regular)
        End Select
        Return myfont
    End Function
    ''' <summary>
    ''' Uses the second family of currentFontsPrivate (Families(1)), so the collection must already
    ''' hold at least two families. Touch mode gives 16/20/24 points, otherwise 12/16/18. An unknown
    ''' size returns Nothing.
    ''' </summary>
    Public Overloads Function getFontIcon(ByVal sizeSmallMediumOrBig As String) As Font
        Dim myfont As Font
        If (Me.isTouch) Then
            Select Case sizeSmallMediumOrBig
                Case "small"
                    myfont = New Font(Me.currentFontsPrivate.Families(1), 16, FontStyle.Regular)
                Case "medium"
                    myfont = New Font(Me.currentFontsPrivate.Families(1), 20, FontStyle.Regular)
                Case "big"
                    myfont = New Font(Me.currentFontsPrivate.Families(1), 24, FontStyle.Regular)
            End Select
        Else
            Select Case sizeSmallMediumOrBig
                Case "small"
                    myfont = New Font(Me.currentFontsPrivate.Families(1), 12, FontStyle.Regular)
                Case "medium"
                    myfont = New Font(Me.currentFontsPrivate.Families(1), 16, FontStyle.Regular)
                Case "big"
                    myfont = New Font(Me.currentFontsPrivate.Families(1), 18, FontStyle.Regular)
            End Select
        End If

        Return myfont

    End Function

    ''' <summary>
    ''' Same family as the other getFontIcon, but the touch choice comes from the argument instead
    ''' of isTouch, and it adds "super". For example, ("super", True) gives 36 points and ("super",
    ''' False) gives 24.
    ''' </summary>
    Public Overloads Function getFontIcon(ByVal sizeSmallMediumOrBig As String, ByVal usingTuch As Boolean) As Font
        Dim myfont As Font
        If (usingTuch) Then
            Select Case sizeSmallMediumOrBig
                Case "small"
                    myfont = New Font(Me.currentFontsPrivate.Families(1), 16, FontStyle.Regular)
                Case "medium"
                    myfont = New Font(Me.currentFontsPrivate.Families(1), 20, FontStyle.Regular)
                Case "big"
                    myfont = New Font(Me.currentFontsPrivate.Families(1), 24, FontStyle.Regular)
                Case "super"
                    myfont = New Font(Me.currentFontsPrivate.Families(1), 36, FontStyle.Regular)
            End Select
        Else
            Select Case sizeSmallMediumOrBig
                Case "small"
                    myfont = New Font(Me.currentFontsPrivate.Families(1), 12, FontStyle.Regular)
                Case "medium"
                    myfont = New Font(Me.currentFontsPrivate.Families(1), 16, FontStyle.Regular)
                Case "big"
                    myfont = New Font(Me.currentFontsPrivate.Families(1), 18, FontStyle.Regular)
                Case "super"
                    myfont = New Font(Me.currentFontsPrivate.Families(1), 24, FontStyle.Regular)
            End Select
        End If

        Return myfont

    End Function
    ''' <summary>
    ''' Ignores spri_fonts and builds Segoe UI fonts. "small" is 10 points in both modes, while
    ''' medium and big grow from 12/16 to 16/22 when usingTuch is True. Unknown sizes return
    ''' Nothing.
    ''' </summary>
    Public Overloads Function getFontText(ByVal sizeSmallMediumOrBig As String, ByVal usingTuch As Boolean) As Font
        Dim myfont As Font
        If (usingTuch) Then
            Select Case sizeSmallMediumOrBig
                Case "small"
                    myfont = New Font("Segoe UI", 10, FontStyle.Regular)
                Case "medium"
                    myfont = New Font("Segoe UI", 16, FontStyle.Regular)
                Case "big"
                    myfont = New Font("Segoe UI", 22, FontStyle.Regular)
            End Select
        Else
            Select Case sizeSmallMediumOrBig
                Case "small"
                    myfont = New Font("Segoe UI", 10, FontStyle.Regular)
                Case "medium"
                    myfont = New Font("Segoe UI", 12, FontStyle.Regular)
                Case "big"
                    myfont = New Font("Segoe UI", 16, FontStyle.Regular)
            End Select
        End If

        Return myfont

    End Function
    ''' <summary>
    ''' Default palette built from framework colours plus one grey. The twelve arguments follow
    ''' Paleta's constructor order, which decides the field each colour lands in.
    ''' </summary>
    Public Function PaletaPredeterminada() As Paleta
        Dim rojo_c As Color = Color.FromArgb(65, 65, 65)
        Dim paleta As Paleta = New Paleta(Color.White, Color.LightGray, Color.WhiteSmoke,
                                        Color.WhiteSmoke, Color.Blue, rojo_c, Color.Blue,
                                        Color.White, Color.Black, Color.Red, Color.Blue, Color.White)

        Return paleta
    End Function

    ''' <summary>
    ''' Alternative palette; panel2 fills three positions and color_fore two, so those palette
    ''' fields share a colour.
    ''' </summary>
    Public Function PaletaGarrenia() As Paleta
        Dim color_Tin As Color = Color.FromArgb(113, 182, 215)   '71B6D7
        Dim color_fore As Color = Color.FromArgb(41, 75, 116) '294B74
        Dim color_fondo_panel As Color = Color.FromArgb(216, 216, 216) ' D8D8D8
        Dim panel2 As Color = Color.BlueViolet  '8A2BE2
        Dim panel3 As Color = Color.FromArgb(89, 175, 197) ' 59AFC5
        Dim rojo_c As Color = Color.FromArgb(241, 81, 88) ' F15158  descar
        Dim rojo_c2 As Color = Color.FromArgb(237, 28, 36) ' ED1C24 
        Dim gris_c As Color = Color.FromArgb(247, 143, 141) ' F78F8D  cancel
        Dim dark As Color = Color.FromArgb(65, 65, 65)
        Dim paleta As Paleta = New Paleta(color_Tin, color_fore, color_fondo_panel, panel2, panel3, rojo_c, rojo_c2, gris_c, dark, panel2, panel2, color_fore)

        Return paleta
    End Function

    ''' <summary>
    ''' Alternative palette; verde_mat, color_fondo_panel, rojo_mat2 and gris_c each fill two
    ''' positions, so those palette fields share a colour.
    ''' </summary>
    Public Function PaletaMateril() As Paleta

        Dim verde_mat As Color = Color.FromArgb(0, 150, 136)   '009688
        Dim verdeOscuro_mat As Color = Color.FromArgb(0, 121, 107)
        Dim color_fondo_panel As Color = Color.FromArgb(224, 224, 224) ' E0E0E0
        Dim panel2 As Color = Color.Black
        Dim panel3 As Color = Color.FromArgb(117, 117, 117) '757575
        Dim rojo As Color = Color.FromArgb(241, 67, 54)
        Dim rojo_mat2 As Color = Color.FromArgb(241, 67, 21)
        Dim gris_c As Color = Color.FromArgb(255, 87, 34) ' FF5722
        Dim gris_c2 As Color = Color.FromArgb(255, 87, 00)
        Dim dark As Color = Color.FromArgb(158, 158, 158)
        Dim paleta As Paleta = New Paleta(verde_mat, verdeOscuro_mat, color_fondo_panel, color_fondo_panel, panel3, rojo, rojo_mat2, gris_c, dark, rojo_mat2, gris_c, verde_mat)

        Return paleta
    End Function


End Class
