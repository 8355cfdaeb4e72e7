<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAcercaDe
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GarreniaPanel1 = New FenneRel.garreniaPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ebSalir = New FenneRel.garreniaBoton()
        Me.pbSeek = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.etiVersion = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GarreniaPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.pbSeek, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GarreniaPanel1
        '
        Me.GarreniaPanel1.Borde = 2
        Me.GarreniaPanel1.ColorBorde = System.Drawing.SystemColors.InactiveBorder
        Me.GarreniaPanel1.Controls.Add(Me.Panel2)
        Me.GarreniaPanel1.Controls.Add(Me.ebSalir)
        Me.GarreniaPanel1.Controls.Add(Me.pbSeek)
        Me.GarreniaPanel1.Controls.Add(Me.Label3)
        Me.GarreniaPanel1.Controls.Add(Me.etiVersion)
        Me.GarreniaPanel1.Controls.Add(Me.Label4)
        Me.GarreniaPanel1.Location = New System.Drawing.Point(12, 12)
        Me.GarreniaPanel1.Name = "GarreniaPanel1"
        Me.GarreniaPanel1.Size = New System.Drawing.Size(994, 738)
        Me.GarreniaPanel1.TabIndex = 202
        Me.GarreniaPanel1.Titulo = ""
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Location = New System.Drawing.Point(336, 507)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(326, 166)
        Me.Panel2.TabIndex = 202
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(45, 125)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(227, 16)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "soporte@soporte.example"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(102, 103)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(94, 16)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Telefono email"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(45, 78)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(251, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "telefono_de_soporte@Correo_de_soporte"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(114, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 16)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Telefonos"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(68, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(173, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "00- Ciudad Ejemplo. 555-0100"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(88, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(134, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Telefonos y direcciones"
        '
        'ebSalir
        '
        Me.ebSalir.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ebSalir.ColorForeIcon = System.Drawing.SystemColors.ControlDark
        Me.ebSalir.ColorGeneral = System.Drawing.SystemColors.ControlText
        Me.ebSalir.ColorResalte = System.Drawing.SystemColors.ActiveBorder
        Me.ebSalir.ColorShadow = System.Drawing.SystemColors.ButtonShadow
        Me.ebSalir.FlatAppearance.BorderSize = 0
        Me.ebSalir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ebSalir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ebSalir.IconFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ebSalir.IconForeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ebSalir.IconForePosition = New System.Drawing.Point(0, 0)
        Me.ebSalir.IconForeText = ""
        Me.ebSalir.IconText = ""
        Me.ebSalir.Location = New System.Drawing.Point(884, 634)
        Me.ebSalir.Name = "ebSalir"
        Me.ebSalir.PositionOfShadowX = 2
        Me.ebSalir.PositionOfShadowY = 2
        Me.ebSalir.Size = New System.Drawing.Size(80, 80)
        Me.ebSalir.TabIndex = 201
        Me.ebSalir.Text = "&Salir"
        Me.ebSalir.UseVisualStyleBackColor = False
        '
        'pbSeek
        '
        Me.pbSeek.BackgroundImage = Global.FenneRel.My.Resources.Resources.sharpCVRed
        Me.pbSeek.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbSeek.Location = New System.Drawing.Point(387, 36)
        Me.pbSeek.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pbSeek.Name = "pbSeek"
        Me.pbSeek.Size = New System.Drawing.Size(216, 205)
        Me.pbSeek.TabIndex = 12
        Me.pbSeek.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(376, 270)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(257, 42)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "BP Win Plus"
        '
        'etiVersion
        '
        Me.etiVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.etiVersion.ForeColor = System.Drawing.Color.White
        Me.etiVersion.Location = New System.Drawing.Point(121, 461)
        Me.etiVersion.Name = "etiVersion"
        Me.etiVersion.Size = New System.Drawing.Size(758, 23)
        Me.etiVersion.TabIndex = 15
        Me.etiVersion.Text = "Label5"
        Me.etiVersion.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(22, 340)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(942, 100)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Versión 1.0"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmAcercaDe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1018, 762)
        Me.ControlBox = False
        Me.Controls.Add(Me.GarreniaPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmAcercaDe"
        Me.Opacity = 0.95R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GarreniaPanel1.ResumeLayout(False)
        Me.GarreniaPanel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.pbSeek, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents pbSeek As PictureBox
    Friend WithEvents etiVersion As Label
    Friend WithEvents GarreniaPanel1 As garreniaPanel
    Friend WithEvents ebSalir As garreniaBoton
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label6 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label7 As Label
End Class
