<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form5
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form5))
        Me.Button_Restart_Windows_Now = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label_Prepare_Firmware = New System.Windows.Forms.Label()
        Me.Label_Install_Firmware = New System.Windows.Forms.Label()
        Me.Label_Restart = New System.Windows.Forms.Label()
        Me.Label_WelcomeText = New System.Windows.Forms.Label()
        Me.Label_ModelName = New System.Windows.Forms.Label()
        Me.Label_AppVer = New System.Windows.Forms.Label()
        Me.Label_RS2_Instructions = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button_Restart_Windows_Now
        '
        Me.Button_Restart_Windows_Now.Enabled = False
        Me.Button_Restart_Windows_Now.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Restart_Windows_Now.Location = New System.Drawing.Point(367, 522)
        Me.Button_Restart_Windows_Now.Name = "Button_Restart_Windows_Now"
        Me.Button_Restart_Windows_Now.Size = New System.Drawing.Size(191, 44)
        Me.Button_Restart_Windows_Now.TabIndex = 32
        Me.Button_Restart_Windows_Now.Text = "Restart Windows Now"
        Me.Button_Restart_Windows_Now.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(45, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(315, 33)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Beltaro Firmware Update Tool"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(508, 30)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 31
        Me.PictureBox2.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'Label_Prepare_Firmware
        '
        Me.Label_Prepare_Firmware.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Prepare_Firmware.Location = New System.Drawing.Point(47, 264)
        Me.Label_Prepare_Firmware.Name = "Label_Prepare_Firmware"
        Me.Label_Prepare_Firmware.Size = New System.Drawing.Size(470, 18)
        Me.Label_Prepare_Firmware.TabIndex = 34
        Me.Label_Prepare_Firmware.Text = "Prepare firmware update"
        '
        'Label_Install_Firmware
        '
        Me.Label_Install_Firmware.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Install_Firmware.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_Install_Firmware.Location = New System.Drawing.Point(48, 300)
        Me.Label_Install_Firmware.Name = "Label_Install_Firmware"
        Me.Label_Install_Firmware.Size = New System.Drawing.Size(484, 18)
        Me.Label_Install_Firmware.TabIndex = 35
        Me.Label_Install_Firmware.Text = "Installing firmware"
        '
        'Label_Restart
        '
        Me.Label_Restart.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Restart.Location = New System.Drawing.Point(47, 334)
        Me.Label_Restart.Name = "Label_Restart"
        Me.Label_Restart.Size = New System.Drawing.Size(484, 18)
        Me.Label_Restart.TabIndex = 37
        Me.Label_Restart.Text = "Ready to restart"
        '
        'Label_WelcomeText
        '
        Me.Label_WelcomeText.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_WelcomeText.Location = New System.Drawing.Point(47, 120)
        Me.Label_WelcomeText.Name = "Label_WelcomeText"
        Me.Label_WelcomeText.Size = New System.Drawing.Size(484, 55)
        Me.Label_WelcomeText.TabIndex = 38
        Me.Label_WelcomeText.Text = "Please wait while we prepare the updated firmware for your device. The progress c" & _
    "an be seen below. "
        '
        'Label_ModelName
        '
        Me.Label_ModelName.Font = New System.Drawing.Font("Calibri", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ModelName.Location = New System.Drawing.Point(48, 209)
        Me.Label_ModelName.Name = "Label_ModelName"
        Me.Label_ModelName.Size = New System.Drawing.Size(424, 31)
        Me.Label_ModelName.TabIndex = 39
        Me.Label_ModelName.Text = "Model"
        '
        'Label_AppVer
        '
        Me.Label_AppVer.BackColor = System.Drawing.Color.Transparent
        Me.Label_AppVer.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_AppVer.Location = New System.Drawing.Point(48, 537)
        Me.Label_AppVer.Name = "Label_AppVer"
        Me.Label_AppVer.Size = New System.Drawing.Size(152, 25)
        Me.Label_AppVer.TabIndex = 40
        Me.Label_AppVer.Text = "Ver: 1.00"
        '
        'Label_RS2_Instructions
        '
        Me.Label_RS2_Instructions.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_RS2_Instructions.ForeColor = System.Drawing.Color.Red
        Me.Label_RS2_Instructions.Location = New System.Drawing.Point(47, 434)
        Me.Label_RS2_Instructions.Name = "Label_RS2_Instructions"
        Me.Label_RS2_Instructions.Size = New System.Drawing.Size(492, 55)
        Me.Label_RS2_Instructions.TabIndex = 41
        Me.Label_RS2_Instructions.Text = resources.GetString("Label_RS2_Instructions.Text")
        Me.Label_RS2_Instructions.Visible = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Calibri", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(48, 389)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(492, 23)
        Me.Label2.TabIndex = 42
        Me.Label2.Text = "Please remove any SD cards or USB sticks from your device before restarting"
        '
        'Form5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(572, 572)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label_RS2_Instructions)
        Me.Controls.Add(Me.Label_AppVer)
        Me.Controls.Add(Me.Label_ModelName)
        Me.Controls.Add(Me.Label_WelcomeText)
        Me.Controls.Add(Me.Label_Restart)
        Me.Controls.Add(Me.Label_Install_Firmware)
        Me.Controls.Add(Me.Label_Prepare_Firmware)
        Me.Controls.Add(Me.Button_Restart_Windows_Now)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Form5"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button_Restart_Windows_Now As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label_Prepare_Firmware As System.Windows.Forms.Label
    Friend WithEvents Label_Install_Firmware As System.Windows.Forms.Label
    Friend WithEvents Label_Restart As System.Windows.Forms.Label
    Friend WithEvents Label_WelcomeText As System.Windows.Forms.Label
    Friend WithEvents Label_ModelName As System.Windows.Forms.Label
    Friend WithEvents Label_AppVer As System.Windows.Forms.Label
    Friend WithEvents Label_RS2_Instructions As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
