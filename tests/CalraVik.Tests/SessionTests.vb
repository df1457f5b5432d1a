Imports CalraVik
Imports Program = CalraVik.My.MyProject

Public Class SessionTests
    Inherits DeviceTest

    <Fact>
    Public Sub NewSessionLogsTheDeviceSendsItsReportAndShowsTheWelcome()
        Device.Use()
        Online()
        ' The service is online here, so Startup moves on to the welcome screen, Form1, and sends
        ' the interaction report.
        Program.Forms.Startup.Show()

        Assert.True(Program.Forms.Form1.Visible)
        ' SessionID, OSArchitecture and InstallDate are read from the program's shared state,
        ' since the profile doesn't fix them.
        Assert.Equal("FirmwareUpdateToolnteraction: SessionID=" & SessionID & "; ManufacturerName=BELTARO; ModelName=BELTARO820; BIOSVendor=Insyde Corp.; " &
                     "BIOSVersion=BELTARO820.I22D.9.12; BIOSReleaseDate=03/14/2017; OSBuildNumber=15063; OSProductName=Windows 10 Home; OSReleaseID=1703; " &
                     "ProcessorName=Intel(R) Atom(TM) x5-Z8300  CPU @ 1.44GHz; OSArchitecture=" & OSArchitecture & "; InstallDate=" & InstallDate &
                     "; SerialNumber=BT820-000123; BatteryChargeStatus=Mains Power; BatteryChargePercentage=85", Assert.Single(Reports()))
        Assert.Contains("SessionID:          " & SessionID, File.ReadAllText("C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\UpdateLog.txt"))
    End Sub

    <Fact>
    Public Sub MissingConfigIsRestoredAndTheProgramStartsAgain()
        Device.Use()
        Online()
        ' With config:=False, the config beside the program is deleted before the copy starts. The
        ' copy still reports, and afterwards the file exists again.
        Run("", config:=False)
        Assert.StartsWith("FirmwareUpdateToolnteraction: ", Assert.Single(Reports(1)))
        Dim restored As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c) & "\CalraVik.exe.config"
        Assert.True(File.Exists(restored))

        ' A config that can't be written, here a folder in its place, ends the program on a message.
        StopAll()
        File.Delete(restored)
        ' A folder under the config's name makes writing it fail. The copy then waits on a
        ' message: still running after 3 s, then ending within 10 s once OK is clicked.
        Directory.CreateDirectory(restored)
        Try
            Dim copy As Process = Run("", config:=False)
            Assert.False(copy.WaitForExit(3000))
            ClickOnScreen("OK")
            Assert.True(copy.WaitForExit(10000))
        Finally
            ' The folder is removed even on failure, so later runs can copy the config into place.
            Directory.Delete(restored)
        End Try
    End Sub

    <Fact>
    Public Sub WithoutConnectionRefreshGoesOnOnlyOnceTheServiceAnswers()
        Device.Use()
        ' Without Online, the proxy points at a port where nothing listens, so the connection
        ' check fails and Form7 is shown.
        Program.Forms.Startup.Show()
        Assert.True(Program.Forms.Form7.Visible)
        Click(Program.Forms.Form7, Program.Forms.Form7.Button_Next)
        ' Next retries the check, and with no connection the welcome screen stays hidden.
        Assert.False(Program.Forms.Form1.Visible)

        ' Once Online returns, the check succeeds, and the same Next goes on with exactly one
        ' report.
        Online()
        Click(Program.Forms.Form7, Program.Forms.Form7.Button_Next)
        Assert.True(Program.Forms.Form1.Visible)
        Assert.StartsWith("FirmwareUpdateToolnteraction: SessionID=" & SessionID & ";", Assert.Single(Reports()))
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgramAtOnce()
        Device.Use()
        Online()
        Dim copy As Process = Run("")
        ' Exit on the copy's first screen must end its process within 10 s.
        ClickOnScreen("Exit")
        Assert.True(copy.WaitForExit(10000))
    End Sub

End Class
