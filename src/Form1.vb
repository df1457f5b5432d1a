' Decides whether this device needs a firmware update and reports the result on a second form. The
' click handler copies the detected manufacturer, model, firmware and OS values onto Form2's
' labels. It then sorts the device into one of three outcomes: not Beltaro, a Beltaro model
' outside the list, or a listed model checked against its expected firmware string. Each outcome
' sets Form2's status text, its buttons and the shared UpdateRequired flag before Form2 is shown.
' The load handler fills in the version and supported-model text, and a timer keeps this form
' centred.
Imports System.Management
Public Class Form1


    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Form2's detail labels are filled before any branching, so every outcome, including the
        ' exit paths, shows the same detected values.
        Form2.Label_ManufacturerValue.Text = ManufacturerName
        Form2.Label_ModelValue.Text = ModelName
        Form2.Label_BIOSVersionValue.Text = BIOSVersion
        Form2.Label_BIOSDateValue.Text = BIOSReleaseDate
        Form2.Label_OSProductValue.Text = OSProductName
        Form2.Label_OSBuildReleaseValue.Text = OSBuildNumber
        Form2.Label_OSReleaseIDValue.Text = OSReleaseID
        Form2.Label_OSArchitectureValue.Text = OSArchitecture


        ' The manufacturer test is an exact, case-sensitive string comparison, so a value that
        ' differs only in case or spacing also lands in this rejection branch.
        If ManufacturerName <> "BELTARO" Then
            LogFile("Detected Manufacturer name: (" & ManufacturerName & ") is not Beltaro, this is not a Beltaro product")
            LogFile("")


            Form2.Label_UpdateCheck.ForeColor = Drawing.Color.Red
            Form2.Label_UpdateCheck.Text = "Beltaro device not detected. Click Exit to close update tool."
            ' On every outcome with nothing to install, the separate Exit button is hidden and the
            ' Next button is relabelled "Exit", leaving a single button on Form2.
            Form2.Button_Exit.Visible = False
            Form2.Button_Next.Text = "Exit"


            ' Both flags are cleared here and in the next branch; the supported-model branch below
            ' sets only UpdateRequired and leaves UpdateAllowed unchanged.
            UpdateRequired = False
            UpdateAllowed = False


        ElseIf ModelName <> "BELTARO820" And ModelName <> "BELTARO1020" And ModelName <> "BELTARO1020E" Then

            ' This branch is reached for a Beltaro device whose model is not one of the three
            ' checked below.
            LogFile("Detected Model name (" & ModelName & ") does not require a firmware update")
            LogFile("")

            Form2.Label_UpdateCheck.ForeColor = Drawing.Color.Red
            Form2.Label_UpdateCheck.Text = "Beltaro Model detected does not require a firmware update for Windows 10 Creators Update 1703. Click Exit to close update tool."
            Form2.Button_Exit.Visible = False
            Form2.Button_Next.Text = "Exit"

            UpdateRequired = False
            UpdateAllowed = False


        Else

            ' Debug mode skips the logging and the firmware comparison, reports an update and sets
            ' UpdateRequired to True for any listed model. Exit Sub returns early so the hide,
            ' wait and show at the end of the method do not run a second time.
            If DebugMode = True Then

                Form2.Label_UpdateCheck.ForeColor = Drawing.Color.Green
                Form2.Label_UpdateCheck.Text = "Debug Test - There is a firmware update available for your device."
                UpdateRequired = True

                Me.Hide()
                Threading.Thread.Sleep(SleepTimeOutValue)
                Form2.Show()
                Exit Sub

            End If


            LogFile("Detected Manufacturer name: (" & ManufacturerName & ") is Beltaro")

            LogFile("Detected Model name (" & ModelName & ") is a valid device that might require a firmware update")
            LogFile("")


            ' The three model blocks are separate If statements rather than ElseIf. ModelName can
            ' match only one of them, so at most one block runs.
            If ModelName = "BELTARO820" Then

                LogFile("Model: " & ModelName)

                ' The expected firmware depends on the processor string, which must match exactly,
                ' including the double space before "CPU". If the processor matches neither
                ' string, this block sets no status text and leaves UpdateRequired unassigned.
                If ProcessorName = "Intel(R) Atom(TM) x5-Z8300  CPU @ 1.44GHz" Then

                    LogFile("Detected Processor Type: " & ProcessorName)

                    ' The test is inequality, not a version ordering. Any installed string other
                    ' than the expected one, whether older or newer, is reported as an available
                    ' update.
                    If BIOSVersion <> "BELTARO820.I22D.9.17" Then


                        Form2.Label_UpdateCheck.ForeColor = Drawing.Color.Green
                        Form2.Label_UpdateCheck.Text = "There is a firmware update available for your Beltaro 820 device."
                        LogFile("Detected installed firmware Version: " & BIOSVersion)
                        LogFile("Updated firmware version available:  BELTARO820.I22D.9.17")
                        UpdateRequired = True

                    Else

                        Form2.Label_UpdateCheck.ForeColor = Drawing.Color.Green
                        Form2.Label_UpdateCheck.Text = "Your device already has the latest firmware installed."
                        Form2.Button_Exit.Visible = False
                        Form2.Button_Next.Text = "Exit"
                        LogFile("Detected installed firmware Version: " & BIOSVersion & ", already running the latest firmware version. No need to update.")
                        UpdateRequired = False
                    End If


                ElseIf ProcessorName = "Intel(R) Atom(TM) x5-Z8350  CPU @ 1.44GHz" Then

                    LogFile("Detected Processor Type: " & ProcessorName)

                    ' The same model on the Z8350 processor expects a different firmware string.
                    ' For example, an installed "BELTARO820.I22D.9.17" is correct for the Z8300
                    ' but fails this test, so an update is offered.
                    If BIOSVersion <> "BELTARO820.I22D.8350.9.17" Then


                        Form2.Label_UpdateCheck.ForeColor = Drawing.Color.Green
                        Form2.Label_UpdateCheck.Text = "There is a firmware update available for your Beltaro 820 device."
                        LogFile("Detected installed firmware Version: " & BIOSVersion)
                        LogFile("Updated firmware version available:  BELTARO820.I22D.8350.9.17")
                        UpdateRequired = True

                    Else

                        Form2.Label_UpdateCheck.ForeColor = Drawing.Color.Green
                        Form2.Label_UpdateCheck.Text = "Your device already has the latest firmware installed."
                        Form2.Button_Exit.Visible = False
                        Form2.Button_Next.Text = "Exit"
                        LogFile("Detected installed firmware Version: " & BIOSVersion & ", already running the latest firmware version. No need to update.")
                        UpdateRequired = False

                    End If

                End If

            End If


            If ModelName = "BELTARO1020" Then

                LogFile("Model: " & ModelName)

                ' The 1020 follows the same pattern. For example, a Z8350 unit reporting
                ' "BELTARO1020.I22D.8350.9.02" differs from "...9.03" and sets UpdateRequired to
                ' True.
                If ProcessorName = "Intel(R) Atom(TM) x5-Z8300  CPU @ 1.44GHz" Then

                    LogFile("Detected Processor Type: " & ProcessorName)

                    If BIOSVersion <> "BELTARO1020.I22D.9.08" Then

                        Form2.Label_UpdateCheck.ForeColor = Drawing.Color.Green
                        Form2.Label_UpdateCheck.Text = "There is a firmware update available for your Beltaro 1020 8300 CPU device."
                        LogFile("Detected installed firmware Version: " & BIOSVersion)
                        LogFile("Updated firmware version available:  BELTARO1020.I22D.9.08")
                        UpdateRequired = True

                    Else

                        Form2.Label_UpdateCheck.ForeColor = Drawing.Color.Green
                        Form2.Label_UpdateCheck.Text = "Your device already has the latest firmware installed."
                        Form2.Button_Exit.Visible = False
                        Form2.Button_Next.Text = "Exit"
                        LogFile("Detected installed firmware Version: " & BIOSVersion & ", already running the latest firmware version. No need to update.")
                        UpdateRequired = False

                    End If


                ElseIf ProcessorName = "Intel(R) Atom(TM) x5-Z8350  CPU @ 1.44GHz" Then

                    LogFile("Detected Processor Type: " & ProcessorName)

                    If BIOSVersion <> "BELTARO1020.I22D.8350.9.03" Then

                        Form2.Label_UpdateCheck.ForeColor = Drawing.Color.Green
                        Form2.Label_UpdateCheck.Text = "There is a firmware update available for your BeltaRo 1020 8350 CPU device."
                        LogFile("Detected installed firmware Version: " & BIOSVersion)
                        LogFile("Updated firmware version available:  BELTARO1020.I22D.8350.9.03")
                        UpdateRequired = True

                    Else

                        Form2.Label_UpdateCheck.ForeColor = Drawing.Color.Green
                        Form2.Label_UpdateCheck.Text = "Your device already has the latest firmware installed."
                        Form2.Button_Exit.Visible = False
                        Form2.Button_Next.Text = "Exit"
                        LogFile("Detected installed firmware Version: " & BIOSVersion & ", already running the latest firmware version. No need to update.")
                        UpdateRequired = False

                    End If

                End If

            End If

            ' The 1020E has a single expected firmware string, so no processor check is made.
            If ModelName = "BELTARO1020E" Then

                LogFile("Model: " & ModelName)

                If BIOSVersion <> "BELTARO1020E.I22D.9.02" Then


                    Form2.Label_UpdateCheck.ForeColor = Drawing.Color.Green
                    Form2.Label_UpdateCheck.Text = "There is a firmware update available for your Beltaro 1020E device."
                    LogFile("Detected installed firmware Version: " & BIOSVersion)
                    LogFile("Updated firmware version available:  BELTARO1020E.I22D.9.02")
                    UpdateRequired = True

                Else

                    Form2.Label_UpdateCheck.ForeColor = Drawing.Color.Green
                    Form2.Label_UpdateCheck.Text = "Your device already has the latest firmware installed."
                    Form2.Button_Exit.Visible = False
                    Form2.Button_Next.Text = "Exit"
                    LogFile("Detected installed firmware Version: " & BIOSVersion & ", already running the latest firmware version. No need to update.")
                    UpdateRequired = False
                End If

            End If

        End If
        ' Thread.Sleep blocks the UI thread for SleepTimeOutValue milliseconds while this form is
        ' hidden, so nothing is on screen until Form2 appears.
        Me.Hide()
        Threading.Thread.Sleep(SleepTimeOutValue)
        Form2.Show()
    End Sub


    ''' <summary>
    ''' The End statement stops the application at once, without the normal form-closing events.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click

        End

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        Label_AppVer.Text = AppVer
        ' vbCr breaks the text into lines. The first two breaks leave a blank line between the
        ' heading and the model list.
        Label_ModelDetails.Text = "Supported devices are: " & vbCr & vbCr & "Beltaro 820" & vbCr & "Beltaro 1020" & vbCr & "Beltaro 1020 Education"
    End Sub

    ''' <summary>
    ''' Each tick recentres the form within the primary screen's working area, which excludes the
    ''' taskbar. The "/" gives a Double that is converted to an Integer with banker's rounding. For
    ''' example, a width of 1280 and a form width of 501 give 389.5, which becomes 390.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
    End Sub
End Class
