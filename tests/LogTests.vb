Imports Microsoft.VisualBasic.FileIO
Imports SerialToXPort.My

' Jobs 10 and 14: the log's context menu, and what closing does.
Module LogTests

    Public Sub TestCopyItemsPutRtfOnTheClipboard()
        Dim f As Form1 = Start()
        f.RichTextBoxCmds.Text = "first second"
        ' The plain log text must come back inside an RTF document.
        f.CopyAllRTF.PerformClick()
        Dim copied As String = Clipboard.GetText(TextDataFormat.Rtf)
        Check(copied.StartsWith("{\rtf") And copied.Contains("first second"), "all the log as RTF")
        ' Select(6, 6) covers characters 6 to 11 of "first second", exactly the word "second".
        f.RichTextBoxCmds.Select(6, 6)
        f.CopySelectedRTF.PerformClick()
        copied = Clipboard.GetText(TextDataFormat.Rtf)
        Check(copied.StartsWith("{\rtf") And copied.Contains("second") And Not copied.Contains("first"), "the selection as RTF")
    End Sub

    Public Sub TestSaveToFileWritesRtfAndRemembersTheFolder()
        Dim folder As String = Directory.CreateDirectory("saved").FullName
        Dim f As Form1 = Start()
        f.RichTextBoxCmds.Text = "saved text"
        Answer(Sub() f.SaveAllToFileToolStripMenuItem.PerformClick(),
               Sub(dialog)
                   ' The file name box is found by the .rtf suffix of the proposed name, and the
                   ' test folder is put in front of it before Save is pressed.
                   Dim name As ComboBox = dialog.Controls.OfType(Of ComboBox).First(Function(c) c.Text.EndsWith(".rtf"))
                   name.Text = Path.Combine(folder, name.Text)
                   dialog.Controls.OfType(Of Button).First(Function(b) b.Text = "Save").PerformClick()
               End Sub)
        ' The pattern matches the prefix of the name the dialog proposed, whatever stands between
        ' the prefix and ".rtf".
        Dim saved() As String = Directory.GetFiles(folder, "SerialToASCOM_Log *.rtf")
        Check(saved.Length = 1 AndAlso File.ReadAllText(saved(0)).StartsWith("{\rtf") AndAlso File.ReadAllText(saved(0)).Contains("saved text"), "the RTF log in the chosen folder")
        Check(f.LabelStatus.Text = "Saved - " & saved(0), "the status line")
        ' Restart saves the settings and reads them back, so SaveDir is checked as the next start
        ' would see it.
        Restart()
        Check(MySettings.Default.SaveDir = folder, "the folder remembered for the next start")
    End Sub

    Public Sub TestExploreSaveFolderStartsExplorerThere()
        ' An Explorer that records its arguments stands first on PATH, where Shell looks.
        Dim bin As String = Directory.CreateDirectory("bin").FullName
        ' The script writes its arguments to the file args; echo ends them with a newline, which
        ' the check expects.
        File.WriteAllText(bin & "/Explorer", "#!/bin/sh" & vbLf & "echo ""$@"" > """ & bin & "/args""" & vbLf)
        Run("chmod", "+x " & bin & "/Explorer").WaitForExit()
        Environment.SetEnvironmentVariable("PATH", bin & ":" & Environment.GetEnvironmentVariable("PATH"))
        ' The save folder is bin itself, so the expected argument is a known path.
        MySettings.Default.SaveDir = bin
        Dim f As Form1 = Start()
        f.ExploreSaveFolderToolStripMenuItem.PerformClick()
        Check(WaitFor(Function() File.Exists(bin & "/args")) AndAlso File.ReadAllText(bin & "/args") = "/e, " & bin & vbLf, "Explorer /e, on the save folder")
    End Sub

    Public Sub TestClosingSavesTheSettingsAndClosesAll()
        Dim f As Form1 = Start()
        Dim device As SerialPort = Nothing, xport As TcpClient = Nothing
        Bridge(f, device, xport)
        ' The port is a free one chosen at run time, so it is read before the restart to compare
        ' afterwards.
        Dim port As String = f.TextBoxIPport.Text
        f.CheckBoxShowBuffer.Checked = False
        f.CheckBoxShowRecCnt.Checked = False
        f.CheckBoxAct.Checked = False
        f.Width = 600
        ' Opening the settings window leaves a child form open, so the test can check that closing
        ' Form1 disposes it.
        Raise(f.LabelSetCom, "OnClick", EventArgs.Empty)
        Dim serialPort As SerialPort = f.SerialPort1, settings As Form = MyProject.Forms.Form_Serial_Settings
        f = Restart()
        ' The zero-byte read at the XPort end shows that Form1 closed its socket when it closed.
        Check(Not serialPort.IsOpen And FromXPort(xport, 1) = "" And settings.IsDisposed, "port, socket and child form closed")
        ' COM9 was selected by Bridge, so reading it back shows that the port name was saved.
        Check(f.ComboBoxCom.Text = "COM9" And f.TextBoxIPport.Text = port And f.Width = 600, "port names and size read back")
        Check(Not f.CheckBoxShowBuffer.Checked And Not f.CheckBoxShowRecCnt.Checked And Not f.CheckBoxAct.Checked, "check boxes read back")
    End Sub

    Public Sub TestClosingWithSaveLogWritesItToMyDocuments()
        Dim f As Form1 = Start()
        f.CheckBoxSave.Checked = True
        f.RichTextBoxCmds.Text = "closing log"
        ' Close is called directly with no settings save; the log's file prefix differs from the
        ' one the Save menu item uses.
        f.Close()
        Dim logs() As String = Directory.GetFiles(SpecialDirectories.MyDocuments, "XPortToSerial_Log *.rtf")
        Check(logs.Length = 1 AndAlso File.ReadAllText(logs(0)).StartsWith("{\rtf") AndAlso File.ReadAllText(logs(0)).Contains("closing log"), "the RTF log in My Documents")
    End Sub
End Module
