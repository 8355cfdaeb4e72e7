' Declares, as one part of the partial frmNodeEditor form, the controls that its other parts reach
' by field: text boxes, labels, combo boxes, a tab page, a context menu with menu items, and
' garreniaPanel and garreniaBoton instances. Each field is Friend WithEvents, so code in the same
' assembly can read it, and methods with Handles clauses on it get its events once an instance is
' assigned.
Imports Newtonsoft.Json
Imports System.Net.Http
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Partial Public Class frmNodeEditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Assigning another control to a WithEvents field moves the Handles-clause subscriptions to
    ''' the new instance, and assigning Nothing drops them; until a field is set, its handlers
    ''' receive nothing.
    ''' </summary>
    Friend WithEvents cek As TextBox
    Friend WithEvents cel As Label
    Friend WithEvents cem As TextBox
    Friend WithEvents cen As Label
    Friend WithEvents ceo As TextBox
    Friend WithEvents cep As Label
    Friend WithEvents ceq As TextBox
    Friend WithEvents cer As Label
    Friend WithEvents ces As Label
    Friend WithEvents cet As Label
    Friend WithEvents ceu As TabPage
    Friend WithEvents cev As Label
    Friend WithEvents cew As ComboBox
    Friend WithEvents cex As ContextMenuStrip
    Friend WithEvents cey As ToolStripMenuItem
    Friend WithEvents cez As ToolStripMenuItem
    Friend WithEvents cfa As ToolStripMenuItem
    Friend WithEvents cfb As Label
    Friend WithEvents cfc As Label
    Friend WithEvents cfd As TextBox
    Friend WithEvents cfe As TextBox
    Friend WithEvents cff As Label
    Friend WithEvents cfg As TextBox
    Friend WithEvents cfh As Label
    Friend WithEvents cfi As TextBox
    Friend WithEvents cfj As Label
    Friend WithEvents cfk As TextBox
    Friend WithEvents cfl As Label
    ''' <summary>
    ''' These fields are typed as garreniaPanel and garreniaBoton, so any Handles clause on them can
    ''' name only events those types expose.
    ''' </summary>
    Friend WithEvents cfm As garreniaPanel
    Friend WithEvents cfn As garreniaBoton
    Friend WithEvents cfo As garreniaBoton
    Friend WithEvents cfp As garreniaBoton
    Friend WithEvents cfq As garreniaPanel
    Friend WithEvents cfr As garreniaPanel
    Friend WithEvents cfs As garreniaPanel
    Friend WithEvents cft As garreniaBoton
    Friend WithEvents cfu As garreniaBoton
    Friend WithEvents cfv As garreniaBoton
    Friend WithEvents cfw As garreniaBoton
    Friend WithEvents cfx As garreniaBoton
    Friend WithEvents cfy As garreniaBoton
    Friend WithEvents cfz As garreniaBoton
    Friend WithEvents cga As garreniaBoton
    Friend WithEvents cgb As garreniaBoton
    Friend WithEvents cgc As garreniaBoton
    Friend WithEvents cgd As Label
    Friend WithEvents cge As ComboBox
    Friend WithEvents cgf As ComboBox
    Friend WithEvents cgg As garreniaBoton
End Class
