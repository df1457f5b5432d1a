''' <summary>
''' Checks for a network connection before letting the user continue. On Next, if
''' IsConnectionAvailable succeeds, the form sends one of two reports chosen by
''' RunFromDesktopShortcut and moves to Form6 or Form1. Otherwise the button turns into Refresh so
''' the check can be retried.
''' </summary>
Public Class Form7
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
    End Sub

    Private Sub Button_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Exit.Click
        End
    End Sub

    Private Sub Button_Next_Click(sender As Object, e As EventArgs) Handles Button_Next.Click
        Button_Next.Enabled = False
        Button_Next.Text = "Checking..."

        If IsConnectionAvailable() = True Then
            If RunFromDesktopShortcut = True Then
                Send_Device_Restart_Completed()
                Me.Hide()
                Form6.Show()
            Else
                Send_Device_Info()
                Me.Hide()
                Form1.Show()
            End If
        End If

        ' This runs on every path, including after the form has been hidden, so the button is
        ' usable if the form is shown again.
        Button_Next.Text = "Refresh"
        Button_Next.Enabled = True
    End Sub

    Private Sub Form7_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label_AppVer.Text = AppVer
    End Sub
End Class
