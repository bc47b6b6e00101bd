''' <summary>
''' Runs the program's start-up from the loading form through to the main window. Each test works on
''' fresh copies of the example files made by Exemple, inside Fenetres, which runs the test on the
''' UI thread and disposes the forms afterwards. A modal dialog is handled from inside its own
''' message loop: Puis or Quand is set up before the click that opens it, because that click returns
''' only once the dialog closes. The tests check what FormMain, FrmAdd and the chart hold after
''' start-up, whether saved and reloaded settings carry over to the next start, and how missing or
''' malformed files are handled.
''' </summary>
Public Class DemarrageTests
    <Fact>
    Sub Demarrage_ouvre_la_fenetre_principale_sur_le_fichier_par_defaut()
        Fenetres(
            Sub()
                Exemple()
                Demarrer()
                Assert.True(FormMain.Visible)
                Assert.Equal({"12/2026", "11/2026"}, FormMain.ListView1.Groups.Cast(Of ListViewGroup)().Select(Function(g) g.Header))
                ' FrmAdd's order: column 6 descending, as text when it doesn't parse as a date.
                Assert.Equal({"980,00|Crédit|28/11/2026@11/2026", "-650,00|Débit|05/11/2026@11/2026", "-42,30|Débit|02/12/2026@12/2026"},
                             FormMain.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text + "|" + i.SubItems(1).Text + "|" + i.SubItems(2).Text + "@" + i.Group.Header))
                ' This is the sum of the three signed amounts: 980,00 − 650,00 − 42,30 = 287,70.
                Assert.Equal("287,70 €", FormMain.Label2.Text)
                ' The suppliers file is listed from its last line.
                Assert.Equal({"Employeur SARL", "Supermarché du Centre", "Électricité de France", "Boulangerie Martin"}, FrmAdd.ComboBox1.Items.Cast(Of String)())
                Assert.Equal({"Maison", "Courses"}, FrmAdd.TreeView1.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
                Assert.Equal({"Salaire", "Remboursement"}, FrmAdd.TreeView2.Nodes(0).Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
                Dim debits = FormMain.Chart1.Series(0).Points, credits = FormMain.Chart1.Series(1).Points
                ' BWgraph_DoWork keys months in a SortedDictionary, so November comes before
                ' December here, unlike the group order above; amounts are added as stored, so
                ' debits stay negative.
                Assert.Equal({"11/2026", "12/2026"}, debits.Select(Function(p) p.AxisLabel))
                Assert.Equal({-650, -42.3}, debits.Select(Function(p) p.YValues(0)))
                ' December has no credit, yet gets a point at 0 because each new month starts as
                ' {0, 0} for both series.
                Assert.Equal({980.0, 0}, credits.Select(Function(p) p.YValues(0)))
            End Sub)
    End Sub

    <Fact>
    Sub Parametres_enregistres_servent_au_demarrage_suivant()
        Dim autre As String = Nothing
        Fenetres(
            Sub()
                autre = IO.Path.Combine(Exemple(), "autre.txt")
                ' The line has seven tab-separated columns, an amount first and a date third, as
                ' Lire requires; the sixth column is empty.
                IO.File.WriteAllLines(autre, {"10,00" + vbTab + "Crédit" + vbTab + "01/10/2026" + vbTab + "Employeur SARL" + vbTab + "Revenus>Salaire" + vbTab + vbTab + "01/10/2026 01/10/2026 10:00:00"})
                Demarrer()
                ' This is queued before ToolStripButton5 opens FrmSettings modally, so the edit
                ' and Button5's save happen inside that dialog's loop.
                Puis(Sub()
                         FrmSettings.TextBox1.Text = autre
                         FrmSettings.Button5.PerformClick()
                     End Sub)
                FormMain.ToolStripButton5.PerformClick()
            End Sub)
        ' This replaces the in-memory values with the saved ones, so the second start sees only
        ' what Button5 wrote.
        My.Settings.Reload()
        Fenetres(
            Sub()
                ' There is no Exemple here: every path comes from the saved settings and still
                ' points at the first run's copies.
                Demarrer()
                Assert.Equal({"10,00"}, FormMain.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
                Assert.Equal("10,00 €", FormMain.Label2.Text)
            End Sub)
    End Sub

    <Fact>
    Sub Parametres_annules_ne_changent_rien()
        Fenetres(
            Sub()
                Dim d = Exemple()
                ' This makes the example paths the saved values; otherwise Button6's Reload would
                ' bring back whatever an earlier test saved.
                My.Settings.Save()
                Demarrer()
                Puis(Sub()
                         FrmSettings.TextBox1.Text = "ailleurs.txt"
                         FrmSettings.Button6.PerformClick()
                     End Sub)
                FormMain.ToolStripButton5.PerformClick()
                Assert.Equal(IO.Path.Combine(d, "compte.txt"), My.Settings.cheminDR)
            End Sub)
    End Sub

    <Fact>
    Sub Parcourir_remplit_la_seule_case_de_son_bouton()
        Fenetres(
            Sub()
                Dim d = Exemple()
                Dim choisi = IO.Path.Combine(d, "autres.txt")
                ' The file is created empty so that the path exists when the open-file dialog
                ' accepts it.
                IO.File.WriteAllText(choisi, "")
                Demarrer()
                Dim cases As String() = Nothing
                Puis(Sub()
                         ' This is registered before Button2's click, which blocks in the file
                         ' dialog; the timer then finds that dialog's form from within its loop.
                         Quand(Function(f) f.GetType().Name = "DialogForm",
                               Sub(f)
                                   ' Parcourir seeds the dialog with TextBox2's current path, so
                                   ' the file-name box is the one ending in fournisseurs.txt.
                                   f.Controls.OfType(Of ComboBox)().Single(Function(c) c.Text.EndsWith("fournisseurs.txt")).Text = choisi
                                   f.AcceptButton.PerformClick()
                               End Sub)
                         FrmSettings.Button2.PerformClick()
                         ' The boxes are read before Button6 reloads the settings, which would put
                         ' the old path back.
                         cases = {FrmSettings.TextBox1.Text, FrmSettings.TextBox2.Text, FrmSettings.TextBox3.Text, FrmSettings.TextBox4.Text}
                         FrmSettings.Button6.PerformClick()
                     End Sub)
                FormMain.ToolStripButton5.PerformClick()
                ' Only the second box changes, because Parcourir fills the first TextBox in the
                ' clicked button's own panel.
                Assert.Equal({"compte.txt", choisi, "debits.txt", "credits.txt"}.Select(Function(f) IO.Path.Combine(d, f)), cases)
            End Sub)
    End Sub

    <Fact>
    Sub Sans_ouverture_par_defaut_la_liste_reste_vide()
        Fenetres(
            Sub()
                Exemple()
                ' This is set after Exemple, which turns it on; the list stays empty, yet the four
                ' suppliers are still loaded.
                My.Settings.CheckENRetOPENparDEFAUT = False
                Demarrer()
                Assert.True(FormMain.Visible)
                Assert.Empty(FormMain.ListView1.Items)
                Assert.Equal(4, FrmAdd.ComboBox1.Items.Count)
            End Sub)
    End Sub

    <Fact>
    Sub Theme_sombre_applique_au_demarrage()
        Fenetres(
            Sub()
                Exemple()
                My.Settings.DarkTheme = True
                Demarrer()
                Dim sombre = Color.FromArgb(40, 40, 40)
                Assert.Equal(sombre, FormMain.BackColor)
                Assert.Equal(sombre, FormMain.Chart1.ChartAreas(0).BackColor)
                ' FrmEdit is never shown, yet its default instance is expected to carry the theme
                ' too.
                Assert.Equal(sombre, FrmEdit.BackColor)
                Assert.Equal("Apparence : Sombre", FrmSettings.Label16.Text)
            End Sub)
    End Sub

    ''' <summary>
    ''' The suppliers file is read by FrmAdd's worker, the ledger by FormMain's: either error shows
    ''' in the program's own FrmErr, on its thread.
    ''' </summary>
    <Theory>
    <InlineData("cheminP")>
    <InlineData("cheminDR")>
    Sub Fichier_absent_montre_FrmErr_quand_les_erreurs_sont_affichees(reglage As String)
        Fenetres(
            Sub()
                Dim absent = IO.Path.Combine(Exemple(), "absent.txt")
                ' My.Settings is indexed by name, so one body covers both the suppliers path and
                ' the ledger path.
                My.Settings(reglage) = absent
                My.Settings.SHOWerror = True
                Dim vu As Form = Nothing
                Dim texte As String = Nothing
                Quand(Function(f) TypeOf f Is FrmErr,
                      Sub(f)
                          vu = f
                          texte = f.Controls.Find("labelS", True)(0).Text
                          ' FrmErr is closed through Invoke, on the thread that owns it, so
                          ' start-up can carry on.
                          f.Invoke(Sub() f.Close())
                      End Sub)
                Demarrer()
                Assert.Same(FrmErr, vu)
                Assert.Contains(absent, texte)
                Assert.True(FormMain.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub Fichier_illisible_au_demarrage_laisse_la_liste_vide_sans_erreur_affichee()
        Fenetres(
            Sub()
                ' A line without tabs splits into one column, so Lire throws; SHOWerror is off
                ' from Exemple, so no FrmErr is expected.
                IO.File.WriteAllText(IO.Path.Combine(Exemple(), "compte.txt"), "pas un fichier Pay€")
                Demarrer()
                Assert.True(FormMain.Visible)
                Assert.Empty(FormMain.ListView1.Items)
                Assert.Equal("0,00 €", FormMain.Label2.Text)
                Assert.False(Application.OpenForms.OfType(Of FrmErr)().Any())
            End Sub)
    End Sub

    ''' <summary>
    ''' A "/°" line before any "/&amp;" of its group ends the load: the groups read before it stay.
    ''' </summary>
    <Fact>
    Sub Ligne_de_tableau_rejetee_arrete_la_lecture()
        Fenetres(
            Sub()
                ' Loisirs is valid, but it comes after the rejected line and is not loaded either.
                IO.File.WriteAllLines(IO.Path.Combine(Exemple(), "debits.txt"), {"~Maison", "/&Loyer", "_", "~Courses", "/°01.00", "/&Alimentation", "_", "~Loisirs", "/&Cinéma", "_"})
                Demarrer()
                Assert.Equal({"Maison"}, FrmAdd.TreeView1.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
                Assert.True(FormMain.Visible)
            End Sub)
    End Sub
End Class
