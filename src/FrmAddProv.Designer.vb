<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAddProv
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
        Label1 = New Label()
        Label2 = New Label()
        TextBox1 = New TextBox()
        ListView1 = New ListView()
        Button1 = New Button()
        Button2 = New Button()
        SuspendLayout()
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Font = New Font("Microsoft Sans Serif", 14.25F, FontStyle.Bold)
        Label1.Location = New Point(12, 12)
        Label1.Name = "Label1"
        Label1.Text = "Ajouter un fournisseur"
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.Location = New Point(13, 54)
        Label2.Name = "Label2"
        Label2.Text = "Nom du fournisseur :"
        ' 
        ' TextBox1
        ' 
        TextBox1.Location = New Point(130, 51)
        TextBox1.Name = "TextBox1"
        TextBox1.Size = New Size(250, 20)
        TextBox1.TabIndex = 0
        ' 
        ' ListView1
        ' 
        ListView1.Location = New Point(16, 80)
        ListView1.Name = "ListView1"
        ListView1.Size = New Size(364, 150)
        ListView1.TabIndex = 1
        ListView1.View = View.List
        ' 
        ' Button1
        ' 
        Button1.Location = New Point(250, 240)
        Button1.Name = "Button1"
        Button1.Size = New Size(130, 30)
        Button1.TabIndex = 2
        Button1.Text = "Ajouter le fournisseur"
        ' 
        ' Button2
        ' 
        Button2.DialogResult = DialogResult.Cancel
        Button2.Location = New Point(169, 240)
        Button2.Name = "Button2"
        Button2.Size = New Size(75, 30)
        Button2.TabIndex = 3
        Button2.Text = "Annuler"
        ' 
        ' FrmAddProv
        ' 
        AcceptButton = Button1
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        CancelButton = Button2
        ClientSize = New Size(394, 282)
        Controls.Add(Label1)
        Controls.Add(Label2)
        Controls.Add(TextBox1)
        Controls.Add(ListView1)
        Controls.Add(Button1)
        Controls.Add(Button2)
        FormBorderStyle = FormBorderStyle.FixedSingle
        MaximizeBox = False
        MinimizeBox = False
        Name = "FrmAddProv"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Ajouter un fournisseur"
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents ListView1 As ListView
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
End Class
