<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmToast
  Inherits System.Windows.Forms.Form

  'Form reemplaza a Dispose para limpiar la lista de componentes.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    Try
      If disposing AndAlso components IsNot Nothing Then
        components.Dispose()
      End If
    Finally
      MyBase.Dispose(disposing)
    End Try
  End Sub

  'Requerido por el Diseñador de Windows Forms
  Private components As System.ComponentModel.IContainer

  'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
  'Se puede modificar usando el Diseñador de Windows Forms.  
  'No lo modifique con el editor de código.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
    Me.ltitulo = New System.Windows.Forms.Label()
    Me.lmensaje = New System.Windows.Forms.Label()
    Me.licon = New System.Windows.Forms.Label()
    Me.SuspendLayout()
    '
    'Timer1
    '
    Me.Timer1.Enabled = True
    Me.Timer1.Interval = 50
    '
    'ltitulo
    '
    Me.ltitulo.AutoSize = True
    Me.ltitulo.Location = New System.Drawing.Point(93, 2)
    Me.ltitulo.Name = a.ay.ecn()
    Me.ltitulo.Size = New System.Drawing.Size(50, 21)
    Me.ltitulo.TabIndex = 1
    Me.ltitulo.Text = a.ay.ecn()
    '
    'lmensaje
    '
    Me.lmensaje.AutoSize = True
    Me.lmensaje.Location = New System.Drawing.Point(93, 23)
    Me.lmensaje.Name = a.ay.gzr()
    Me.lmensaje.Size = New System.Drawing.Size(50, 21)
    Me.lmensaje.TabIndex = 2
    Me.lmensaje.Text = a.ay.ecn()
    '
    'licon
    '
    Me.licon.Font = New System.Drawing.Font(a.ay.emi(), 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.licon.Location = New System.Drawing.Point(0, 2)
    Me.licon.Name = a.ay.ecq()
    Me.licon.Size = New System.Drawing.Size(87, 65)
    Me.licon.TabIndex = 3
    '
    'frmToast
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 21.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.AutoSize = True
    Me.BackColor = System.Drawing.Color.SteelBlue
    Me.ClientSize = New System.Drawing.Size(292, 126)
    Me.Controls.Add(Me.licon)
    Me.Controls.Add(Me.lmensaje)
    Me.Controls.Add(Me.ltitulo)
    Me.Font = New System.Drawing.Font(a.ay.emi(), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ForeColor = System.Drawing.SystemColors.ActiveCaption
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
    Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    Me.Name = a.ay.gzs()
    Me.ShowIcon = False
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
    Me.Text = a.ay.gzs()
    Me.TopMost = True
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

  Friend WithEvents Timer1 As System.Windows.Forms.Timer
  Friend WithEvents ltitulo As System.Windows.Forms.Label
  Friend WithEvents lmensaje As System.Windows.Forms.Label
  Friend WithEvents licon As System.Windows.Forms.Label

End Class
