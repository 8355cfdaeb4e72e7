<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditRelations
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbtablas = New System.Windows.Forms.ComboBox()
        Me.cbtipo = New System.Windows.Forms.ComboBox()
        Me.cbcol = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbvalues = New System.Windows.Forms.ComboBox()
        Me.badd = New System.Windows.Forms.PictureBox()
        Me.bdel = New System.Windows.Forms.PictureBox()
        Me.lrelaciones = New System.Windows.Forms.ListBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ltitulo = New System.Windows.Forms.Label()
        Me.pbOk = New System.Windows.Forms.PictureBox()
        Me.pbExit = New System.Windows.Forms.PictureBox()
        CType(Me.badd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bdel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbExit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 143)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "[--]"
        '
        'cbtablas
        '
        Me.cbtablas.FormattingEnabled = True
        Me.cbtablas.Location = New System.Drawing.Point(52, 140)
        Me.cbtablas.Name = "cbtablas"
        Me.cbtablas.Size = New System.Drawing.Size(238, 28)
        Me.cbtablas.TabIndex = 1
        '
        'cbtipo
        '
        Me.cbtipo.FormattingEnabled = True
        Me.cbtipo.Items.AddRange(New Object() {"Movement", "Filter"})
        Me.cbtipo.Location = New System.Drawing.Point(296, 140)
        Me.cbtipo.Name = "cbtipo"
        Me.cbtipo.Size = New System.Drawing.Size(133, 28)
        Me.cbtipo.TabIndex = 2
        '
        'cbcol
        '
        Me.cbcol.FormattingEnabled = True
        Me.cbcol.Location = New System.Drawing.Point(435, 140)
        Me.cbcol.Name = "cbcol"
        Me.cbcol.Size = New System.Drawing.Size(238, 28)
        Me.cbcol.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 177)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(155, 20)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Relation with values:"
        '
        'cbvalues
        '
        Me.cbvalues.FormattingEnabled = True
        Me.cbvalues.Location = New System.Drawing.Point(191, 174)
        Me.cbvalues.Name = "cbvalues"
        Me.cbvalues.Size = New System.Drawing.Size(482, 28)
        Me.cbvalues.TabIndex = 5
        '
        'badd
        '
        Me.badd.BackgroundImage = Global.FenneRel.My.Resources.Resources.suma
        Me.badd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.badd.Location = New System.Drawing.Point(609, 210)
        Me.badd.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.badd.Name = "badd"
        Me.badd.Size = New System.Drawing.Size(64, 64)
        Me.badd.TabIndex = 26
        Me.badd.TabStop = False
        '
        'bdel
        '
        Me.bdel.BackgroundImage = Global.FenneRel.My.Resources.Resources.Uncheck
        Me.bdel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bdel.Location = New System.Drawing.Point(609, 284)
        Me.bdel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.bdel.Name = "bdel"
        Me.bdel.Size = New System.Drawing.Size(64, 64)
        Me.bdel.TabIndex = 25
        Me.bdel.TabStop = False
        '
        'lrelaciones
        '
        Me.lrelaciones.FormattingEnabled = True
        Me.lrelaciones.ItemHeight = 20
        Me.lrelaciones.Location = New System.Drawing.Point(21, 210)
        Me.lrelaciones.Name = "lrelaciones"
        Me.lrelaciones.Size = New System.Drawing.Size(581, 144)
        Me.lrelaciones.TabIndex = 24
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(17, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 20)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "[Type]:"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(143, 75)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(147, 26)
        Me.TextBox1.TabIndex = 28
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(143, 107)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(530, 26)
        Me.TextBox2.TabIndex = 30
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 20)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "Description:"
        '
        'ltitulo
        '
        Me.ltitulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.ltitulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ltitulo.Font = New System.Drawing.Font("Segoe UI Light", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ltitulo.ForeColor = System.Drawing.Color.White
        Me.ltitulo.Location = New System.Drawing.Point(15, 12)
        Me.ltitulo.Margin = New System.Windows.Forms.Padding(22, 23, 22, 23)
        Me.ltitulo.Name = "ltitulo"
        Me.ltitulo.Size = New System.Drawing.Size(774, 54)
        Me.ltitulo.TabIndex = 31
        Me.ltitulo.Text = "Edit relations"
        Me.ltitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbOk
        '
        Me.pbOk.BackgroundImage = Global.FenneRel.My.Resources.Resources.cloud
        Me.pbOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbOk.Location = New System.Drawing.Point(698, 258)
        Me.pbOk.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pbOk.Name = "pbOk"
        Me.pbOk.Size = New System.Drawing.Size(90, 90)
        Me.pbOk.TabIndex = 33
        Me.pbOk.TabStop = False
        '
        'pbExit
        '
        Me.pbExit.BackgroundImage = Global.FenneRel.My.Resources.Resources.Icono_Cancel
        Me.pbExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbExit.Location = New System.Drawing.Point(699, 158)
        Me.pbExit.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pbExit.Name = "pbExit"
        Me.pbExit.Size = New System.Drawing.Size(90, 90)
        Me.pbExit.TabIndex = 32
        Me.pbExit.TabStop = False
        '
        'frmEditRelations
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(801, 364)
        Me.Controls.Add(Me.ltitulo)
        Me.Controls.Add(Me.pbOk)
        Me.Controls.Add(Me.pbExit)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.badd)
        Me.Controls.Add(Me.bdel)
        Me.Controls.Add(Me.lrelaciones)
        Me.Controls.Add(Me.cbvalues)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cbcol)
        Me.Controls.Add(Me.cbtipo)
        Me.Controls.Add(Me.cbtablas)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmEditRelations"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmEditRelations"
        CType(Me.badd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bdel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbExit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents cbtablas As ComboBox
    Friend WithEvents cbtipo As ComboBox
    Friend WithEvents cbcol As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents cbvalues As ComboBox
    Friend WithEvents badd As PictureBox
    Friend WithEvents bdel As PictureBox
    Friend WithEvents lrelaciones As ListBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents ltitulo As Label
    Friend WithEvents pbOk As PictureBox
    Friend WithEvents pbExit As PictureBox
End Class
