''' <summary>
''' Adds a supplier to the entry dialogs' list and, as its last line, to the suppliers file, which
''' FrmAdd reads from its end: the new name comes first in both.
''' </summary>
Public Class FrmAddProv
    Private Sub FrmAddProv_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ListView1.Items.Clear()
        For Each p In FrmAdd.ComboBox1.Items
            ListView1.Items.Add(p.ToString)
        Next
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If TextBox1.Text = "" Then Exit Sub
        Try
            Dim f = FrmSettings.TextBox2.Text
            IO.File.WriteAllLines(f, IO.File.ReadAllLines(f).Concat({TextBox1.Text}))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Text)
            Exit Sub
        End Try
        FrmAdd.ComboBox1.Items.Insert(0, TextBox1.Text)
        If FormMain.FO = "Edit" Then FrmEdit.ComboBox1.Items.Insert(0, TextBox1.Text)
        TextBox1.Clear()
        Me.Close()
    End Sub
End Class
