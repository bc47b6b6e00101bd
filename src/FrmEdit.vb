''' <summary>
''' FrmAdd on the selected row of FormMain.ListView1: FrmAdd's controls and code, with the row's
''' values filled in and written back to that row by FrmAdd's Button1.
''' </summary>
Public Class FrmEdit
    ''' <summary>
    ''' Runs after FrmAdd's Load, so the row's date replaces today's.
    ''' </summary>
    Private Sub FrmEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormMain.FO = "Edit"
        Dim itm = FormMain.ListView1.SelectedItems(0)
        ComboBox1.Items.Clear()
        ComboBox1.Items.AddRange(FrmAdd.ComboBox1.Items.Cast(Of Object)().ToArray())
        Copier(FrmAdd.TreeView1, TreeView1)
        Copier(FrmAdd.TreeView2, TreeView2)
        RadioButton2.Checked = itm.SubItems(1).Text = "Crédit"
        RadioButton1.Checked = Not RadioButton2.Checked
        NumericUpDown1.Value = CDec(itm.Text)
        DateTimePicker1.Value = CDate(itm.SubItems(2).Text)
        ComboBox1.Text = itm.SubItems(3).Text
        ' The category path "Groupe>Catégorie" selects its node, as far as it is found.
        Dim arbre = If(RadioButton1.Checked, TreeView1, TreeView2)
        Dim nodes = arbre.Nodes
        For Each nom In itm.SubItems(4).Text.Split(">"c)
            Dim n = nodes.Cast(Of TreeNode)().FirstOrDefault(Function(x) x.Text = nom)
            If n Is Nothing Then Exit For
            arbre.SelectedNode = n
            nodes = n.Nodes
        Next
        TextBox1.Text = itm.SubItems(4).Text
        TextBox2.Text = itm.SubItems(5).Text
    End Sub

    ''' <summary>
    ''' The trees here are copies of FrmAdd's: a category deleted here (Button5, after FrmAdd's
    ''' handler) is deleted there, and what FrmAddGrpe and FrmAddCateg add to FrmAdd's trees
    ''' (Button6, Button8) is copied here once they close.
    ''' </summary>
    Private Sub Categories_Click(sender As Object, e As EventArgs) Handles Button5.Click, Button6.Click, Button8.Click
        If sender Is Button5 Then
            Copier(TreeView1, FrmAdd.TreeView1)
            Copier(TreeView2, FrmAdd.TreeView2)
        Else
            Copier(FrmAdd.TreeView1, TreeView1)
            Copier(FrmAdd.TreeView2, TreeView2)
        End If
    End Sub

    Private Sub Copier(source As TreeView, cible As TreeView)
        cible.Nodes.Clear()
        For Each n As TreeNode In source.Nodes
            cible.Nodes.Add(n.Clone())
        Next
    End Sub

    ''' <summary>
    ''' The edited row is taken out once FrmAdd's checks have passed, and comes back filled anew.
    ''' </summary>
    Protected Overrides Function Ligne(montant As String) As ListViewItem
        FormMain.ListView1.SelectedItems(0).Remove()
        Return MyBase.Ligne(montant)
    End Function
End Class
