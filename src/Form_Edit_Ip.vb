Public Class Form_Edit_Ip

    Private Sub ButtonAdd_Click(sender As Object, e As EventArgs) Handles ButtonAdd.Click
        '' add the typed address, an empty entry adds nothing
        If Trim(TextBox1.Text) = "" Then Exit Sub
        ListBox1.Items.Add(Trim(TextBox1.Text))
        ListBox1.SelectedIndex = ListBox1.Items.Count - 1
        TextBox1.Text = ""
    End Sub

    Private Sub ButtonRemove_Click(sender As Object, e As EventArgs) Handles ButtonRemove.Click
        '' remove the selected address, the last one stays so the list never ends empty
        If ListBox1.SelectedIndex < 0 Or ListBox1.Items.Count < 2 Then Exit Sub
        ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        '' hand the list back to Form1 with the selected address chosen, else the first
        Form1.ComboBoxIPaddr.Items.Clear()
        For i As Integer = 0 To ListBox1.Items.Count - 1
            Form1.ComboBoxIPaddr.Items.Add(ListBox1.Items(i))
        Next
        Form1.ComboBoxIPaddr.SelectedIndex = Math.Max(ListBox1.SelectedIndex, 0)
        Close()
    End Sub
End Class
