<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button_Next = New System.Windows.Forms.Button()
        Me.Button_Exit = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label_OSArchitectureValue = New System.Windows.Forms.Label()
        Me.Label_OSReleaseIDValue = New System.Windows.Forms.Label()
        Me.Label_OSBuildReleaseValue = New System.Windows.Forms.Label()
        Me.Label_OSProductValue = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label_BIOSDateValue = New System.Windows.Forms.Label()
        Me.Label_BIOSVersionValue = New System.Windows.Forms.Label()
        Me.Label_ModelValue = New System.Windows.Forms.Label()
        Me.Label_ManufacturerValue = New System.Windows.Forms.Label()
        Me.Label_BIOSDateText = New System.Windows.Forms.Label()
        Me.Label_BIOSVersionText = New System.Windows.Forms.Label()
        Me.Label_ModelText = New System.Windows.Forms.Label()
        Me.Label_ManufacturerText = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label_UpdateCheck = New System.Windows.Forms.Label()
        Me.Label_AppVer = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(45, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(315, 33)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Beltaro Firmware Update Tool"
        '
        'Button_Next
        '
        Me.Button_Next.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Next.Location = New System.Drawing.Point(436, 522)
        Me.Button_Next.Name = "Button_Next"
        Me.Button_Next.Size = New System.Drawing.Size(122, 44)
        Me.Button_Next.TabIndex = 5
        Me.Button_Next.Text = "Next"
        Me.Button_Next.UseVisualStyleBackColor = True
        '
        'Button_Exit
        '
        Me.Button_Exit.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Exit.Location = New System.Drawing.Point(308, 522)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(122, 44)
        Me.Button_Exit.TabIndex = 18
        Me.Button_Exit.Text = "Exit"
        Me.Button_Exit.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label_OSArchitectureValue)
        Me.GroupBox1.Controls.Add(Me.Label_OSReleaseIDValue)
        Me.GroupBox1.Controls.Add(Me.Label_OSBuildReleaseValue)
        Me.GroupBox1.Controls.Add(Me.Label_OSProductValue)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label_BIOSDateValue)
        Me.GroupBox1.Controls.Add(Me.Label_BIOSVersionValue)
        Me.GroupBox1.Controls.Add(Me.Label_ModelValue)
        Me.GroupBox1.Controls.Add(Me.Label_ManufacturerValue)
        Me.GroupBox1.Controls.Add(Me.Label_BIOSDateText)
        Me.GroupBox1.Controls.Add(Me.Label_BIOSVersionText)
        Me.GroupBox1.Controls.Add(Me.Label_ModelText)
        Me.GroupBox1.Controls.Add(Me.Label_ManufacturerText)
        Me.GroupBox1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(47, 120)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(511, 250)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "System Check"
        '
        'Label_OSArchitectureValue
        '
        Me.Label_OSArchitectureValue.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_OSArchitectureValue.ForeColor = System.Drawing.Color.DimGray
        Me.Label_OSArchitectureValue.Location = New System.Drawing.Point(151, 213)
        Me.Label_OSArchitectureValue.Name = "Label_OSArchitectureValue"
        Me.Label_OSArchitectureValue.Size = New System.Drawing.Size(342, 22)
        Me.Label_OSArchitectureValue.TabIndex = 38
        Me.Label_OSArchitectureValue.Text = "Value"
        '
        'Label_OSReleaseIDValue
        '
        Me.Label_OSReleaseIDValue.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_OSReleaseIDValue.ForeColor = System.Drawing.Color.DimGray
        Me.Label_OSReleaseIDValue.Location = New System.Drawing.Point(151, 187)
        Me.Label_OSReleaseIDValue.Name = "Label_OSReleaseIDValue"
        Me.Label_OSReleaseIDValue.Size = New System.Drawing.Size(342, 22)
        Me.Label_OSReleaseIDValue.TabIndex = 36
        Me.Label_OSReleaseIDValue.Text = "Value"
        '
        'Label_OSBuildReleaseValue
        '
        Me.Label_OSBuildReleaseValue.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_OSBuildReleaseValue.ForeColor = System.Drawing.Color.DimGray
        Me.Label_OSBuildReleaseValue.Location = New System.Drawing.Point(151, 161)
        Me.Label_OSBuildReleaseValue.Name = "Label_OSBuildReleaseValue"
        Me.Label_OSBuildReleaseValue.Size = New System.Drawing.Size(342, 22)
        Me.Label_OSBuildReleaseValue.TabIndex = 35
        Me.Label_OSBuildReleaseValue.Text = "Value"
        '
        'Label_OSProductValue
        '
        Me.Label_OSProductValue.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_OSProductValue.ForeColor = System.Drawing.Color.DimGray
        Me.Label_OSProductValue.Location = New System.Drawing.Point(151, 135)
        Me.Label_OSProductValue.Name = "Label_OSProductValue"
        Me.Label_OSProductValue.Size = New System.Drawing.Size(342, 22)
        Me.Label_OSProductValue.TabIndex = 34
        Me.Label_OSProductValue.Text = "Value"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(17, 213)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(119, 22)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "OS Architecture:"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(17, 187)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(105, 22)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "OS Release ID:"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(17, 161)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(119, 22)
        Me.Label10.TabIndex = 30
        Me.Label10.Text = "OS Build Release:"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(17, 135)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(128, 22)
        Me.Label11.TabIndex = 29
        Me.Label11.Text = "OS Product Name:"
        '
        'Label_BIOSDateValue
        '
        Me.Label_BIOSDateValue.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_BIOSDateValue.ForeColor = System.Drawing.Color.DimGray
        Me.Label_BIOSDateValue.Location = New System.Drawing.Point(151, 109)
        Me.Label_BIOSDateValue.Name = "Label_BIOSDateValue"
        Me.Label_BIOSDateValue.Size = New System.Drawing.Size(342, 22)
        Me.Label_BIOSDateValue.TabIndex = 28
        Me.Label_BIOSDateValue.Text = "Value"
        '
        'Label_BIOSVersionValue
        '
        Me.Label_BIOSVersionValue.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_BIOSVersionValue.ForeColor = System.Drawing.Color.DimGray
        Me.Label_BIOSVersionValue.Location = New System.Drawing.Point(151, 83)
        Me.Label_BIOSVersionValue.Name = "Label_BIOSVersionValue"
        Me.Label_BIOSVersionValue.Size = New System.Drawing.Size(342, 22)
        Me.Label_BIOSVersionValue.TabIndex = 27
        Me.Label_BIOSVersionValue.Text = "Value"
        '
        'Label_ModelValue
        '
        Me.Label_ModelValue.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ModelValue.ForeColor = System.Drawing.Color.DimGray
        Me.Label_ModelValue.Location = New System.Drawing.Point(151, 57)
        Me.Label_ModelValue.Name = "Label_ModelValue"
        Me.Label_ModelValue.Size = New System.Drawing.Size(342, 22)
        Me.Label_ModelValue.TabIndex = 25
        Me.Label_ModelValue.Text = "Value"
        '
        'Label_ManufacturerValue
        '
        Me.Label_ManufacturerValue.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ManufacturerValue.ForeColor = System.Drawing.Color.DimGray
        Me.Label_ManufacturerValue.Location = New System.Drawing.Point(151, 31)
        Me.Label_ManufacturerValue.Name = "Label_ManufacturerValue"
        Me.Label_ManufacturerValue.Size = New System.Drawing.Size(342, 22)
        Me.Label_ManufacturerValue.TabIndex = 24
        Me.Label_ManufacturerValue.Text = "Value"
        '
        'Label_BIOSDateText
        '
        Me.Label_BIOSDateText.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_BIOSDateText.Location = New System.Drawing.Point(17, 109)
        Me.Label_BIOSDateText.Name = "Label_BIOSDateText"
        Me.Label_BIOSDateText.Size = New System.Drawing.Size(105, 22)
        Me.Label_BIOSDateText.TabIndex = 23
        Me.Label_BIOSDateText.Text = "BIOS Date:"
        '
        'Label_BIOSVersionText
        '
        Me.Label_BIOSVersionText.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_BIOSVersionText.Location = New System.Drawing.Point(17, 83)
        Me.Label_BIOSVersionText.Name = "Label_BIOSVersionText"
        Me.Label_BIOSVersionText.Size = New System.Drawing.Size(105, 22)
        Me.Label_BIOSVersionText.TabIndex = 22
        Me.Label_BIOSVersionText.Text = "BIOS Version:"
        '
        'Label_ModelText
        '
        Me.Label_ModelText.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ModelText.Location = New System.Drawing.Point(17, 57)
        Me.Label_ModelText.Name = "Label_ModelText"
        Me.Label_ModelText.Size = New System.Drawing.Size(105, 22)
        Me.Label_ModelText.TabIndex = 20
        Me.Label_ModelText.Text = "Model:"
        '
        'Label_ManufacturerText
        '
        Me.Label_ManufacturerText.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ManufacturerText.Location = New System.Drawing.Point(17, 31)
        Me.Label_ManufacturerText.Name = "Label_ManufacturerText"
        Me.Label_ManufacturerText.Size = New System.Drawing.Size(105, 22)
        Me.Label_ManufacturerText.TabIndex = 19
        Me.Label_ManufacturerText.Text = "Manufacturer:"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(508, 30)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 20
        Me.PictureBox2.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label_UpdateCheck)
        Me.GroupBox2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(47, 393)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(511, 100)
        Me.GroupBox2.TabIndex = 22
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Update Check"
        '
        'Label_UpdateCheck
        '
        Me.Label_UpdateCheck.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_UpdateCheck.Location = New System.Drawing.Point(17, 33)
        Me.Label_UpdateCheck.Name = "Label_UpdateCheck"
        Me.Label_UpdateCheck.Size = New System.Drawing.Size(487, 51)
        Me.Label_UpdateCheck.TabIndex = 21
        Me.Label_UpdateCheck.Text = "Value"
        '
        'Label_AppVer
        '
        Me.Label_AppVer.BackColor = System.Drawing.Color.Transparent
        Me.Label_AppVer.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_AppVer.Location = New System.Drawing.Point(48, 537)
        Me.Label_AppVer.Name = "Label_AppVer"
        Me.Label_AppVer.Size = New System.Drawing.Size(152, 25)
        Me.Label_AppVer.TabIndex = 23
        Me.Label_AppVer.Text = "Ver: 1.00"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(576, 576)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label_AppVer)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button_Exit)
        Me.Controls.Add(Me.Button_Next)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Form2"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button_Next As System.Windows.Forms.Button
    Friend WithEvents Button_Exit As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label_ManufacturerText As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_BIOSDateText As System.Windows.Forms.Label
    Friend WithEvents Label_BIOSVersionText As System.Windows.Forms.Label
    Friend WithEvents Label_ModelText As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label_BIOSDateValue As System.Windows.Forms.Label
    Friend WithEvents Label_BIOSVersionValue As System.Windows.Forms.Label
    Friend WithEvents Label_ModelValue As System.Windows.Forms.Label
    Friend WithEvents Label_ManufacturerValue As System.Windows.Forms.Label
    Friend WithEvents Label_OSArchitectureValue As System.Windows.Forms.Label
    Friend WithEvents Label_OSReleaseIDValue As System.Windows.Forms.Label
    Friend WithEvents Label_OSBuildReleaseValue As System.Windows.Forms.Label
    Friend WithEvents Label_OSProductValue As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label_UpdateCheck As System.Windows.Forms.Label
    Friend WithEvents Label_AppVer As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
