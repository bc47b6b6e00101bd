<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEdit
    Inherits FrmAdd

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        SuspendLayout()
        Label1.Text = "Modifier un débit/crédit"
        Button1.Text = "Modifier le débit/crédit"
        Name = "FrmEdit"
        Text = "Modifier un débit/crédit"
        ResumeLayout(False)
        PerformLayout()
    End Sub
End Class
