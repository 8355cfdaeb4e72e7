<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShowImage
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
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.linfo = New System.Windows.Forms.Label()
        Me.GarreniaPanel1 = New FenneRel.garreniaPanel()
        Me.ebphoto = New FenneRel.garreniaBoton()
        Me.ebsalir = New FenneRel.garreniaBoton()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GarreniaPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(17, 38)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(945, 740)
        Me.PictureBox1.TabIndex = 201
        Me.PictureBox1.TabStop = False
        '
        'linfo
        '
        Me.linfo.AutoSize = True
        Me.linfo.Location = New System.Drawing.Point(13, 4)
        Me.linfo.Name = "linfo"
        Me.linfo.Size = New System.Drawing.Size(56, 21)
        Me.linfo.TabIndex = 203
        Me.linfo.Text = "LABEL"
        '
        'GarreniaPanel1
        '
        Me.GarreniaPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GarreniaPanel1.Borde = 2
        Me.GarreniaPanel1.ColorBorde = System.Drawing.SystemColors.InactiveBorder
        Me.GarreniaPanel1.Controls.Add(Me.PictureBox1)
        Me.GarreniaPanel1.Controls.Add(Me.ebphoto)
        Me.GarreniaPanel1.Controls.Add(Me.ebsalir)
        Me.GarreniaPanel1.Controls.Add(Me.linfo)
        Me.GarreniaPanel1.Location = New System.Drawing.Point(8, 8)
        Me.GarreniaPanel1.Name = "GarreniaPanel1"
        Me.GarreniaPanel1.Size = New System.Drawing.Size(1051, 794)
        Me.GarreniaPanel1.TabIndex = 1
        Me.GarreniaPanel1.Titulo = "LABEL"
        '
        'ebphoto
        '
        Me.ebphoto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ebphoto.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.ebphoto.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.ebphoto.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.ebphoto.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.ebphoto.FlatAppearance.BorderSize = 0
        Me.ebphoto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ebphoto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ebphoto.IconFont = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ebphoto.IconForeFont = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ebphoto.IconForePosition = New System.Drawing.Point(0, 0)
        Me.ebphoto.IconForeText = "LABEL"
        Me.ebphoto.IconText = "LABEL"
        Me.ebphoto.Location = New System.Drawing.Point(968, 90)
        Me.ebphoto.Name = "ebphoto"
        Me.ebphoto.PositionOfShadowX = 2
        Me.ebphoto.PositionOfShadowY = 2
        Me.ebphoto.Size = New System.Drawing.Size(80, 80)
        Me.ebphoto.TabIndex = 205
        Me.ebphoto.Text = "LABEL"
        Me.ebphoto.UseVisualStyleBackColor = True
        '
        'ebsalir
        '
        Me.ebsalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ebsalir.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.ebsalir.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.ebsalir.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.ebsalir.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.ebsalir.FlatAppearance.BorderSize = 0
        Me.ebsalir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ebsalir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ebsalir.IconFont = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ebsalir.IconForeFont = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ebsalir.IconForePosition = New System.Drawing.Point(0, 0)
        Me.ebsalir.IconForeText = "LABEL"
        Me.ebsalir.IconText = "LABEL"
        Me.ebsalir.Location = New System.Drawing.Point(968, 4)
        Me.ebsalir.Name = "ebsalir"
        Me.ebsalir.PositionOfShadowX = 2
        Me.ebsalir.PositionOfShadowY = 2
        Me.ebsalir.Size = New System.Drawing.Size(80, 80)
        Me.ebsalir.TabIndex = 204
        Me.ebsalir.Text = "LABEL"
        Me.ebsalir.UseVisualStyleBackColor = True
        '
        'frmShowImage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 21.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1071, 814)
        Me.Controls.Add(Me.GarreniaPanel1)
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmShowImage"
        Me.Text = "Ventana de Previsualización"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GarreniaPanel1.ResumeLayout(False)
        Me.GarreniaPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents linfo As Label
    Friend WithEvents GarreniaPanel1 As garreniaPanel
    Friend WithEvents ebphoto As garreniaBoton
    Friend WithEvents ebsalir As garreniaBoton
End Class
