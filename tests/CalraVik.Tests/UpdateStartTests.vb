Imports CalraVik
Imports Program = CalraVik.My.MyProject

Public Class UpdateStartTests
    Inherits DeviceTest

    <Fact>
    Public Sub Form2NextAsAdministratorStopsAtBitLockerThenChecksThePower()
        Device.Use("Win32_EncryptableVolume.ProtectionStatus=1")
        Click(Program.Forms.Form2, Program.Forms.Form2.Button_Next)
        Assert.True(Program.Forms.Form8.Visible)

        Device.Use()
        Click(Program.Forms.Form2, Program.Forms.Form2.Button_Next)
        Assert.True(Program.Forms.Form4.Visible)

        Device.Use("PowerStatus.PowerLineStatus=Offline")
        Click(Program.Forms.Form2, Program.Forms.Form2.Button_Next)
        Assert.True(Program.Forms.Form3.Visible)
    End Sub

    <Fact>
    Public Sub ElevatedRestartReportsTheBitLockerStatusUnderItsSessionID()
        Device.Use()
        Online()
        Run("/Admin /SessionID=abc")
        Assert.Equal("FirmwareUpdateToolBitLockerStatus: SessionID=abc; ManufacturerName=BELTARO; ModelName=BELTARO820; SerialNumber=BT820-000123; BitLockerStatus=Disabled",
                     Assert.Single(Reports(1)))
    End Sub

    <Fact>
    Public Sub Form8TellsThatBitLockerStopsTheUpdate()
        Device.Use("Win32_EncryptableVolume.ProtectionStatus=1")
        Program.Forms.Form8.Show()
        Assert.Equal("BitLocker protection is turned on for this device. The firmware can't be updated until BitLocker protection is suspended or turned off. Click Exit to close update tool.",
                     Program.Forms.Form8.Label_WelcomeText.Text)
        Assert.Equal(AppVer, Program.Forms.Form8.Label_AppVer.Text)
    End Sub

End Class
