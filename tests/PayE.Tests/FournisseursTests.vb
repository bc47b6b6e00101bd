''' <summary>
''' Adds and deletes suppliers through FrmAddProv and FrmSupprProv, opened from FrmAdd, and checks
''' FrmAdd's list against the suppliers file, which holds the same names in reverse order.
''' Fournisseurs nests two Puis calls so that each action runs inside the modal dialog it targets,
''' and it reads the list once the inner dialog has closed.
''' </summary>
Public Class FournisseursTests
    ''' <summary>
    ''' Opens FrmAdd from the toolbar, runs the action in the suppliers dialog that the button
    ''' opens, and gives FrmAdd's list once that dialog has closed.
    ''' </summary>
    Private Function Fournisseurs(bouton As Button, action As Action) As String()
        Dim liste As String() = Nothing
        ' This is queued before ToolStripButton1 opens FrmAdd modally, so it runs in FrmAdd's
        ' loop.
        Puis(Sub()
                 ' This must be queued before the click, which does not return until the suppliers
                 ' dialog closes.
                 Puis(action)
                 bouton.PerformClick()
                 liste = FrmAdd.ComboBox1.Items.Cast(Of String)().ToArray()
                 FrmAdd.Button2.PerformClick()
             End Sub)
        FormMain.ToolStripButton1.PerformClick()
        Return liste
    End Function

    <Fact>
    Sub Fournisseur_ajoute_en_tete_de_liste_et_en_fin_de_fichier()
        Fenetres(
            Sub()
                Exemple()
                Demarrer()
                Dim existants As String() = Nothing
                Dim liste = Fournisseurs(FrmAdd.Button3,
                                         Sub()
                                             existants = FrmAddProv.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
                                             FrmAddProv.TextBox1.Text = "Garage Dupont"
                                             FrmAddProv.Button1.PerformClick()
                                         End Sub)
                Assert.Equal({"Employeur SARL", "Supermarché du Centre", "Électricité de France", "Boulangerie Martin"}, existants)
                Assert.Equal({"Garage Dupont", "Employeur SARL", "Supermarché du Centre", "Électricité de France", "Boulangerie Martin"}, liste)
                ' The new name is appended as the file's last line, the reverse of the list, where
                ' it comes first.
                Assert.Equal({"Boulangerie Martin", "Électricité de France", "Supermarché du Centre", "Employeur SARL", "Garage Dupont"}, IO.File.ReadAllLines(My.Settings.cheminP))
            End Sub)
    End Sub

    <Fact>
    Sub Fournisseurs_coches_supprimes_de_la_liste_et_du_fichier()
        Fenetres(
            Sub()
                Exemple()
                Demarrer()
                Dim liste = Fournisseurs(FrmAdd.Button4,
                                         Sub()
                                             ' Items 0 and 3 are the list's first and last names,
                                             ' Employeur SARL and Boulangerie Martin.
                                             FrmSupprProv.ListView1.Items(0).Checked = True
                                             FrmSupprProv.ListView1.Items(3).Checked = True
                                             FrmSupprProv.Button1.PerformClick()
                                         End Sub)
                Assert.Equal({"Supermarché du Centre", "Électricité de France"}, liste)
                ' Reecrire keeps the remaining lines in file order, so the file and the list stay
                ' each other's reverse.
                Assert.Equal({"Électricité de France", "Supermarché du Centre"}, IO.File.ReadAllLines(My.Settings.cheminP))
            End Sub)
    End Sub

    <Fact>
    Sub Fichier_des_fournisseurs_absent_laisse_la_liste_inchangee()
        Fenetres(
            Sub()
                Exemple()
                Demarrer()
                IO.File.Delete(My.Settings.cheminP)
                Dim texte As Func(Of String) = Nothing
                Dim liste = Fournisseurs(FrmAdd.Button3,
                                         Sub()
                                             FrmAddProv.TextBox1.Text = "Garage Dupont"
                                             ' This is registered before Button1, whose message
                                             ' box is modal; the text is read later through the
                                             ' returned function, once the timer has filled it.
                                             texte = Message()
                                             FrmAddProv.Button1.PerformClick()
                                             ' Reecrire fails, so Button1 exits before Me.Close
                                             ' and the dialog is still open here.
                                             FrmAddProv.Button2.PerformClick()
                                         End Sub)
                Assert.Contains("fournisseurs.txt", texte())
                Assert.Equal(4, liste.Length)
                ' ReadAllLines throws before WriteAllLines runs, so the file is not recreated.
                Assert.False(IO.File.Exists(My.Settings.cheminP))
            End Sub)
    End Sub
End Class
