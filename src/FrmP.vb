' Sends a problem report by email over SMTP with SSL. The subject is a fixed prefix plus the title
' box t, and the body holds the local time and the description from m. On failure the exception
' text is shown and the form stays open; on success a confirmation appears and the form closes.
Imports System.Net.Mail

Public Class FrmP


    Private Sub env_Click(sender As Object, e As EventArgs) Handles env.Click

        Try

            ' Using disposes both the message and the client even when Send throws, before the
            ' Catch block runs.
            Using msg As New MailMessage, sc As New SmtpClient("smtp.free.fr")

                msg.From = New MailAddress("reports@mailbox.example")
                msg.To.Add("reports@mailbox.example")
                msg.Subject = "Problème signalé (Pay€)/" & t.Text
                ' When infosyst is checked, the body adds the OS name, platform, OS version and
                ' the application version; otherwise it says that no info is included.
                If infosyst.Checked = True Then

                    msg.Body = "Signaler le : " & My.Computer.Clock.LocalTime & vbCrLf & _
                        "Déscription de l'érreur : " & vbCrLf & m.Text & _
                        vbCrLf & vbCrLf & "Info sur le système :" & vbCrLf & "syst.exploitation - " & My.Computer.Info.OSFullName & vbCrLf & "indicateur platforme - " & My.Computer.Info.OSPlatform & vbCrLf & "v.system - " & My.Computer.Info.OSVersion & vbCrLf & _
                        "v.logiciel - " & My.Application.Info.Version.ToString()

                Else

                    msg.Body = "Signaler le : " & My.Computer.Clock.LocalTime & vbCrLf & _
                        "Déscription de l'érreur : " & vbCrLf & m.Text & _
                        vbCrLf & vbCrLf & "Info sur le système : Pas d'info !"

                End If

                sc.Credentials = New System.Net.NetworkCredential("account@mailbox.example", "YOUR_SMTP_PASSWORD")
                sc.EnableSsl = True
                sc.Send(msg)
            End Using

        Catch ex As Exception

            MsgBox(ex.ToString)
            ' Exit Sub skips the confirmation and Close, so the typed report stays in the form for
            ' another attempt.
            Exit Sub

        End Try

        env.Visible = True
        GroupBox3.Visible = True

        MsgBox("Le rapport d'érreur à été envoyer, merci de votre aide !", MsgBoxStyle.Information, "Rapport envoyer")

        Me.Close()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Closes the form without sending anything.
        Me.Close()
    End Sub

    Private Sub FrmP_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

End Class
