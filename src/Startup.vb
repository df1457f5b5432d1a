''' <summary>
''' Decides how the tool starts each time it loads. It hides itself and checks for the hidden config
''' file beside the executable. If the file is missing, it rewrites the file from embedded resources
''' and relaunches. Otherwise it gathers system and power details and picks a path from the command
''' line. "/ProvideFeedback" reports a completed restart, "/Admin" checks BitLocker and power before
''' choosing a step screen, and any other start creates a new SessionID, logs the system details and
''' sends device info. The shared fields set here, such as SessionID, DebugMode and UpdateAllowed,
''' carry the run's state into whichever form is shown next.
''' </summary>
Public Class Startup
    Private Sub Startup_Load(sender As Object, e As EventArgs) Handles Me.Load
        'hide this form

        Me.Hide()



        'Application path - used for config file detection
        Dim strPath As String = My.Application.Info.DirectoryPath
        ' A length of 3 is a drive root such as "C:\", which already ends in a separator. Any
        ' other folder gets a trailing backslash so file names can be appended, so "C:\Tools"
        ' becomes "C:\Tools\".
        If Len(strPath) <> 3 Then
            strPath = strPath & "\"
        End If

        ' Only the presence of DebugTest.txt beside the executable is checked, not its contents.
        If My.Computer.FileSystem.FileExists(strPath + "DebugTest.txt") Then
            DebugMode = True
        End If

        'Restore the config file and relaunch if it is not found

        If Not My.Computer.FileSystem.FileExists(strPath + "CalraVik.exe.config") Then

            ' A write error ends the program, as a relaunched copy would find no file again.
            Try

                System.IO.File.WriteAllBytes(strPath + "CalraVik.exe.config", My.Resources.CalraVik_exe_config)
                ' The file is restored as hidden, but FileExists still finds hidden files, so the
                ' next launch takes the normal path.
                System.IO.File.SetAttributes(strPath + "CalraVik.exe.config", IO.FileAttributes.Hidden)

            Catch ex As Exception
                MsgBox("The configuration file could not be restored: " & ex.Message, MsgBoxStyle.Critical, "Configuration File Not Restored")
                End
            End Try
            Me.Hide()
            ' SleepTimeOutValue is passed to Thread.Sleep, so it is a pause in milliseconds before
            ' the new copy starts.
            System.Threading.Thread.Sleep(SleepTimeOutValue)

            Dim StartApp As New System.Diagnostics.ProcessStartInfo
            StartApp.UseShellExecute = True
            ' The relaunched copy gets the same command line, so a restart step and its SessionID carry on.
            StartApp.Arguments = Command()
            StartApp.WorkingDirectory = System.Environment.CurrentDirectory
            StartApp.FileName = System.Windows.Forms.Application.ExecutablePath

            Try
                ' End follows a successful start, so only the new copy keeps running. If Start
                ' throws, the empty handler falls through to Application.Exit and End, so this
                ' instance stops either way.
                Process.Start(StartApp)
                End
            Catch exError As Exception

            End Try

            Application.Exit()

            End
        End If

        'config file found, continue with other checks

        GrabSystemInfo()
        ' The power values read by the logging and Admin checks come from here. The Admin branch
        ' calls this again just before its battery checks.
        Calculate_power_state()

        If InStr(Command(), "/ProvideFeedback") > 0 Then
            'FIRMWARE UPDATE TOOL POST RESTART DETECTION
            RunFromDesktopShortcut = True
            ' The SessionID is every character from position 29 onward, that is, all but the first
            ' 28 characters of the command line.
            SessionID = Mid(Command(), 29, Len(Command()) - 28)

            LogFile("")
            LogFile("#########################")
            LogFile("Beltaro Firmware Update Tool")
            LogFile("#########################")
            LogFile("")
            LogFile("Provide Feedback after restart")
            LogFile("")
            LogFile("SessionID:            " & SessionID)
            LogFile("")

            If IsConnectionAvailable() Then
                ' The restart is reported to the service before the feedback screen opens. Without
                ' a connection nothing is sent and Form7 is shown instead.
                Send_Device_Restart_Completed()
                Me.Hide()
                Form6.Show()
            Else
                Me.Hide()
                Form7.Show()
            End If

        ElseIf InStr(Command(), "/Admin") > 0 Then
            'ADMIN APPLICATION DETECTION
            SessionID = Mid(Command(), 19, Len(Command()) - 18)

            ' The SessionID taken above is everything after the first 18 characters of the command
            ' line.
            LogFile("")
            LogFile("#########################")
            LogFile("Beltaro Firmware Update Tool")
            LogFile("#########################")
            LogFile("")
            LogFile("Admin restart")
            LogFile("")
            LogFile("SessionID:            " & SessionID)
            LogFile("")

            LogFile("Admin switch detected - restart from System Check...")
            DetectBitLockerStatus()
            ' Only the exact text "Protection On" counts as enabled. Any other value, including an
            ' empty one, is treated as Disabled and leads on to the power checks.
            If BitLocker_ProtectionStatus = "Protection On" Then
                BitLockerStatus = "Enabled"
                Send_BitLocker_Status()
                Me.Hide()
                System.Threading.Thread.Sleep(SleepTimeOutValue)
                Form8.Show()
            Else
                BitLockerStatus = "Disabled"
                Send_BitLocker_Status()
                UpdateRequired = True
                Calculate_power_state()

                ' With a power status that is neither text, no step screen opens in this branch.
                If Boo_BatteryPresent Then
                    ' Either condition blocks the update. At 15% on mains power this opens Form3.
                    ' At 50% on mains power it falls to the next test and opens Form4.
                    If (PowerStatus = "Battery" Or BatteryLifePercent < 20) Then
                        UpdateAllowed = False
                        Me.Hide()
                        System.Threading.Thread.Sleep(SleepTimeOutValue)
                        Form3.Show()
                    ElseIf PowerStatus = "Mains Power" Then
                        UpdateAllowed = True
                        Me.Hide()
                        System.Threading.Thread.Sleep(SleepTimeOutValue)
                        Form4.Show()
                    End If
                Else
                    'No battery (desktop), nothing to check
                    UpdateAllowed = True
                    ' With no battery, the update is allowed whatever PowerStatus holds.
                    Me.Hide()
                    System.Threading.Thread.Sleep(SleepTimeOutValue)
                    Form4.Show()
                End If

            End If

        Else

            ' A fresh run gets a new GUID, while the restart paths reuse the SessionID passed on
            ' the command line.
            SessionID = System.Guid.NewGuid().ToString

            LogFile("")
            LogFile("#########################")
            LogFile("Beltaro Firmware Update Tool")
            LogFile("#########################")
            LogFile("")

            LogFile("")
            LogFile("System Info")
            LogFile("")

            LogFile("SessionID:          " & SessionID)
            LogFile("ManufacturerName:   " & ManufacturerName)
            LogFile("ModelName:          " & ModelName)
            LogFile("BIOSVendor:         " & BIOSVendor)
            LogFile("BIOSVersion:        " & BIOSVersion)
            LogFile("BIOSReleaseDate:    " & BIOSReleaseDate)
            LogFile("OSBuildNumber:      " & OSBuildNumber)
            LogFile("OSProductName:      " & OSProductName)
            LogFile("OSReleaseID:        " & OSReleaseID)
            LogFile("ProcessorName:      " & ProcessorName)
            LogFile("OSArchitecture:     " & OSArchitecture)
            LogFile("InstallDate:        " & InstallDate)
            LogFile("SerialNumber:       " & SerialNumber)

            LogFile("")
            ' If PowerStatus holds neither text, no charge line is written, but the percentage
            ' below is still logged.
            If PowerStatus = "Battery" Then
                LogFile("Charge Status:      " & "Running on Battery")
            ElseIf PowerStatus = "Mains Power" Then
                LogFile("Charge Status:      " & "Connected to mains power")
            End If
            LogFile("Battery Percentage: " & BatteryLifePercent)

            LogFile("")

            If IsConnectionAvailable() Then
                Send_Device_Info()
                Me.Hide()
                Form1.Show()
            Else
                Me.Hide()
                Form7.Show()
            End If

        End If

    End Sub

End Class
