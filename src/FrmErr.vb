''' <summary>
''' Error dialog: a caller fills its labels and detail box through SetERR before showing it, one
''' button closes it, and the other saves those same fields as a text error report, then closes.
''' </summary>
Public Class FrmErr

    Private Sub button1_Click(sender As Object, e As EventArgs) Handles button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The message argument is only displayed, while messageErr goes to labelS, which the saved
    ''' report labels as the error description.
    ''' </summary>
    Public Sub SetERR(message As String, titre As String, CodeErr As String, DetailErr As String, messageErr As String)
        Me.labelTITRE.Text = titre
        Me.labelMESSAGE.Text = message
        Me.labelCE.Text = CodeErr
        Me.labelS.Text = messageErr
        Me.textBoxDe.Text = DetailErr
    End Sub

    Private Sub button2_Click(sender As Object, e As EventArgs) Handles button2.Click
        Dim save As New SaveFileDialog
        save.Filter = "Fichier texte|*.txt"
        save.FileName = "Rapport d'erreur Pay€.txt"
        save.ValidateNames = True
        If save.ShowDialog() = DialogResult.OK Then
            ' The chosen path is overwritten, and the report omits the title and message labels;
            ' Date.Now is concatenated in the current culture's format.
            Dim rapport As New System.IO.StreamWriter(save.FileName)
            rapport.Write("Rapport d'erreur du " & Date.Now & " (Pay€) :" & Environment.NewLine & Environment.NewLine & "Déscription de l'erreur : " & Me.labelS.Text & Environment.NewLine & "Code d'erreur : " & Me.labelCE.Text & Environment.NewLine & "Détail de l'erreur :" & Environment.NewLine & Me.textBoxDe.Text)
            rapport.Close()
            MessageBox.Show("Rapport d'erreur enregistré !", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The dialog closes only after a save; cancelling the save dialog leaves it open.
            Me.Close()
        End If
    End Sub

    Private Sub FrmErr_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
