''' <summary>
''' A user control that lays out its icon and labels inside the pgeneral panel when it loads and
''' sizes itself to fit them. A click on itself, the panel or any label forwards lmatri's text to
''' frmMain.flp1p_onClickListener. The public resizeMe recomputes the height and panel size from the
''' current label heights without moving the labels.
''' </summary>
Public Class itemPrimeraPesada
    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()

    End Sub


    ''' <summary>
    ''' Every label, the panel and the control share this handler, so a click anywhere reports the
    ''' same lmatri text.
    ''' </summary>
    Private Sub lmatri_Click(sender As Object, e As EventArgs) Handles lmatri.Click, pgeneral.Click, lfecha.Click, lpeso.Click, licon.Click, linfo.Click, MyBase.Click
        frmMain.flp1p_onClickListener(lmatri.Text)
    End Sub

    Public Sub resizeMe()
        ' Height stacks the icon, weight and info rows plus 10 px; the width set at load is kept.
        Me.Height = 10 + licon.Height + lpeso.Height + linfo.Height
        pgeneral.Width = Width - 10
        pgeneral.Height = Height - 10
        pgeneral.Location = New Point(2, 2)
    End Sub
    Private Sub resizeMe(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Any exception during layout is caught and discarded, keeping the sizes already applied.
        Try
            modToast.estilo.pintaYColorea(Me)

            ' licon is autosized first because the positions of lmatri, lpeso and lfecha read its
            ' width and height.
            With licon
                .Font = modToast.estilo.getFontIcon("l")
                .Text = "l"
                .AutoSize = True
                .Location = New Point(5, 5)
            End With

            With lmatri
                .Font = modToast.estilo.getFontNormal(p_con._fcl_Size_Font_Big_)
                .AutoSize = True
                .Location = New Point(5 + licon.Width, 5)
            End With

            With lpeso
                .Font = modToast.estilo.getFontNormal(p_con._fcl_Size_Font_Normal_)
                .AutoSize = True
                .Location = New Point(5, 5 + licon.Height)
            End With

            With lfecha
                .Font = modToast.estilo.getFontNormal(p_con._fcl_Size_Font_Normal_)
                .Location = New Point(5 + licon.Width, 5 + licon.Height)
            End With

            ' The width follows lfecha's right edge plus 30 px.
            Me.Width = lfecha.Location.X + lfecha.Width + 30

            With linfo
                .Font = modToast.estilo.getFontNormal(p_con._fcl_Size_Font_small_)
                .Width = Me.Width - 20
                .Location = New Point(5, 5 + licon.Height + lpeso.Height)
                ' The height is multiplied by the number of line-feed-separated lines, so 3 lines
                ' triples it.
                Dim l() = .Text.Split(CChar(vbLf))
                .Height = .Height * l.Count
            End With

            ' Height is set only after linfo is sized, so it covers the info block plus 20 px.
            Me.Height = linfo.Location.Y + linfo.Height + 20
            With pgeneral
                .Width = Me.Width - 5
                .Height = Me.Height - 5
                .Location = New Point(2, 2)
                .Refresh()
            End With
        Catch ex As Exception

        End Try
    End Sub
End Class
