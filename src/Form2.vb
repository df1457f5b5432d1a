Public Class Form2
    Private Sub Button_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Exit.Click
        End
    End Sub

    Private Sub Button_Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Next.Click
        'Next Button

        If Not Me.Button_Next.Text = "Exit" Then
            'Check for administrator rights
            If IsAdmin() = False Then
                LogFile("Required execution level not found, restarting with UAC prompt to customer...")

                'Hide splash form if UAC was displayed
                Me.Hide()
                System.Threading.Thread.Sleep(SleepTimeOutValue)

                'Restart with elevated rights
                'http://msdn.microsoft.com/en-us/library/vstudio/e7h0tzfy(v=vs.110).aspx
                Dim processInfo As New ProcessStartInfo()
                processInfo.UseShellExecute = True
                processInfo.WorkingDirectory = Environment.CurrentDirectory
                processInfo.FileName = Application.ExecutablePath
                ' Add command line arguments
                processInfo.Arguments = "/Admin /SessionID=" + SessionID
                ' The UseShellExecute property must be set to true to activate the user account 
                ' control (UAC) and prompt for credentials. 
                processInfo.Verb = "runas"

                Try
                    ' Ending right after the start leaves only the elevated copy running, with
                    ' SessionID passed on its command line.
                    Process.Start(processInfo)
                    End
                Catch ex As Exception
                    ' This is raised if the user clicks on the No button in the UAC prompt; the form
                    ' hidden above comes back.
                    Me.Show()
                    Return
                End Try
                Application.Exit()
                End
            Else
                DetectBitLockerStatus()

                ' Only this exact text stops here; any other value, even an empty one, goes on to
                ' the power checks.
                If BitLocker_ProtectionStatus = ("Protection On") Then
                    'Bitlocker is present and enabled, inform customer
                    Me.Hide()
                    System.Threading.Thread.Sleep(SleepTimeOutValue)
                    Form8.Show()
                Else
                    'Move on to update stage
                    UpdateRequired = True

                    'Check for battery presence (desktop/laptop) then power/battery checks 
                    Calculate_power_state()
                    If Boo_BatteryPresent = True Then
                        ' Battery power blocks the update at any charge, and under 20 percent
                        ' blocks it even on mains; mains at 15 percent still opens Form3.
                        If PowerStatus = "Battery" Or BatteryLifePercent < 20 Then
                            UpdateAllowed = False
                            Me.Hide()
                            System.Threading.Thread.Sleep(SleepTimeOutValue)
                            Form3.Show()
                        ElseIf PowerStatus = "Mains Power" Then
                            UpdateAllowed = True
                            Me.Hide()
                            System.Threading.Thread.Sleep(SleepTimeOutValue)
                            Form4.Show()
                        End If
                    Else
                        'No battery (desktop), nothing to check
                        UpdateAllowed = True
                        Me.Hide()
                        System.Threading.Thread.Sleep(SleepTimeOutValue)
                        Form4.Show()
                    End If
                End If
            End If
        Else
            ''No BIOS update required or update failed/user quit BIOS update
            End
        End If

    End Sub

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set app version
        Label_AppVer.Text = AppVer

        'Add shield to button if we are not running as an admin to highlight elevated privileges required
        If Me.Button_Next.Text = "Next" Then
            ' The shield marks that Next will raise a UAC prompt.
            If IsAdmin() = False Then
                AddShieldToButton(Button_Next)
            End If
        End If

        'Refresh screen and show
        Refresh()
        Show()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'Centre form incase a resolution or DPI change has occured
        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
    End Sub
End Class
