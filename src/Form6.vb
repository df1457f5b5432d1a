''' <summary>
''' Runs the cleanup at the end of a run. When the form loads it shows the app version, removes the
''' current user's startup entry from the Run registry key, then deletes a fixed set of extracted
''' firmware files and a config file from the program's data folder. Each removal has its own Try
''' with an empty Catch, so a missing key or a locked file is skipped and the later steps still run.
''' The repeated Show and Refresh calls let the window paint while Load is still running. A timer
''' keeps the window centred, and the finish button ends the program.
''' </summary>
Public Class Form6
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Centres on the primary screen's working area, which excludes the taskbar. For example, a
        ' width of 1920 and a form of 400 gives Left 760; an odd difference yields a .5 that is
        ' rounded when stored.
        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
    End Sub

    ''' <summary>
    ''' End stops the whole program at once, not just this form.
    ''' </summary>
    Private Sub Button_Finish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Finish.Click
        End
    End Sub

    Private Sub Form6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label_AppVer.Text = AppVer

        ' Without this the form would not appear until Load returned, so the user would see
        ' nothing during cleanup.
        Me.Show()
        Me.Refresh()

        Try
            ' The key is opened writable. If it is absent, myKey is Nothing, and DeleteValue also
            ' throws when the value is already gone; the Catch swallows both cases.
            Dim myKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
            myKey.DeleteValue("Beltaro Firmware Update Tool")
            myKey.Close()
        Catch ex As Exception

        End Try

        Me.Show()
        Me.Refresh()

        'Delete files

        'C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\delta.cat
        Try
            ' The existence check skips files already removed, and the Catch covers files that are
            ' in use or denied.
            If My.Computer.FileSystem.FileExists("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\delta.cat") Then
                My.Computer.FileSystem.DeleteFile("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\delta.cat")
            End If
        Catch ex As Exception
        End Try
        Me.Show()
        Me.Refresh()

        'C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\InsydeSystemFirmware.bin
        Try
            If My.Computer.FileSystem.FileExists("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\InsydeSystemFirmware.bin") Then
                My.Computer.FileSystem.DeleteFile("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\InsydeSystemFirmware.bin")
            End If
        Catch ex As Exception
        End Try
        Me.Show()
        Me.Refresh()

        'C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\InsydeSystemFirmware.Inf
        Try
            If My.Computer.FileSystem.FileExists("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\InsydeSystemFirmware.Inf") Then
                My.Computer.FileSystem.DeleteFile("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\InsydeSystemFirmware.Inf")
            End If
        Catch ex As Exception
        End Try
        Me.Show()
        Me.Refresh()

        'C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\devcon.exe
        Try
            If My.Computer.FileSystem.FileExists("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\devcon.exe") Then
                My.Computer.FileSystem.DeleteFile("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\devcon.exe")
            End If
        Catch ex As Exception
        End Try
        Me.Show()
        Me.Refresh()

        'C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\InstallUpdateCapsule.cmd
        Try
            If My.Computer.FileSystem.FileExists("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\InstallUpdateCapsule.cmd") Then
                My.Computer.FileSystem.DeleteFile("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted\InstallUpdateCapsule.cmd")
            End If
        Catch ex As Exception
        End Try

        Try
            ' This file is one folder above the extracted files. No Refresh follows it because
            ' Load ends here.
            If My.Computer.FileSystem.FileExists("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\CalraVik.exe.config") Then
                My.Computer.FileSystem.DeleteFile("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\CalraVik.exe.config")
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
