' Shared state and helpers for a firmware update tool. Public fields hold hardware, OS, power and
' BitLocker details gathered by GrabSystemInfo, Calculate_power_state and DetectBitLockerStatus,
' and the Send_ routines pass those same fields to a SOAP web service, so the gathering routines
' must run before any send. Every routine reports progress through LogFile, which appends
' time-stamped lines to a text file under the all-users profile folder. The three process runners
' start programs through cmd, pump the Windows message loop until the child exits, and record
' whether the exit code was zero in shared flags that callers read afterwards. Two connectivity
' checks try to open a public web page and treat any exception as being offline.
Imports System.IO
Imports System.Net
Imports System.Management
Imports System.Security.Principal

''' <summary>
''' Module members are shared program-wide, so every field below is one global value read and
''' written by forms and routines alike, and nothing here resets them between calls.
''' </summary>
Module Module1

#Region "Dimension Variables"


    'System Information
    Public ManufacturerName As String
    Public ModelName As String
    Public BIOSVendor As String
    Public BIOSVersion As String
    Public BIOSReleaseDate As String
    Public OSBuildNumber As String
    Public OSProductName As String
    Public OSReleaseID As String
    Public ProcessorName As String
    Public OSArchitecture As String
    ''' <summary>
    ''' Untyped (Object) so it can hold whatever the registry returns for InstallDate before
    ''' GrabSystemInfo converts it.
    ''' </summary>
    Public Temp_InstallDate
    ''' <summary>
    ''' Receives the DateTime computed in GrabSystemInfo, turned into text with the current
    ''' culture's date format.
    ''' </summary>
    Public InstallDate As String
    Public SerialNumber As String

    'Power State System Info 
    Public Boo_BatteryPresent As Boolean
    ''' <summary>
    ''' Keeps its previous value, Nothing at start, when Calculate_power_state finds no battery,
    ''' because that branch does not assign it.
    ''' </summary>
    Public PowerStatus As String
    Public BatteryFullLifetime As String
    ''' <summary>
    ''' The charge as a whole-number string such as "75", filled by Calculate_power_state and sent
    ''' with each web service report.
    ''' </summary>
    Public BatteryLifePercent As String
    ''' <summary>
    ''' Seconds of battery left as reported by the Windows Forms PowerStatus.
    ''' </summary>
    Public BatteryLifeRemaining As Integer

    'Main program variables
    Public Const SleepTimeOutValue As Integer = 200
    Public UpdateRequired As Boolean
    Public UpdateAllowed As Boolean
    ''' <summary>
    ''' Set only by Run_Process: True for exit code 0, False otherwise, and unchanged when
    ''' Run_Process does not launch anything.
    ''' </summary>
    Public boo_ProgramExitCodeOK As Boolean

    'BitLocker
    Public BitLocker_EncryptionMethod
    ''' <summary>
    ''' Untyped, so they take the text looked up in DetectBitLockerStatus's tables; they stay
    ''' Nothing if no C: volume is found or the lookup throws.
    ''' </summary>
    Public BitLocker_ProtectionStatus

#End Region

#Region "Create System Objects"

    'Create Host Environment Objects
    Public AppVer As String = My.Application.Info.Version.ToString()
    ''' <summary>
    ''' Captured once when the module initialises; Calculate_power_state reads it again so the
    ''' values are current at each call.
    ''' </summary>
    Public MySystemPowerStatus As System.Windows.Forms.PowerStatus = SystemInformation.PowerStatus

    ' Create Log File Variables
    Public LogFileStrValue As String = Nothing
    Public LogFilePath As String = Nothing
    ''' <summary>
    ''' First argument of every web service call; it starts as Nothing and nothing in this module
    ''' assigns it.
    ''' </summary>
    Public SessionID As String = Nothing

    ' #######################################################
    Public FirmwareExtractedLocation As String = Environment.GetEnvironmentVariable("ALLUSERSPROFILE") & "\Beltaro\BeltaroFirmwareUpdateTool\Firmware"

    ' Used for detection of successful firmware update.
    Public FirmwareUpdateInstalledSuccessfully As Boolean = False

    ' Is this tool being run from the Beltaro Firmware Update Tool Desktop Shortcut
    Public RunFromDesktopShortcut As Boolean = False

    ' Check if in debug mode
    Public DebugMode As Boolean = False

    ' #######################################################

#End Region

#Region "System Functions"

    ' Check if the application is being run with Administrator privileges
    Public Function IsAdmin() As Boolean
        Dim id = WindowsIdentity.GetCurrent()
        Dim principal = New WindowsPrincipal(id)
        ' True only when the current process token is in the built-in Administrators role.
        Return principal.IsInRole(WindowsBuiltInRole.Administrator)
    End Function

#End Region

#Region "UI Buttons API Function"

    ''' <summary>
    ''' Win32 SendMessage, used here only to send BCM_SETSHIELD to a button handle.
    ''' </summary>
    Declare Function SendMessage Lib "user32.dll" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As String) As Integer
    Private Const BCM_FIRST As Integer = &H1600
    ''' <summary>
    ''' BCM_FIRST plus &amp;HC gives &amp;H160C, the button message that turns the elevation shield
    ''' icon on or off.
    ''' </summary>
    Private Const BCM_SETSHIELD As Integer = (BCM_FIRST + &HC)

    ''' <summary>
    ''' The shield only draws when the button uses FlatStyle.System, so the style is set before the
    ''' message is sent.
    ''' </summary>
    Public Sub AddShieldToButton(ByRef b As Button)
        ' Add a UAC shield icon to a button.
        ' Usage: AddShieldToButton(Button1)
        b.FlatStyle = FlatStyle.System
        SendMessage(CInt(b.Handle), BCM_SETSHIELD, 0, -1)
    End Sub

