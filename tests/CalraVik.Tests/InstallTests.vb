Imports CalraVik
Imports Program = CalraVik.My.MyProject

Public Class InstallTests
    Inherits DeviceTest

    <Fact>
    Public Sub Form3OnBatteryAllowsNextOnlyOnMainsAndUnder20PercentOnlyExit()
        ' Form3's timer reads the power state again on each tick. Prepare, which closes no screen,
        ' swaps in the stock profile on mains, and the open Form3 then picks it up.
        Device.Use("PowerStatus.PowerLineStatus=Offline")
        Program.Forms.Form3.Show()
        WaitForTimers()
        Assert.False(Program.Forms.Form3.Button_Next.Enabled)
        Prepare()
        WaitForTimers()
        Assert.True(Program.Forms.Form3.Button_Next.Enabled)
        Assert.Equal("Next", Program.Forms.Form3.Button_Next.Text)

        ' A BatteryLifePercent of 0.15 means 15 %, under the 20 % floor, while on battery. Next is
        ' relabelled Exit and the separate Exit button is hidden, so quitting is the only choice.
        Device.Use("PowerStatus.PowerLineStatus=Offline", "PowerStatus.BatteryLifePercent=0.15")
        Program.Forms.Form3.Show()
        WaitForTimers()
        Assert.Equal("Exit", Program.Forms.Form3.Button_Next.Text)
        Assert.False(Program.Forms.Form3.Button_Exit.Visible)
        Prepare()
        WaitForTimers()
        Assert.Equal("Next", Program.Forms.Form3.Button_Next.Text)
        Assert.True(Program.Forms.Form3.Button_Exit.Visible)
    End Sub

    <Fact>
    Public Sub Form4TickBoxEnablesNext()
        Device.Use()
        Program.Forms.Form4.Show()
        WaitForTimers()
        ' Next starts disabled; ticking CheckBox1 enables it, and the change shows only after the
        ' timers have run.
        Assert.False(Program.Forms.Form4.Button_Next.Enabled)
        Program.Forms.Form4.CheckBox1.Checked = True
        WaitForTimers()
        Assert.True(Program.Forms.Form4.Button_Next.Enabled)
    End Sub

    <Fact>
    Public Sub Form5InstallsTheFirmwareOfTheModelAndProcessorAndPreparesTheRestart()
        ' The model and processor lines pick the firmware package. The processor line is a
        ' registry line, so Use writes it into HKEY_LOCAL_MACHINE, where the program reads it.
        Device.Use("Win32_ComputerSystem.Model=BELTARO1020", "HKEY_LOCAL_MACHINE\hardware\description\system\CentralProcessor\0.ProcessorNameString=Intel(R) Atom(TM) x5-Z8350  CPU @ 1.44GHz")
        Online()
        ' Form5 reports under SessionID and writes it into the logon entry, so it is set by hand.
        SessionID = "s9"
        Program.Forms.Form5.Show()

        ' Nothing waits after Show, and Reports() with count 0 returns at once. So the extraction,
        ' the install command, the report and the registry entry must all be finished by the time
        ' Show returns.
        Assert.Equal("Placeholder for the Beltaro 1020 (Z8350) firmware package InsydeSystemFirmware.Inf", File.ReadAllText(Extracted & "InsydeSystemFirmware.Inf").Trim())
        ' Prepare deletes cmd.log before each test, so this checks only what this install ran.
        Assert.Contains("InstallUpdateCapsule.cmd", File.ReadAllText("cmd.log"))
        Assert.Equal("FirmwareUpdateToolRestart: SessionID=s9; ManufacturerName=BELTARO; ModelName=BELTARO1020; SerialNumber=BT820-000123; BatteryChargeStatus=Mains Power; BatteryChargePercentage=85",
                     Assert.Single(Reports()))
        Assert.Equal("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\CalraVik.exe /ProvideFeedback /SessionID=s9",
                     Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", "Beltaro Firmware Update Tool", Nothing))
        Assert.True(Program.Forms.Form5.Button_Restart_Windows_Now.Enabled)

        Program.Forms.Form5.Button_Restart_Windows_Now.PerformClick()
        ' The restart goes through cmd too, and shows in the same log.
        Assert.Contains("C:\windows\system32\shutdown.exe /r /t 0", File.ReadAllText("cmd.log"))
    End Sub

End Class
