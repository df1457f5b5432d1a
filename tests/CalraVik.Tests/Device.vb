Imports CalraVik
Imports Program = CalraVik.My.MyProject

''' <summary>
''' Runs the program's own code on a device profile, as the start script does: stubs/device.txt
''' with the given lines changed, its registry lines loaded into the registry, the scratch folder as
''' the current folder, the connection check sent through a proxy that is down until Online, and the
''' screens of an earlier test closed. The web service stand-in, started once, serves all tests.
''' </summary>
Friend Module Device

    Friend ReadOnly Scratch As String = Path.Combine(Path.GetTempPath(), "calravik-tests")
    Private ReadOnly Started As New List(Of Process)
    Private Service As Process

    Friend Sub Use(ParamArray changes As String())
        For Each line As String In Prepare(changes).Where(Function(l) l.StartsWith("HKEY_"))
            Dim name As String = line.Split("="c)(0)
            Microsoft.Win32.Registry.SetValue(name.Remove(name.LastIndexOf("."c)), name.Substring(name.LastIndexOf("."c) + 1), line.Substring(name.Length + 1))
        Next
        For Each screen In GetType(Program.MyForms).GetProperties()
            screen.SetValue(Program.Forms, Nothing)
        Next
        ' The config file is in place beside the program, as after its first start.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CalraVik.exe.config"), Program.Application.Info.DirectoryPath & "\CalraVik.exe.config", True)
        GrabSystemInfo()
        Calculate_power_state()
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
        Directory.CreateDirectory(Scratch)
        Directory.SetCurrentDirectory(Scratch)
        File.WriteAllLines("device.txt", lines)
        File.Delete("reports.txt")
        Environment.SetEnvironmentVariable("CALRAVIK_DEVICE", Path.Combine(Scratch, "device.txt"))
        Environment.SetEnvironmentVariable("ALLUSERSPROFILE", "C:\ProgramData")
        Environment.SetEnvironmentVariable("http_proxy", "http://localhost:50731/")
        Environment.SetEnvironmentVariable("no_proxy", "localhost,127.0.0.1")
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

    ''' <summary>Starts the program in its own process with the given command line.</summary>
    Friend Sub Run(arguments As String)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CalraVik.exe.config"), AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c) & "\CalraVik.exe.config", True)
        Started.Add(Start("CalraVik.exe", arguments))
    End Sub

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
        For Each started As Process In Device.Started
            If Not started.HasExited Then started.Kill()
            started.WaitForExit()
        Next
        Device.Started.Clear()
    End Sub

End Module

''' <summary>Prepares the device for each test and stops the program copies that it started.</summary>
Public MustInherit Class DeviceTest
    Implements IDisposable

    Public Sub New()
        Prepare()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        StopAll()
    End Sub

End Class