#End Region

#Region "LogFile"

    Public BitLockerStatus As String = Nothing

    ''' <summary>
    ''' Appends one "timestamp - text" line to UpdateLog.txt, creating the folder first. LogFile("")
    ''' writes a line holding just the timestamp and dash, which callers use as a separator. Any
    ''' failure, such as a locked file or missing permission, is swallowed, so logging never stops
    ''' the caller.
    ''' </summary>
    Public Sub LogFile(LogFileString As String)

        Try
            ' Both paths are rebuilt on every call, and the shared LogFilePath is overwritten, so
            ' it holds whichever file this routine or CreateFeedbackMarkerFile touched last.
            LogFileStrValue = Environment.GetEnvironmentVariable("ALLUSERSPROFILE")
            LogFilePath = LogFileStrValue & "\Beltaro\BeltaroFirmwareUpdateTool\UpdateLog.txt"

            ' Folder does not exist - then create the folder structure.
            If My.Computer.FileSystem.DirectoryExists(LogFileStrValue & "\Beltaro\BeltaroFirmwareUpdateTool") = False Then
                My.Computer.FileSystem.CreateDirectory(LogFileStrValue & "\Beltaro\BeltaroFirmwareUpdateTool")
            End If

            ' Create the log file entry
            Using sw As StreamWriter = New StreamWriter(LogFilePath, True)
                ' True opens the file for append, creating it if absent.
                sw.WriteLine(DateTime.Now & " - " & LogFileString)
                sw.Close()
            End Using

        Catch ex As Exception
            ' Exit Try just leaves the block; the exception is discarded.
            Exit Try
        End Try

    End Sub

    ' Used by autoupdate to create a marker file to be collected by the admin tool to display as an alert.
    Public Sub CreateFeedbackMarkerFile()

        ' Same folder handling as LogFile. Each call appends another timestamp line, so the marker
        ' file grows with every alert instead of being replaced.
        Try
            LogFileStrValue = Environment.GetEnvironmentVariable("ALLUSERSPROFILE")
            LogFilePath = LogFileStrValue & "\Beltaro\BeltaroFirmwareUpdateTool\ProvideFeedbackPlease.txt"

            ' Folder does not exist - then create the folder structure.
            If My.Computer.FileSystem.DirectoryExists(LogFileStrValue & "\Beltaro\BeltaroFirmwareUpdateTool") = False Then
                My.Computer.FileSystem.CreateDirectory(LogFileStrValue & "\Beltaro\BeltaroFirmwareUpdateTool")
            End If

            ' Create the log file entry
            Using sw As StreamWriter = New StreamWriter(LogFilePath, True)
                ' Only the time is written; the file's presence is what matters.
                sw.WriteLine(DateTime.Now)
                sw.Close()
            End Using

        Catch ex As Exception
            Exit Try
        End Try

    End Sub

#End Region

