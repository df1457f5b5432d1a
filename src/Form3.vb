''' <summary>
''' Gates the wizard on power state: each timer tick re-centres the form, refreshes the shared power
''' readings and switches Button_Next between an exit-only mode and a Next mode. The click handler
''' reads Button_Next's caption, so the tick must set it before a click can route correctly.
''' </summary>
Public Class Form3

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick

        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2

        ' Must run before the checks below, which read BatteryLifePercent, Boo_BatteryPresent and
        ' PowerStatus.
        Call Calculate_power_state()

        ' For example, 19 percent takes this branch, while exactly 20 does not.
        If BatteryLifePercent < 20 Then
            Label_WelcomeText.Text = "This device only has " & BatteryLifePercent & "% battery life remaining."
            Button_Next.Enabled = False
            Button_Exit.Visible = False
            Button_Next.Text = "Exit"
            Button_Next.Enabled = True
        Else
            ' Undoes the exit-only state above once the charge is back at 20 percent.
            Button_Exit.Visible = True
            Button_Next.Text = "Next"
            Label_WelcomeText.Text = "This device is running on battery power."
            Label3.Text = "To ensure a successful update, connect the device to the wall charger and click on Next."
            ' With no battery present, Button_Next keeps whatever Enabled state it already had.
            If Boo_BatteryPresent = True Then
                If PowerStatus = "Mains Power" Then
                    Button_Next.Enabled = True
                Else
                    Button_Next.Enabled = False
                End If
            End If
        End If 

    End Sub

    Private Sub Button_Exit_Click(sender As System.Object, e As System.EventArgs) Handles Button_Exit.Click
        End
    End Sub

    Private Sub Button_Next_Click(sender As System.Object, e As System.EventArgs) Handles Button_Next.Click
        ' The caption set by the tick handler decides whether this click ends the program or
        ' advances.
        If Button_Next.Text = "Exit" Then
            End
        Else
            Me.Hide()
            ' The pause blocks the UI thread before Form4 appears.
            Threading.Thread.Sleep(SleepTimeOutValue)
            Form4.Show()
        End If

    End Sub

    Private Sub Form3_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Label_AppVer.Text = AppVer
    End Sub
End Class
