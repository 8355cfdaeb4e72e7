' Holds lists of garreniaSwitch and garreniaTextBox controls, builds the designer layout when
' constructed, and on explicit disposal releases designer components before the base form.
Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private layoutStyle As New Style
    Private headerSwitches As New List(Of garreniaSwitch)
    Private detailHeaderSwitches As New List(Of garreniaSwitch)
    Private titleTextBoxes As New List(Of garreniaTextBox)
    Private paperSizeTextBoxes As New List(Of garreniaTextBox)
    Private textStyleTextBoxes As New List(Of garreniaTextBox)

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on explicit disposal, not from a finalizer.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form is disposed even if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