#Region "Check For Internet Connection"

    ''' <summary>
    ''' True if a page could be opened from a public site, False on any exception, including DNS,
    ''' proxy or timeout failures; the Using blocks close the stream and client before returning.
    ''' </summary>
    Public Function CheckForInternetConnection() As Boolean
        Try
            Using client = New WebClient()
                ' Only opening the response stream is tested; no content is read.
                Using stream = client.OpenRead("http://www.google.com")
                    Return True
                End Using
            End Using
        Catch
            Return False
        End Try
    End Function

#End Region

#Region "Collect System Information"

    ''' <summary>
    ''' Fills the system-info fields from WMI and the registry. Unlike the other routines it has no
    ''' Try, so a WMI failure or a missing InstallDate value raises to the caller.
    ''' </summary>
    Public Sub GrabSystemInfo()
        ' Grab BIOS and Computer Information.

        ' ###################################################################################################################
        ' Begin Get System Info
        ' ###################################################################################################################

        ' Collect serial and model number
        Dim searcher = New ManagementObjectSearcher("SELECT * FROM Win32_ComputerSystem")
        ' If more than one instance came back, the last one's values would remain.
        For Each queryObj In searcher.[Get]()
            ManufacturerName = queryObj("manufacturer").ToString()
            ModelName = queryObj("model").ToString()
        Next queryObj

        ' ###################################################################################################################
        ' ## OS Info
        ' ###################################################################################################################

        BIOSVendor = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\hardware\description\system\BIOS", "BIOSVendor", Nothing)
        ' Registry.GetValue returns the supplied default, here Nothing, when the key or value is
        ' missing, so those fields become Nothing rather than throwing.
        BIOSVersion = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\hardware\description\system\BIOS", "BIOSVersion", Nothing)
        BIOSReleaseDate = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\hardware\description\system\BIOS", "BIOSReleaseDate", Nothing)
        OSBuildNumber = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows NT\CurrentVersion", "CurrentBuild", Nothing)
        OSProductName = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows NT\CurrentVersion", "ProductName", Nothing)
        OSReleaseID = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows NT\CurrentVersion", "ReleaseID", Nothing)
        ' Only processor 0 is read; its name stands for the machine's CPU.
        ProcessorName = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\hardware\description\system\CentralProcessor\0", "ProcessorNameString", Nothing)
        ' Reports the bitness of the operating system, not of this process.
        If System.Environment.Is64BitOperatingSystem Then
            OSArchitecture = "64Bit"
        Else
            OSArchitecture = "32Bit"
        End If

        ' Convert unix epoch timestamp to normal datetime format: InstallDate
        Temp_InstallDate = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows NT\CurrentVersion", "InstallDate", Nothing)
        ' Unix epoch origin; the registry value counts seconds from here.
        Dim origin As DateTime = New DateTime(1970, 1, 1, 0, 0, 0)
        ' The registry value goes through text to Int64; a Nothing value fails on ToString and
        ' raises out of this routine.
        Dim unixTimeStamp As Long = Convert.ToInt64(Temp_InstallDate.ToString())
        ' Example: a stored value of 86400 adds exactly one day to the origin. Assigning the
        ' DateTime to the String field formats it with the current culture.
        InstallDate = origin.AddSeconds(unixTimeStamp)


        'query the BIOS information
        Dim biosSearcher = New ManagementObjectSearcher("root\CIMV2",
            "SELECT * FROM Win32_BIOS")
        ' The last object's serial is kept; DirectCast yields Nothing when the property is null.
        For Each queryobj In biosSearcher.Get()
            'only one object will be returned from the collection
            'get the value from the key - SerialNumber
            SerialNumber = DirectCast(queryobj("serialnumber"), String)
        Next

    End Sub

#End Region

