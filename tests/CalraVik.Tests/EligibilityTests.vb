Imports CalraVik
Imports Program = CalraVik.My.MyProject

Public Class EligibilityTests
    Inherits DeviceTest

    <Fact>
    Public Sub Form1NextOffersTheUpdateToAnOldBeltaro820AndRefusesOtherMakers()
        Device.Use()
        ' The stock profile is a BELTARO820 with BIOS version BELTARO820.I22D.9.12, which Form1's
        ' Next counts as due for the update.
        Click(Program.Forms.Form1, Program.Forms.Form1.Button1)
        Assert.True(Program.Forms.Form2.Visible)
        Assert.Equal("There is a firmware update available for your Beltaro 820 device.", Program.Forms.Form2.Label_UpdateCheck.Text)
        Assert.Equal("BELTARO820.I22D.9.12", Program.Forms.Form2.Label_BIOSVersionValue.Text)

        ' Only the manufacturer line changes, so the maker check alone causes the refusal. Form2's
        ' Next then reads Exit.
        Device.Use("Win32_ComputerSystem.Manufacturer=OTHER")
        Click(Program.Forms.Form1, Program.Forms.Form1.Button1)
        Assert.Equal("Beltaro device not detected. Click Exit to close update tool.", Program.Forms.Form2.Label_UpdateCheck.Text)
        Assert.Equal("Exit", Program.Forms.Form2.Button_Next.Text)
    End Sub

End Class
