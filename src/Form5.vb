' Prepares and installs a system firmware update, then offers an immediate Windows restart. All
' the work runs synchronously in the Load handler. It copies the running executable and an
' embedded config file into a fixed ProgramData folder. It extracts devcon, an install script and
' a firmware set chosen by ModelName and ProcessorName, then runs the script. It adds a per-user
' Run entry that points at the copied executable. Each stage turns its label green when it ends,
' and the restart button is enabled only as the last step.
Imports System.IO

Public Class Form5


    ''' <summary>
    ''' Re-centers the form on the primary screen's working area on every tick, so it stays centered
    ''' if its size or the work area changes. The Double from "/" is rounded into the Integer
    ''' property: a width of 1280 and a form width of 401 give 439.5, which rounds to even as 440.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
    End Sub

    ''' <summary>
    ''' shutdown /r /t 0 restarts with no delay. This button is only reachable after Load enables it
    ''' on its final line.
    ''' </summary>
    Private Sub Button_Restart_Windows_Now_Click(sender As Object, e As EventArgs) Handles Button_Restart_Windows_Now.Click
        'Reboot the device
        Run_Process("C:\windows\system32\shutdown.exe", "/r /t 0", True, Me, True)

    End Sub

    ''' <summary>
    ''' Each step depends on files or settings written by the steps before it, so the order below
    ''' must be kept. Because the handler blocks the UI thread until it returns, labels are the only
    ''' progress shown.
    ''' </summary>
    Private Sub Form5_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'display form
        Label_AppVer.Text = AppVer
        ' Load runs before the form first appears, so Show and Refresh are needed to paint the
        ' window before the long blocking work starts.
        Me.Show()
        Me.Refresh()

        'Set device model name text on form if match found
        If ModelName = "BELTARO820" Then
            ' If ModelName matches none of these values, the label keeps its designer text.
            Label_ModelName.Text = "Beltaro 820"
        ElseIf ModelName = "BELTARO1020" Then
            Label_ModelName.Text = "Beltaro 1020"
        ElseIf ModelName = "BELTARO1020E" Then
            Label_ModelName.Text = "Beltaro 1020 Education"
        End If

        'Copy program to PD
        If Not My.Computer.FileSystem.FileExists("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\" & My.Application.Info.AssemblyName & ".exe") Then

            ' On a first run a failed copy is ignored, and the Run entry written later would point
            ' at a file that does not exist.
            Try
                My.Computer.FileSystem.CopyFile(My.Application.Info.DirectoryPath.ToString & "\" & My.Application.Info.AssemblyName & ".exe", "C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\" & My.Application.Info.AssemblyName & ".exe")
            Catch ex As Exception

            End Try
        Else
            ' CopyFile without the overwrite flag throws when the target exists, so the old copy
            ' is deleted first. Unlike the first branch, these two calls have no Try, so an
            ' exception here ends Load and none of the later steps run.
            My.Computer.FileSystem.DeleteFile("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\" & My.Application.Info.AssemblyName & ".exe")
            My.Computer.FileSystem.CopyFile(My.Application.Info.DirectoryPath.ToString & "\" & My.Application.Info.AssemblyName & ".exe", "C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\" & My.Application.Info.AssemblyName & ".exe")

        End If

        'Copy config file to PD and hide the file (used for x86)
        If Not My.Computer.FileSystem.FileExists("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\" & "CalraVik.exe.config") Then

            ' The config is written only when it is absent, and an existing file is never
            ' refreshed. The Hidden attribute is applied after the write because the file must
            ' exist first.
            Try
                File.WriteAllBytes("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\" & "CalraVik.exe.config", My.Resources.CalraVik_exe_config)
                File.SetAttributes("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\" & "CalraVik.exe.config", FileAttributes.Hidden)

            Catch ex As Exception

            End Try
            ' Only on this first-run path, the form is hidden and the UI thread sleeps for
            ' SleepTimeOutValue milliseconds.
            Me.Hide()
            System.Threading.Thread.Sleep(SleepTimeOutValue)
        End If

        ' In DebugMode, nothing is deleted or extracted and whatever is already in
        ' FirmwareExtracted stays. The prepare label still turns green.
        If Not DebugMode Then
            'Remove prior update files
            If Not My.Computer.FileSystem.DirectoryExists("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted") Then My.Computer.FileSystem.CreateDirectory("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted")
            ' Each delete has its own Try so that a locked file does not stop the others.
            ' InstallUpdateCapsule.cmd is not deleted here because WriteAllBytes below overwrites
            ' it anyway.
            If My.Computer.FileSystem.FileExists("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\delta.cat") Then
                Try
                    My.Computer.FileSystem.DeleteFile("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\delta.cat")
                Catch ex As Exception

                End Try
            End If
            If My.Computer.FileSystem.FileExists("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\InsydeSystemFirmware.bin") Then
                Try
                    My.Computer.FileSystem.DeleteFile("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\InsydeSystemFirmware.bin")
                Catch ex As Exception

                End Try
            End If
            If My.Computer.FileSystem.FileExists("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\InsydeSystemFirmware.Inf") Then
                Try
                    My.Computer.FileSystem.DeleteFile("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\InsydeSystemFirmware.Inf")
                Catch ex As Exception

                End Try
            End If
            If My.Computer.FileSystem.FileExists("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\devcon.exe") Then
                Try
                    My.Computer.FileSystem.DeleteFile("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\devcon.exe")
                Catch ex As Exception

                End Try
            End If


            'Extract devcon and install bat ...
            File.WriteAllBytes("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\devcon.exe", My.Resources.devcon_exe)
            ' WriteAllBytes creates or overwrites the file. These writes have no Try, so a failure
            ' ends Load.
            File.WriteAllBytes("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\InstallUpdateCapsule.cmd", My.Resources.InstallUpdateCapsule)

            'Extract firmware based on device
            If ModelName = "BELTARO820" And ProcessorName = "Intel(R) Atom(TM) x5-Z8300  CPU @ 1.44GHz" Then
                '820 8300
                File.WriteAllBytes("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\delta.cat", My.Resources.Beltaro820_8300_delta_cat)
                File.WriteAllBytes("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\InsydeSystemFirmware.bin", My.Resources.Beltaro820_8300_InsydeSystemFirmware_bin)
                File.WriteAllBytes("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\InsydeSystemFirmware.Inf", My.Resources.Beltaro820_8300_InsydeSystemFirmware_inf)
            ElseIf ModelName = "BELTARO820" And ProcessorName = "Intel(R) Atom(TM) x5-Z8350  CPU @ 1.44GHz" Then
                '820 8350
                File.WriteAllBytes("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\delta.cat", My.Resources.Beltaro820_delta_cat)
                File.WriteAllBytes("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\InsydeSystemFirmware.bin", My.Resources.Beltaro820_InsydeSystemFirmware_bin)
                File.WriteAllBytes("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\InsydeSystemFirmware.Inf", My.Resources.Beltaro820_InsydeSystemFirmware_inf)
            ElseIf ModelName = "BELTARO1020" And ProcessorName = "Intel(R) Atom(TM) x5-Z8300  CPU @ 1.44GHz" Then
                '1020 8300
                File.WriteAllBytes("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\delta.cat", My.Resources.Beltaro1020_8300_delta_cat)
                File.WriteAllBytes("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\InsydeSystemFirmware.bin", My.Resources.Beltaro1020_8300_InsydeSystemFirmware_bin)
                File.WriteAllBytes("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\InsydeSystemFirmware.Inf", My.Resources.Beltaro1020_8300_InsydeSystemFirmware_inf)
            ElseIf ModelName = "BELTARO1020" And ProcessorName = "Intel(R) Atom(TM) x5-Z8350  CPU @ 1.44GHz" Then
                '1020 8350
                File.WriteAllBytes("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\delta.cat", My.Resources.Beltaro1020_8350_delta_cat)
                File.WriteAllBytes("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\InsydeSystemFirmware.bin", My.Resources.Beltaro1020_8350_InsydeSystemFirmware_bin)
                File.WriteAllBytes("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\InsydeSystemFirmware.Inf", My.Resources.Beltaro1020_8350_InsydeSystemFirmware_inf)
            ElseIf ModelName = "BELTARO1020E" Then
                '1020E 
                File.WriteAllBytes("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\delta.cat", My.Resources.Beltaro1020E_delta_cat)
                File.WriteAllBytes("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\InsydeSystemFirmware.bin", My.Resources.Beltaro1020E_InsydeSystemFirmware_bin)
                File.WriteAllBytes("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\InsydeSystemFirmware.Inf", My.Resources.Beltaro1020E_InsydeSystemFirmware_inf)
            End If
        End If

        'Prepare firmware did finish
        '********************************************************************
        Label_Prepare_Firmware.ForeColor = Color.Green
        '********************************************************************


        'Start install batch, install firmware
        If Not DebugMode Then
            ' The script path is built from the same folder that ChDir makes current, so the
            ' script and the files it refers to are resolved in one place.
            Dim extractedFolder As String = "C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted"
            Dim installScript As String = extractedFolder & "\InstallUpdateCapsule.cmd"
            ChDir(extractedFolder) 'Change directory so .exe relative path to file works
            RunCommandWithProgress(installScript, "", Me, "Installing firmware", Label_Install_Firmware, True)

            '********************************************************************
            Label_Install_Firmware.Text = "Installing firmware" 'end dot animation
            '********************************************************************

        End If

        'Send log the restart will happen, to stop being prompted for file locations etc
        Send_Device_Restart_Started()


        'Install Firmware did Finish
        '************************************************
        Label_Install_Firmware.ForeColor = Color.Green
        '*************************************************

        'For build 1703 - the wifi just won't work if the current user account is not an administrator, this is a lame workaround but the only one until MS gets they finger out ...
        Try
            ' This writes under the current user's Run key, so the ProgramData copy from above
            ' starts at that user's next logon, with /ProvideFeedback and this SessionID. A
            ' failure is ignored and the restart flow goes on.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", "Beltaro Firmware Update Tool", "C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\" & My.Application.Info.AssemblyName & ".exe /ProvideFeedback /SessionID=" & SessionID)

        Catch ex As Exception

        End Try

        ' OSReleaseID is compared as text, so only the exact string "1703" shows the extra
        ' instructions.
        If OSReleaseID = "1703" Then
            Label_RS2_Instructions.Visible = True
        End If

        Label_Restart.ForeColor = Color.Green

        ' Enabling the button last means a restart cannot be triggered before the install has run
        ' and the Run entry has been written.
        Button_Restart_Windows_Now.Enabled = True
    End Sub

End Class
