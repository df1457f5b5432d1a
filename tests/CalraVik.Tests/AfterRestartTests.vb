Imports CalraVik
Imports Program = CalraVik.My.MyProject

Public Class AfterRestartTests
    Inherits DeviceTest

    <Fact>
    Public Sub ProvideFeedbackReportsCompletionAndRemovesTheExtractedFiles()
        Device.Use()
        Online()
        ' An empty file stands in for the extracted firmware, so the test can see the feedback run
        ' delete it.
        File.WriteAllText(Extracted & "InsydeSystemFirmware.bin", "")
        ' Reports(1) waits up to a minute for the copy's one report.
        Run("/ProvideFeedback /SessionID=s10")
        Assert.Equal("FirmwareUpdateToolCompleted: SessionID=s10; ManufacturerName=BELTARO; ModelName=BELTARO820; SerialNumber=BT820-000123; BatteryChargeStatus=Mains Power; BatteryChargePercentage=85",
                     Assert.Single(Reports(1)))
        ' The copy deletes the file some time after its report, so this polls for up to 900 × 100
        ' ms, or 90 s, before asserting.
        For waited As Integer = 1 To 900
            If Not File.Exists(Extracted & "InsydeSystemFirmware.bin") Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.False(File.Exists(Extracted & "InsydeSystemFirmware.bin"))
    End Sub

    <Fact>
    Public Sub OfflineAfterRestartRefreshCompletesAndRemovesTheLogonEntry()
        Device.Use()
        RunFromDesktopShortcut = True ' as the /ProvideFeedback start sets it
        ' This is the logon entry that the install step leaves, set by hand so the test can check
        ' that it is removed.
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", "Beltaro Firmware Update Tool", "CalraVik.exe /ProvideFeedback /SessionID=s10")
        Online()
        ' Startup is never shown here, so Next on the no-connection screen is the only way
        ' forward. With RunFromDesktopShortcut set, it leads to Form6 with a completion report,
        ' not to the welcome screen.
        Click(Program.Forms.Form7, Program.Forms.Form7.Button_Next)

        Assert.True(Program.Forms.Form6.Visible)
        Assert.StartsWith("FirmwareUpdateToolCompleted: ", Assert.Single(Reports()))
        Assert.Null(Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", "Beltaro Firmware Update Tool", Nothing))
    End Sub

End Class