#Region "BitLocker Status Detection"

    ''' <summary>
    ''' Finds the C: volume in the BitLocker WMI namespace, translates its numeric encryption method
    ''' and protection status through the local tables, stores them in the BitLocker_ fields and
    ''' logs them. An error on a single volume is swallowed, while an error creating or enumerating
    ''' the search is not caught here.
    ''' </summary>
    Public Sub DetectBitLockerStatus()

        ' Each array index equals the numeric code the WMI method returns, so sencMethod(4) is the
        ' text for code 4; VB sizes are upper bounds, so (7) holds eight entries.
        Dim sencMethod(7) As String
        Dim sprotStatus(2) As String
        Dim sconvStatus(6) As String
        Dim slockStatus(1) As String

        sencMethod(0) = "None"
        sencMethod(1) = "AES 128 With Diffuser"
        sencMethod(2) = "AES 256 With Diffuser"
        sencMethod(3) = "AES 128"
        sencMethod(4) = "AES 256"
        sencMethod(5) = "HARDWARE_ENCRYPTION"
        sencMethod(6) = "XTS_AES_128"
        sencMethod(7) = "XTS_AES_256"

        sprotStatus(0) = "Protection Off"
        sprotStatus(1) = "Protection On"
        sprotStatus(2) = "Protection Unknown"

        sconvStatus(0) = "Fully Decrypted"
        sconvStatus(1) = "Fully Encrypted"
        sconvStatus(2) = "Encryption In Progress"
        sconvStatus(3) = "Decryption In Progress"
        sconvStatus(4) = "Encryption Paused"
        sconvStatus(5) = "Decryption Paused"
        sconvStatus(6) = "Used Space Only Encrypted"

        slockStatus(0) = "Unlocked"
        slockStatus(1) = "Locked"

        ' "\\.\" names the local machine.
        Dim objWMIService = New ManagementObjectSearcher("\\.\root\CIMV2\Security\MicrosoftVolumeEncryption", "SELECT * FROM Win32_EncryptableVolume")
        For Each obj As ManagementObject In objWMIService.Get()
            Try
                ' Only the volume whose letter is exactly C: is reported.
                If (obj("DriveLetter") = "C:") Then

                    LogFile("")
                    LogFile("BitLocker Detection Status")
                    LogFile("")

                    ' InvokeMethod returns the out-parameters object, whose EncryptionMethod value
                    ' indexes the table; for example 6 gives "XTS_AES_128". A code above 7 throws,
                    ' is caught below, and leaves the field unchanged.
                    BitLocker_EncryptionMethod = sencMethod(obj.InvokeMethod("GetEncryptionMethod", Nothing, Nothing)("EncryptionMethod"))

                    ' Codes 0, 1 and 2 map to Off, On and Unknown.
                    BitLocker_ProtectionStatus = sprotStatus(obj.InvokeMethod("GetProtectionStatus", Nothing, Nothing)("ProtectionStatus"))


                    LogFile("EncryptionMethod: " & BitLocker_EncryptionMethod)
                    LogFile("ProtectionStatus: " & BitLocker_ProtectionStatus)
                    LogFile("")

                End If
            Catch
            End Try
        Next

    End Sub

#End Region

#Region "Send Device Info"

    ''' <summary>
    ''' Sends all gathered fields in one SOAP call, so GrabSystemInfo and Calculate_power_state must
    ''' run first. Any failure, such as no network or a service error, is discarded, so the caller
    ''' cannot tell whether the report arrived.
    ''' </summary>
    Public Sub Send_Device_Info()

        Try
            ' Using disposes the generated client after the single call.
            Using client As New CalraVik.BeltaroWebService.FirmwareUpdateToolSoapClient
                client.FirmwareUpdateToolnteraction(SessionID, ManufacturerName, ModelName, BIOSVendor, BIOSVersion, BIOSReleaseDate, OSBuildNumber, OSProductName, OSReleaseID, ProcessorName, OSArchitecture, InstallDate, SerialNumber, PowerStatus, BatteryLifePercent)
            End Using
        Catch ex As Exception
            Exit Try
        End Try

    End Sub

#End Region

#Region "Send Device Restart Started"

    ''' <summary>
    ''' Same pattern with a smaller field set, reporting that a restart is about to begin.
    ''' </summary>
    Public Sub Send_Device_Restart_Started()

        Try
            Using client As New CalraVik.BeltaroWebService.FirmwareUpdateToolSoapClient
                client.FirmwareUpdateToolRestart(SessionID, ManufacturerName, ModelName, SerialNumber, PowerStatus, BatteryLifePercent)
            End Using
        Catch ex As Exception
            Exit Try
        End Try

    End Sub

#End Region

#Region "Send Device Restart Successful"

    ''' <summary>
    ''' Reports completion after the restart. In a fresh process the module fields start empty, so
    ''' system and power info must be gathered again before this call.
    ''' </summary>
    Public Sub Send_Device_Restart_Completed()

        Try
            Using client As New CalraVik.BeltaroWebService.FirmwareUpdateToolSoapClient
                client.FirmwareUpdateToolCompleted(SessionID, ManufacturerName, ModelName, SerialNumber, PowerStatus, BatteryLifePercent)
            End Using
        Catch ex As Exception
            Exit Try
        End Try

    End Sub

