<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSettings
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
        panel1 = New Panel()
        Label1 = New Label()
        TextBox1 = New TextBox()
        Button1 = New Button()
        panel2 = New Panel()
        Label2 = New Label()
        TextBox2 = New TextBox()
        Button2 = New Button()
        panel3 = New Panel()
        Label3 = New Label()
        TextBox3 = New TextBox()
        Button3 = New Button()
        panel4 = New Panel()
        Label4 = New Label()
        TextBox4 = New TextBox()
        Button4 = New Button()
        Panel5 = New Panel()
        CheckBox1 = New CheckBox()
        CheckBox6 = New CheckBox()
        Label16 = New Label()
        Button5 = New Button()
        Button6 = New Button()
        OpenFileDialog1 = New OpenFileDialog()
        panel1.SuspendLayout()
        panel2.SuspendLayout()
        panel3.SuspendLayout()
        panel4.SuspendLayout()
        Panel5.SuspendLayout()
        SuspendLayout()
        ' 
        ' panel1
        ' 
        panel1.Controls.Add(Label1)
        panel1.Controls.Add(TextBox1)
        panel1.Controls.Add(Button1)
        panel1.Location = New Point(12, 12)
        panel1.Name = "panel1"
        panel1.Size = New Size(460, 52)
        panel1.TabIndex = 0
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Location = New Point(3, 4)
        Label1.Name = "Label1"
        Label1.Text = "Fichier de débits/crédits ouvert par défaut :"
        ' 
        ' TextBox1
        ' 
        TextBox1.Text = My.Settings.cheminDR
        TextBox1.DataBindings.Add(New Binding("Text", My.Settings, "cheminDR", True, DataSourceUpdateMode.OnPropertyChanged))
        TextBox1.Location = New Point(6, 22)
        TextBox1.Name = "TextBox1"
        TextBox1.Size = New Size(360, 20)
        TextBox1.TabIndex = 0
        ' 
        ' Button1
        ' 
        Button1.Location = New Point(372, 20)
        Button1.Name = "Button1"
        Button1.Size = New Size(80, 23)
        Button1.TabIndex = 1
        Button1.Text = "Parcourir ..."
        ' 
        ' panel2
        ' 
        panel2.Controls.Add(Label2)
        panel2.Controls.Add(TextBox2)
        panel2.Controls.Add(Button2)
        panel2.Location = New Point(12, 70)
        panel2.Name = "panel2"
        panel2.Size = New Size(460, 52)
        panel2.TabIndex = 1
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.Location = New Point(3, 4)
        Label2.Name = "Label2"
        Label2.Text = "Fichier des fournisseurs :"
        ' 
        ' TextBox2
        ' 
        TextBox2.Text = My.Settings.cheminP
        TextBox2.DataBindings.Add(New Binding("Text", My.Settings, "cheminP", True, DataSourceUpdateMode.OnPropertyChanged))
        TextBox2.Location = New Point(6, 22)
        TextBox2.Name = "TextBox2"
        TextBox2.Size = New Size(360, 20)
        TextBox2.TabIndex = 0
        ' 
        ' Button2
        ' 
        Button2.Location = New Point(372, 20)
        Button2.Name = "Button2"
        Button2.Size = New Size(80, 23)
        Button2.TabIndex = 1
        Button2.Text = "Parcourir ..."
        ' 
        ' panel3
        ' 
        panel3.Controls.Add(Label3)
        panel3.Controls.Add(TextBox3)
        panel3.Controls.Add(Button3)
        panel3.Location = New Point(12, 128)
        panel3.Name = "panel3"
        panel3.Size = New Size(460, 52)
        panel3.TabIndex = 2
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.Location = New Point(3, 4)
        Label3.Name = "Label3"
        Label3.Text = "Tableau des débits :"
        ' 
        ' TextBox3
        ' 
        TextBox3.Text = My.Settings.chemTD
        TextBox3.DataBindings.Add(New Binding("Text", My.Settings, "chemTD", True, DataSourceUpdateMode.OnPropertyChanged))
        TextBox3.Location = New Point(6, 22)
        TextBox3.Name = "TextBox3"
        TextBox3.Size = New Size(360, 20)
        TextBox3.TabIndex = 0
        ' 
        ' Button3
        ' 
        Button3.Location = New Point(372, 20)
        Button3.Name = "Button3"
        Button3.Size = New Size(80, 23)
        Button3.TabIndex = 1
        Button3.Text = "Parcourir ..."
        ' 
        ' panel4
        ' 
        panel4.Controls.Add(Label4)
        panel4.Controls.Add(TextBox4)
        panel4.Controls.Add(Button4)
        panel4.Location = New Point(12, 186)
        panel4.Name = "panel4"
        panel4.Size = New Size(460, 52)
        panel4.TabIndex = 3
        ' 
        ' Label4
        ' 
        Label4.AutoSize = True
        Label4.Location = New Point(3, 4)
        Label4.Name = "Label4"
        Label4.Text = "Tableau des crédits :"
        ' 
        ' TextBox4
        ' 
        TextBox4.Text = My.Settings.ChemTC
        TextBox4.DataBindings.Add(New Binding("Text", My.Settings, "ChemTC", True, DataSourceUpdateMode.OnPropertyChanged))
        TextBox4.Location = New Point(6, 22)
        TextBox4.Name = "TextBox4"
        TextBox4.Size = New Size(360, 20)
        TextBox4.TabIndex = 0
        ' 
        ' Button4
        ' 
        Button4.Location = New Point(372, 20)
        Button4.Name = "Button4"
        Button4.Size = New Size(80, 23)
        Button4.TabIndex = 1
        Button4.Text = "Parcourir ..."
        ' 
        ' Panel5
        ' 
        Panel5.Controls.Add(CheckBox1)
        Panel5.Controls.Add(CheckBox6)
        Panel5.Controls.Add(Label16)
        Panel5.Location = New Point(12, 244)
        Panel5.Name = "Panel5"
        Panel5.Size = New Size(460, 72)
        Panel5.TabIndex = 4
        ' 
        ' CheckBox1
        ' 
        CheckBox1.AutoSize = True
        CheckBox1.Checked = My.Settings.CheckENRetOPENparDEFAUT
        CheckBox1.DataBindings.Add(New Binding("Checked", My.Settings, "CheckENRetOPENparDEFAUT", True, DataSourceUpdateMode.OnPropertyChanged))
        CheckBox1.Location = New Point(6, 6)
        CheckBox1.Name = "CheckBox1"
        CheckBox1.TabIndex = 0
        CheckBox1.Text = "Ouvrir le fichier par défaut au démarrage"
        ' 
        ' CheckBox6
        ' 
        CheckBox6.AutoSize = True
        CheckBox6.Checked = My.Settings.DarkTheme
        CheckBox6.DataBindings.Add(New Binding("Checked", My.Settings, "DarkTheme", True, DataSourceUpdateMode.OnPropertyChanged))
        CheckBox6.Location = New Point(6, 44)
        CheckBox6.Name = "CheckBox6"
        CheckBox6.TabIndex = 1
        CheckBox6.Text = "Thème sombre (au prochain démarrage)"
        ' 
        ' Label16
        ' 
        Label16.AutoSize = True
        Label16.Location = New Point(3, 28)
        Label16.Name = "Label16"
        Label16.Text = "Apparence : Clair"
        ' 
        ' Button5
        ' 
        Button5.Location = New Point(352, 326)
        Button5.Name = "Button5"
        Button5.Size = New Size(120, 30)
        Button5.TabIndex = 5
        Button5.Text = "Enregistrer"
        ' 
        ' Button6
        ' 
        Button6.DialogResult = DialogResult.Cancel
        Button6.Location = New Point(266, 326)
        Button6.Name = "Button6"
        Button6.Size = New Size(80, 30)
        Button6.TabIndex = 6
        Button6.Text = "Annuler"
        ' 
        ' FrmSettings
        ' 
        AcceptButton = Button5
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        CancelButton = Button6
        ClientSize = New Size(484, 366)
        Controls.Add(panel1)
        Controls.Add(panel2)
        Controls.Add(panel3)
        Controls.Add(panel4)
        Controls.Add(Panel5)
        Controls.Add(Button5)
        Controls.Add(Button6)
        FormBorderStyle = FormBorderStyle.FixedSingle
        MaximizeBox = False
        MinimizeBox = False
        Name = "FrmSettings"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Paramètres"
        panel1.ResumeLayout(False)
        panel1.PerformLayout()
        panel2.ResumeLayout(False)
        panel2.PerformLayout()
        panel3.ResumeLayout(False)
        panel3.PerformLayout()
        panel4.ResumeLayout(False)
        panel4.PerformLayout()
        Panel5.ResumeLayout(False)
        Panel5.PerformLayout()
        ResumeLayout(False)
    End Sub
    Friend WithEvents panel1 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents panel2 As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Button2 As Button
    Friend WithEvents panel3 As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents Button3 As Button
    Friend WithEvents panel4 As Panel
    Friend WithEvents Label4 As Label
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents Button4 As Button
    Friend WithEvents Panel5 As Panel
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents CheckBox6 As CheckBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
End Class
