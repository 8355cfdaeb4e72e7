<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEdicionTarjetero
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
        Me.CybeRix1 = New garreniaPanel()
        Me.pgplaca = New System.Windows.Forms.PropertyGrid()
        Me.bdel = New garreniaBoton()
        Me.bsave = New garreniaBoton()
        Me.bnew = New garreniaBoton()
        Me.bCancel = New garreniaBoton()
        Me.cbplacas = New System.Windows.Forms.ComboBox()
        Me.CybeRix1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CybeRix1
        '
        Me.CybeRix1.Borde = 2
        Me.CybeRix1.Controls.Add(Me.pgplaca)
        Me.CybeRix1.Controls.Add(Me.bdel)
        Me.CybeRix1.Controls.Add(Me.bsave)
        Me.CybeRix1.Controls.Add(Me.bnew)
        Me.CybeRix1.Controls.Add(Me.bCancel)
        Me.CybeRix1.Controls.Add(Me.cbplacas)
        Me.CybeRix1.Font = New System.Drawing.Font(Global.FenneRel.My.Resources.Resources.mnu_font_name, 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CybeRix1.Location = New System.Drawing.Point(12, 12)
        Me.CybeRix1.Name = Global.FenneRel.My.Resources.Resources.M
        Me.CybeRix1.Size = New System.Drawing.Size(558, 640)
        Me.CybeRix1.TabIndex = 1
        Me.CybeRix1.Titulo = Global.FenneRel.My.Resources.Resources.W
        '
        'pgplaca
        '
        Me.pgplaca.Font = New System.Drawing.Font(Global.FenneRel.My.Resources.Resources.mnu_font_name, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pgplaca.Location = New System.Drawing.Point(17, 71)
        Me.pgplaca.Name = Global.FenneRel.My.Resources.Resources.au
        Me.pgplaca.Size = New System.Drawing.Size(446, 550)
        Me.pgplaca.TabIndex = 195
        '
        'bdel
        '
        Me.bdel.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.bdel.BorderRadius = 1
        Me.bdel.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.bdel.ColorGeneral = System.Drawing.Color.Red
        Me.bdel.FlatAppearance.BorderSize = 0
        Me.bdel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bdel.Font = New System.Drawing.Font(Global.FenneRel.My.Resources.Resources.font_name_ilerico, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bdel.ForeColor = System.Drawing.Color.Red
        Me.bdel.IconFont = New System.Drawing.Font(Global.FenneRel.My.Resources.Resources.font_name_evrinix, 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bdel.IconForeFont = New System.Drawing.Font(Global.FenneRel.My.Resources.Resources.font_name_ilerico, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bdel.IconForePosition = New System.Drawing.Point(0, 0)
        Me.bdel.IconForeText = Global.FenneRel.My.Resources.Resources.X
        Me.bdel.IconText = Global.FenneRel.My.Resources.Resources.y
        Me.bdel.Location = New System.Drawing.Point(244, 34)
        Me.bdel.Name = Global.FenneRel.My.Resources.Resources.cd
        Me.bdel.Size = New System.Drawing.Size(29, 31)
        Me.bdel.TabIndex = 194
        Me.bdel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bdel.UseVisualStyleBackColor = False
        '
        'bsave
        '
        Me.bsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.bsave.BorderRadius = 1
        Me.bsave.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.bsave.ColorGeneral = System.Drawing.Color.YellowGreen
        Me.bsave.FlatAppearance.BorderSize = 0
        Me.bsave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bsave.Font = New System.Drawing.Font(Global.FenneRel.My.Resources.Resources.font_name_ilerico, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bsave.ForeColor = System.Drawing.Color.YellowGreen
        Me.bsave.IconFont = New System.Drawing.Font(Global.FenneRel.My.Resources.Resources.font_name_evrinix, 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bsave.IconForeFont = New System.Drawing.Font(Global.FenneRel.My.Resources.Resources.font_name_ilerico, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bsave.IconForePosition = New System.Drawing.Point(0, 0)
        Me.bsave.IconForeText = Global.FenneRel.My.Resources.Resources.X
        Me.bsave.IconText = Global.FenneRel.My.Resources.Resources.bb
        Me.bsave.Location = New System.Drawing.Point(469, 553)
        Me.bsave.Name = Global.FenneRel.My.Resources.Resources.bv
        Me.bsave.Size = New System.Drawing.Size(76, 68)
        Me.bsave.TabIndex = 192
        Me.bsave.Text = Global.FenneRel.My.Resources.Resources.bw
        Me.bsave.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bsave.UseVisualStyleBackColor = False
        '
        'bnew
        '
        Me.bnew.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.bnew.BorderRadius = 1
        Me.bnew.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.bnew.ColorGeneral = System.Drawing.Color.YellowGreen
        Me.bnew.FlatAppearance.BorderSize = 0
        Me.bnew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bnew.Font = New System.Drawing.Font(Global.FenneRel.My.Resources.Resources.font_name_ilerico, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnew.ForeColor = System.Drawing.Color.YellowGreen
        Me.bnew.IconFont = New System.Drawing.Font(Global.FenneRel.My.Resources.Resources.font_name_evrinix, 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnew.IconForeFont = New System.Drawing.Font(Global.FenneRel.My.Resources.Resources.font_name_ilerico, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnew.IconForePosition = New System.Drawing.Point(0, 0)
        Me.bnew.IconForeText = Global.FenneRel.My.Resources.Resources.X
        Me.bnew.IconText = Global.FenneRel.My.Resources.Resources.cc
        Me.bnew.Location = New System.Drawing.Point(209, 34)
        Me.bnew.Name = Global.FenneRel.My.Resources.Resources.ch
        Me.bnew.Size = New System.Drawing.Size(29, 31)
        Me.bnew.TabIndex = 193
        Me.bnew.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bnew.UseVisualStyleBackColor = False
        '
        'bCancel
        '
        Me.bCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.bCancel.BorderRadius = 1
        Me.bCancel.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.bCancel.ColorGeneral = System.Drawing.Color.Red
        Me.bCancel.FlatAppearance.BorderSize = 0
        Me.bCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bCancel.Font = New System.Drawing.Font(Global.FenneRel.My.Resources.Resources.font_name_ilerico, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bCancel.ForeColor = System.Drawing.Color.Red
        Me.bCancel.IconFont = New System.Drawing.Font(Global.FenneRel.My.Resources.Resources.font_name_evrinix, 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bCancel.IconForeFont = New System.Drawing.Font(Global.FenneRel.My.Resources.Resources.font_name_ilerico, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bCancel.IconForePosition = New System.Drawing.Point(0, 0)
        Me.bCancel.IconForeText = Global.FenneRel.My.Resources.Resources.X
        Me.bCancel.IconText = Global.FenneRel.My.Resources.Resources.bk
        Me.bCancel.Location = New System.Drawing.Point(469, 13)
        Me.bCancel.Name = Global.FenneRel.My.Resources.Resources.bl
        Me.bCancel.Size = New System.Drawing.Size(76, 68)
        Me.bCancel.TabIndex = 191
        Me.bCancel.Text = Global.FenneRel.My.Resources.Resources.bm
        Me.bCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bCancel.UseVisualStyleBackColor = False
        '
        'cbplacas
        '
        Me.cbplacas.FormattingEnabled = True
        Me.cbplacas.Location = New System.Drawing.Point(17, 34)
        Me.cbplacas.Name = Global.FenneRel.My.Resources.Resources.N
        Me.cbplacas.Size = New System.Drawing.Size(186, 33)
        Me.cbplacas.TabIndex = 0
        '
        'frmEdicionTarjetero
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(580, 658)
        Me.Controls.Add(Me.CybeRix1)
        Me.Font = New System.Drawing.Font(Global.FenneRel.My.Resources.Resources.mnu_font_name, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = Global.FenneRel.My.Resources.Resources.cz
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = Global.FenneRel.My.Resources.Resources.cz
        Me.CybeRix1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CybeRix1 As garreniaPanel
    Friend WithEvents pgplaca As PropertyGrid
    Friend WithEvents bdel As garreniaBoton
    Friend WithEvents bsave As garreniaBoton
    Friend WithEvents bnew As garreniaBoton
    Friend WithEvents bCancel As garreniaBoton
    Friend WithEvents cbplacas As ComboBox
End Class
