Imports CalraVik
Imports Program = CalraVik.My.MyProject

Public Class UpdateStartTests
    Inherits DeviceTest

    <Fact>
    Public Sub Form2NextAsAdministratorStopsAtBitLockerThenChecksThePower()
        ' ProtectionStatus=1 means BitLocker is on, and Next then stops at Form8, whose Exit ends
        ' the program.
        Device.Use("Win32_EncryptableVolume.ProtectionStatus=1")
        Click(Program.Forms.Form2, Program.Forms.Form2.Button_Next)
        Assert.True(Program.Forms.Form8.Visible)

        ' The stock profile is on mains power, so the power screen, Form3, is skipped for the
        ' tick-box screen, Form4.
        Device.Use()
        Click(Program.Forms.Form2, Program.Forms.Form2.Button_Next)
        Assert.True(Program.Forms.Form4.Visible)

        ' On battery, Next leads to the power check on Form3 instead.
        Device.Use("PowerStatus.PowerLineStatus=Offline")
        Click(Program.Forms.Form2, Program.Forms.Form2.Button_Next)
        Assert.True(Program.Forms.Form3.Visible)

        ' A desktop, with no battery, has no power to check.
        Device.Use("PowerStatus.BatteryChargeStatus=NoSystemBattery")
        ' Use runs Calculate_power_state, which derives Boo_BatteryPresent from the
        ' NoSystemBattery status, before Next is clicked.
        Assert.False(Boo_BatteryPresent)
        Click(Program.Forms.Form2, Program.Forms.Form2.Button_Next)
        Assert.True(Program.Forms.Form4.Visible)
    End Sub

    <Fact>
    Public Sub ElevatedRestartReportsTheBitLockerStatusUnderItsSessionID()
        Device.Use()
        Online()
        ' A copy started with /Admin and a SessionID reports the BitLocker status under that ID,
        ' here Disabled for the stock profile.
        Run("/Admin /SessionID=abc")
        Assert.Equal("FirmwareUpdateToolBitLockerStatus: SessionID=abc; ManufacturerName=BELTARO; ModelName=BELTARO820; SerialNumber=BT820-000123; BitLockerStatus=Disabled",
                     Assert.Single(Reports(1)))

        ' A desktop, with no battery, goes on to a step screen too.
        StopAll()
        Device.Use("PowerStatus.BatteryChargeStatus=NoSystemBattery")
        ' Without a battery, this copy still reaches a screen with an Exit button, and clicking it
        ' ends the copy.
        Dim copy As Process = Run("/Admin /SessionID=abc")
        ClickOnScreen("Exit")
        Assert.True(copy.WaitForExit(10000))
    End Sub

    <Fact>
    Public Sub ElevatedRestartWithBitLockerOnReportsItAndExitEndsTheProgram()
        Device.Use("Win32_EncryptableVolume.ProtectionStatus=1")
        Online()
        Dim copy As Process = Run("/Admin /SessionID=abc")
        ' With protection on, the report ends with Enabled.
        Assert.EndsWith("; BitLockerStatus=Enabled", Assert.Single(Reports(1)))
        ClickOnScreen("Exit")
        Assert.True(copy.WaitForExit(10000))
    End Sub

End Class
