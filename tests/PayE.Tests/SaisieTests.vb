''' <summary>
''' Tests that drive the entry forms FrmAdd, FrmEdit, FrmAddCateg and FrmAddGrpe through their
''' buttons, then check FormMain's list, month groups, balance label and chart. Each test runs
''' inside Fenetres and calls Exemple and Demarrer first. Steps meant for a dialog are queued with
''' Puis before the click that opens it, and nested dialogs queue their own Puis inside the outer
''' step. Values read while a dialog is open are kept in locals and asserted once the opening click
''' returns. The expected numbers come from three starting rows (-42,30 in December, -650 and +980
''' in November, balance 287,70) plus each test's own edits.
''' </summary>
Public Class SaisieTests
    ''' <summary>
    ''' Opens FrmAdd from the toolbar and runs the action in it.
    ''' </summary>
    Private Sub DansFrmAdd(action As Action)
        Puis(action)
        FormMain.ToolStripButton1.PerformClick()
        ' The list, balance and chart are read only after the BWgraph worker has finished.
        Attendre(Function() Not FormMain.BWgraph.IsBusy)
    End Sub

    ''' <summary>
    ''' Fills FrmAddCateg, about to open, with a debit category.
    ''' </summary>
    Private Sub Categorie(nom As String)
        Puis(Sub()
                 FrmAddCateg.ComboBox1.Text = "Débit"
                 FrmAddCateg.TextBox1.Text = nom
                 ' A click on a disabled button does nothing, so the click waits until Button1 is
                 ' enabled.
                 Attendre(Function() FrmAddCateg.Button1.Enabled)
                 FrmAddCateg.Button1.PerformClick()
             End Sub)
    End Sub

    <Fact>
    Sub Ajout_d_un_debit_et_d_un_credit()
        Fenetres(
            Sub()
                Exemple()
                Demarrer()
                DansFrmAdd(Sub()
                               FrmAdd.NumericUpDown1.Value = 12.5D
                               FrmAdd.ComboBox1.Text = "Boulangerie Martin"
                               FrmAdd.DateTimePicker1.Value = New Date(2026, 10, 3)
                               ' Root 1, child 0 is Courses>Alimentation, as the first row assert
                               ' shows.
                               FrmAdd.TreeView1.SelectedNode = FrmAdd.TreeView1.Nodes(1).Nodes(0)
                               FrmAdd.Button1.PerformClick()
                           End Sub)
                ' A credit typed negative is stored positive.
                DansFrmAdd(Sub()
                               FrmAdd.RadioButton2.Checked = True
                               ' The amount is typed as -100, yet the row below reads 100,00 as a
                               ' credit.
                               FrmAdd.NumericUpDown1.Value = -100D
                               FrmAdd.ComboBox1.Text = "Employeur SARL"
                               FrmAdd.DateTimePicker1.Value = New Date(2026, 12, 20)
                               FrmAdd.TreeView2.SelectedNode = FrmAdd.TreeView2.Nodes(0).Nodes(1)
                               FrmAdd.TextBox2.Text = "Trop-perçu"
                               FrmAdd.Button1.PerformClick()
                           End Sub)
                ' Rows are keyed by their date column, SubItems(2). Two rows with the same date
                ' would make ToDictionary throw.
                Dim lignes = FormMain.ListView1.Items.Cast(Of ListViewItem)().ToDictionary(Function(i) i.SubItems(2).Text)
                ' The column order is amount, type, date, payee, category path, note. A debit
                ' shows its amount as negative with a comma decimal.
                Assert.Equal({"-12,50", "Débit", "03/10/2026", "Boulangerie Martin", "Courses>Alimentation", ""}, lignes("03/10/2026").SubItems.Cast(Of ListViewItem.ListViewSubItem)().Take(6).Select(Function(s) s.Text))
                Assert.Equal("10/2026", lignes("03/10/2026").Group.Header)
                Assert.Equal({"100,00", "Crédit", "20/12/2026", "Employeur SARL", "Revenus>Remboursement", "Trop-perçu"}, lignes("20/12/2026").SubItems.Cast(Of ListViewItem.ListViewSubItem)().Take(6).Select(Function(s) s.Text))
                Assert.Equal("12/2026", lignes("20/12/2026").Group.Header)
                ' Month groups run newest first, while the chart series below run oldest first:
                ' October, November, December.
                Assert.Equal({"12/2026", "11/2026", "10/2026"}, FormMain.ListView1.Groups.Cast(Of ListViewGroup)().Select(Function(g) g.Header))
                ' 287,70 - 12,50 + 100,00 = 375,20.
                Assert.Equal("375,20 €", FormMain.Label2.Text)
                ' Series 0 holds debits per month: the new -12,5 in October, -650 in November and
                ' -42,3 in December. Series 1 holds credits: none in October, 980 in November, and
                ' the new 100 in December.
                Assert.Equal({-12.5, -650, -42.3}, FormMain.Chart1.Series(0).Points.Select(Function(p) p.YValues(0)))
                Assert.Equal({0, 980, 100.0}, FormMain.Chart1.Series(1).Points.Select(Function(p) p.YValues(0)))
            End Sub)
    End Sub

    <Fact>
    Sub Champs_manquants_montrent_leurs_icones_sans_rien_ajouter()
        Fenetres(
            Sub()
                Exemple()
                Demarrer()
                Dim debit As Boolean() = Nothing, credit As Boolean() = Nothing
                Puis(Sub()
                         FrmAdd.Button1.PerformClick()
                         ' In debit mode, an empty form shows the amount, payee and debit-category
                         ' icons, but not the credit-category one.
                         debit = {FrmAdd.ErrMontant.Visible, FrmAdd.ErrFourni.Visible, FrmAdd.ErrCategorie1D.Visible, FrmAdd.ErrCategorie2C.Visible}
                         FrmAdd.RadioButton2.Checked = True
                         FrmAdd.NumericUpDown1.Value = 5D
                         FrmAdd.ComboBox1.Text = "Employeur SARL"
                         FrmAdd.Button1.PerformClick()
                         ' After switching to credit and filling the amount and payee, only the
                         ' credit-category icon is left.
                         credit = {FrmAdd.ErrMontant.Visible, FrmAdd.ErrFourni.Visible, FrmAdd.ErrCategorie1D.Visible, FrmAdd.ErrCategorie2C.Visible}
                         FrmAdd.Button2.PerformClick()
                     End Sub)
                FormMain.ToolStripButton1.PerformClick()
                Assert.Equal({True, True, True, False}, debit)
                Assert.Equal({False, False, False, True}, credit)
                ' Button2 closes FrmAdd without adding anything, so the row count and the 287,70
                ' balance stay as they were.
                Assert.Equal(3, FormMain.ListView1.Items.Count)
                Assert.Equal("287,70 €", FormMain.Label2.Text)
            End Sub)
    End Sub

    <Fact>
    Sub Categorie_groupe_et_suppression()
        Fenetres(
            Sub()
                Exemple()
                Demarrer()
                Dim apresAjout As String() = Nothing, apresSuppression As String() = Nothing
                Puis(Sub()
                         ' Queued before Button8, which opens FrmAddCateg inside FrmAdd.
                         Categorie("Loisirs")
                         FrmAdd.Button8.PerformClick()
                         Puis(Sub()
                                  FrmAddGrpe.ComboBox1.SelectedItem = "Débit"
                                  ' Root 2 is the Loisirs category just added, so the new group
                                  ' Cinéma goes under it.
                                  FrmAddGrpe.TreeView1.SelectedNode = FrmAddGrpe.TreeView1.Nodes(2)
                                  FrmAddGrpe.TextBox1.Text = "Cinéma"
                                  Attendre(Function() FrmAddGrpe.Button1.Enabled)
                                  FrmAddGrpe.Button1.PerformClick()
                              End Sub)
                         FrmAdd.Button6.PerformClick()
                         ' Each root is written as FullPath followed by its children in
                         ' parentheses, to check where the group landed.
                         apresAjout = FrmAdd.TreeView1.Nodes.Cast(Of TreeNode)().Select(Function(n) n.FullPath + "(" + String.Join(",", n.Nodes.Cast(Of TreeNode)().Select(Function(c) c.Text)) + ")").ToArray()
                         FrmAdd.TreeView1.SelectedNode = FrmAdd.TreeView1.Nodes(0)
                         Attendre(Function() FrmAdd.Button5.Enabled)
                         ' With root 0 (Maison) selected, Button5 removes it along with its
                         ' children.
                         FrmAdd.Button5.PerformClick()
                         apresSuppression = FrmAdd.TreeView1.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray()
                         FrmAdd.Button2.PerformClick()
                     End Sub)
                FormMain.ToolStripButton1.PerformClick()
                Assert.Equal({"Maison(Loyer,Électricité)", "Courses(Alimentation,Hygiène)", "Loisirs(Cinéma)"}, apresAjout)
                Assert.Equal({"Courses", "Loisirs"}, apresSuppression)
            End Sub)
    End Sub

    <Fact>
    Sub Modification_deplace_la_ligne_et_suit_le_solde()
        Fenetres(
            Sub()
                Exemple()
                Demarrer()
                ' Rows are found by their amount text. Single throws if no row, or more than one,
                ' has that amount.
                Dim ligne = Function(montant As String) FormMain.ListView1.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = montant)
                ligne("-42,30").Selected = True
                Dim montre As String() = Nothing
                Puis(Sub()
                         ' FrmEdit shows the selected row's signed amount, payee, category path
                         ' and date. TextBox1 holds the same category path as the tree selection.
                         montre = {FrmEdit.NumericUpDown1.Value.ToString(), FrmEdit.ComboBox1.Text, FrmEdit.TextBox1.Text, FrmEdit.TreeView1.SelectedNode.FullPath, FrmEdit.DateTimePicker1.Value.ToString("d")}
                         FrmEdit.NumericUpDown1.Value = 50D
                         FrmEdit.DateTimePicker1.Value = New Date(2026, 11, 20)
                         FrmEdit.Button1.PerformClick()
                     End Sub)
                ' ToolStripButton2 opens FrmEdit for the row selected above.
                FormMain.ToolStripButton2.PerformClick()
                Attendre(Function() Not FormMain.BWgraph.IsBusy)
                Assert.Equal({"-42,30", "Supermarché du Centre", "Courses>Alimentation", "Courses>Alimentation", "02/12/2026"}, montre)
                Assert.Equal(3, FormMain.ListView1.Items.Count)
                ' Typing 50 on a debit row gives -50,00. The new date moves the row into the
                ' 11/2026 group.
                Assert.Equal({"Débit", "20/11/2026", "Supermarché du Centre", "Courses>Alimentation"}, ligne("-50,00").SubItems.Cast(Of ListViewItem.ListViewSubItem)().Skip(1).Take(4).Select(Function(s) s.Text))
                Assert.Equal("11/2026", ligne("-50,00").Group.Header)
                ' 287,70 + 42,30 - 50,00 = 280,00.
                Assert.Equal("280,00 €", FormMain.Label2.Text)
                ' A missing field keeps the row as it was.
                ligne("-50,00").Selected = True
                Dim erreur As Boolean
                Puis(Sub()
                         FrmEdit.ComboBox1.Text = ""
                         FrmEdit.Button1.PerformClick()
                         ' ErrFourni is read before Button2 closes the form without saving.
                         erreur = FrmEdit.ErrFourni.Visible
                         FrmEdit.Button2.PerformClick()
                     End Sub)
                FormMain.ToolStripButton2.PerformClick()
                Assert.True(erreur)
                Assert.Equal("Supermarché du Centre", ligne("-50,00").SubItems(3).Text)
                Assert.Equal("280,00 €", FormMain.Label2.Text)
            End Sub)
    End Sub

    <Fact>
    Sub Categories_ajoutees_et_supprimees_depuis_FrmEdit_vont_aussi_a_FrmAdd()
        Fenetres(
            Sub()
                Exemple()
                Demarrer()
                FormMain.ListView1.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = "-42,30").Selected = True
                Dim edit As String() = Nothing, add As String() = Nothing
                Puis(Sub()
                         Categorie("Loisirs")
                         FrmEdit.Button8.PerformClick()
                         FrmEdit.TreeView1.SelectedNode = FrmEdit.TreeView1.Nodes(0)
                         Attendre(Function() FrmEdit.Button5.Enabled)
                         FrmEdit.Button5.PerformClick()
                         edit = FrmEdit.TreeView1.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray()
                         ' FrmAdd's tree is read while FrmEdit is still open. It already shows the
                         ' category added in FrmEdit and lacks the one deleted there.
                         add = FrmAdd.TreeView1.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray()
                         FrmEdit.Button2.PerformClick()
                     End Sub)
                FormMain.ToolStripButton2.PerformClick()
                Assert.Equal({"Courses", "Loisirs"}, edit)
                Assert.Equal({"Courses", "Loisirs"}, add)
            End Sub)
    End Sub
End Class
