<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmChargement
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
        components = New ComponentModel.Container()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FrmChargement))
        PictureBox1 = New PictureBox()
        Label7 = New Label()
        Timer1 = New Timer(components)
        ProgressBar2 = New ProgressBar()
        ProgressBar1 = New ProgressBar()
        CheckBox1 = New CheckBox()
        BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Label1 = New Label()
        Label2 = New Label()
        CType(PictureBox1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' PictureBox1
        ' 
        PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), Image)
        PictureBox1.Location = New Point(74, 21)
        PictureBox1.Name = "PictureBox1"
        PictureBox1.Size = New Size(428, 277)
        PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBox1.TabIndex = 32
        PictureBox1.TabStop = False
        ' 
        ' Label7
        ' 
        Label7.AutoSize = True
        Label7.ForeColor = Color.White
        Label7.Location = New Point(9, 283)
        Label7.Name = "Label7"
        Label7.Size = New Size(148, 13)
        Label7.TabIndex = 33
        Label7.Text = "Initialisation des paramètres ..."
        ' 
        ' Timer1
        ' 
        ' 
        ' ProgressBar2
        ' 
        ProgressBar2.Location = New Point(557, 21)
        ProgressBar2.Name = "ProgressBar2"
        ProgressBar2.Size = New Size(10, 10)
        ProgressBar2.TabIndex = 35
        ProgressBar2.Visible = False
        ' 
        ' ProgressBar1
        ' 
        ProgressBar1.Location = New Point(12, 299)
        ProgressBar1.Name = "ProgressBar1"
        ProgressBar1.Size = New Size(555, 23)
        ProgressBar1.Style = ProgressBarStyle.Marquee
        ProgressBar1.TabIndex = 34
        ' 
        ' CheckBox1
        ' 
        CheckBox1.AutoSize = True
        CheckBox1.Checked = My.Settings.SHOWerror
        CheckBox1.DataBindings.Add(New Binding("Checked", My.Settings, "SHOWerror", True, DataSourceUpdateMode.OnPropertyChanged))
        CheckBox1.ForeColor = Color.White
        CheckBox1.Location = New Point(392, 328)
        CheckBox1.Name = "CheckBox1"
        CheckBox1.Size = New Size(181, 17)
        CheckBox1.TabIndex = 36
        CheckBox1.Text = "Afficher les erreurs de démarrage"
        CheckBox1.UseVisualStyleBackColor = True
        ' 
        ' BackgroundWorker1
        ' 
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.ForeColor = SystemColors.ButtonHighlight
        Label1.Location = New Point(12, 9)
        Label1.Name = "Label1"
        Label1.Size = New Size(211, 13)
        Label1.TabIndex = 37
        Label1.Text = "Développer par : Studio Exemple"
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.ForeColor = SystemColors.ButtonHighlight
        Label2.Location = New Point(405, 9)
        Label2.Name = "Label2"
        Label2.Size = New Size(162, 13)
        Label2.TabIndex = 38
        Label2.Text = "Tout droit réservé - © 2018-2019"
        ' 
        ' FrmChargement
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.FromArgb(CByte(0), CByte(112), CByte(192))
        ClientSize = New Size(579, 348)
        ControlBox = False
        Controls.Add(Label2)
        Controls.Add(Label1)
        Controls.Add(CheckBox1)
        Controls.Add(ProgressBar2)
        Controls.Add(ProgressBar1)
        Controls.Add(Label7)
        Controls.Add(PictureBox1)
        FormBorderStyle = FormBorderStyle.None
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        Name = "FrmChargement"
        ShowIcon = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterScreen
        Text = "FrmChargement"
        CType(PictureBox1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents ProgressBar2 As ProgressBar
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
End Class
