''' <summary>
''' Round-trips the ledger through FrmSave and FrmOpen, which start FormMain's save and open
''' workers, and checks that an unreadable file leaves the list as it was. The dialogs' file names
''' are set directly, so no file dialog opens.
''' </summary>
Public Class FichierTests
    ''' <summary>
    ''' This gives every column and the group header of each row, so a round trip is compared in
    ''' full.
    ''' </summary>
    Private Function Lignes() As String()
        Return FormMain.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text)) + "@" + i.Group.Header).ToArray()
    End Function

    <Fact>
    Sub Enregistrer_puis_ouvrir_rend_la_meme_liste()
        Fenetres(
            Sub()
                Dim copie = IO.Path.Combine(Exemple(), "copie.txt")
                Demarrer()
                Dim avant = Lignes()
                FormMain.SaveFileDialog1.FileName = copie
                FrmSave.ShowDialog()
                Assert.Equal("Enregistrement terminé !", FrmSave.Label2.Text)
                Assert.Equal(3, IO.File.ReadAllLines(copie).Length)
                ' The list is emptied so that the reopened rows and groups come only from the
                ' file.
                FormMain.ListView1.Items.Clear()
                FormMain.ListView1.Groups.Clear()
                FormMain.OpenFileDialog1.FileName = copie
                FrmOpen.ShowDialog()
                ' BW_Open's completion only starts BWgraph; the chart is filled when that worker
                ' completes, hence the wait.
                Attendre(Function() Not FormMain.BWgraph.IsBusy)
                Assert.Equal("Ouverture terminé !", FrmOpen.Label2.Text)
                Assert.Equal("Récupération des données (3/3) ...", FrmOpen.Stat.Text)
                Assert.Equal(avant, Lignes())
                Assert.Equal("287,70 €", FormMain.Label2.Text)
                Assert.Equal({980.0, 0}, FormMain.Chart1.Series(1).Points.Select(Function(p) p.YValues(0)))
            End Sub)
    End Sub

    <Fact>
    Sub Fichier_illisible_laisse_la_liste_inchangee()
        Fenetres(
            Sub()
                Dim autre = IO.Path.Combine(Exemple(), "autre.txt")
                ' The third column is not a date, so Lire throws and BW_Open's completion calls
                ' Non before Remplir can run.
                IO.File.WriteAllLines(autre, {"-5,00" + vbTab + "Débit" + vbTab + "pas une date" + vbTab + "X" + vbTab + "Y" + vbTab + vbTab + "Z"})
                Demarrer()
                Dim avant = Lignes()
                FormMain.OpenFileDialog1.FileName = autre
                FrmOpen.ShowDialog()
                Assert.Equal("Erreur d'ouverture !", FrmOpen.Label2.Text)
                Assert.Equal(avant, Lignes())
                Assert.Equal("287,70 €", FormMain.Label2.Text)
            End Sub)
    End Sub
End Class