#End Region

#Region "Send BitLocker Status"

    ''' <summary>
    ''' Sends BitLockerStatus, not the BitLocker_ fields set by DetectBitLockerStatus, so
    ''' BitLockerStatus must be assigned beforehand or Nothing is sent.
    ''' </summary>
    Public Sub Send_BitLocker_Status()

        Try
            Using client As New CalraVik.BeltaroWebService.FirmwareUpdateToolSoapClient
                client.FirmwareUpdateToolBitLockerStatus(SessionID, ManufacturerName, ModelName, SerialNumber, BitLockerStatus)
            End Using
        Catch ex As Exception
            Exit Try
        End Try

    End Sub

#End Region

#Region "Calulate Power State Status"

    ''' <summary>
    ''' Refreshes the power fields. PowerStatus is set only when a battery exists, while the
    ''' percentage and lifetimes are recomputed on every call.
    ''' </summary>
    Public Sub Calculate_power_state()

        MySystemPowerStatus = SystemInformation.PowerStatus

        ' 1 = Can't Measure
        ' 4 = Battery removed

        '  Is there a battery present
        If (MySystemPowerStatus.BatteryChargeStatus = System.Windows.Forms.BatteryChargeStatus.NoSystemBattery) Then
            Boo_BatteryPresent = False
        Else
            Boo_BatteryPresent = True

            ' Is machine online or offline
            Select Case MySystemPowerStatus.PowerLineStatus
                ' Offline means the machine is running on battery.
                Case System.Windows.Forms.PowerLineStatus.Offline
                    PowerStatus = "Battery"
                    Exit Select
                Case System.Windows.Forms.PowerLineStatus.Online
                    PowerStatus = "Mains Power"
                    Exit Select
                Case System.Windows.Forms.PowerLineStatus.Unknown
                    PowerStatus = "Unknown"
                    Exit Select
            End Select
        End If

        ' How much full and how much time left
        ' PowerStatus gives the charge as a fraction, so 0.75 becomes "75".
        BatteryLifePercent = CStr(MySystemPowerStatus.BatteryLifePercent * 100)
        ' Values come straight from PowerStatus, which uses -1 when it cannot tell.
        BatteryLifeRemaining = MySystemPowerStatus.BatteryLifeRemaining
        BatteryFullLifetime = MySystemPowerStatus.BatteryFullLifetime

    End Sub

#End Region

