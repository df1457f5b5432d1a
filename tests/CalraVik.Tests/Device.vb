Imports CalraVik
Imports Program = CalraVik.My.MyProject

''' <summary>
''' Runs the program's own code on a device profile, as the start script does: stubs/device.txt
''' with the given lines changed, its registry lines loaded into the registry, the scratch folder as
''' the device's disk and current folder, cmd on PATH, the connection check sent through a proxy that
''' is down until Online, and the screens of an earlier test closed. The web service stand-in,
''' started once, serves all tests.
''' </summary>
Friend Module Device

    Friend ReadOnly Scratch As String = Path.Combine(Path.GetTempPath(), "calravik-tests")
    Friend Const Extracted As String = "C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\"
    Private ReadOnly Started As New List(Of Process)
    Private Service As Process

    Friend Sub Use(ParamArray changes As String())
        For Each line As String In Prepare(changes).Where(Function(l) l.StartsWith("HKEY_"))
            Dim name As String = line.Split("="c)(0)
            Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey(name.Remove(name.LastIndexOf("."c)).Substring("HKEY_LOCAL_MACHINE\".Length))
                key.SetValue(name.Substring(name.LastIndexOf("."c) + 1), line.Substring(name.Length + 1))
                ' Mono writes it to disk only seconds later, and a program copy reads it from there.
                key.Flush()
            End Using
        Next
        CloseScreens()
        ' The config file is in place beside the program, as after its first start.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CalraVik.exe.config"), Program.Application.Info.DirectoryPath & "\CalraVik.exe.config", True)
        GrabSystemInfo()
        Calculate_power_state()
    End Sub

    ''' <summary>Closes the screens of the program in this process, as before its start.</summary>
    Friend Sub CloseScreens()
        For Each screen In GetType(Program.MyForms).GetProperties()
            screen.SetValue(Program.Forms, Nothing)
        Next
        Application.DoEvents()
        RunFromDesktopShortcut = False
    End Sub

    ''' <summary>
    ''' Writes the profile and sets the environment. The program reads the power state as soon as it
    ''' is loaded, so each test runs this before its first line.
    ''' </summary>
    Friend Function Prepare(ParamArray changes As String()) As List(Of String)
        Dim lines As New List(Of String)(File.ReadAllLines(Path.Combine(Root(), "stubs", "device.txt")))
        For Each change As String In changes
            lines.RemoveAll(Function(line) line.Split("="c)(0) = change.Split("="c)(0))
            lines.Add(change)
        Next
        Process.Start("bash", Path.Combine(Root(), "stubs", "disk.sh") & " " & Scratch).WaitForExit()
        Directory.SetCurrentDirectory(Scratch)
        File.WriteAllLines("device.txt", lines)
        File.Delete("reports.txt")
        File.Delete("cmd.log")
        Environment.SetEnvironmentVariable("CALRAVIK_DEVICE", Path.Combine(Scratch, "device.txt"))
        Environment.SetEnvironmentVariable("ALLUSERSPROFILE", "C:\ProgramData")
        Environment.SetEnvironmentVariable("http_proxy", "http://localhost:50731/")
        Environment.SetEnvironmentVariable("no_proxy", "localhost,127.0.0.1")
        If Not Environment.GetEnvironmentVariable("PATH").StartsWith(Path.Combine(Root(), "stubs")) Then
            Environment.SetEnvironmentVariable("PATH", Path.Combine(Root(), "stubs") & ":" & Environment.GetEnvironmentVariable("PATH"))
        End If
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://localhost:9/", True)
        Return lines
    End Function

    Private Function Root() As String
        Root = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(Root, "stubs"))
            Root = Path.GetDirectoryName(Root.TrimEnd("/"c))
        Loop
    End Function

    ''' <summary>Shows the screen and clicks the button as a user would.</summary>
    Friend Sub Click(screen As Form, button As Button)
        screen.Show()
        button.PerformClick()
    End Sub

    ''' <summary>Lets the screens' timers run for a second.</summary>
    Friend Sub WaitForTimers()
        For waited As Integer = 1 To 20
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Next
    End Sub

    ''' <summary>Clicks the visible button with that text on the screen of a program copy.</summary>
    Friend Sub ClickOnScreen(text As String)
        Process.Start(New ProcessStartInfo("timeout", "90 xdotool search --sync --onlyvisible --name ""^" & text & "$"" mousemove --window %1 5 5 click 1") With
            {.UseShellExecute = False}).WaitForExit()
    End Sub

    ''' <summary>Points the connection check at the web service stand-in, started on first use.</summary>
    Friend Sub Online()
        If Service Is Nothing Then
            Service = Start("WebService.exe", """" & Path.Combine(Root(), "src", "app.config") & """ reports.txt")
            AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() Service.Kill()
        End If
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://localhost:50731/", True)
        Do Until IsConnectionAvailable()
            Threading.Thread.Sleep(200)
        Loop
    End Sub

    ''' <summary>
    ''' Starts a copy of the program in its own process with the given command line, with the config
    ''' file that it looks for beside it in place or, with config False, missing.
    ''' </summary>
    Friend Function Run(arguments As String, Optional config As Boolean = True) As Process
        Dim restored As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c) & "\CalraVik.exe.config"
        If config Then File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CalraVik.exe.config"), restored, True) Else If File.Exists(restored) Then File.Delete(restored)
        Run = Start("CalraVik.exe", arguments)
        Started.Add(Run)
    End Function

    Private Function Start(program As String, arguments As String) As Process
        ' What it prints is read and dropped, so that it never waits on a full pipe.
        Start = Process.Start(New ProcessStartInfo(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, program), arguments) With
            {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        Start.BeginOutputReadLine()
        Start.BeginErrorReadLine()
    End Function

    ''' <summary>The reports the web service stand-in received, waiting up to a minute for the count.</summary>
    Friend Function Reports(Optional count As Integer = 0) As String()
        Dim lines As String() = {}
        For waited As Integer = 0 To 600
            If File.Exists("reports.txt") Then lines = File.ReadAllLines("reports.txt")
            If lines.Length >= count Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Return lines
    End Function

    Friend Sub StopAll()
        ' Every copy of the program, those that a copy started itself too.
        Process.Start("pkill", "-f net48/CalraVik[.]exe").WaitForExit()
        For Each started As Process In Device.Started
            started.WaitForExit()
        Next
        Device.Started.Clear()
    End Sub

End Module

''' <summary>Prepares the device for each test and stops the program copies that it started.</summary>
Public MustInherit Class DeviceTest
    Implements IDisposable

    Public Sub New()
        ' As the program's start (My.MyApplication.OnInitialize) does; these tests don't go through it.
        WindowsFormsSynchronizationContext.AutoInstall = False
        Prepare()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseScreens()
        StopAll()
    End Sub

End Class
