''' <summary>
''' Dialog that adds a named child under a top-level category of FrmAdd's debit tree (TreeView1) or
''' credit tree (TreeView2). Load copies only the root node texts into local trees, so local indices
''' match FrmAdd's roots. A timer enables Button1 only when a name and a category are set, and shows
''' the tree matching ComboBox1. Closing resets the inputs and empties both trees, so each opening
''' copies the roots again.
''' </summary>
Public Class FrmAddGrpe

    Private Sub FrmAddGrpe_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        For i As Integer = 0 To FrmAdd.TreeView1.Nodes.Count - 1
            TreeView1.Nodes.Add(FrmAdd.TreeView1.Nodes(i).Text)
        Next
        For i As Integer = 0 To FrmAdd.TreeView2.Nodes.Count - 1
            TreeView2.Nodes.Add(FrmAdd.TreeView2.Nodes(i).Text)
        Next
        Timer1.Start()
        Button1.Enabled = False


    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The reset text in Label5 means no category has been picked since the last type change or
        ' close.
        If TextBox1.Text = "" Or Label5.Text = "Catégorie séléctionnée : -" Then
            Button1.Enabled = False
        Else
            Button1.Enabled = True
        End If

        If ComboBox1.Text = "Débit" Then
            TreeView1.Visible = True
            TreeView2.Visible = False
        End If
        If ComboBox1.Text = "Crédit" Then
            TreeView1.Visible = False
            TreeView2.Visible = True
        End If
        If ComboBox1.Text = "" Then
            TreeView1.Visible = False
            TreeView2.Visible = False
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If ComboBox1.Text = "Débit" Then
            ' Index is the root position, which addresses FrmAdd.TreeView1 directly because the
            ' local roots keep its order.
            Dim slctnddebit As Integer = TreeView1.SelectedNode.Index
            FrmAdd.TreeView1.Nodes(slctnddebit).Nodes.Add(TextBox1.Text)
        End If

        If ComboBox1.Text = "Crédit" Then
            Dim slctnddebit As Integer = TreeView2.SelectedNode.Index
            FrmAdd.TreeView2.Nodes(slctnddebit).Nodes.Add(TextBox1.Text)
        End If

        Me.Close()


    End Sub

    Private Sub TreeView2_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles TreeView2.AfterSelect
        Label5.Text = "Catégorie séléctionnée : " & TreeView2.SelectedNode.FullPath
    End Sub

    Private Sub TreeView1_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles TreeView1.AfterSelect
        Label5.Text = "Catégorie séléctionnée : " & TreeView1.SelectedNode.FullPath
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Clearing the shown selection makes the next tick disable Button1 until a node in the
        ' newly shown tree is picked.
        Label5.Text = "Catégorie séléctionnée : -"
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub FrmAddGrpe_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Both buttons and the window's close box end up here through Close.
        TextBox1.Text = ""
        Label5.Text = "Catégorie séléctionnée : -"
        ComboBox1.Text = Nothing
        TreeView1.Nodes.Clear()
        TreeView2.Nodes.Clear()
    End Sub

End Class
