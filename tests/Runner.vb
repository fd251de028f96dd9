Imports System.Reflection
Imports System.Threading
Imports SerialToXPort.My

' Runs every public Sub Test* of the modules here against the program's own Form1, the default
' instance that My.Application starts, and closes with "N passed, M failed".
Module Runner
    Private ReadOnly Started As New List(Of Process)

    <STAThread>
    Function Main() As Integer
        Dim passed, failed As Integer
        For Each t As Type In GetType(Runner).Assembly.GetTypes()
            For Each m As MethodInfo In t.GetMethods(BindingFlags.Public Or BindingFlags.Static)
                If Not m.Name.StartsWith("Test") Then Continue For
                CleanUp()
                Try
                    m.Invoke(Nothing, Nothing)
                    passed += 1
                    Console.WriteLine("PASS " & m.Name)
                Catch ex As TargetInvocationException
                    failed += 1
                    Console.WriteLine("FAIL " & m.Name & ": " & ex.InnerException.ToString())
                End Try
            Next
        Next
        CleanUp()
        Console.WriteLine(passed & " passed, " & failed & " failed")
        Return If(failed = 0, 0, 1)
    End Function

    Private Sub CleanUp()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
        For Each p As Process In Started
            If Not p.HasExited Then p.Kill()
        Next
        Started.Clear()
        For Each link As String In Directory.GetFiles(".", "COM*")
            File.Delete(link)
        Next
        MySettings.Default.Reset()
        MySettings.Default.NeedUpgrade = False '' as after the first run
    End Sub

    ' Shows a fresh Form1 the way My.Application does.
    Function Start() As Form1
        Dim f As Form1 = MyProject.Forms.Form1
        f.Show()
        Pump()
        Return f
    End Function

    ' Closes Form1, saves the settings as My.Application does at exit, reads them back and
    ' starts again.
    Function Restart() As Form1
        MyProject.Forms.Form1.Close()
        MySettings.Default.Save()
        MySettings.Default.Reload()
        Return Start()
    End Function

    Function WaitFor(condition As Func(Of Boolean), Optional ms As Integer = 3000) As Boolean
        Dim clock As Stopwatch = Stopwatch.StartNew()
        Do Until condition() OrElse clock.ElapsedMilliseconds > ms
            Application.DoEvents()
            Thread.Sleep(5)
        Loop
        Return condition()
    End Function

    Sub Pump(Optional ms As Integer = 50)
        WaitFor(Function() False, ms)
    End Sub

    Sub Check(condition As Boolean, what As String)
        If Not condition Then Throw New Exception("expected: " & what)
    End Sub

    ' Raises an event of a control or of the serial port as a person or the driver would, through
    ' its protected or internal On... method.
    Sub Raise(target As Object, method As String, e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic,
                                   Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    ' Does action while a timer answers the modal window it opens, and returns that window's title.
    Function Answer(action As Action, answerWith As Action(Of Form)) As String
        Dim title As String = Nothing
        Dim timer As New Windows.Forms.Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   Dim modal As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(w) w.Modal)
                                   If modal Is Nothing Then Exit Sub
                                   timer.Stop()
                                   title = modal.Text
                                   answerWith(modal)
                               End Sub
        timer.Start()
        action()
        timer.Dispose()
        Return title
    End Function

    Function Run(file As String, args As String) As Process
        Dim p As Process = Process.Start(New ProcessStartInfo(file, args) With {.UseShellExecute = False})
        Started.Add(p)
        Return p
    End Function

    ' Starts the serial stand-in with its COM end linked as name here and hands back its device
    ' end, open.
    Function SerialDevice(name As String) As SerialPort
        Dim peer As String = Path.GetFullPath(name & "-device")
        Run("serial-device.sh", name & " pty,raw,echo=0,link=" & peer)
        Check(WaitFor(Function() File.Exists(name) And File.Exists(peer)), "the serial stand-in started")
        Dim device As New SerialPort(peer)
        device.Open()
        Return device
    End Function

    ' Listens on 127.0.0.1 in place of the XPort device and points Form1 at it.
    Function XPortDevice(f As Form1) As TcpListener
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        f.ComboBoxIPaddr.SelectedItem = "127.0.0.1"
        f.TextBoxIPport.Text = CType(listener.LocalEndpoint, IPEndPoint).Port
        Return listener
    End Function

    ' Opens COM9 on the serial stand-in and connects the XPort stand-in, as a person would.
    Sub Bridge(f As Form1, ByRef device As SerialPort, ByRef xport As TcpClient)
        device = SerialDevice("COM9")
        Dim listener As TcpListener = XPortDevice(f)
        f.ComboBoxCom.SelectedItem = "COM9"
        f.ButtonStart.PerformClick()
        f.ButtonConnect.PerformClick()
        xport = listener.AcceptTcpClient()
        listener.Stop()
        Check(f.SerialPort1.IsOpen And f.ButtonConnect.Text = "Disconnect", "both sides open")
    End Sub

    ' Text arrives at the serial port; Mono never raises DataReceived, so it is raised as the
    ' driver would, on a worker thread, and the UI thread runs until the port has been read.
    Sub FromDevice(f As Form1, device As SerialPort, text As String)
        device.Write(text)
        Check(WaitFor(Function() f.SerialPort1.BytesToRead >= text.Length), "the port received " & text)
        Dim e As Object = Activator.CreateInstance(GetType(SerialDataReceivedEventArgs), BindingFlags.Instance Or BindingFlags.NonPublic,
                                                   Nothing, {SerialData.Chars}, Nothing)
        Dim driver As New Thread(Sub() Raise(f.SerialPort1, "OnDataReceived", e))
        driver.Start()
        driver.Join()
        Check(WaitFor(Function() f.SerialPort1.BytesToRead = 0), "the port was read")
    End Sub

    Function FromXPort(xport As TcpClient, count As Integer) As String
        Dim buffer(count - 1) As Byte
        Dim got As Integer
        xport.ReceiveTimeout = 3000
        Do While got < count
            Dim n As Integer = xport.GetStream().Read(buffer, got, count - got)
            If n = 0 Then Exit Do
            got += n
        Loop
        Return Text.Encoding.ASCII.GetString(buffer, 0, got)
    End Function

    Function ToDevice(device As SerialPort, count As Integer) As String
        WaitFor(Function() device.BytesToRead >= count)
        Return device.ReadExisting()
    End Function
End Module
