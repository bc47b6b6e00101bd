''' <summary>
''' Adds a supplier to the entry dialogs' list and, as its last line, to the suppliers file, which
''' FrmAdd reads from its end: the new name comes first in both.
''' </summary>
Public Class FrmAddProv
    Private Sub FrmAddProv_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Lister(ListView1)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If TextBox1.Text = "" Then Exit Sub
        If Not Reecrire(Function(l) l.Concat({TextBox1.Text}), Text) Then Exit Sub
        FrmAdd.ComboBox1.Items.Insert(0, TextBox1.Text)
        If FormMain.FO = "Edit" Then FrmEdit.ComboBox1.Items.Insert(0, TextBox1.Text)
        TextBox1.Clear()
        Me.Close()
    End Sub

    ''' <summary>
    ''' FrmAdd's suppliers, as FrmAddProv and FrmSupprProv list them.
    ''' </summary>
    Shared Sub Lister(liste As ListView)
        liste.Items.Clear()
        For Each p In FrmAdd.ComboBox1.Items
            liste.Items.Add(p.ToString)
        Next
    End Sub

    ''' <summary>
    ''' Rewrites the suppliers file (FrmSettings.TextBox2) with the lines that changer makes of its
    ''' own; a file that can't be read or written is said in a message, and nothing changes.
    ''' </summary>
    Shared Function Reecrire(changer As Func(Of String(), IEnumerable(Of String)), titre As String) As Boolean
        Try
            Dim f = FrmSettings.TextBox2.Text
            IO.File.WriteAllLines(f, changer(IO.File.ReadAllLines(f)))
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, titre)
            Return False
        End Try
    End Function
End Class
