<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSave
    Inherits FrmOpen

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        SuspendLayout()
        Stat.Text = "Enregistrement des données (1/3) ..."
        Label1.Text = "Enregistrement ..."
        Label2.Text = "Enregistrement terminé !"
        Name = "FrmSave"
        Text = "Enregistrer"
        ResumeLayout(False)
        PerformLayout()
    End Sub
End Class
