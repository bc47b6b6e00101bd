<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMain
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
        toolStrip = New ToolStrip()
        ToolStripButton1 = New ToolStripButton()
        ToolStripButton2 = New ToolStripButton()
        ToolStripButton3 = New ToolStripButton()
        ToolStripButton4 = New ToolStripButton()
        ToolStripButton5 = New ToolStripButton()
        ToolStripButton6 = New ToolStripButton()
        ListView1 = New ListView()
        ColumnHeader1 = New ColumnHeader()
        ColumnHeader2 = New ColumnHeader()
        ColumnHeader3 = New ColumnHeader()
        ColumnHeader4 = New ColumnHeader()
        ColumnHeader5 = New ColumnHeader()
        ColumnHeader6 = New ColumnHeader()
        ColumnHeader7 = New ColumnHeader()
        Label1 = New Label()
        Label2 = New Label()
        Chart1 = New DataVisualization.Charting.Chart()
        BWgraph = New System.ComponentModel.BackgroundWorker()
        BW_Cgraph = New System.ComponentModel.BackgroundWorker()
        BW_C2 = New System.ComponentModel.BackgroundWorker()
        BW_Open = New System.ComponentModel.BackgroundWorker()
        BW_Save = New System.ComponentModel.BackgroundWorker()
        OpenFileDialog1 = New OpenFileDialog()
        SaveFileDialog1 = New SaveFileDialog()
        toolStrip.SuspendLayout()
        SuspendLayout()
        ' 
        ' toolStrip
        ' 
        toolStrip.Items.AddRange(New ToolStripItem() {ToolStripButton1, ToolStripButton2, ToolStripButton3, ToolStripButton4, ToolStripButton5, ToolStripButton6})
        toolStrip.Location = New Point(0, 0)
        toolStrip.Name = "toolStrip"
        toolStrip.TabIndex = 0
        ' 
        ' ToolStripButtons
        ' 
        ToolStripButton1.Name = "ToolStripButton1"
        ToolStripButton1.Text = "Ajouter"
        ToolStripButton2.Name = "ToolStripButton2"
        ToolStripButton2.Text = "Modifier"
        ToolStripButton3.Name = "ToolStripButton3"
        ToolStripButton3.Text = "Ouvrir"
        ToolStripButton4.Name = "ToolStripButton4"
        ToolStripButton4.Text = "Enregistrer"
        ToolStripButton5.Name = "ToolStripButton5"
        ToolStripButton5.Text = "Paramètres"
        ToolStripButton6.Name = "ToolStripButton6"
        ToolStripButton6.Text = "Signaler un problème"
        ' 
        ' ListView1
        ' 
        ListView1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        ListView1.Columns.AddRange(New ColumnHeader() {ColumnHeader1, ColumnHeader2, ColumnHeader3, ColumnHeader4, ColumnHeader5, ColumnHeader6, ColumnHeader7})
        ListView1.FullRowSelect = True
        ListView1.HideSelection = False
        ListView1.Location = New Point(12, 34)
        ListView1.MultiSelect = False
        ListView1.Name = "ListView1"
        ListView1.Size = New Size(600, 470)
        ListView1.TabIndex = 1
        ListView1.View = View.Details
        ColumnHeader1.Text = "Montant (€)"
        ColumnHeader1.Width = 90
        ColumnHeader2.Text = "Type"
        ColumnHeader2.Width = 60
        ColumnHeader3.Text = "Date"
        ColumnHeader3.Width = 80
        ColumnHeader4.Text = "Fournisseur"
        ColumnHeader4.Width = 110
        ColumnHeader5.Text = "Catégorie"
        ColumnHeader5.Width = 130
        ColumnHeader6.Text = "Note"
        ColumnHeader6.Width = 125
        ' Column 6 holds the sort key only.
        ColumnHeader7.Text = ""
        ColumnHeader7.Width = 0
        ' 
        ' Label1
        ' 
        Label1.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Label1.AutoSize = True
        Label1.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Bold)
        Label1.Location = New Point(12, 512)
        Label1.Name = "Label1"
        Label1.Text = "Solde :"
        ' 
        ' Label2
        ' 
        Label2.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Label2.AutoSize = True
        Label2.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Bold)
        Label2.Location = New Point(90, 512)
        Label2.Name = "Label2"
        Label2.Text = "0,00 €"
        ' 
        ' Chart1
        ' 
        Chart1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Right
        Chart1.ChartAreas.Add(New DataVisualization.Charting.ChartArea With {.Name = "ChartArea1"})
        Chart1.Legends.Add(New DataVisualization.Charting.Legend With {.Name = "Legend1"})
        Chart1.Series.Add(New DataVisualization.Charting.Series With {.Name = "Débits", .ChartArea = "ChartArea1", .Legend = "Legend1"})
        Chart1.Series.Add(New DataVisualization.Charting.Series With {.Name = "Crédits", .ChartArea = "ChartArea1", .Legend = "Legend1"})
        Chart1.BackColor = Color.White
        Chart1.Location = New Point(622, 34)
        Chart1.Name = "Chart1"
        Chart1.Size = New Size(350, 470)
        Chart1.TabIndex = 2
        ' 
        ' BW_Open, BW_Save
        ' 
        BW_Open.WorkerReportsProgress = True
        BW_Save.WorkerReportsProgress = True
        ' 
        ' OpenFileDialog1, SaveFileDialog1
        ' 
        OpenFileDialog1.Filter = "Fichier Pay€|*.txt|Tous les fichiers|*.*"
        SaveFileDialog1.Filter = "Fichier Pay€|*.txt|Tous les fichiers|*.*"
        ' 
        ' FormMain
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(984, 541)
        Controls.Add(Chart1)
        Controls.Add(Label2)
        Controls.Add(Label1)
        Controls.Add(ListView1)
        Controls.Add(toolStrip)
        Name = "FormMain"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Pay€"
        toolStrip.ResumeLayout(False)
        toolStrip.PerformLayout()
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Friend WithEvents toolStrip As ToolStrip
    Friend WithEvents ToolStripButton1 As ToolStripButton
    Friend WithEvents ToolStripButton2 As ToolStripButton
    Friend WithEvents ToolStripButton3 As ToolStripButton
    Friend WithEvents ToolStripButton4 As ToolStripButton
    Friend WithEvents ToolStripButton5 As ToolStripButton
    Friend WithEvents ToolStripButton6 As ToolStripButton
    Friend WithEvents ListView1 As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents ColumnHeader5 As ColumnHeader
    Friend WithEvents ColumnHeader6 As ColumnHeader
    Friend WithEvents ColumnHeader7 As ColumnHeader
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Chart1 As DataVisualization.Charting.Chart
    Friend WithEvents BWgraph As System.ComponentModel.BackgroundWorker
    Friend WithEvents BW_Cgraph As System.ComponentModel.BackgroundWorker
    Friend WithEvents BW_C2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BW_Open As System.ComponentModel.BackgroundWorker
    Friend WithEvents BW_Save As System.ComponentModel.BackgroundWorker
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
End Class
