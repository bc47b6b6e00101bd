''' <summary>
''' Deletes the checked suppliers from the entry dialogs' list and from the suppliers file.
''' </summary>
Public Class FrmSupprProv
    Private Sub FrmSupprProv_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ListView1.Items.Clear()
        For Each p In FrmAdd.ComboBox1.Items
            ListView1.Items.Add(p.ToString)
        Next
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim noms = ListView1.CheckedItems.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToList()
        Try
            Dim f = FrmSettings.TextBox2.Text
            IO.File.WriteAllLines(f, IO.File.ReadAllLines(f).Where(Function(l) Not noms.Contains(l)))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Text)
            Exit Sub
        End Try
        For Each n In noms
            FrmAdd.ComboBox1.Items.Remove(n)
            If FormMain.FO = "Edit" Then FrmEdit.ComboBox1.Items.Remove(n)
        Next
        Me.Close()
    End Sub
End Class
