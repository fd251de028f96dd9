Imports SerialToXPort.My

' Jobs 11 to 13: the child forms that list the COM ports, edit the IP list and set the serial port.
Module FormsTests

    Public Sub TestListComsShowsThePortsAndDoubleClickSelects()
        SerialDevice("COM7")
        ' The COM8 link points at a plain file whose name has parentheses of its own, so the port
        ' must be read from the final "(COM8)".
        File.WriteAllText("Serial (USB)", "")
        Run("ln", "-s ""Serial (USB)"" COM8").WaitForExit() '' a device name with ")" before its "(COM8)"
        Dim f As Form1 = Start()
        f.ButtonGetCom.PerformClick()
        Dim ports As Form_Ports = MyProject.Forms.Form_Ports
        Check(ports.Visible And ports.ListBox1.Items.Count = 2 AndAlso ports.ListBox1.Items(0).StartsWith("COM7     /dev/pts/"), "COM7 listed with its device")
        Check(ports.ListBox1.Items(1) = "COM8     Serial (USB)", "COM8 listed with its name")
        ports.ListBox1.SelectedIndex = 0
        Raise(ports.ListBox1, "OnDoubleClick", EventArgs.Empty)
        Check(f.ComboBoxCom.Text = "COM7", "COM7 selected")
    End Sub

    Public Sub TestEditIpListAddsRemovesAndPersists()
        Dim f As Form1 = Start()
        Raise(f.LabelEdit, "OnClick", EventArgs.Empty)
        Dim edit As Form_Edit_Ip = MyProject.Forms.Form_Edit_Ip
        edit.ListBox1.SelectedIndex = 0
        ' With a single address left, the remove is refused, and the blank entry trims to empty
        ' and is not added.
        edit.ButtonRemove.PerformClick()
        edit.TextBox1.Text = " "
        edit.ButtonAdd.PerformClick()
        Check(edit.Visible And edit.ListBox1.Items.Cast(Of String).SequenceEqual({"127.0.0.1"}), "the last address stays and an empty one is refused")
        For Each address As String In {"127.0.0.2", "127.0.0.3"}
            edit.TextBox1.Text = address
            edit.ButtonAdd.PerformClick()
        Next
        ' The list is .1, .2, .3; removing index 0 leaves .2 and .3, and selecting index 1 makes
        ' OK choose 127.0.0.3.
        edit.ListBox1.SelectedIndex = 0
        edit.ButtonRemove.PerformClick()
        edit.ListBox1.SelectedIndex = 1
        edit.ButtonOK.PerformClick()
        Check(f.ComboBoxIPaddr.Items.Cast(Of String).SequenceEqual({"127.0.0.2", "127.0.0.3"}) And f.ComboBoxIPaddr.Text = "127.0.0.3", "the list handed back")
        ' Restart saves and reloads the settings, so the list and its selection must go through
        ' IPaddress and IPindex.
        f = Restart()
        Check(f.ComboBoxIPaddr.Items.Cast(Of String).SequenceEqual({"127.0.0.2", "127.0.0.3"}) And f.ComboBoxIPaddr.Text = "127.0.0.3", "the list after a restart")
    End Sub

    Public Sub TestSerialSettingsOpenThePortAndPersist()
        SerialDevice("COM9")
        Dim f As Form1 = Start()
        Raise(f.LabelSetCom, "OnClick", EventArgs.Empty)
        Dim settings As Form_Serial_Settings = MyProject.Forms.Form_Serial_Settings
        ' These are the values Form1 holds after CleanUp's settings reset.
        Check(settings.NumericUpDownBaud.Value = 9600 And settings.NumericUpDownDataBits.Value = 8 And settings.ComboBoxStopBits.Text = "One" And
              settings.ComboBoxParity.Text = "None" And settings.ComboBoxFlow.Text = "None", "Form1's values shown")
        settings.NumericUpDownBaud.Value = 19200
        settings.NumericUpDownDataBits.Value = 7
        settings.ComboBoxStopBits.SelectedItem = "Two"
        settings.ComboBoxParity.SelectedItem = "Even"
        settings.ComboBoxFlow.SelectedItem = "XOnXOff"
        ' OK stores the list indexes in Form1, and the port opened next is checked for the
        ' matching settings.
        settings.ButtonOK.PerformClick()
        f.ComboBoxCom.SelectedItem = "COM9"
        f.ButtonStart.PerformClick()
        Dim port As SerialPort = f.SerialPort1
        Check(port.IsOpen And port.BaudRate = 19200 And port.DataBits = 7 And port.StopBits = StopBits.Two And port.Parity = Parity.Even And
              port.Handshake = Handshake.XOnXOff, "the port opened with them")
        f = Restart()
        ' Two is index 2, Even index 2 and XOnXOff index 1, the same as the StopBits, Parity and
        ' Handshake enum values.
        Check(f.ComBaudRate = 19200 And f.ComDataBits = 7 And f.ComStopBits = 2 And f.ComParity = 2 And f.ComFlow = 1, "kept through a restart")
    End Sub
End Module
