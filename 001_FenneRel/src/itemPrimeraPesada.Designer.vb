<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class itemPrimeraPesada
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
        Me.lfecha = New System.Windows.Forms.Label
        Me.lmatri = New System.Windows.Forms.Label
        Me.lpeso = New System.Windows.Forms.Label
        Me.licon = New System.Windows.Forms.Label
        Me.linfo = New System.Windows.Forms.Label
        Me.pgeneral = New FenneRel.garreniaPanel
        Me.pgeneral.SuspendLayout()
        Me.SuspendLayout()
        '
        'lfecha
        '
        Me.lfecha.AutoSize = True
        Me.lfecha.Location = New System.Drawing.Point(82, 73)
        Me.lfecha.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lfecha.Name = "lfecha"
        Me.lfecha.Size = New System.Drawing.Size(80, 16)
        Me.lfecha.TabIndex = 1
        Me.lfecha.Text = "14:23 06/01/2018"
        Me.lfecha.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lmatri
        '
        Me.lmatri.AutoSize = True
        Me.lmatri.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lmatri.Location = New System.Drawing.Point(80, 13)
        Me.lmatri.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lmatri.Name = "lmatri"
        Me.lmatri.Size = New System.Drawing.Size(155, 25)
        Me.lmatri.TabIndex = 2
        Me.lmatri.Text = "1234ABC-DERM"
        Me.lmatri.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lpeso
        '
        Me.lpeso.AutoSize = True
        Me.lpeso.Location = New System.Drawing.Point(23, 73)
        Me.lpeso.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lpeso.Name = "lpeso"
        Me.lpeso.Size = New System.Drawing.Size(43, 16)
        Me.lpeso.TabIndex = 3
        Me.lpeso.Text = "10.000"
        Me.lpeso.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'licon
        '
        Me.licon.Font = New System.Drawing.Font("Austral", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.licon.Location = New System.Drawing.Point(19, 13)
        Me.licon.Name = "licon"
        Me.licon.Size = New System.Drawing.Size(54, 60)
        Me.licon.TabIndex = 5
        Me.licon.Text = "l"
        Me.licon.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'linfo
        '
        Me.linfo.AutoSize = True
        Me.linfo.Location = New System.Drawing.Point(23, 110)
        Me.linfo.Name = "linfo"
        Me.linfo.Size = New System.Drawing.Size(206, 16)
        Me.linfo.TabIndex = 6
        Me.linfo.Text = "c/ Primera Pesada, Sin Mercancia"
        '
        'pgeneral
        '
        Me.pgeneral.Borde = 2
        Me.pgeneral.ColorBorde = System.Drawing.SystemColors.InactiveBorder
        Me.pgeneral.Controls.Add(Me.linfo)
        Me.pgeneral.Controls.Add(Me.lfecha)
        Me.pgeneral.Controls.Add(Me.licon)
        Me.pgeneral.Controls.Add(Me.lpeso)
        Me.pgeneral.Controls.Add(Me.lmatri)
        Me.pgeneral.Location = New System.Drawing.Point(3, 2)
        Me.pgeneral.Name = "pgeneral"
        Me.pgeneral.Size = New System.Drawing.Size(327, 196)
        Me.pgeneral.TabIndex = 5
        Me.pgeneral.Titulo = "Preparado LANZAR ORDEN | REITERAR"
        '
        'itemPrimeraPesada
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(340, 215)
        Me.Controls.Add(Me.pgeneral)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "itemPrimeraPesada"
        Me.Text = "itemPrimeraPesada"
        Me.pgeneral.ResumeLayout(False)
        Me.pgeneral.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lfecha As System.Windows.Forms.Label
    Friend WithEvents lmatri As System.Windows.Forms.Label
    Friend WithEvents lpeso As System.Windows.Forms.Label
    Friend WithEvents licon As System.Windows.Forms.Label
    Friend WithEvents linfo As System.Windows.Forms.Label
    Friend WithEvents pgeneral As FenneRel.garreniaPanel
End Class
