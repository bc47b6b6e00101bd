<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSupprProv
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
        Label1.Text = "Supprimer des fournisseurs"
        ' 
        ' ListView1
        ' 
        ListView1.CheckBoxes = True
        ListView1.Location = New Point(16, 50)
        ListView1.Name = "ListView1"
        ListView1.Size = New Size(364, 180)
        ListView1.TabIndex = 1
        ListView1.View = View.List
        ' 
        ' Button1
        ' 
        Button1.Location = New Point(250, 240)
        Button1.Name = "Button1"
        Button1.Size = New Size(130, 30)
        Button1.TabIndex = 2
        Button1.Text = "Supprimer la sélection"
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
        ' FrmSupprProv
        ' 
        AcceptButton = Button1
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        CancelButton = Button2
        ClientSize = New Size(394, 282)
        Controls.Add(Label1)
        Controls.Add(ListView1)
        Controls.Add(Button1)
        Controls.Add(Button2)
        FormBorderStyle = FormBorderStyle.FixedSingle
        MaximizeBox = False
        MinimizeBox = False
        Name = "FrmSupprProv"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Supprimer des fournisseurs"
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents ListView1 As ListView
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
End Class
