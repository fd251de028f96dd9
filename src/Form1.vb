Imports System
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Net.Sockets
Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Threading
Imports System.IO.Ports
Imports System.Management

Public Class Form1

    Private Version As String = "v1.1"
    Private Vdate As String = "10-Mar-2020"

    Dim CountCom1 As Long '' counts datas coming in once each timer cycle
    Dim CountCom2 As Long '' delayed of above to check for change
    Dim CountXPort1 As Long '' counts datas coming in once each timer cycle
    Dim CountXPort2 As Long '' delayed of above to check for change
    Dim CountCom As Long '' keeps track of total bytes received
    Dim CountXPort As Long '' keeps track of total bytes received

    Dim CmdColor1 As Color = Color.Green
    Dim CmdColor2 As Color = Color.Blue
    Dim SerCntColor As Color = Color.OrangeRed
    Dim TestGoodColor As Color = Color.Purple
    Dim TestBadcolor As Color = Color.Firebrick
    Dim ExcpColor As Color = Color.DarkRed

    Dim Ports() As String = IO.Ports.SerialPort.GetPortNames

    Dim PortN As String

    Dim SaveDir As String

    Dim Indata As String = ""
    Dim IndataAll As String = ""
    Dim XpdataAll As String = ""
    Dim NL As String = vbNewLine '' new line variable

    Dim DT As TimeSpan '' gets time of day
    Dim Stamp As String '' time stamp
    Dim CountMsg As String = ""
    Dim PrevCountMsg As String = ""

    Public ComBaudRate As Integer '' com port settings
    Public ComDataBits As Integer
    Public ComStopBits As Integer
    Public ComParity As Integer
    Public ComFlow As Integer

    Dim tcpClient As New TcpClient() '' XPort socket settings
    Dim networkStream As NetworkStream
    Dim IPaddr As IPAddress
    Dim SocketIsOpen As Boolean = False
    Dim APipPurgeTimeout As Integer = 200

    ''' <summary>
    ''' In VB the bound 50 means 51 elements.
    ''' </summary>
    Dim XPortRec(50) As Byte '' used in XPort receive buffer
    Dim XPortIn As String
    Dim NumBytesRead As Integer = 0
    Dim XPortIpAddress As String
    Dim XPortIpPort As Integer
    Dim XPortTimeout As Integer = 3000

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' DataReceived is raised on a serial-port worker thread, but it hands itself to the UI
        ' thread before it touches RichTextBoxCmds, so the cross-thread check being off here
        ' lets no control be written from two threads.
        CheckForIllegalCrossThreadCalls = False
        LabelStatus.Text = ""
        If My.Settings.NeedUpgrade Then ' check if settings needs to be upgraded
            My.Settings.Upgrade()
            LabelStatus.Text = "Settings updated"
        End If

        LabelVersion.Text = Version
        ToolTip1.SetToolTip(LabelVersion, Vdate)

        ' Saved sizes of 100 or less, such as 0 before any save, leave the designer size in place.
        If My.Settings.MainWidth > 100 Then Me.Width = My.Settings.MainWidth
        If My.Settings.MainHeight > 100 Then Me.Height = My.Settings.MainHeight
        For i As Integer = 1 To 255 ' Populate the serial ports combo box list
            ComboBoxCom.Items.Add("COM" & i)
        Next
        ' Items start at "COM1", so saved index n selects COM(n+1).
        ComboBoxCom.SelectedIndex = My.Settings.SerialCom

        Dim strSplit() As String = Split(My.Settings.IPaddress, ",") ' load XPort IP addresses
        ComboBoxIPaddr.Items.Clear()
        For i As Integer = 0 To UBound(strSplit)
            ComboBoxIPaddr.Items.Add(strSplit(i))
        Next
        ComboBoxIPaddr.SelectedIndex = My.Settings.IPindex

        TextBoxIPport.Text = My.Settings.IPport

        CheckBoxShowBuffer.Checked = My.Settings.ShowBuffer
        CheckBoxShowRecCnt.Checked = My.Settings.ShowCount
        CheckBoxAct.Checked = My.Settings.ShowActivity
        CheckBoxSave.Checked = My.Settings.SaveAtExit

        SaveDir = My.Settings.SaveDir

        Form_Edit_Ip.TextBox1.Text = "" ''clear edit form data

        ComBaudRate = My.Settings.SerialBaudRate '' get saved serial settings
        ComDataBits = My.Settings.SerialDataBits
        ComFlow = My.Settings.SerialFlowControl
        ComParity = My.Settings.SerialParity
        ComStopBits = My.Settings.SerialStopBits

        RichTextBoxCmds.SelectionColor = CmdColor1
        RichTextBoxCmds.Text = "" '' clear terminal



    End Sub

    Private Sub Form1_FormClosing(sender As Object, e As Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        ' The child forms are closed first, before the settings are gathered and the ports shut.
        Form_Edit_Ip.Close()
        Form_Serial_Settings.Close()

        My.Settings.IPindex = ComboBoxIPaddr.SelectedIndex '' save Xport ipaddress index

        Dim strLst As String = "" '' save Xport ipaddress combobox items strings
        For i As Integer = 0 To ComboBoxIPaddr.Items.Count - 1
            strLst = strLst & ComboBoxIPaddr.Items(i) & ","
        Next
        My.Settings.IPaddress = Mid(strLst, 1, strLst.Length - 1)

        My.Settings.IPport = TextBoxIPport.Text
        My.Settings.SerialCom = ComboBoxCom.SelectedIndex
        My.Settings.ShowBuffer = CheckBoxShowBuffer.Checked
        My.Settings.ShowCount = CheckBoxShowRecCnt.Checked
        My.Settings.ShowActivity = CheckBoxAct.Checked
        My.Settings.SaveAtExit = CheckBoxSave.Checked
        My.Settings.SaveDir = SaveDir
        My.Settings.MainHeight = Me.Height
        My.Settings.MainWidth = Me.Width

        My.Settings.SerialBaudRate = ComBaudRate ''' save ComPort settings
        My.Settings.SerialDataBits = ComDataBits
        My.Settings.SerialFlowControl = ComFlow
        My.Settings.SerialParity = ComParity
        My.Settings.SerialStopBits = ComStopBits

        ' Clearing the flag here means Upgrade in Form1_Load runs only on the first start after
        ' settings reset to defaults.
        My.Settings.NeedUpgrade = False '' this should help save the upgraded settings

        If SerialPort1.IsOpen Then     ''close serial port, if open
            SerialPort1.Close()
        End If
        ' The socket is closed only when a connection was made, so the unconnected TcpClient from
        ' field setup is never closed here.
        If SocketIsOpen Then      '' close XPort, if open
            tcpClient.Close()
        End If
        '' save logfile
        If My.Settings.SaveAtExit Then
            ' The file name is built as yyyy-MM-dd_HHmmss with zero padding, so names sort by
            ' time.
            Dim textfile As String = Now.Year & "-" & Format(Now.Month, "00") & "-" & Format(Now.Day, "00") &
                "_" & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
            Dim LogFile As String = "XPortToSerial_Log " & textfile & ".rtf"
            LogFile = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\" & LogFile.Replace("/", "-")
            ' The log goes to My Documents, not SaveDir, and is written as RTF so the colours are
            ' kept.
            File.WriteAllText(LogFile, RichTextBoxCmds.Rtf)
        End If

    End Sub

    Private Sub ButtonConnect_Click(sender As Object, e As EventArgs) Handles ButtonConnect.Click
        ''Connect to XPort serial device

        If SocketIsOpen = False Then ''' not connected, so connect
            Try
                ' The counters restart for each connection, so the Count display covers only the
                ' current session.
                CountXPort1 = 0
                CountXPort2 = 0
                CountXPort = 0

                XPortIpPort = CInt(TextBoxIPport.Text)
                XPortIpAddress = ComboBoxIPaddr.SelectedItem
                ' A new TcpClient is made on every connect because a closed TcpClient cannot
                ' connect again.
                tcpClient = New System.Net.Sockets.TcpClient()
                IPaddr = System.Net.IPAddress.Parse(XPortIpAddress) ''Address
                tcpClient.Connect(IPaddr, XPortIpPort)
                networkStream = tcpClient.GetStream() ''' set network stream
                ' The timeout is set on the client's socket, so it applies to reads through the
                ' stream obtained above.
                tcpClient.ReceiveTimeout = XPortTimeout

                ' SocketIsOpen turns True only after Connect and GetStream succeed. On failure it
                ' stays False and the button keeps its "Connect" text.
                SocketIsOpen = True
                ButtonConnect.Text = "Disconnect"
                LabelEdit.Visible = False
                LabelSendXPort.Visible = True
                TimerXPortReceive.Enabled = True   ''connected so start Xport receive

            Catch ex As Exception
                tcpClient.Close() '' release the socket of the failed connect
                TimeStamp()
                RichTextBoxCmds.SelectionColor = ExcpColor
                RichTextBoxCmds.SelectedText = NL & Stamp & "XPort device " & XPortIpAddress & ":" & XPortIpPort &
                   " Connect Error = " & ex.Message
                Exit Sub
            End Try
        Else   ''' connected, so close connect

            Try
                TimerXPortReceive.Enabled = False
                tcpClient.Close()
                SocketIsOpen = False
                ButtonConnect.Text = "Connect"
                LabelEdit.Visible = True
                LabelSendXPort.Visible = False

            Catch ex As Exception
                MsgBox("TCP XPort exception:" & ex.Message)
                Exit Sub
            End Try
        End If

    End Sub

    Private Sub ButtonGetCom_Click(sender As Object, e As EventArgs) Handles ButtonGetCom.Click
        ''' get list of COM ports and display

        Form_Ports.ListBox1.Items.Clear()

        Dim i As Integer
        Dim ind2 As Integer
        Dim PortList As New List(Of String)

        Try
            Dim mos As New ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_PnPEntity")
            Dim coll As ManagementObjectCollection = mos.Get()
            For Each devices As ManagementObject In coll 'search devices for serial ports and return COM port
                Dim theDescription As String = CStr(devices.GetPropertyValue("Name")) ' gets device description
                ' A COM port is found from a name like "USB Serial Port (COM3)". There i=17 and
                ' ind2=22, which gives "COM3     USB Serial Port". Entries whose Status is not
                ' "OK" are dropped.
                i = InStr(theDescription, "(COM")
                If devices.GetPropertyValue("Status") <> "OK" Then i = 0
                If i > 0 Then
                    ind2 = InStr(i, theDescription, ")")
                    PortList.Add(Mid(theDescription, i + 1, ind2 - i - 1) & "     " & Mid(theDescription, 1, i - 2))
                End If
            Next
            ' This is a string sort, so COM10 lists before COM2.
            PortList.Sort()
            For i = 0 To PortList.Count - 1
                Form_Ports.ListBox1.Items.Add(PortList(i))
            Next
        Catch ex As Exception
            TimeStamp()
            RichTextBoxCmds.SelectionColor = ExcpColor
            RichTextBoxCmds.SelectedText = NL & Stamp & "List COMs Error " & ex.Message
        End Try

        Form_Ports.Show()

    End Sub

    Private Sub ButtonStart_Click(sender As Object, e As EventArgs) Handles ButtonStart.Click
        '' connect or disconnect sserial port


        Try
            If SerialPort1.IsOpen = False Then '' open the serial port
                ' The port name is the combo item text, such as "COM3".
                SerialPort1.PortName = ComboBoxCom.Items(ComboBoxCom.SelectedIndex)
                ' The counters restart for each open, so the Count display covers only the current
                ' session.
                CountCom1 = 0
                CountCom2 = 0
                CountCom = 0
                SerialPort1.BaudRate = ComBaudRate '' open with the saved settings, the integers are the enum values
                SerialPort1.DataBits = ComDataBits
                SerialPort1.StopBits = ComStopBits
                SerialPort1.Parity = ComParity
                SerialPort1.Handshake = ComFlow
                SerialPort1.Open()

                ButtonStart.Text = "Disconnect"
                LabelSetCom.Visible = False
                LabelSendComPort.Visible = True
                PictureBoxIO.Visible = True
                PictureBoxIOa.Visible = True
                TimerBar.Enabled = True
                ' The XPort receive timer is started by either connect button and stopped by
                ' either disconnect. Each tick checks that both the port and the socket are open
                ' before moving data.
                TimerXPortReceive.Enabled = True

            Else '' close the serial port

                SerialPort1.Close()
                ButtonStart.Text = "Connect"
                LabelSetCom.Visible = True
                LabelSendComPort.Visible = False
                PictureBoxIO.Visible = False
                PictureBoxIOa.Visible = False
                TimerBar.Enabled = False
                TimerXPortReceive.Enabled = False

            End If

        Catch ex As Exception
            TimeStamp()
            RichTextBoxCmds.SelectionColor = ExcpColor
            RichTextBoxCmds.SelectedText = NL & Stamp & "SerialPort " & SerialPort1.PortName & _
                       " Open Error = " & ex.Message '' display error message
            Exit Sub
        End Try

    End Sub

    Private Sub LabelClear_Click(sender As Object, e As EventArgs) Handles LabelClear.Click
        RichTextBoxCmds.Text = ""
        LabelStatus.Text = ""
    End Sub

    Private Sub LabelStatus_MouseClick(sender As Object, e As MouseEventArgs) Handles LabelStatus.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then '' display log text from status line message
            MsgBox(LabelStatus.Text, vbOKOnly, "Status Line")
        Else
            LabelStatus.Text = "" '' clear status line
        End If
    End Sub


    Private Sub TimerBar_Tick(sender As Object, e As EventArgs) Handles TimerBar.Tick
        ''' toggles the activity bar pictureboxes

        If CheckBoxAct.Checked Then
            ' The light is lit when the counter moved since the previous tick, then the snapshot
            ' is taken. With no new data the next tick clears it.
            If CountCom1 <> CountCom2 Then '' com port data activity
                PictureBoxIO.BackColor = Color.Purple
            Else
                ' The form's own BackColor serves as the "off" colour for the bar.
                PictureBoxIO.BackColor = BackColor
            End If
            CountCom2 = CountCom1

            If CountXPort1 <> CountXPort2 Then '' xport data activity
                PictureBoxIOa.BackColor = Color.Blue
            Else
                PictureBoxIOa.BackColor = BackColor
            End If
            CountXPort2 = CountXPort1
        Else
            If PictureBoxIO.BackColor <> BackColor Then PictureBoxIO.BackColor = BackColor
            If PictureBoxIOa.BackColor <> BackColor Then PictureBoxIOa.BackColor = BackColor
        End If

        If CheckBoxShowRecCnt.Checked Then '' show byte count received
            CountMsg = "Received (ComPort=" & CountCom & ", XPort=" & CountXPort & ")"
            ' The label is written only when the counts change, so a status such as "Saved - ..."
            ' stays up until new data arrives.
            If CountMsg <> PrevCountMsg Then
                LabelStatus.Text = CountMsg
                PrevCountMsg = CountMsg
            End If
        End If

    End Sub

    Private Sub CopyAllRTF_Click(sender As Object, e As EventArgs) Handles CopyAllRTF.Click '' Copy terminal contents to clipboard as rtf
        Clipboard.Clear()
        Clipboard.SetText(RichTextBoxCmds.Rtf, TextDataFormat.Rtf)
    End Sub

    Private Sub CopySelectedRTF_Click(sender As Object, e As EventArgs) Handles CopySelectedRTF.Click
        Clipboard.Clear()
        Clipboard.SetText(RichTextBoxCmds.SelectedRtf, TextDataFormat.Rtf)
    End Sub

    Private Sub ButtonInBuf_Click(sender As Object, e As EventArgs) Handles ButtonInBuf.Click
        '' displays contents of received serial data for debug
        TimeStamp()
        RichTextBoxCmds.SelectionColor = SerCntColor
        RichTextBoxCmds.SelectedText = NL & Stamp & "ComPort receive data = " & IndataAll
        ' The debug buffer is emptied after display. TimerInDataReset also empties it every 300000
        ' ms (5 minutes).
        IndataAll = ""

    End Sub


    Private Sub ButtonInBuf2_Click(sender As Object, e As EventArgs) Handles ButtonInBuf2.Click
        '' displays contents of received serial data for debug
        TimeStamp()
        RichTextBoxCmds.SelectionColor = SerCntColor
        RichTextBoxCmds.SelectedText = NL & Stamp & "XPort receive data = " & XpdataAll
        XpdataAll = ""

    End Sub

    Private Sub SaveAllToFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveAllToFileToolStripMenuItem.Click
        '' save terminal contents as rtf log file

        SaveLogFile()
    End Sub

    Private Sub SaveLogFile()

        Dim textfile As String = Now.Year & "-" & Format(Now.Month, "00") & "-" & Format(Now.Day, "00") &
            "_" & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
        Dim saveFilename As String = "SerialToASCOM_Log " & textfile & ".rtf"
        saveFilename = saveFilename.Replace("/", "-")
        SaveFileDialog1.FileName = saveFilename
        SaveFileDialog1.InitialDirectory = SaveDir
        SaveFileDialog1.Filter = "RTF log file rtf|*.rtf;"

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            saveFilename = SaveFileDialog1.FileName
            ' The folder of the last save becomes the next dialog's start folder and is stored at
            ' exit.
            SaveDir = IO.Path.GetDirectoryName(saveFilename) '' save last used directory
            File.WriteAllText(saveFilename, RichTextBoxCmds.Rtf)
            LabelStatus.Text = "Saved - " & saveFilename    ''display the file save path in status
        End If
    End Sub

    Private Sub ExploreSaveFolderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExploreSaveFolderToolStripMenuItem.Click
        ' /e opens Explorer with the folder tree pane shown.
        Dim Cmd As String = "Explorer /e, " & SaveDir   '' start file explorer in save directory
        Shell(Cmd, AppWinStyle.NormalFocus, False, -1)


    End Sub

    Private Sub ButtonTest_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub TimeStamp()
        DT = Now.TimeOfDay
        ' This produces "HH:mm:ss.fff" plus two spaces, e.g. "09:05:03.007  ".
        Stamp = Format(DT.Hours, "00") & ":" & Format(DT.Minutes, "00") & ":" & Format(DT.Seconds, "00") & "." &
               Format(DT.Milliseconds, "000") & "  "
    End Sub

    Private Sub SerialPort1_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        ''reads serial data and sends to XPort

        If InvokeRequired Then '' raised on a worker thread: run on the UI thread, which also writes the log
            BeginInvoke(New System.IO.Ports.SerialDataReceivedEventHandler(AddressOf SerialPort1_DataReceived), sender, e)
            Exit Sub
        End If

        If SerialPort1.IsOpen And SocketIsOpen Then

            Try
                Dim comData As String = ""

                comData = SerialPort1.ReadExisting()  '' read data from serial port
                ' This is appended here on the UI thread and cleared there by ButtonInBuf and
                ' TimerInDataReset.
                IndataAll = IndataAll & comData '' for debug 
                CountCom1 += 1 '' data counters
                CountCom += comData.Length
                ' The prefix is only checked at the start of each ReadExisting chunk. "$$$ABC"
                ' forwards "ABC", and a bare "$$$" forwards nothing. CountCom above already
                ' includes the three stripped characters.
                If Mid(comData, 1, 3) = "$$$" Then '' startup command from XPort, so don't forward
                    comData = Mid(comData, 4, comData.Length - 3)
                    If CheckBoxShowBuffer.Checked Then
                        TimeStamp()
                        RichTextBoxCmds.SelectionColor = CmdColor1
                        RichTextBoxCmds.SelectedText = NL & Stamp & "ComPort < $$$"
                    End If
                End If

                Dim comDataBuffer() As Byte = System.Text.ASCIIEncoding.ASCII.GetBytes(comData)
                ' ASCII gives one byte per character, so comData.Length equals the byte count.
                ' Non-ASCII characters go out as "?".
                networkStream.Write(comDataBuffer, 0, comData.Length)

                If CheckBoxShowBuffer.Checked Then
                    TimeStamp()
                    RichTextBoxCmds.SelectionColor = CmdColor1
                    RichTextBoxCmds.SelectedText = NL & Stamp & "ComPort < " & comData   '''' show received data to terminal
                End If

            Catch ex As Exception
                TimeStamp()
                RichTextBoxCmds.SelectionColor = ExcpColor
                RichTextBoxCmds.SelectedText = NL & Stamp & "ComPort to XPort Error " & ex.Message '' show error
            End Try

        End If
    End Sub

    Private Sub TimerXPortReceive_Tick(sender As Object, e As EventArgs) Handles TimerXPortReceive.Tick

        If SerialPort1.IsOpen And SocketIsOpen Then
            '' Send data to serial port if avaliable

            Try
                XPortIn = ""
                If networkStream.DataAvailable Then  '' network data avaliable
                    Do
                        ' XPortRec(50) holds 51 bytes, so 120 pending bytes arrive as reads of 51,
                        ' 51 and 18. Read is only reached after DataAvailable was true, so
                        ' ReceiveTimeout does not stall this timer tick.
                        NumBytesRead = networkStream.Read(XPortRec, 0, XPortRec.Length())
                        XPortIn = XPortIn & System.Text.Encoding.ASCII.GetString(XPortRec, 0, NumBytesRead)
                    Loop While (networkStream.DataAvailable)

                    ' This counts bursts per tick, not bytes. TimerBar only compares it with
                    ' CountXPort2 to light the activity bar.
                    CountXPort1 += 1
                    CountXPort += XPortIn.Length
                    XpdataAll = XpdataAll & XPortIn
                    ' The text goes out through the serial port's own Encoding setting.
                    SerialPort1.Write(XPortIn)

                    If CheckBoxShowBuffer.Checked Then
                        TimeStamp()
                        RichTextBoxCmds.SelectionColor = CmdColor2
                        RichTextBoxCmds.SelectedText = NL & Stamp & "XPort < " & XPortIn
                    End If
                End If

            Catch ex As Exception
                TimeStamp()
                RichTextBoxCmds.SelectionColor = ExcpColor
                RichTextBoxCmds.SelectedText = NL & Stamp & "XPort to ComPort Error = " & ex.Message
                Exit Sub
            End Try

        End If
    End Sub

    Private Sub LabelSendComPort_Click(sender As Object, e As EventArgs) Handles LabelSendComPort.Click
        '' send test data to com port
        Try
            Dim Test As String = "BEGIN, data sent to ComPort, END"
            SerialPort1.Write(Test)
            TimeStamp()
            RichTextBoxCmds.SelectionColor = TestGoodColor
            RichTextBoxCmds.SelectedText = NL & Stamp & "XPort > " & Test

        Catch ex As Exception
            TimeStamp()
            RichTextBoxCmds.SelectionColor = ExcpColor
            RichTextBoxCmds.SelectedText = NL & Stamp & "Send Error = " & ex.Message
            Exit Sub
        End Try

    End Sub

    Private Sub LabelSendXPort_Click(sender As Object, e As EventArgs) Handles LabelSendXPort.Click
        ' send test data to XPort
        Try
            Dim Test As String = "BEGIN, data sent to XPort, END"
            Dim comDataBuffer() As Byte = System.Text.ASCIIEncoding.ASCII.GetBytes(Test)  '' convert data to byte array 
            ' Test is plain ASCII, so Test.Length matches the byte count.
            networkStream.Write(comDataBuffer, 0, Test.Length)
            TimeStamp()
            RichTextBoxCmds.SelectionColor = TestGoodColor
            RichTextBoxCmds.SelectedText = NL & Stamp & "ComPort > " & Test

        Catch ex As Exception
            TimeStamp()
            RichTextBoxCmds.SelectionColor = ExcpColor
            RichTextBoxCmds.SelectedText = NL & Stamp & "Send Error = " & ex.Message
            Exit Sub
        End Try

    End Sub

    Private Sub TimerInDataReset_Tick(sender As Object, e As EventArgs) Handles TimerInDataReset.Tick
        '' Resests the inbuff datastring every 5 minutes
        IndataAll = ""
        XpdataAll = ""
    End Sub

    Private Sub LabelEdit_Click(sender As Object, e As EventArgs) Handles LabelEdit.Click
        Form_Edit_Ip.ListBox1.Items.Clear()
        For i As Integer = 0 To ComboBoxIPaddr.Items.Count - 1
            Form_Edit_Ip.ListBox1.Items.Add(ComboBoxIPaddr.Items(i))
        Next

        Form_Edit_Ip.Show()
        Form_Edit_Ip.Focus()

    End Sub

    Private Sub LabelSetCom_Click(sender As Object, e As EventArgs) Handles LabelSetCom.Click
        Form_Serial_Settings.Show()
        Form_Serial_Settings.Focus()
    End Sub
End Class
