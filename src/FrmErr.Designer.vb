<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmErr
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmErr))
        Me.labelS = New System.Windows.Forms.Label()
        Me.labelCE = New System.Windows.Forms.Label()
        Me.label5 = New System.Windows.Forms.Label()
        Me.label4 = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.textBoxDe = New System.Windows.Forms.TextBox()
        Me.labelMESSAGE = New System.Windows.Forms.Label()
        Me.labelTITRE = New System.Windows.Forms.Label()
        Me.pictureBox1 = New System.Windows.Forms.PictureBox()
        Me.button2 = New System.Windows.Forms.Button()
        Me.button1 = New System.Windows.Forms.Button()
        Me.panel1 = New System.Windows.Forms.Panel()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'labelS
        '
        Me.labelS.AutoSize = True
        Me.labelS.Location = New System.Drawing.Point(166, 113)
        Me.labelS.Name = "labelS"
        Me.labelS.Size = New System.Drawing.Size(35, 13)
        Me.labelS.TabIndex = 16
        Me.labelS.Text = "Erreur"
        '
        'labelCE
        '
        Me.labelCE.AutoSize = True
        Me.labelCE.Location = New System.Drawing.Point(166, 126)
        Me.labelCE.Name = "labelCE"
        Me.labelCE.Size = New System.Drawing.Size(13, 13)
        Me.labelCE.TabIndex = 17
        Me.labelCE.Text = "0"
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Location = New System.Drawing.Point(54, 139)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(89, 13)
        Me.label5.TabIndex = 13
        Me.label5.Text = "Détail de l'erreur :"
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Location = New System.Drawing.Point(54, 126)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(76, 13)
        Me.label4.TabIndex = 14
        Me.label4.Text = "Code d'erreur :"
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Location = New System.Drawing.Point(54, 113)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(115, 13)
        Me.label3.TabIndex = 15
        Me.label3.Text = "Description de l'erreur :"
        '
        'textBoxDe
        '
        Me.textBoxDe.Cursor = System.Windows.Forms.Cursors.Default
        Me.textBoxDe.Location = New System.Drawing.Point(57, 155)
        Me.textBoxDe.Multiline = True
        Me.textBoxDe.Name = "textBoxDe"
        Me.textBoxDe.ReadOnly = True
        Me.textBoxDe.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.textBoxDe.Size = New System.Drawing.Size(587, 104)
        Me.textBoxDe.TabIndex = 12
        Me.textBoxDe.Text = "-"
        '
        'labelMESSAGE
        '
        Me.labelMESSAGE.AutoSize = True
        Me.labelMESSAGE.Location = New System.Drawing.Point(54, 66)
        Me.labelMESSAGE.Name = "labelMESSAGE"
        Me.labelMESSAGE.Size = New System.Drawing.Size(509, 39)
        Me.labelMESSAGE.TabIndex = 18
        Me.labelMESSAGE.Text = resources.GetString("labelMESSAGE.Text")
        '
        'labelTITRE
        '
        Me.labelTITRE.AutoSize = True
        Me.labelTITRE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelTITRE.Location = New System.Drawing.Point(54, 24)
        Me.labelTITRE.Name = "labelTITRE"
        Me.labelTITRE.Size = New System.Drawing.Size(383, 16)
        Me.labelTITRE.TabIndex = 9
        Me.labelTITRE.Text = "Une erreur s'est produite lors de l'ouverture du fichier !"
        '
        'pictureBox1
        '
        Me.pictureBox1.Image = CType(resources.GetObject("pictureBox1.Image"), System.Drawing.Image)
        Me.pictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.pictureBox1.Name = "pictureBox1"
        Me.pictureBox1.Size = New System.Drawing.Size(40, 40)
        Me.pictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictureBox1.TabIndex = 10
        Me.pictureBox1.TabStop = False
        '
        'button2
        '
        Me.button2.DialogResult = System.Windows.Forms.DialogResult.Abort
        Me.button2.Location = New System.Drawing.Point(15, 14)
        Me.button2.Name = "button2"
        Me.button2.Size = New System.Drawing.Size(176, 23)
        Me.button2.TabIndex = 1
        Me.button2.Text = "Enregistrer le rapport d'erreur"
        Me.button2.UseVisualStyleBackColor = True
        '
        'button1
        '
        Me.button1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.button1.Location = New System.Drawing.Point(572, 14)
        Me.button1.Name = "button1"
        Me.button1.Size = New System.Drawing.Size(75, 23)
        Me.button1.TabIndex = 0
        Me.button1.Text = "OK"
        Me.button1.UseVisualStyleBackColor = True
        '
        'panel1
        '
        Me.panel1.BackColor = System.Drawing.SystemColors.Control
        Me.panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panel1.Controls.Add(Me.button2)
        Me.panel1.Controls.Add(Me.button1)
        Me.panel1.Location = New System.Drawing.Point(-5, 281)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(664, 53)
        Me.panel1.TabIndex = 11
        '
        'FrmErr
        '
        Me.AcceptButton = Me.button1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(656, 332)
        Me.Controls.Add(Me.labelS)
        Me.Controls.Add(Me.labelCE)
        Me.Controls.Add(Me.label5)
        Me.Controls.Add(Me.label4)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.textBoxDe)
        Me.Controls.Add(Me.labelMESSAGE)
        Me.Controls.Add(Me.labelTITRE)
        Me.Controls.Add(Me.pictureBox1)
        Me.Controls.Add(Me.panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmErr"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Erreur"
        Me.TopMost = True
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private WithEvents labelS As Label
    Private WithEvents labelCE As Label
    Private WithEvents label5 As Label
    Private WithEvents label4 As Label
    Private WithEvents label3 As Label
    Private WithEvents textBoxDe As TextBox
    Private WithEvents labelMESSAGE As Label
    Private WithEvents labelTITRE As Label
    Private WithEvents pictureBox1 As PictureBox
    Private WithEvents button2 As Button
    Private WithEvents button1 As Button
    Private WithEvents panel1 As Panel
End Class
