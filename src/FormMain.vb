''' <summary>
''' Main window: the ledger in ListView1, grouped by month, its balance in Label2 and the month
''' totals in Chart1. A ledger file holds one line per row, its seven columns separated by tabs.
''' </summary>
Public Class FormMain
    ''' <summary>
    ''' The entry dialog that is open: "Add" (FrmAdd) or "Edit" (FrmEdit).
    ''' </summary>
    Public FO As String

    ''' <summary>
    ''' Start step 16: the default ledger, read only when the settings ask for it. The worker runs
    ''' either way, so that its completion restarts the loading form's timer.
    ''' </summary>
    Sub C2()
        FrmChargement.Label7.Text = "Chargement du fichier de débits/crédits par défaut (" + FrmSettings.TextBox1.Text + ") ..."
        BW_C2.RunWorkerAsync(If(FrmSettings.CheckBox1.Checked, FrmSettings.TextBox1.Text, Nothing))
    End Sub

    ''' <summary>
    ''' Start step 19: the chart of what C2 loaded.
    ''' </summary>
    Sub Cgraph()
        FrmChargement.Label7.Text = "Chargement du graphique ..."
        BW_Cgraph.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Start step 22: the balance and order of what C2 loaded, by FrmAdd's rules.
    ''' </summary>
    Sub seti()
        FrmAdd.Solde()
    End Sub

    ''' <summary>
    ''' Reads a ledger file. A line that hasn't seven columns, an amount and a date makes the
    ''' whole file unreadable.
    ''' </summary>
    Function Lire(chemin As String) As List(Of String())
        Dim lignes As New List(Of String())
        For Each l In IO.File.ReadAllLines(chemin)
            Dim c = l.Split(vbTab)
            If c.Length <> 7 OrElse Not IsNumeric(c(0)) OrElse Not IsDate(c(2)) Then Throw New FormatException("Ligne invalide : " + l)
            lignes.Add(c)
        Next
        Return lignes
    End Function

    ''' <summary>
    ''' Replaces the rows of ListView1 with the lines read, each in its month group.
    ''' </summary>
    Sub Remplir(lignes As List(Of String()))
        ListView1.Items.Clear()
        ListView1.Groups.Clear()
        For Each c In lignes
            Dim itm = New ListViewItem(c)
            ListView1.Items.Add(itm)
            itm.Group = FrmAdd.Groupe(CDate(c(2)))
        Next
    End Sub

    Private Sub BW_C2_DoWork(sender As Object, e As ComponentModel.DoWorkEventArgs) Handles BW_C2.DoWork
        If e.Argument IsNot Nothing Then e.Result = Lire(e.Argument)
    End Sub

    Private Sub BW_C2_RunWorkerCompleted(sender As Object, e As ComponentModel.RunWorkerCompletedEventArgs) Handles BW_C2.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            FrmAdd.ErreurDeChargement("fichier de débits/crédits par défaut", e.Error)
        ElseIf e.Result IsNot Nothing Then
            Remplir(e.Result)
        End If
        FrmChargement.Timer1.Start()
    End Sub

    ''' <summary>
    ''' Month totals of the debits and of the credits, oldest month first.
    ''' </summary>
    Private Sub BWgraph_DoWork(sender As Object, e As ComponentModel.DoWorkEventArgs) Handles BWgraph.DoWork, BW_Cgraph.DoWork
        Dim t As New SortedDictionary(Of Date, Double())
        For Each itm As ListViewItem In ListView1.Items
            Dim d = CDate(itm.SubItems(2).Text)
            Dim m As New Date(d.Year, d.Month, 1)
            If Not t.ContainsKey(m) Then t(m) = {0, 0}
            t(m)(If(itm.SubItems(1).Text = "Débit", 0, 1)) += CDbl(itm.Text)
        Next
        e.Result = t
    End Sub

    Private Sub BWgraph_RunWorkerCompleted(sender As Object, e As ComponentModel.RunWorkerCompletedEventArgs) Handles BWgraph.RunWorkerCompleted, BW_Cgraph.RunWorkerCompleted
        Chart1.Series(0).Points.Clear()
        Chart1.Series(1).Points.Clear()
        If e.Error Is Nothing Then
            For Each m As KeyValuePair(Of Date, Double()) In e.Result
                Chart1.Series(0).Points.AddXY(m.Key.ToString("MM/yyyy"), m.Value(0))
                Chart1.Series(1).Points.AddXY(m.Key.ToString("MM/yyyy"), m.Value(1))
            Next
        End If
        If sender Is BW_Cgraph Then FrmChargement.Timer1.Start()
    End Sub

    Private Sub BW_Open_DoWork(sender As Object, e As ComponentModel.DoWorkEventArgs) Handles BW_Open.DoWork
        BW_Open.ReportProgress(1)
        e.Result = Lire(OpenFileDialog1.FileName)
        BW_Open.ReportProgress(2)
    End Sub

    Private Sub BW_Open_ProgressChanged(sender As Object, e As ComponentModel.ProgressChangedEventArgs) Handles BW_Open.ProgressChanged
        Progression(FrmOpen, "Récupération", e.ProgressPercentage)
    End Sub

    ''' <summary>
    ''' An unreadable file leaves the list as it was.
    ''' </summary>
    Private Sub BW_Open_RunWorkerCompleted(sender As Object, e As ComponentModel.RunWorkerCompletedEventArgs) Handles BW_Open.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            FrmOpen.Non()
            Exit Sub
        End If
        Progression(FrmOpen, "Récupération", 3)
        Remplir(e.Result)
        seti()
        BWgraph.RunWorkerAsync()
        FrmOpen.OK()
    End Sub

    Private Sub BW_Save_DoWork(sender As Object, e As ComponentModel.DoWorkEventArgs) Handles BW_Save.DoWork
        BW_Save.ReportProgress(1)
        Dim lignes As New List(Of String)
        For Each itm As ListViewItem In ListView1.Items
            lignes.Add(String.Join(vbTab, itm.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(c) c.Text)))
        Next
        BW_Save.ReportProgress(2)
        IO.File.WriteAllLines(SaveFileDialog1.FileName, lignes)
    End Sub

    Private Sub BW_Save_ProgressChanged(sender As Object, e As ComponentModel.ProgressChangedEventArgs) Handles BW_Save.ProgressChanged
        Progression(FrmSave, "Enregistrement", e.ProgressPercentage)
    End Sub

    Private Sub BW_Save_RunWorkerCompleted(sender As Object, e As ComponentModel.RunWorkerCompletedEventArgs) Handles BW_Save.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            FrmSave.Non()
            Exit Sub
        End If
        Progression(FrmSave, "Enregistrement", 3)
        FrmSave.OK()
    End Sub

    ''' <summary>
    ''' Step n of 3 in the dialog's status text and bar.
    ''' </summary>
    Sub Progression(f As FrmOpen, quoi As String, n As Integer)
        f.Stat.Text = quoi + " des données (" + n.ToString + "/3) ..."
        f.PB1.Width = f.Panel1.Width * n \ 3
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        FrmAdd.ShowDialog()
    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        If ListView1.SelectedItems.Count = 1 Then FrmEdit.ShowDialog()
    End Sub

    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then FrmOpen.ShowDialog()
    End Sub

    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then FrmSave.ShowDialog()
    End Sub

    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ToolStripButton5.Click
        FrmSettings.ShowDialog()
    End Sub

    Private Sub ToolStripButton6_Click(sender As Object, e As EventArgs) Handles ToolStripButton6.Click
        FrmP.ShowDialog()
    End Sub
End Class
