' Adds a debit or credit row to FormMain.ListView1 and, through C1, C3 and C4, fills this form's
' supplier list and its two category trees from the files named in FrmSettings. Each loader runs
' on its own BackgroundWorker and keeps any exception in e.Result. Its completion handler reports
' that exception through ErreurDeChargement and then starts FrmChargement.Timer1. Button1 checks
' the amount, supplier and category, signs the amount by type, and builds the row through Ligne
' and Groupe; Solde then totals and re-sorts the list before the graph worker starts. TreeView1
' holds debit categories and TreeView2 credit ones, and RadioButton1 picks which one is shown and
' used.
Imports System.ComponentModel
Imports System.IO

Public Class FrmAdd
    ''' <summary>
    ''' Starts loading the supplier list, passing the path from FrmSettings.TextBox2 to the worker
    ''' as its argument.
    ''' </summary>
    Sub C1()
        BackgroundWorker1.RunWorkerAsync(FrmSettings.TextBox2.Text)
    End Sub

    ''' <summary>
    ''' Loads the debit category tree into TreeView1 from the path in FrmSettings.TextBox3, after
    ''' showing that path on the loading screen.
    ''' </summary>
    Sub C3()
        FrmChargement.Label7.Text = "Chargement du tableau des débits par défaut (" + FrmSettings.TextBox3.Text + ") ..."
        BackgroundWorker2.RunWorkerAsync(FrmSettings.TextBox3.Text)
    End Sub

    ''' <summary>
    ''' Loads the credit category tree into TreeView2 from the path in FrmSettings.TextBox4, after
    ''' showing that path on the loading screen.
    ''' </summary>
    Sub C4()
        FrmChargement.Label7.Text = "Chargement du tableau des crédits par défaut (" + FrmSettings.TextBox4.Text + ") ..."
        BackgroundWorker3.RunWorkerAsync(FrmSettings.TextBox4.Text)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click 'ajouter débit/crédit
        ' Debits are kept negative and credits positive, so Solde can simply add up column 0.
        ' Typing 12.50 as a debit stores -12.50, and -8 entered as a credit becomes 8.
        If RadioButton1.Checked Then
            If NumericUpDown1.Value > 0 Then NumericUpDown1.Value = -NumericUpDown1.Value
        Else
            If NumericUpDown1.Value < 0 Then NumericUpDown1.Value = -NumericUpDown1.Value
        End If
        ' BC becomes 1 when any check fails, but every check still runs first, so all error marks
        ' and check marks are updated together before the early exit.
        Dim BC As Integer = 0
        If NumericUpDown1.Value = 0 Then
            ErrMontant.Visible = True
            PictureBox1.Visible = False
            BC = 1
        Else
            ErrMontant.Visible = False
            PictureBox1.Visible = True
        End If
        If ComboBox1.Text = "" Then
            PictureBox3.Visible = False
            ErrFourni.Visible = True
            BC = 1
        Else
            PictureBox3.Visible = True
            ErrFourni.Visible = False
        End If
        ErrCategorie1D.Visible = False
        ErrCategorie2C.Visible = False
        PictureBox4.Visible = False
        PictureBox5.Visible = False
        If RadioButton1.Checked Then
            Try
                ' With no node selected, SelectedNode is Nothing and reading Text throws, so the
                ' Catch is what flags a missing category. A selected node with empty text leaves
                ' both marks hidden and does not stop the add.
                If TreeView1.SelectedNode.Text = Nothing Then
                Else
                    ErrCategorie1D.Visible = False
                    PictureBox4.Visible = True
                End If
            Catch ex As Exception
                ErrCategorie1D.Visible = True
                PictureBox4.Visible = False
                BC = 1
            End Try
        End If
        If RadioButton2.Checked Then
            Try
                If TreeView2.SelectedNode.Text = Nothing Then
                Else
                    ErrCategorie2C.Visible = False
                    PictureBox5.Visible = True
                End If
            Catch ex As Exception
                ErrCategorie2C.Visible = True
                PictureBox5.Visible = False
                BC = 1
            End Try
        End If
        If BC = 1 Then Exit Sub
        Dim itm As ListViewItem
        ' Ligne decides whether a new row is created or an existing one is filled; the amount
        ' becomes column 0, formatted with two decimals.
        itm = Ligne(NumericUpDown1.Value.ToString("N2")) 'MONTANT DE L'AJOUT SUR LA LISTVIEW
        itm.Group = Groupe(DateTimePicker1.Value)
        If RadioButton1.Checked Then
            itm.SubItems.Add("Débit")
        Else
            itm.SubItems.Add("Crédit")
        End If
        ' Remove(10) keeps the first ten characters of the date's default string, which is the
        ' date part when the culture writes dd/MM/yyyy followed by the time.
        itm.SubItems.Add(DateTimePicker1.Value.ToString.Remove(10)) 'DATE DE L'AJOUT SUR LA LISTVIEW
        itm.SubItems.Add(ComboBox1.Text) 'FOURNISSEUR DE L'AJOUT SUR LA LISTVIEW
        itm.SubItems.Add(TextBox1.Text)
        itm.SubItems.Add(TextBox2.Text)
        ' Builds the column 6 key that Solde sorts on. It takes the chosen date with its last nine
        ' characters cut (a space plus HH:mm:ss in that format), then appends the current date and
        ' time, so entries for the same day still differ by when they were added.
        Dim tm As String = DateTimePicker1.Value.ToString.Remove(DateTimePicker1.Value.ToString.Length - 9) + " " + Date.Now.ToString
        itm.SubItems.Add(tm)
        ' Solde must run only after the row is complete, since it re-sorts on column 6.
        Solde()
        Dim b As Integer = 0
        Dim c As Integer = 0
        For Each Item In FormMain.ListView1.Items
            If Item.SubItems(2).Text = tm Then
                b = FormMain.ListView1.Items.Count - c
                Exit For
            End If
            c += 1
        Next
        FormMain.BWgraph.RunWorkerAsync()
        Me.Close()
    End Sub

    ''' <summary>
    ''' The month group of date d in FormMain.ListView1, added in its sorted place when missing.
    ''' </summary>
    Function Groupe(d As Date) As ListViewGroup
        ' Headers are month/year with a two-digit month, so month 3 gives "03/" followed by the
        ' year and month 11 gives "11/"; an existing header must match this exactly to be found.
        Dim di As String
        If d.Month.ToString.Count = 1 Then
            di = "0" + d.Month.ToString + "/" + d.Year.ToString
        Else
            di = d.Month.ToString + "/" + d.Year.ToString
        End If

        Dim a = False
        Dim n = 0
        For i As Integer = 0 To FormMain.ListView1.Groups.Count - 1
            If FormMain.ListView1.Groups(i).Header = di Then
                a = True
                n = i
                Exit For
            End If
        Next i
        ' After adding, every group is copied out, sorted with groupSorter and put back, which can
        ' shift indexes. That is why the new group's position is searched again instead of taking
        ' the last index.
        If a = False Then
            FormMain.ListView1.Groups.Add(di, di)
            Dim groups As List(Of ListViewGroup) = FormMain.ListView1.Groups.Cast(Of ListViewGroup)().ToList()
            groups.Sort(New groupSorter())
            FormMain.ListView1.Groups.Clear()
            FormMain.ListView1.Groups.AddRange(groups.ToArray())
            For I As Integer = 0 To FormMain.ListView1.Groups.Count - 1
                If FormMain.ListView1.Groups(I).Header = di Then
                    n = I
                    Exit For
                End If
            Next I
        End If
        Return FormMain.ListView1.Groups(n)
    End Function

    ''' <summary>
    ''' The row that Button1 fills: a new one here. FrmEdit hands its selected row in instead.
    ''' </summary>
    Protected Overridable Function Ligne(montant As String) As ListViewItem
        Return FormMain.ListView1.Items.Add(montant)
    End Function

    Sub Solde()
        Dim s As Decimal = 0
        ' Recomputes the balance from every row, not just the new one; each amount is parsed with
        ' CDbl under the current culture.
        For o As Integer = 0 To FormMain.ListView1.Items.Count - 1
            Dim a1 As String = FormMain.ListView1.Items(o).SubItems(0).Text
            s += CDbl(a1)
        Next
        FormMain.Label2.Text = s.ToString("N2") + " €"
        ' Orders rows by the column 6 key built in Button1_Click, descending, using
        ' ClipBoardManager.ListViewComparer.
        FormMain.ListView1.ListViewItemSorter = New ClipBoardManager.ListViewComparer(6, SortOrder.Descending)
        FormMain.ListView1.Sort()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click 'boutton annuler
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click 'ajouter fornisseur
        FrmAddProv.ShowDialog()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click 'supprimer fournisseur
        FrmSupprProv.ShowDialog()
    End Sub

    Private Sub FrmAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load 'chargement du formulaire
        ' Sets FormMain.FO to "Add"; Timer1 then polls the tree selection so Button5 follows it.
        FormMain.FO = "Add"
        Timer1.Start()
        DateTimePicker1.Value = Date.Today
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click 'bouton ajouter une categorie
        FrmAddCateg.ShowDialog()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick 'timer
        ' Button5 is enabled only when the visible tree has a selected node with non-empty text. A
        ' missing selection throws on SelectedNode.Text and lands in the Catch.
        If RadioButton1.Checked Then
            Try
                If TreeView1.SelectedNode.Text = Nothing Then
                    Button5.Enabled = False
                Else
                    Button5.Enabled = True
                End If
            Catch ex As Exception
                Button5.Enabled = False
            End Try
        End If
        If RadioButton2.Checked Then
            Try
                If TreeView2.SelectedNode.Text = Nothing Then
                    Button5.Enabled = False
                Else
                    Button5.Enabled = True
                End If
            Catch ex As Exception
                Button5.Enabled = False
            End Try
        End If
    End Sub

    Private Sub TreeView2_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles TreeView2.AfterSelect
        ' The selected category's FullPath goes into TextBox1, which Button1_Click writes to
        ' column 4.
        TextBox1.Text = TreeView2.SelectedNode.FullPath
    End Sub

    Private Sub TreeView1_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles TreeView1.AfterSelect
        TextBox1.Text = TreeView1.SelectedNode.FullPath
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click 'bouton ajouter groupe
        FrmAddGrpe.ShowDialog()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click 'supprimer grpe/cat
        ' Relies on Timer1_Tick enabling this button only while a node is selected in the visible
        ' tree.
        If RadioButton1.Checked Then
            TreeView1.SelectedNode.Remove()
            Button5.Enabled = False
        End If
        If RadioButton2.Checked Then
            TreeView2.SelectedNode.Remove()
            Button5.Enabled = False
        End If
    End Sub

    Private Sub TextBox2_TextChanged_1(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
        ' Only displays the count against 55; no limit is applied here.
        Dim c As Integer = TextBox2.TextLength
        Label11.Text = c.ToString + "/55 caractères"
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' Lines are added last to first, so the file's final line is the first supplier in
            ' ComboBox1.
            Dim l() = File.ReadAllLines(e.Argument)
            Dim c As Integer = l.Length
            For cpt As Integer = c - 1 To 0 Step -1
                ComboBox1.Items.Add(l(cpt))
            Next cpt
        Catch ex As Exception
            ' Storing the exception in e.Result instead of letting it escape keeps e.Result
            ' readable in the completion handler, which BackgroundWorker would otherwise make
            ' throw.
            e.Result = ex
        End Try
    End Sub

    Private Sub BackgroundWorker2_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        Try
            Dim catmodel As New TreeNode
            catmodel.Text = ""
            catmodel.Tag = "00.00"
            Dim C As String = ""
            Dim Centry As New TreeNode
            ' Each line is checked in this order: a ~ line names the category, ? sets its Tag, /&
            ' adds a subcategory, /° tags the last subcategory, and a _ line commits the block.
            ' Example: ~Food, ?12.00, /&Bread, /°3.00, _ gives a Food root tagged 12.00 with a
            ' Bread child tagged 3.00.
            Dim l As List(Of String) = File.ReadAllLines(e.Argument).ToList
            For m As Integer = 0 To l.Count - 1
                If l(m).Contains("~") Then
                    catmodel.Text = l(m).Replace("~", "")
                    C = l(m).Replace("~", "")
                ElseIf l(m).Contains("?") Then
                    catmodel.Tag = l(m).Replace("?", "")
                ElseIf l(m).Contains("/") Then
                    If l(m).Contains("/&") Then
                        catmodel.Nodes.Add(l(m).Replace("/&", ""))
                    ElseIf l(m).Contains("/°") Then
                        ' A /° line before any /& line in a block leaves LastNode Nothing; the
                        ' resulting exception ends the whole load and is reported.
                        catmodel.LastNode.Tag = l(m).Replace("/°", "")
                    End If
                ElseIf l(m).Contains("_") Then
                    ' Clone copies the node with its children, so clearing catmodel afterwards
                    ' does not empty the added root. Text and Tag are not reset, so a category
                    ' without its own ? line keeps the previous Tag.
                    TreeView1.Nodes.Add(catmodel.Clone)
                    catmodel.Remove()
                    catmodel.Nodes.Clear()
                End If
            Next
        Catch ex As Exception
            e.Result = ex
        End Try
    End Sub

    ''' <summary>
    ''' Same line format and rules as BackgroundWorker2_DoWork, but the categories go into
    ''' TreeView2.
    ''' </summary>
    Private Sub BackgroundWorker3_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker3.DoWork
        Try
            Dim catmodel As New TreeNode
            catmodel.Text = ""
            catmodel.Tag = "00.00"
            Dim C As String = ""
            Dim Centry As New TreeNode
            Dim l As List(Of String) = File.ReadAllLines(e.Argument).ToList
            For m As Integer = 0 To l.Count - 1
                If l(m).Contains("~") Then
                    catmodel.Text = l(m).Replace("~", "")
                    C = l(m).Replace("~", "")
                ElseIf l(m).Contains("?") Then
                    catmodel.Tag = l(m).Replace("?", "")
                ElseIf l(m).Contains("/") Then
                    If l(m).Contains("/&") Then
                        catmodel.Nodes.Add(l(m).Replace("/&", ""))
                    ElseIf l(m).Contains("/°") Then
                        catmodel.LastNode.Tag = l(m).Replace("/°", "")
                    End If
                ElseIf l(m).Contains("_") Then
                    TreeView2.Nodes.Add(catmodel.Clone)
                    catmodel.Remove()
                    catmodel.Nodes.Clear()
                End If
            Next
        Catch ex As Exception
            e.Result = ex
        End Try
    End Sub

    ''' <summary>
    ''' A file that the start couldn't read, in FrmErr. Load errors are shown only when the option
    ''' on FrmChargement is checked.
    ''' </summary>
    Sub ErreurDeChargement(fichier As String, ex As Exception)
        ' ex is Nothing when the worker finished without an exception, because DoWork then never
        ' sets e.Result.
        If ex Is Nothing OrElse Not FrmChargement.CheckBox1.Checked Then Exit Sub
        FrmErr.SetERR("Une erreur lors de l'ouverture du " + fichier + " est survenue et à empeché son ouverture." +
                          vbCrLf + "Vous pouvez modifier le chemin d'enregistrement dans les paramètres." +
                          vbCrLf + "Consulter le raport d'erreur pour plus d'information.", "Une erreur s'est produite lors de l'ouverture du fichier !",
                          ex.Data.ToString, ex.ToString, ex.Message)
        FrmErr.ShowDialog()
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' On an error the list stays as loaded so far.
        ErreurDeChargement("fichier contenant les fournisseurs", e.Result)
        ' Runs after success and failure alike, so an unreadable file does not stop
        ' FrmChargement's timer.
        FrmChargement.Timer1.Start()
    End Sub

    Private Sub BackgroundWorker2_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker2.RunWorkerCompleted
        ErreurDeChargement("fichier contenant le tableau des débits", e.Result)
        FrmChargement.Timer1.Start()
    End Sub

    Private Sub BackgroundWorker3_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker3.RunWorkerCompleted
        ErreurDeChargement("fichier contenant le tableau des crédits", e.Result)
        FrmChargement.Timer1.Start()
    End Sub

    Private Sub FrmAdd_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Clears inputs and marks so the next opening starts blank. Setting RadioButton1 raises
        ' its CheckedChanged, which shows TreeView1 again, and the amount is zeroed after that.
        TextBox1.Clear()
        TextBox2.Clear()
        ErrCategorie1D.Visible = False
        ErrCategorie2C.Visible = False
        ErrFourni.Visible = False
        ErrMontant.Visible = False
        PictureBox1.Visible = False
        PictureBox3.Visible = False
        PictureBox4.Visible = False
        PictureBox5.Visible = False
        ComboBox1.Text = Nothing
        RadioButton1.Checked = True
        RadioButton2.Checked = False
        NumericUpDown1.Value = 0
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        ' CheckedChanged fires on both checking and unchecking, so the Else branch handles a
        ' switch to credit: it flips the amount's sign to match and shows the credit tree.
        If RadioButton1.Checked Then
            If NumericUpDown1.Value > 0 Then NumericUpDown1.Value = -NumericUpDown1.Value
            TreeView1.Visible = True
            TreeView2.Visible = False
        Else
            If NumericUpDown1.Value < 0 Then NumericUpDown1.Value = -NumericUpDown1.Value
            TreeView1.Visible = False
            TreeView2.Visible = True
        End If
    End Sub
End Class
