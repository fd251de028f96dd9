<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ButtonConnect = New System.Windows.Forms.Button()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.ComboBoxCom = New System.Windows.Forms.ComboBox()
        Me.LabelVersion = New System.Windows.Forms.Label()
        Me.ButtonGetCom = New System.Windows.Forms.Button()
        Me.ButtonStart = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LabelClear = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CheckBoxShowBuffer = New System.Windows.Forms.CheckBox()
        Me.LabelStatus = New System.Windows.Forms.Label()
        Me.PictureBoxIO = New System.Windows.Forms.PictureBox()
        Me.PictureBoxIOa = New System.Windows.Forms.PictureBox()
        Me.CheckBoxAct = New System.Windows.Forms.CheckBox()
        Me.ButtonInBuf = New System.Windows.Forms.Button()
        Me.CheckBoxSave = New System.Windows.Forms.CheckBox()
        Me.CheckBoxShowRecCnt = New System.Windows.Forms.CheckBox()
        Me.ButtonInBuf2 = New System.Windows.Forms.Button()
        Me.LabelEdit = New System.Windows.Forms.Label()
        Me.LabelSetCom = New System.Windows.Forms.Label()
        Me.TimerXPortReceive = New System.Windows.Forms.Timer(Me.components)
        Me.TimerBar = New System.Windows.Forms.Timer(Me.components)
        Me.RichTextBoxCmds = New System.Windows.Forms.RichTextBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyAllRTF = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopySelectedRTF = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveAllToFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExploreSaveFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboBoxIPaddr = New System.Windows.Forms.ComboBox()
        Me.TextBoxIPport = New System.Windows.Forms.TextBox()
        Me.LabelSendComPort = New System.Windows.Forms.Label()
        Me.LabelSendXPort = New System.Windows.Forms.Label()
        Me.TimerInDataReset = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBoxIO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxIOa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonConnect
        '
        Me.ButtonConnect.Location = New System.Drawing.Point(13, 93)
        Me.ButtonConnect.Name = "ButtonConnect"
        Me.ButtonConnect.Size = New System.Drawing.Size(92, 28)
        Me.ButtonConnect.TabIndex = 2
        Me.ButtonConnect.Text = "Connect"
        Me.ButtonConnect.UseVisualStyleBackColor = True
        '
        'ComboBoxCom
        '
        Me.ComboBoxCom.FormattingEnabled = True
        Me.ComboBoxCom.Location = New System.Drawing.Point(111, 33)
        Me.ComboBoxCom.MaxDropDownItems = 12
        Me.ComboBoxCom.Name = "ComboBoxCom"
        Me.ComboBoxCom.Size = New System.Drawing.Size(104, 24)
        Me.ComboBoxCom.TabIndex = 5
        '
        'LabelVersion
        '
        Me.LabelVersion.AutoSize = True
        Me.LabelVersion.Location = New System.Drawing.Point(410, 9)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(38, 16)
        Me.LabelVersion.TabIndex = 10
        Me.LabelVersion.Text = "V0.0"
        '
        'ButtonGetCom
        '
        Me.ButtonGetCom.Location = New System.Drawing.Point(264, 30)
        Me.ButtonGetCom.Name = "ButtonGetCom"
        Me.ButtonGetCom.Size = New System.Drawing.Size(81, 28)
        Me.ButtonGetCom.TabIndex = 45
        Me.ButtonGetCom.Text = "List COMs"
        Me.ToolTip1.SetToolTip(Me.ButtonGetCom, "Double click on entry to select")
        Me.ButtonGetCom.UseVisualStyleBackColor = True
        '
        'ButtonStart
        '
        Me.ButtonStart.Location = New System.Drawing.Point(13, 30)
        Me.ButtonStart.Name = "ButtonStart"
        Me.ButtonStart.Size = New System.Drawing.Size(92, 28)
        Me.ButtonStart.TabIndex = 46
        Me.ButtonStart.Text = "Connect"
        Me.ButtonStart.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(228, 16)
        Me.Label1.TabIndex = 48
        Me.Label1.Text = "Serial Port connected to Program"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(12, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(336, 16)
        Me.Label3.TabIndex = 50
        Me.Label3.Text = "XPort Network Device connected to Serial Device"
        '
        'LabelClear
        '
        Me.LabelClear.AutoSize = True
        Me.LabelClear.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelClear.Location = New System.Drawing.Point(383, 164)
        Me.LabelClear.Name = "LabelClear"
        Me.LabelClear.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.LabelClear.Size = New System.Drawing.Size(49, 18)
        Me.LabelClear.TabIndex = 53
        Me.LabelClear.Text = "Clear"
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 10000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        '
        'CheckBoxShowBuffer
        '
        Me.CheckBoxShowBuffer.AutoSize = True
        Me.CheckBoxShowBuffer.Location = New System.Drawing.Point(17, 163)
        Me.CheckBoxShowBuffer.Name = "CheckBoxShowBuffer"
        Me.CheckBoxShowBuffer.Size = New System.Drawing.Size(66, 20)
        Me.CheckBoxShowBuffer.TabIndex = 56
        Me.CheckBoxShowBuffer.Text = "Buffer"
        Me.ToolTip1.SetToolTip(Me.CheckBoxShowBuffer, "Shows ComPort and XPort receive data")
        Me.CheckBoxShowBuffer.UseVisualStyleBackColor = True
        '
        'LabelStatus
        '
        Me.LabelStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelStatus.AutoSize = True
        Me.LabelStatus.Location = New System.Drawing.Point(9, 394)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(52, 16)
        Me.LabelStatus.TabIndex = 54
        Me.LabelStatus.Text = "Status"
        Me.ToolTip1.SetToolTip(Me.LabelStatus, "Left click to clear, right click for full message")
        '
        'PictureBoxIO
        '
        Me.PictureBoxIO.Location = New System.Drawing.Point(417, 42)
        Me.PictureBoxIO.Name = "PictureBoxIO"
        Me.PictureBoxIO.Size = New System.Drawing.Size(30, 6)
        Me.PictureBoxIO.TabIndex = 58
        Me.PictureBoxIO.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBoxIO, "Serial Port receive data")
        Me.PictureBoxIO.Visible = False
        '
        'PictureBoxIOa
        '
        Me.PictureBoxIOa.Location = New System.Drawing.Point(417, 102)
        Me.PictureBoxIOa.Name = "PictureBoxIOa"
        Me.PictureBoxIOa.Size = New System.Drawing.Size(30, 6)
        Me.PictureBoxIOa.TabIndex = 59
        Me.PictureBoxIOa.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBoxIOa, "Serial Port receive data")
        Me.PictureBoxIOa.Visible = False
        '
        'CheckBoxAct
        '
        Me.CheckBoxAct.AutoSize = True
        Me.CheckBoxAct.Checked = True
        Me.CheckBoxAct.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxAct.Location = New System.Drawing.Point(284, 163)
        Me.CheckBoxAct.Name = "CheckBoxAct"
        Me.CheckBoxAct.Size = New System.Drawing.Size(78, 20)
        Me.CheckBoxAct.TabIndex = 62
        Me.CheckBoxAct.Text = "Activity"
        Me.ToolTip1.SetToolTip(Me.CheckBoxAct, "Shows data receive lights")
        Me.CheckBoxAct.UseVisualStyleBackColor = True
        '
        'ButtonInBuf
        '
        Me.ButtonInBuf.Location = New System.Drawing.Point(357, 30)
        Me.ButtonInBuf.Name = "ButtonInBuf"
        Me.ButtonInBuf.Size = New System.Drawing.Size(48, 28)
        Me.ButtonInBuf.TabIndex = 71
        Me.ButtonInBuf.Text = "Data"
        Me.ToolTip1.SetToolTip(Me.ButtonInBuf, "Show all serial port received data" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Resets every 5 minutes")
        Me.ButtonInBuf.UseVisualStyleBackColor = True
        '
        'CheckBoxSave
        '
        Me.CheckBoxSave.AutoSize = True
        Me.CheckBoxSave.Location = New System.Drawing.Point(181, 163)
        Me.CheckBoxSave.Name = "CheckBoxSave"
        Me.CheckBoxSave.Size = New System.Drawing.Size(88, 20)
        Me.CheckBoxSave.TabIndex = 74
        Me.CheckBoxSave.Text = "Save Log" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.ToolTip1.SetToolTip(Me.CheckBoxSave, "Save logged data at program exit to " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "My Documents directory using a" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "file na" &
        "me formated as:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SerialToXPort_Log [date-time].rtf")
        Me.CheckBoxSave.UseVisualStyleBackColor = True
        '
        'CheckBoxShowRecCnt
        '
        Me.CheckBoxShowRecCnt.AutoSize = True
        Me.CheckBoxShowRecCnt.Location = New System.Drawing.Point(89, 163)
        Me.CheckBoxShowRecCnt.Name = "CheckBoxShowRecCnt"
        Me.CheckBoxShowRecCnt.Size = New System.Drawing.Size(66, 20)
        Me.CheckBoxShowRecCnt.TabIndex = 75
        Me.CheckBoxShowRecCnt.Text = "Count"
        Me.ToolTip1.SetToolTip(Me.CheckBoxShowRecCnt, "Shows byte count of received data")
        Me.CheckBoxShowRecCnt.UseVisualStyleBackColor = True
        '
        'ButtonInBuf2
        '
        Me.ButtonInBuf2.Location = New System.Drawing.Point(357, 94)
        Me.ButtonInBuf2.Name = "ButtonInBuf2"
        Me.ButtonInBuf2.Size = New System.Drawing.Size(48, 28)
        Me.ButtonInBuf2.TabIndex = 81
        Me.ButtonInBuf2.Text = "Data"
        Me.ToolTip1.SetToolTip(Me.ButtonInBuf2, "Show all XPort received data" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Resets every 5 minutes")
        Me.ButtonInBuf2.UseVisualStyleBackColor = True
        '
        'LabelEdit
        '
        Me.LabelEdit.AutoSize = True
        Me.LabelEdit.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelEdit.Location = New System.Drawing.Point(253, 100)
        Me.LabelEdit.Name = "LabelEdit"
        Me.LabelEdit.Size = New System.Drawing.Size(35, 18)
        Me.LabelEdit.TabIndex = 82
        Me.LabelEdit.Text = "Edit"
        Me.ToolTip1.SetToolTip(Me.LabelEdit, "Edit IP addresses")
        '
        'LabelSetCom
        '
        Me.LabelSetCom.AutoSize = True
        Me.LabelSetCom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelSetCom.Location = New System.Drawing.Point(221, 36)
        Me.LabelSetCom.Name = "LabelSetCom"
        Me.LabelSetCom.Size = New System.Drawing.Size(33, 18)
        Me.LabelSetCom.TabIndex = 83
        Me.LabelSetCom.Text = "Set"
        Me.ToolTip1.SetToolTip(Me.LabelSetCom, "Serial port settings" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Use XPort web page to set XPort serial port settings)")
        '
        'TimerXPortReceive
        '
        Me.TimerXPortReceive.Interval = 10
        '
        'RichTextBoxCmds
        '
        Me.RichTextBoxCmds.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBoxCmds.ContextMenuStrip = Me.ContextMenuStrip1
        Me.RichTextBoxCmds.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBoxCmds.HideSelection = False
        Me.RichTextBoxCmds.Location = New System.Drawing.Point(12, 190)
        Me.RichTextBoxCmds.Name = "RichTextBoxCmds"
        Me.RichTextBoxCmds.ReadOnly = True
        Me.RichTextBoxCmds.Size = New System.Drawing.Size(436, 197)
        Me.RichTextBoxCmds.TabIndex = 63
        Me.RichTextBoxCmds.Text = ""
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyAllRTF, Me.CopySelectedRTF, Me.ToolStripSeparator1, Me.SaveAllToFileToolStripMenuItem, Me.ExploreSaveFolderToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.ShowImageMargin = False
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(151, 98)
        '
        'CopyAllRTF
        '
        Me.CopyAllRTF.Name = "CopyAllRTF"
        Me.CopyAllRTF.Size = New System.Drawing.Size(150, 22)
        Me.CopyAllRTF.Text = "Copy All RTF"
        '
        'CopySelectedRTF
        '
        Me.CopySelectedRTF.Name = "CopySelectedRTF"
        Me.CopySelectedRTF.Size = New System.Drawing.Size(150, 22)
        Me.CopySelectedRTF.Text = "Copy Selected RTF"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(147, 6)
        '
        'SaveAllToFileToolStripMenuItem
        '
        Me.SaveAllToFileToolStripMenuItem.Name = "SaveAllToFileToolStripMenuItem"
        Me.SaveAllToFileToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.SaveAllToFileToolStripMenuItem.Text = "Save to File..."
        '
        'ExploreSaveFolderToolStripMenuItem
        '
        Me.ExploreSaveFolderToolStripMenuItem.Name = "ExploreSaveFolderToolStripMenuItem"
        Me.ExploreSaveFolderToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.ExploreSaveFolderToolStripMenuItem.Text = "Explore Save Folder"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkMagenta
        Me.Label4.Location = New System.Drawing.Point(14, 140)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(132, 16)
        Me.Label4.TabIndex = 76
        Me.Label4.Text = "Show data options"
        '
        'ComboBoxIPaddr
        '
        Me.ComboBoxIPaddr.FormattingEnabled = True
        Me.ComboBoxIPaddr.Items.AddRange(New Object() {"192.168.0.30"})
        Me.ComboBoxIPaddr.Location = New System.Drawing.Point(111, 96)
        Me.ComboBoxIPaddr.MaxDropDownItems = 12
        Me.ComboBoxIPaddr.Name = "ComboBoxIPaddr"
        Me.ComboBoxIPaddr.Size = New System.Drawing.Size(136, 24)
        Me.ComboBoxIPaddr.TabIndex = 77
        Me.ComboBoxIPaddr.Text = "192.168.000.000"
        '
        'TextBoxIPport
        '
        Me.TextBoxIPport.Location = New System.Drawing.Point(296, 96)
        Me.TextBoxIPport.Name = "TextBoxIPport"
        Me.TextBoxIPport.Size = New System.Drawing.Size(52, 23)
        Me.TextBoxIPport.TabIndex = 78
        Me.TextBoxIPport.Text = "99999"
        '
        'LabelSendComPort
        '
        Me.LabelSendComPort.AutoSize = True
        Me.LabelSendComPort.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelSendComPort.Location = New System.Drawing.Point(181, 138)
        Me.LabelSendComPort.Name = "LabelSendComPort"
        Me.LabelSendComPort.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.LabelSendComPort.Size = New System.Drawing.Size(131, 18)
        Me.LabelSendComPort.TabIndex = 79
        Me.LabelSendComPort.Text = "Send To ComPort"
        Me.ToolTip1.SetToolTip(Me.LabelSendComPort, "Send test message to Serial Port")
        Me.LabelSendComPort.Visible = False
        '
        'LabelSendXPort
        '
        Me.LabelSendXPort.AutoSize = True
        Me.LabelSendXPort.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelSendXPort.Location = New System.Drawing.Point(320, 138)
        Me.LabelSendXPort.Name = "LabelSendXPort"
        Me.LabelSendXPort.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.LabelSendXPort.Size = New System.Drawing.Size(112, 18)
        Me.LabelSendXPort.TabIndex = 80
        Me.LabelSendXPort.Text = "Send To XPort"
        Me.ToolTip1.SetToolTip(Me.LabelSendXPort, "Send test message to XPort device")
        Me.LabelSendXPort.Visible = False
        '
        'TimerInDataReset
        '
        Me.TimerInDataReset.Enabled = True
        Me.TimerInDataReset.Interval = 300000
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(460, 415)
        Me.Controls.Add(Me.LabelSetCom)
        Me.Controls.Add(Me.LabelEdit)
        Me.Controls.Add(Me.ButtonInBuf2)
        Me.Controls.Add(Me.LabelSendXPort)
        Me.Controls.Add(Me.LabelSendComPort)
        Me.Controls.Add(Me.TextBoxIPport)
        Me.Controls.Add(Me.ComboBoxIPaddr)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CheckBoxShowRecCnt)
        Me.Controls.Add(Me.CheckBoxSave)
        Me.Controls.Add(Me.ButtonInBuf)
        Me.Controls.Add(Me.RichTextBoxCmds)
        Me.Controls.Add(Me.CheckBoxAct)
        Me.Controls.Add(Me.PictureBoxIOa)
        Me.Controls.Add(Me.PictureBoxIO)
        Me.Controls.Add(Me.CheckBoxShowBuffer)
        Me.Controls.Add(Me.LabelStatus)
        Me.Controls.Add(Me.LabelClear)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ButtonStart)
        Me.Controls.Add(Me.ButtonGetCom)
        Me.Controls.Add(Me.LabelVersion)
        Me.Controls.Add(Me.ComboBoxCom)
        Me.Controls.Add(Me.ButtonConnect)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", Global.SerialToXPort.My.MySettings.Default, "MainPos", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = Global.SerialToXPort.My.MySettings.Default.MainPos
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Form1"
        Me.Text = "Serial Port to XPort Device"
        CType(Me.PictureBoxIO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxIOa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonConnect As System.Windows.Forms.Button
    Friend WithEvents ComboBoxCom As System.Windows.Forms.ComboBox
    Friend WithEvents LabelVersion As System.Windows.Forms.Label
    Friend WithEvents ButtonGetCom As System.Windows.Forms.Button
    Friend WithEvents ButtonStart As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LabelClear As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LabelStatus As System.Windows.Forms.Label
    Friend WithEvents TimerXPortReceive As System.Windows.Forms.Timer
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents CheckBoxShowBuffer As System.Windows.Forms.CheckBox
    Friend WithEvents TimerBar As System.Windows.Forms.Timer
    Friend WithEvents PictureBoxIO As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxIOa As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBoxAct As System.Windows.Forms.CheckBox
    Friend WithEvents RichTextBoxCmds As System.Windows.Forms.RichTextBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyAllRTF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopySelectedRTF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonInBuf As System.Windows.Forms.Button
    Friend WithEvents CheckBoxSave As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveAllToFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ExploreSaveFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBoxShowRecCnt As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxIPaddr As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxIPport As System.Windows.Forms.TextBox
    Friend WithEvents LabelSendComPort As System.Windows.Forms.Label
    Friend WithEvents LabelSendXPort As System.Windows.Forms.Label
    Friend WithEvents TimerInDataReset As System.Windows.Forms.Timer
    Friend WithEvents ButtonInBuf2 As System.Windows.Forms.Button
    Friend WithEvents LabelEdit As System.Windows.Forms.Label
    Friend WithEvents LabelSetCom As System.Windows.Forms.Label
End Class
