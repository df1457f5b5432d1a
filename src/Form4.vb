''' <summary>
''' Wizard step that keeps itself centred, enables Next only while the backup acknowledgement box is
''' ticked, and on Next hides itself, pauses, then shows Form5.
''' </summary>
Public Class Form4

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Re-centres on the primary screen's working area each tick; e.g. width 1920 and form 600
        ' give Left (1920-600)/2 = 660.
        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
        If CheckBox1.Checked = False Then
            Button_Next.Enabled = False

        Else
            Button_Next.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' End stops the whole application at once, not just this form.
    ''' </summary>
    Private Sub Button_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Exit.Click
        End
    End Sub

    Private Sub Button_Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Next.Click
        Me.Hide()
        ' Blocks the UI thread for SleepTimeOutValue milliseconds before Form5 appears.
        System.Threading.Thread.Sleep(SleepTimeOutValue)
        My.Forms.Form5.Show()
    End Sub

    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label_AppVer.Text = AppVer
        CheckBox1.Text = "I  understand that I need to make a backup of any important files contained on my device. I am happy to proceed with the update." & vbCr & vbCr & "Please remove any SD cards or additional USB sticks connected to the device."
    End Sub
End Class
