' Localizes the node editor form and fills its search and translation-file lists. The load routine
' loads translations for the current language, applies them to the form and to the console tab
' captions, and refills the board and search-type lists. It then reads the language list file line
' by line into two combo boxes kept in the same order: one holds each raw name, the other the same
' name prefixed with langTitleFile. GuardarArchivosTraduccionSearch writes the raw-name combo back
' to that file.
Imports FenneRel.nodeEnums
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports Newtonsoft.Json

Partial Public Class frmNodeEditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Control fields declared WithEvents so handlers can attach to them with Handles clauses.
    ''' </summary>
    Friend WithEvents Label41 As Label
    Friend WithEvents cbxSearchBoard As ComboBox
    Friend WithEvents IlerPanel5 As garreniaPanel
    Friend WithEvents Label42 As Label
    Friend WithEvents ComboBox3 As ComboBox
    Friend WithEvents cbxTranslationFile As ComboBox
    Friend WithEvents btnCreateTranslationFile As garreniaBoton
    Friend WithEvents Label43 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents IlerSwitch1 As garreniaSwitch
    Friend WithEvents IlerSwitch3 As garreniaSwitch
    Friend WithEvents IlerSwitch4 As garreniaSwitch
    Friend WithEvents Label45 As Label
    Friend WithEvents IlerSwitch5 As garreniaSwitch
    Friend WithEvents IlerSwitch6 As garreniaSwitch
    Friend WithEvents IlerSwitch7 As garreniaSwitch
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents tabEditor As TabPage
    Friend WithEvents TextBox10 As TextBox
    Friend WithEvents Label46 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents TextBox11 As TextBox
    Friend WithEvents Label48 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents TextBox12 As TextBox
    Friend WithEvents TextBox13 As TextBox
    Friend WithEvents Label50 As Label
    Friend WithEvents TextBox14 As TextBox
    Friend WithEvents Label51 As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents TextBox15 As TextBox
    Friend WithEvents TextBox16 As TextBox
    Friend WithEvents TextBox17 As TextBox
    Friend WithEvents Label53 As Label
    Friend WithEvents TextBox18 As TextBox
    Friend WithEvents Label54 As Label
    Friend WithEvents IlerSwitch8 As garreniaSwitch
    Friend WithEvents btnAdd As garreniaBoton
    Friend WithEvents TextBox19 As TextBox
    Friend WithEvents TextBox20 As TextBox
    Friend WithEvents btnAddLanguage As garreniaBoton
    Friend WithEvents txtBoxAddLanguage As TextBox
    Friend WithEvents Label55 As Label
    Friend WithEvents Label56 As Label
    Friend WithEvents ToolStripMenuItem16 As ToolStripMenuItem

    ''' <summary>
    ''' Translations are loaded before they are applied, and pintaYColorea runs after the lists are
    ''' filled; the search type list always ends up with exactly two entries, messages 715 and 716.
    ''' </summary>
    Private Sub frmNodeEditor_Load(sender As Object, e As EventArgs)

        ' Cargar traducciones
        modTranslations.CargarTraducciones(modTranslations.Language)
        modTranslations.AplicarTraducciones(Me)
        TraducirConsola()

        ' Clear all combo box and list boxes
        lstLastNodes.Items.Clear()
        cbxSearchBoard.Items.Clear()
        cbxSearchBoard.Items.AddRange(progInstance.getBoardsNameList())
        cbxSearchType.Items.Clear()
        cbxSearchType.Items.Add(modLanguage.getMsg(715))
        cbxSearchType.Items.Add(modLanguage.getMsg(716))

        modTranslations.pintaYColorea(Me)
        CargarArchivosTraduccionSearch()

    End Sub

    ''' <summary>
    ''' Runs after AplicarTraducciones, so these numbered captions are the last ones set on these
    ''' four controls.
    ''' </summary>
    Private Sub TraducirConsola()
        tabEditor.Text = modTranslations.ObtenerTraduccion(891)
        lblTranslationFile.Text = modTranslations.ObtenerTraduccion(892)
        lblAddLanguage.Text = modTranslations.ObtenerTraduccion(893)
        lblTranslationLanguage.Text = modTranslations.ObtenerTraduccion(343)
    End Sub


    ''' <summary>
    ''' Both combos are cleared first, so if the file is missing or unreadable the swallowed
    ''' exception leaves them empty.
    ''' </summary>
    Private Sub CargarArchivosTraduccionSearch()

        Dim fileLine As String

        Try
            cbxTranslationFileAddLanguage.Items.Clear()
            cbxTranslationFile.Items.Clear()

            ' The directory and langDataFile are joined by plain concatenation, so any path
            ' separator has to come from langDataFile itself.
            Dim objReader As New System.IO.StreamReader(My.Application.Info.DirectoryPath + langDataFile)
            Do While Not objReader.EndOfStream
                fileLine = objReader.ReadLine
                ' A blank line ends the read, so any names after it are never loaded.
                If String.IsNullOrEmpty(fileLine) Then
                    Exit Do
                End If
                cbxTranslationFileAddLanguage.Items.Add(fileLine)
                ' For a line "en", the first combo gets "en" and the second gets langTitleFile &
                ' "en" at the same index.
                cbxTranslationFile.Items.Add(langTitleFile & fileLine)
            Loop
            objReader.Close()

        Catch ex As Exception
        End Try

    End Sub

    Private Sub GuardarArchivosTraduccionSearch()

        Try
            ' The file is overwritten with one item per line, in combo order, so the next load
            ' reads back the same list.
            Dim objWriter As New System.IO.StreamWriter(My.Application.Info.DirectoryPath + langDataFile)
            For i = 0 To cbxTranslationFileAddLanguage.Items.Count - 1
                objWriter.WriteLine(cbxTranslationFileAddLanguage.Items.Item(i))
            Next
            objWriter.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Shows or hides the search, create and edit tabs together.
    ''' </summary>
    Private Sub nodeEnableDisable(isEnabled As Boolean)
        tabSearch.Visible = isEnabled
        tabCreate.Visible = isEnabled
        tabEdit.Visible = isEnabled

    End Sub

End Class
