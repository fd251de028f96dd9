''' <summary>
''' Edits Form1's serial settings in place: loading copies Form1's baud rate, data bits and three
''' list indexes into the controls, and OK writes every control back to Form1 and closes. Closing
''' the window any other way leaves Form1's values as they were.
''' </summary>
Public Class Form_Serial_Settings

    Private Sub Form_Serial_Settings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '' show Form1's serial settings, the list items stand in the order of the enum values
        NumericUpDownBaud.Value = Form1.ComBaudRate
        NumericUpDownDataBits.Value = Form1.ComDataBits
        ComboBoxStopBits.SelectedIndex = Form1.ComStopBits
        ComboBoxParity.SelectedIndex = Form1.ComParity
        ComboBoxFlow.SelectedIndex = Form1.ComFlow
    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        Form1.ComBaudRate = NumericUpDownBaud.Value
        Form1.ComDataBits = NumericUpDownDataBits.Value
        ' A combo box with nothing selected gives -1 here, and that value would be stored as it
        ' is.
        Form1.ComStopBits = ComboBoxStopBits.SelectedIndex
        Form1.ComParity = ComboBoxParity.SelectedIndex
        Form1.ComFlow = ComboBoxFlow.SelectedIndex
        Close()
    End Sub
End Class
