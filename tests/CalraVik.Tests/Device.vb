Imports CalraVik
Imports Program = CalraVik.My.MyProject

''' <summary>
''' Runs the program's own code in this process on a device profile, as the start script does:
''' stubs/device.txt with the given lines changed, its registry lines loaded into the registry, the
''' scratch folder as the current folder and the screens of an earlier test closed.
''' </summary>
Friend Module Device

    Friend ReadOnly Scratch As String = Path.Combine(Path.GetTempPath(), "calravik-tests")

    Friend Sub Use(ParamArray changes As String())
        Dim root As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(root, "stubs"))
            root = Path.GetDirectoryName(root.TrimEnd("/"c))
        Loop
        Dim lines As New List(Of String)(File.ReadAllLines(Path.Combine(root, "stubs", "device.txt")))
        For Each change As String In changes
            lines.RemoveAll(Function(line) line.Split("="c)(0) = change.Split("="c)(0))
            lines.Add(change)
        Next
        Directory.CreateDirectory(Scratch)
        Directory.SetCurrentDirectory(Scratch)
        File.WriteAllLines("device.txt", lines)
        Environment.SetEnvironmentVariable("CALRAVIK_DEVICE", Path.Combine(Scratch, "device.txt"))
        Environment.SetEnvironmentVariable("ALLUSERSPROFILE", "C:\ProgramData")
        For Each line As String In lines.Where(Function(l) l.StartsWith("HKEY_"))
            Dim name As String = line.Split("="c)(0)
            Microsoft.Win32.Registry.SetValue(name.Remove(name.LastIndexOf("."c)), name.Substring(name.LastIndexOf("."c) + 1), line.Substring(name.Length + 1))
        Next
        For Each screen In GetType(Program.MyForms).GetProperties()
            screen.SetValue(Program.Forms, Nothing)
        Next
        GrabSystemInfo()
        Calculate_power_state()
    End Sub

    ''' <summary>Shows the screen and clicks the button as a user would.</summary>
    Friend Sub Click(screen As Form, button As Button)
        screen.Show()
        button.PerformClick()
    End Sub

End Module
