Public Class Form_Ports

    Private Sub ListBox1_DoubleClick(sender As Object, e As EventArgs) Handles ListBox1.DoubleClick
        '' select the double clicked port in Form1, an entry starts with its name such as "COM3"
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        Form1.ComboBoxCom.SelectedItem = Split(ListBox1.SelectedItem, " ")(0)
    End Sub
End Class