#Region "Run External Commands"

    ''' <summary>
    ''' Runs StringArguments through cmd /C, waits for it, and sets
    ''' FirmwareUpdateInstalledSuccessfully from the exit code. With RunWithCMD False, only the log
    ''' lines are written.
    ''' </summary>
    Public Sub RunExternalCommand(StringArguments As String, RunWithCMD As Boolean, HideWindow As Boolean)

        ' Lets pending UI work finish before the wait begins.
        Application.DoEvents()

        'Write to log
        LogFile("")
        LogFile("RunExternalCommand: StringArguments:      " & StringArguments)
        LogFile("RunExternalCommand: HideWindow:           " & HideWindow)

        If RunWithCMD = True Then

            ' Start the child process.
            Dim myProcessStartInfo As New ProcessStartInfo("cmd", "/C" & StringArguments)

            ' Hide Window?
            If HideWindow Then
                myProcessStartInfo.WindowStyle = ProcessWindowStyle.Hidden
            Else
                myProcessStartInfo.WindowStyle = ProcessWindowStyle.Normal
            End If

            ' Run the program with parameters
            Dim myProcess As Process = Process.Start(myProcessStartInfo)

            ' Log PID
            LogFile("RunExternalCommand: Process Indentifier:  " & myProcess.Id.ToString)
            LogFile("RunExternalCommand: Status:               Running....")

            ' Loop while the program is busy to keep the UI responsive
            Do
                ' There is no sleep, so the loop spins on DoEvents, keeping the form repainting
                ' until the child exits.
                Application.DoEvents()
            Loop Until myProcess.HasExited()

            ' This is cmd's exit code, which under /C is the exit code of the command it ran.
            If myProcess.ExitCode = 0 Then
                LogFile("RunExternalCommand: Process Exit Status:  Program exited successfully.")
                LogFile("RunExternalCommand: Process Exit Code:    " & myProcess.ExitCode.ToString)
                FirmwareUpdateInstalledSuccessfully = True
            Else
                LogFile("RunExternalCommand: Process Exit Status:  Program exited with errors.")
                LogFile("RunExternalCommand: Process Exit Code:    " & myProcess.ExitCode.ToString)
                FirmwareUpdateInstalledSuccessfully = False

            End If
            ' Releases the Process handle; ExitCode has to be read before this.
            myProcess.Close()

        End If

        LogFile("")


    End Sub

#End Region

#Region "Run Commands With Progress"

    ''' <summary>
    ''' Runs a program through cmd while animating LabelToUpdate with one to six dots, then records
    ''' FirmwareUpdateInstalledSuccessfully. Form and LabelToUpdate are late bound, so any object
    ''' with Refresh, Show and a Text property works, and a wrong type fails only at run time.
    ''' </summary>
    Public Sub RunCommandWithProgress(ProgramName As String, Switches As String, Form As Object, LabelText As String, LabelToUpdate As Object, RunHidden As Boolean)

        'Write to log
        LogFile("")
        LogFile("Run Command With Progress...")
        LogFile("")
        LogFile("Program Name: " & ProgramName)
        LogFile("Switches:     " & Switches)
        LogFile("")

        Form.Refresh()
        ' Makes the form visible before the wait loop starts.
        Form.Show()

        Application.DoEvents()

        ' The program name is quoted, so that cmd keeps a path with spaces whole.
        Dim FullString As String = """" & ProgramName & """ " & Switches

        ' The check uses the raw ProgramName, so it must be a full path or relative to the current
        ' directory; a name found only on PATH is rejected.
        If My.Computer.FileSystem.FileExists(ProgramName) Then

            ' Start the child process.
            Dim myProcessStartInfo As New ProcessStartInfo("cmd", "/c " & FullString)

            ' Hide Window?
            If RunHidden Then
                myProcessStartInfo.WindowStyle = ProcessWindowStyle.Hidden
            Else
                myProcessStartInfo.WindowStyle = ProcessWindowStyle.Normal
            End If

            ' Run the program with parameters
            Dim myProcess As Process = Process.Start(myProcessStartInfo)

            ' Counts loop passes, not time.
            Dim UpdateProgress As Integer = 0

            ' Loop while the program is busy to keep the UI responsive
            Do
                Application.DoEvents()
                ' Refresh the form
                Form.refresh()

                'update the current progress on form
                UpdateProgress = (UpdateProgress + 1)
                ' Trace: pass 1 shows one dot, pass 200 (SleepTimeOutValue) two, 400 three, and so
                ' on up to six at 1000. At 1200 the counter returns to 0, so the next pass counts
                ' as 1 and the label drops back to one dot.
                If UpdateProgress = 1 Then
                    LabelToUpdate.text = LabelText + " ."
                    Application.DoEvents()
                    Form.refresh()
                ElseIf UpdateProgress = SleepTimeOutValue Then
                    LabelToUpdate.text = LabelText + " .."
                    Application.DoEvents()
                ElseIf UpdateProgress = 400 Then
                    LabelToUpdate.text = LabelText + " ..."
                    Application.DoEvents()
                ElseIf UpdateProgress = 600 Then
                    LabelToUpdate.text = LabelText + " ...."
                    Application.DoEvents()
                ElseIf UpdateProgress = 800 Then
                    LabelToUpdate.text = LabelText + " ....."
                    Application.DoEvents()
                ElseIf UpdateProgress = 1000 Then
                    LabelToUpdate.text = LabelText + " ......"
                    Application.DoEvents()
                ElseIf UpdateProgress = 1200 Then
                    UpdateProgress = 0
                    Application.DoEvents()
                End If

                Application.DoEvents()

            Loop Until myProcess.HasExited()

            ' Writes the same flag as RunExternalCommand, so whichever runner was called last
            ' decides its value.
            If myProcess.ExitCode = 0 Then
                LogFile("Exit code 0")
                FirmwareUpdateInstalledSuccessfully = True
            Else
                LogFile("Exit code: " & myProcess.ExitCode)
                FirmwareUpdateInstalledSuccessfully = False
            End If
            myProcess.Close()

        Else
            ' Shown as a modal box; the success flag is not touched, so it keeps any earlier
            ' value.
            MsgBox("Program does not exist: " & ProgramName, MsgBoxStyle.Critical, "Program Not Found")
        End If

    End Sub

