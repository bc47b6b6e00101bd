''' <summary>
''' Reports by mail through the stand-in of stubs/smtp (started by .ci/run), and FrmErr's saved
''' report.
''' </summary>
Public Class RapportTests
    ''' <summary>
    ''' Mailbox folder where each sent mail becomes one file. It comes from PAYE_SMTP when that is
    ''' set, else /tmp/paye-smtp. Its parent folder also holds serveur.pid.
    ''' </summary>
    Private ReadOnly boite As String = IO.Path.Combine(If(Environment.GetEnvironmentVariable("PAYE_SMTP"), "/tmp/paye-smtp"), "messages")

    Private Function Envoyer(titre As String, infos As Boolean) As String
        ' Files already there are listed first, so the new mail is found as the difference. Single
        ' fails the test if the send left no new file or more than one.
        Dim avant = IO.Directory.GetFiles(boite)
        Dim texte As Func(Of String) = Nothing
        Fenetres(
            Sub()
                Puis(Sub()
                         FrmP.t.Text = titre
                         FrmP.m.Text = "Le graphique reste vide."
                         FrmP.infosyst.Checked = infos
                         texte = Message()
                         FrmP.env.PerformClick()
                         ' Sent, FrmP closes itself; not sent, it stays open.
                         If FrmP.Visible Then FrmP.Button3.PerformClick()
                     End Sub)
                ' This click opens FrmP, where the steps queued with Puis run. Message() was armed
                ' before the send, and texte is read only after this click returns.
                FormMain.ToolStripButton6.PerformClick()
            End Sub)
        Assert.Equal("Le rapport d'érreur à été envoyer, merci de votre aide !", texte())
        Dim brut = IO.File.ReadAllText(IO.Directory.GetFiles(boite).Except(avant).Single())
        Dim entete = brut.Substring(0, brut.IndexOf(vbCrLf + vbCrLf))
        ' The body is decoded from the end of the header onward. The leading CRLF pair does no
        ' harm because Convert.FromBase64String skips white space.
        Dim corps = Text.Encoding.UTF8.GetString(Convert.FromBase64String(brut.Substring(entete.Length)))
        ' The result is the decoded subject, then a LF, then the body. This lets callers check the
        ' subject with StartsWith on the subject plus vbLf.
        Return Mime(Text.RegularExpressions.Regex.Match(entete, "Subject: (.*)").Groups(1).Value.Trim()) + vbLf + corps
    End Function

    ''' <summary>
    ''' A "=?utf-8?Q?...?=" header word as text.
    ''' </summary>
    Private Function Mime(mot As String) As String
        ' Only the text between =?utf-8?Q? and ?= is kept. A word in any other form yields an
        ' empty string.
        Dim q = Text.RegularExpressions.Regex.Match(mot, "^=\?utf-8\?Q\?(.*)\?=$").Groups(1).Value
        Dim octets As New List(Of Byte)
        Dim i = 0
        While i < q.Length
            ' =XX is one byte in hex, _ is a space, and any other character is its own byte. For
            ' example, Pay=E2=82=AC gives the bytes E2 82 AC after Pay, which UTF-8 turns into
            ' Pay€.
            If q(i) = "="c Then
                octets.Add(Convert.ToByte(q.Substring(i + 1, 2), 16))
                i += 3
            Else
                octets.Add(AscW(If(q(i) = "_"c, " "c, q(i))))
                i += 1
            End If
        End While
        Return Text.Encoding.UTF8.GetString(octets.ToArray())
    End Function

    <Fact>
    Sub Rapport_envoye_avec_et_sans_infos_systeme()
        Dim avec = Envoyer("Graphique vide", True)
        Assert.StartsWith("Problème signalé (Pay€)/Graphique vide" + vbLf, avec)
        Assert.Contains("Le graphique reste vide.", avec)
        Assert.Contains("syst.exploitation - ", avec)
        Dim sans = Envoyer("Solde faux", False)
        Assert.StartsWith("Problème signalé (Pay€)/Solde faux" + vbLf, sans)
        Assert.Contains("Info sur le système : Pas d'info !", sans)
    End Sub

    <Fact>
    Sub Serveur_absent_montre_l_erreur_et_garde_la_fenetre()
        Dim dossier = IO.Path.GetDirectoryName(boite)
        ' The server is stopped through the id in serveur.pid. The half-second pause gives it time
        ' to stop before the send is tried.
        Dim arret = Process.Start("kill", IO.File.ReadAllText(IO.Path.Combine(dossier, "serveur.pid")).Trim())
        arret.WaitForExit()
        Threading.Thread.Sleep(500)
        Try
            Fenetres(
                Sub()
                    Dim texte As Func(Of String) = Nothing
                    Dim ouverte As Boolean
                    Puis(Sub()
                             FrmP.t.Text = "Hors ligne"
                             texte = Message()
                             FrmP.env.PerformClick()
                             ouverte = FrmP.Visible
                             FrmP.Button3.PerformClick()
                         End Sub)
                    FormMain.ToolStripButton6.PerformClick()
                    Assert.Contains("SmtpException", texte())
                    Assert.True(ouverte)
                    Assert.False(FrmP.Visible)
                End Sub)
        Finally
            ' Restarting in Finally lets later mail tests send even when an assert above fails.
            Dim depart = Process.Start("sh", IO.Path.Combine(Racine, "stubs", "smtp", "demarrer.sh"))
            depart.WaitForExit()
        End Try
    End Sub

    <Fact>
    Sub Rapport_d_erreur_enregistre_ce_que_FrmErr_montre()
        Dim fichier = IO.Path.Combine(IO.Path.GetTempPath(), "rapport-paye.txt")
        ' Deleting first means the final read can only see this run's file. File.Delete does not
        ' throw when the file is absent.
        IO.File.Delete(fichier)
        Fenetres(
            Sub()
                FrmErr.SetERR("Message", "Titre", "Code 42", "Détail de la pile", "Fichier introuvable")
                Dim texte As Func(Of String) = Nothing
                Puis(Sub()
                         ' The save dialog is picked by its type name DialogForm. Its default file
                         ' name is replaced with the temp path, and AcceptButton confirms it.
                         Quand(Function(f) f.GetType().Name = "DialogForm",
                               Sub(f)
                                   f.Controls.OfType(Of ComboBox)().Single(Function(c) c.Text = "Rapport d'erreur Pay€.txt").Text = fichier
                                   texte = Message()
                                   f.AcceptButton.PerformClick()
                               End Sub)
                         CType(FrmErr.Controls.Find("button2", True)(0), Button).PerformClick()
                     End Sub)
                FrmErr.ShowDialog()
                Assert.Equal("Rapport d'erreur enregistré !", texte())
            End Sub)
        Dim rapport = IO.File.ReadAllText(fichier)
        Assert.Contains("Déscription de l'erreur : Fichier introuvable" + Environment.NewLine + "Code d'erreur : Code 42" + Environment.NewLine + "Détail de l'erreur :" + Environment.NewLine + "Détail de la pile", rapport)
    End Sub
End Class
