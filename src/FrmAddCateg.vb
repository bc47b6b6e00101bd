''' <summary>
''' Adds a typed category name as a root node to FrmAdd's TreeView1 for "Débit" or TreeView2 for
''' "Crédit". Loading copies those trees' root texts into local preview trees, a timer polls the
''' inputs to enable Button1 and show the matching tree, and closing resets the inputs and clears
''' the previews.
''' </summary>
Public Class FrmAddCateg
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Any other combo text adds nothing, but the form still closes.
        If ComboBox1.Text = "Débit" Then
            FrmAdd.TreeView1.Nodes.Add(TextBox1.Text)
        End If
        If ComboBox1.Text = "Crédit" Then
            FrmAdd.TreeView2.Nodes.Add(TextBox1.Text)
        End If
        Me.Close()
    End Sub

    Private Sub FrmAddCateg_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Integer
        ' Only top-level node texts are copied, not children.
        For i = 0 To FrmAdd.TreeView1.Nodes.Count - 1
            TreeView1.Nodes.Add(FrmAdd.TreeView1.Nodes.Item(i).Text)
        Next
        Dim j As Integer
        For j = 0 To FrmAdd.TreeView2.Nodes.Count - 1
            TreeView2.Nodes.Add(FrmAdd.TreeView2.Nodes.Item(j).Text)
        Next
        Timer1.Start()
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Polling makes the button state lag typing by up to one tick.
        If ComboBox1.Text = "" Or TextBox1.Text = "" Then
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
        ' Tested last, so an empty selection hides both trees.
        If ComboBox1.Text = "" Then
            TreeView1.Visible = False
            TreeView2.Visible = False
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub FrmAddCateg_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        TextBox1.Text = ""
        ComboBox1.Text = Nothing
        ' Clearing stops a reused instance from copying the nodes twice on its next load.
        TreeView1.Nodes.Clear()
        TreeView2.Nodes.Clear()
    End Sub
End Class