#End Region

#Region "Run Processes"

    ''' <summary>
    ''' Starts ProgramName with Switches through cmd, waits, and records success in
    ''' boo_ProgramExitCodeOK. With CheckProgramNameExists False, nothing runs and only the opening
    ''' log lines are written.
    ''' </summary>
    Public Sub Run_Process(ProgramName As String, Switches As String, CheckProgramNameExists As Boolean, Form As Object, HideWindow As Boolean)
        Form.Refresh()
        Form.Show()
        Application.DoEvents()

        ' Write to log
        LogFile("")
        LogFile("Run_Process_Sub")

        Dim FullString As String
        ' FullString is unquoted and used only in log text; the command actually run quotes the
        ' program name.
        FullString = ProgramName & " " & Switches

        LogFile("Program Name:        " & ProgramName)
        LogFile("Program Switches:    " & Switches)
        LogFile("Full Program String: " & FullString)

        If CheckProgramNameExists = True Then

            ' When the file is missing, only a log line is written and boo_ProgramExitCodeOK keeps
            ' its previous value.
            If My.Computer.FileSystem.FileExists(ProgramName) Then

                LogFile("Program Name (" & ProgramName & ") exists.")
                LogFile("")
                LogFile("Running external command...")
                LogFile("")
                LogFile("...")
                LogFile("")
                LogFile("")

                '/c followed by the program name in quotes (a path with spaces stays whole) and its switches
                Dim myProcessStartInfo As New ProcessStartInfo("cmd", "/c """ & ProgramName & """ " & Switches)

                ' Hide window?
                If HideWindow = True Then
                    myProcessStartInfo.WindowStyle = ProcessWindowStyle.Hidden
                Else
                    myProcessStartInfo.WindowStyle = ProcessWindowStyle.Normal
                End If

                ' Run the program with parameters
                Dim myProcess As Process = Process.Start(myProcessStartInfo)

                ' Loop while the program is busy to keep the UI responsive
                Do
                    Application.DoEvents()
                Loop Until myProcess.HasExited()


                ' Check exit code
                If myProcess.ExitCode = 0 Then
                    ' True only when cmd, and so the program, returned 0.
                    boo_ProgramExitCodeOK = True

                    LogFile("")
                    LogFile("")
                    LogFile("...")
                    LogFile("")

                    LogFile("Run_Process Success: " & FullString)

                Else
                    boo_ProgramExitCodeOK = False

                    LogFile("")
                    LogFile("")
                    LogFile("...")
                    LogFile("")

                    LogFile("Run_Process Failure: Return Code: " & myProcess.ExitCode & " Command: " & FullString)

                End If
                myProcess.Close()

            Else
                'Program does not exits - write an error to the log
                LogFile("Run_Process - Source program does not exist. Command: " & FullString)

            End If

        End If

    End Sub

#End Region

#Region "Check Internet Connection"

    ''' <summary>
    ''' Second connectivity check using WebRequest. It tries one public site, tries a second only if
    ''' the first throws, and returns True on the first response received and False when both throw.
    ''' HTTP error statuses also raise from GetResponse, so they count as failure.
    ''' </summary>
    Public Function IsConnectionAvailable() As Boolean

        Dim objUrl As New System.Uri("http://www.baidu.com/")

        ' Setup WebRequest
        Dim objWebReq As System.Net.WebRequest 'WebRequest
        objWebReq = System.Net.WebRequest.Create(objUrl)

        Dim objResp As System.Net.WebResponse 'WebResponse

        Try
            ' Get response
            'If a response is received then the Url exists
            objResp = objWebReq.GetResponse

            'Close response
            objResp.Close()
            objWebReq = Nothing

            'Return True if the Url exist
            Return True

        Catch ex As Exception

            'if Not, second try with the Google site
            'only if the first fail.
            Dim objUrl2 As New System.Uri("http://www.google.com/")

            ' A fresh request object is needed for the fallback address.
            objWebReq = System.Net.WebRequest.Create(objUrl2)

            Try
                'Get response again
                objResp = objWebReq.GetResponse

                'Close response
                objResp.Close()
                objWebReq = Nothing

                'Return true if Url exists
                Return True
            Catch ex2 As Exception

                'Set Objects to Nothing because exists returned false
                objResp = Nothing
                objWebReq = Nothing

                'Return false for no Url exists
                Return False
            End Try
        End Try

    End Function

#End Region

End Module
