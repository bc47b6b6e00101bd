''' <summary>
''' Deletes the checked suppliers from the entry dialogs' list and from the suppliers file.
''' </summary>
Public Class FrmSupprProv
    Private Sub FrmSupprProv_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FrmAddProv.Lister(ListView1)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim noms = ListView1.CheckedItems.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToList()
        If Not FrmAddProv.Reecrire(Function(l) l.Where(Function(n) Not noms.Contains(n)), Text) Then Exit Sub
        For Each n In noms
            FrmAdd.ComboBox1.Items.Remove(n)
            If FormMain.FO = "Edit" Then FrmEdit.ComboBox1.Items.Remove(n)
        Next
        Me.Close()
    End Sub
End Class
