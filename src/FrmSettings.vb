''' <summary>
''' Settings window. Its text and check boxes are bound to My.Settings, so a change reaches the
''' settings at once; Button5 saves them for the next start, Button6 reloads the saved ones.
''' </summary>
Public Class FrmSettings
    ''' <summary>
    ''' Each browse button fills the text box of its own panel.
    ''' </summary>
    Private Sub Parcourir_Click(sender As Object, e As EventArgs) Handles Button1.Click, Button2.Click, Button3.Click, Button4.Click
        Dim t As TextBox = CType(sender, Control).Parent.Controls.OfType(Of TextBox)().First()
        OpenFileDialog1.FileName = t.Text
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then t.Text = OpenFileDialog1.FileName
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        My.Settings.Reload()
        Me.Close()
    End Sub
End Class
