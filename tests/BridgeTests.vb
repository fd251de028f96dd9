Imports SerialToXPort.My

' Jobs 1 to 9: the start, both connections, the relay both ways and what Form1 shows of it.
Module BridgeTests

    Public Sub TestStartAppliesSavedSettings()
        ' CleanUp resets the settings before each test, so these values are all Form1 sees at
        ' load.
        MySettings.Default.SerialCom = 2
        MySettings.Default.IPaddress = "127.0.0.1,127.0.0.2"
        MySettings.Default.IPindex = 1
        MySettings.Default.IPport = "10002"
        MySettings.Default.ShowBuffer = False
        ' Start shows the default Form1 and pumps messages, so its Load handler has applied the
        ' settings before any check runs.
        Dim f As Form1 = Start()
        Check(f.LabelVersion.Text = "v1.1" And f.Icon IsNot Nothing, "v1.1 and the icon")
        Check(f.ComboBoxCom.Items.Count = 255 And f.ComboBoxCom.Items(0) = "COM1" And f.ComboBoxCom.Items(254) = "COM255", "COM1..COM255")
        Check(f.ComboBoxCom.Text = "COM3", "saved SerialCom 2 selects COM3")
        Check(f.ComboBoxIPaddr.Items.Count = 2 And f.ComboBoxIPaddr.Text = "127.0.0.2" And f.TextBoxIPport.Text = "10002", "IP list, index and port")
        Check(Not f.CheckBoxShowBuffer.Checked And f.CheckBoxAct.Checked, "check boxes")
    End Sub

    Public Sub TestSerialPortOpensAndCloses()
        ' The device end handed back is dropped; Form1 needs only the COM9 link in the working
        ' folder to open the port.
        SerialDevice("COM9")
        Dim f As Form1 = Start()
        f.ComboBoxCom.SelectedItem = "COM9"
        ' ButtonStart toggles, so the first click opens the port and the second must close it; the
        ' two checks depend on that order.
        f.ButtonStart.PerformClick()
        Check(f.SerialPort1.IsOpen And f.ButtonStart.Text = "Disconnect" And f.LabelSendComPort.Visible And Not f.LabelSetCom.Visible, "COM9 open")
        f.ButtonStart.PerformClick()
        Check(Not f.SerialPort1.IsOpen And f.ButtonStart.Text = "Connect" And f.LabelSetCom.Visible, "COM9 closed")
    End Sub

    ''' <summary>
    ''' CleanUp deletes every COM* entry before each test and nothing links COM250, so the open
    ''' fails and the exception text follows the fixed prefix in the log.
    ''' </summary>
    Public Sub TestSerialOpenErrorIsLogged()
        Dim f As Form1 = Start()
        f.ComboBoxCom.SelectedItem = "COM250"
        f.ButtonStart.PerformClick()
        Check(f.RichTextBoxCmds.Text.Contains("SerialPort COM250 Open Error = "), "the open error in the log")
        Check(Not f.SerialPort1.IsOpen And f.ButtonStart.Text = "Connect", "the port stays closed")
    End Sub

    Public Sub TestXPortConnectsAndDisconnects()
        Dim f As Form1 = Start()
        ' The listener takes a free loopback port, and XPortDevice writes that number into
        ' TextBoxIPport, so Connect dials it.
        Dim listener As TcpListener = XPortDevice(f)
        f.ButtonConnect.PerformClick()
        ' Form1's connection waits in the listener's backlog until it is accepted here.
        Dim xport As TcpClient = listener.AcceptTcpClient()
        Check(f.ButtonConnect.Text = "Disconnect" And Not f.LabelEdit.Visible And f.LabelSendXPort.Visible, "connected")
        f.ButtonConnect.PerformClick()
        ' Once Form1 has closed its socket, a one-byte read at the accepted end returns zero bytes
        ' and FromXPort gives back "".
        Check(FromXPort(xport, 1) = "" And f.ButtonConnect.Text = "Connect" And f.LabelEdit.Visible, "disconnected")
        listener.Stop()
    End Sub

    Public Sub TestXPortConnectErrorIsLogged()
        Dim f As Form1 = Start()
        Dim listener As TcpListener = XPortDevice(f)
        ' With the listener stopped, the port is refused, but its number stays in TextBoxIPport,
        ' so the logged error can name it.
        listener.Stop()
        f.ButtonConnect.PerformClick()
        Check(f.RichTextBoxCmds.Text.Contains("XPort device 127.0.0.1:" & f.TextBoxIPport.Text & " Connect Error = "), "the connect error in the log")
        Check(f.ButtonConnect.Text = "Connect", "still unconnected")
    End Sub

    Public Sub TestSerialDataGoesToXPortWithoutPrefix()
        Dim f As Form1 = Start()
        Dim device As SerialPort = Nothing, xport As TcpClient = Nothing
        Bridge(f, device, xport)
        Dim writers As New HashSet(Of Integer)
        ' Serial data comes in through DataReceived raised on a worker thread, so a single
        ' recorded thread id, the test's own, shows that Form1 moves its log writes onto the UI
        ' thread.
        AddHandler f.RichTextBoxCmds.TextChanged, Sub() writers.Add(Threading.Thread.CurrentThread.ManagedThreadId)
        ' The six bytes arrive in one chunk: the leading $$$ is logged but stripped, so only the
        ' three bytes ABC reach the XPort.
        FromDevice(f, device, "$$$ABC")
        Check(FromXPort(xport, 3) = "ABC", "ABC at the XPort")
        Check(f.RichTextBoxCmds.Text.Contains("ComPort < $$$") And f.RichTextBoxCmds.Text.Contains("ComPort < ABC"), "both logged")
        Check(writers.SetEquals({Threading.Thread.CurrentThread.ManagedThreadId}), "the log written by the UI thread alone")
        ' A chunk that is only $$$ forwards zero bytes, so the next four bytes read at the XPort
        ' all come from x$$$, whose $$$ is not at the start and is passed on.
        FromDevice(f, device, "$$$")
        FromDevice(f, device, "x$$$")
        Check(FromXPort(xport, 4) = "x$$$", "a bare $$$ forwards nothing, a later one is kept")
    End Sub

    Public Sub TestXPortDataGoesToSerialInChunks()
        Dim f As Form1 = Start()
        Dim device As SerialPort = Nothing, xport As TcpClient = Nothing
        Bridge(f, device, xport)
        ' Sixty a's and then sixty b's, so a lost, repeated or reordered piece shows at the seam
        ' between them.
        Dim sent As String = New String("a"c, 60) & New String("b"c, 60)
        xport.GetStream().Write(Text.Encoding.ASCII.GetBytes(sent), 0, 120)
        Check(ToDevice(device, 120) = sent, "all 120 bytes at the serial device")
        Check(f.RichTextBoxCmds.Text.Contains("XPort < " & sent), "logged")
    End Sub

    Public Sub TestSendLabelsSendTestStrings()
        Dim f As Form1 = Start()
        Dim device As SerialPort = Nothing, xport As TcpClient = Nothing
        Bridge(f, device, xport)
        ' Labels have no PerformClick, so OnClick is raised. The lengths 32 and 30 are the exact
        ' byte counts of the two test strings.
        Raise(f.LabelSendComPort, "OnClick", EventArgs.Empty)
        Check(ToDevice(device, 32) = "BEGIN, data sent to ComPort, END", "the test string at the serial device")
        Raise(f.LabelSendXPort, "OnClick", EventArgs.Empty)
        Check(FromXPort(xport, 30) = "BEGIN, data sent to XPort, END", "the test string at the XPort")
        Check(f.RichTextBoxCmds.Text.Contains("XPort > BEGIN") And f.RichTextBoxCmds.Text.Contains("ComPort > BEGIN"), "both logged")
    End Sub

    Public Sub TestDataButtonsShowAndEmptyTheBuffers()
        Dim f As Form1 = Start()
        Dim device As SerialPort = Nothing, xport As TcpClient = Nothing
        Bridge(f, device, xport)
        FromDevice(f, device, "one")
        xport.GetStream().Write({65, 66}, 0, 2)
        ' Waiting for both bytes at the device end means Form1 has received and relayed them
        ' before ButtonInBuf2 shows its buffer.
        ToDevice(device, 2)
        f.ButtonInBuf.PerformClick()
        f.ButtonInBuf2.PerformClick()
        Check(f.RichTextBoxCmds.Text.Contains("ComPort receive data = one") And f.RichTextBoxCmds.Text.Contains("XPort receive data = AB"), "both buffers shown")
        FromDevice(f, device, "two")
        ' With a 50 ms interval, the 200 ms pump lets the reset timer fire several times, so the
        ' buffer holding "two" is empty by the next show.
        f.TimerInDataReset.Interval = 50
        Pump(200)
        ' Clearing the log leaves only the new line, so EndsWith sees nothing from earlier shows.
        f.RichTextBoxCmds.Text = ""
        f.ButtonInBuf.PerformClick()
        Check(f.RichTextBoxCmds.Text.EndsWith("ComPort receive data = "), "the reset timer emptied the buffer")
    End Sub

    Public Sub TestTimerBarShowsActivityAndCounts()
        Dim f As Form1 = Start()
        Dim device As SerialPort = Nothing, xport As TcpClient = Nothing
        Bridge(f, device, xport)
        ' All five bytes of $$$12 count as received even though only 12 is forwarded; the three
        ' bytes from the XPort make up the later ComPort=5, XPort=3.
        FromDevice(f, device, "$$$12")
        Check(WaitFor(Function() f.PictureBoxIO.BackColor = Color.Purple), "the ComPort light on")
        ' WaitFor polls every few milliseconds, so the short purple flash is caught before the
        ' light goes back to the form's colour.
        Check(WaitFor(Function() f.PictureBoxIO.BackColor = f.BackColor), "and off again")
        xport.GetStream().Write({65, 66, 67}, 0, 3)
        Check(WaitFor(Function() f.PictureBoxIOa.BackColor = Color.Blue), "the XPort light on")
        Check(WaitFor(Function() f.LabelStatus.Text = "Received (ComPort=5, XPort=3)"), "the counts")
        f.CheckBoxAct.Checked = False
        FromDevice(f, device, "3")
        ' The 300 ms pump is long enough for the light to have come on if Activity off still lit
        ' it.
        Pump(300)
        Check(f.PictureBoxIO.BackColor = f.BackColor, "no light with Activity off")
    End Sub

    Public Sub TestClearAndStatusLineClicks()
        Dim f As Form1 = Start()
        f.RichTextBoxCmds.Text = "log"
        f.LabelStatus.Text = "a status"
        ' The right click opens a modal box that would block this call. Answer's timer finds it,
        ' records its title and closes it.
        Dim title As String = Answer(Sub() Raise(f.LabelStatus, "OnMouseClick", New MouseEventArgs(MouseButtons.Right, 1, 1, 1, 0)),
                                     Sub(box) box.Close())
        Check(title = "Status Line" And f.LabelStatus.Text = "a status", "right click shows the status")
        Raise(f.LabelStatus, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
        Check(f.LabelStatus.Text = "", "left click clears it")
        f.LabelStatus.Text = "again"
        Raise(f.LabelClear, "OnClick", EventArgs.Empty)
        Check(f.RichTextBoxCmds.Text = "" And f.LabelStatus.Text = "", "Clear empties log and status")
    End Sub
End Module
