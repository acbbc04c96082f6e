Partial Class WiimoteInfo
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.groupBox8 = New System.Windows.Forms.GroupBox()
        Me.clbButtons = New System.Windows.Forms.CheckedListBox()
        Me.pbIR = New System.Windows.Forms.PictureBox()
        Me.groupBox4 = New System.Windows.Forms.GroupBox()
        Me.BattCell_4 = New System.Windows.Forms.PictureBox()
        Me.BattCell_3 = New System.Windows.Forms.PictureBox()
        Me.BattCell_2 = New System.Windows.Forms.PictureBox()
        Me.BattCell_1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.BatteryCell = New System.Windows.Forms.ProgressBar()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.groupBox3 = New System.Windows.Forms.GroupBox()
        Me.chkLED2 = New System.Windows.Forms.CheckBox()
        Me.chkLED4 = New System.Windows.Forms.CheckBox()
        Me.chkLED1 = New System.Windows.Forms.CheckBox()
        Me.chkRumble = New System.Windows.Forms.CheckBox()
        Me.chkLED3 = New System.Windows.Forms.CheckBox()
        Me.chkExtension = New System.Windows.Forms.CheckBox()
        Me.lblDevicePath = New System.Windows.Forms.Label()
        Me.AnalogLeftBox = New System.Windows.Forms.PictureBox()
        Me.AnlX = New System.Windows.Forms.PictureBox()
        Me.AnlY = New System.Windows.Forms.PictureBox()
        Me.AnrY = New System.Windows.Forms.PictureBox()
        Me.AnrX = New System.Windows.Forms.PictureBox()
        Me.AnalogRightBox = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ConfigureMouse = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.groupBox8.SuspendLayout()
        CType(Me.pbIR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox4.SuspendLayout()
        CType(Me.BattCell_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BattCell_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BattCell_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BattCell_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox3.SuspendLayout()
        CType(Me.AnalogLeftBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AnlX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AnlY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AnrY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AnrX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AnalogRightBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'groupBox8
        '
        Me.groupBox8.Controls.Add(Me.clbButtons)
        Me.groupBox8.Location = New System.Drawing.Point(11, 18)
        Me.groupBox8.Name = "groupBox8"
        Me.groupBox8.Size = New System.Drawing.Size(89, 332)
        Me.groupBox8.TabIndex = 37
        Me.groupBox8.TabStop = False
        Me.groupBox8.Text = "Pro Controller"
        '
        'clbButtons
        '
        Me.clbButtons.FormattingEnabled = True
        Me.clbButtons.Items.AddRange(New Object() {"Start", "Select", "Home", "Y", "B", "A", "X", "D-Up", "D-Left", "D-Down", "D-Right", "L", "R", "ZL", "ZR", "LH", "RH", "USB", "Charging"})
        Me.clbButtons.Location = New System.Drawing.Point(6, 19)
        Me.clbButtons.Name = "clbButtons"
        Me.clbButtons.Size = New System.Drawing.Size(77, 304)
        Me.clbButtons.TabIndex = 1
        '
        'pbIR
        '
        Me.pbIR.Location = New System.Drawing.Point(465, 42)
        Me.pbIR.Name = "pbIR"
        Me.pbIR.Size = New System.Drawing.Size(256, 192)
        Me.pbIR.TabIndex = 28
        Me.pbIR.TabStop = False
        '
        'groupBox4
        '
        Me.groupBox4.Controls.Add(Me.BattCell_4)
        Me.groupBox4.Controls.Add(Me.BattCell_3)
        Me.groupBox4.Controls.Add(Me.BattCell_2)
        Me.groupBox4.Controls.Add(Me.BattCell_1)
        Me.groupBox4.Controls.Add(Me.PictureBox1)
        Me.groupBox4.Controls.Add(Me.ProgressBar1)
        Me.groupBox4.Controls.Add(Me.BatteryCell)
        Me.groupBox4.Controls.Add(Me.PictureBox2)
        Me.groupBox4.Location = New System.Drawing.Point(106, 18)
        Me.groupBox4.Name = "groupBox4"
        Me.groupBox4.Size = New System.Drawing.Size(152, 72)
        Me.groupBox4.TabIndex = 33
        Me.groupBox4.TabStop = False
        Me.groupBox4.Text = "Battery Status"
        '
        'BattCell_4
        '
        Me.BattCell_4.BackColor = System.Drawing.Color.Lime
        Me.BattCell_4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BattCell_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BattCell_4.Location = New System.Drawing.Point(44, 20)
        Me.BattCell_4.Margin = New System.Windows.Forms.Padding(0)
        Me.BattCell_4.Name = "BattCell_4"
        Me.BattCell_4.Size = New System.Drawing.Size(10, 16)
        Me.BattCell_4.TabIndex = 15
        Me.BattCell_4.TabStop = False
        '
        'BattCell_3
        '
        Me.BattCell_3.BackColor = System.Drawing.Color.Yellow
        Me.BattCell_3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BattCell_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BattCell_3.Location = New System.Drawing.Point(34, 20)
        Me.BattCell_3.Margin = New System.Windows.Forms.Padding(0)
        Me.BattCell_3.Name = "BattCell_3"
        Me.BattCell_3.Size = New System.Drawing.Size(10, 16)
        Me.BattCell_3.TabIndex = 14
        Me.BattCell_3.TabStop = False
        '
        'BattCell_2
        '
        Me.BattCell_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BattCell_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BattCell_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BattCell_2.Location = New System.Drawing.Point(24, 20)
        Me.BattCell_2.Margin = New System.Windows.Forms.Padding(0)
        Me.BattCell_2.Name = "BattCell_2"
        Me.BattCell_2.Size = New System.Drawing.Size(10, 16)
        Me.BattCell_2.TabIndex = 13
        Me.BattCell_2.TabStop = False
        '
        'BattCell_1
        '
        Me.BattCell_1.BackColor = System.Drawing.Color.Red
        Me.BattCell_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BattCell_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BattCell_1.Location = New System.Drawing.Point(14, 20)
        Me.BattCell_1.Margin = New System.Windows.Forms.Padding(0)
        Me.BattCell_1.Name = "BattCell_1"
        Me.BattCell_1.Size = New System.Drawing.Size(10, 16)
        Me.BattCell_1.TabIndex = 12
        Me.BattCell_1.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Black
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Location = New System.Drawing.Point(13, 19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(42, 18)
        Me.PictureBox1.TabIndex = 11
        Me.PictureBox1.TabStop = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(13, 43)
        Me.ProgressBar1.Maximum = 200
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(128, 18)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.TabIndex = 10
        Me.ProgressBar1.Visible = False
        '
        'BatteryCell
        '
        Me.BatteryCell.Location = New System.Drawing.Point(93, 19)
        Me.BatteryCell.Maximum = 10
        Me.BatteryCell.Name = "BatteryCell"
        Me.BatteryCell.Size = New System.Drawing.Size(48, 18)
        Me.BatteryCell.Step = 1
        Me.BatteryCell.TabIndex = 6
        Me.BatteryCell.Value = 4
        Me.BatteryCell.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Black
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox2.Location = New System.Drawing.Point(51, 24)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(8, 8)
        Me.PictureBox2.TabIndex = 16
        Me.PictureBox2.TabStop = False
        '
        'groupBox3
        '
        Me.groupBox3.Controls.Add(Me.Button5)
        Me.groupBox3.Controls.Add(Me.chkLED2)
        Me.groupBox3.Controls.Add(Me.chkLED4)
        Me.groupBox3.Controls.Add(Me.chkLED1)
        Me.groupBox3.Controls.Add(Me.chkRumble)
        Me.groupBox3.Controls.Add(Me.chkLED3)
        Me.groupBox3.Location = New System.Drawing.Point(106, 96)
        Me.groupBox3.Name = "groupBox3"
        Me.groupBox3.Size = New System.Drawing.Size(243, 65)
        Me.groupBox3.TabIndex = 32
        Me.groupBox3.TabStop = False
        Me.groupBox3.Text = "Outputs"
        '
        'chkLED2
        '
        Me.chkLED2.AutoSize = True
        Me.chkLED2.Location = New System.Drawing.Point(67, 16)
        Me.chkLED2.Name = "chkLED2"
        Me.chkLED2.Size = New System.Drawing.Size(53, 17)
        Me.chkLED2.TabIndex = 3
        Me.chkLED2.Text = "LED2"
        Me.chkLED2.UseVisualStyleBackColor = True
        '
        'chkLED4
        '
        Me.chkLED4.AutoSize = True
        Me.chkLED4.Location = New System.Drawing.Point(185, 16)
        Me.chkLED4.Name = "chkLED4"
        Me.chkLED4.Size = New System.Drawing.Size(53, 17)
        Me.chkLED4.TabIndex = 3
        Me.chkLED4.Text = "LED4"
        Me.chkLED4.UseVisualStyleBackColor = True
        '
        'chkLED1
        '
        Me.chkLED1.AutoSize = True
        Me.chkLED1.Location = New System.Drawing.Point(8, 16)
        Me.chkLED1.Name = "chkLED1"
        Me.chkLED1.Size = New System.Drawing.Size(53, 17)
        Me.chkLED1.TabIndex = 3
        Me.chkLED1.Text = "LED1"
        Me.chkLED1.UseVisualStyleBackColor = True
        '
        'chkRumble
        '
        Me.chkRumble.AutoSize = True
        Me.chkRumble.Location = New System.Drawing.Point(8, 39)
        Me.chkRumble.Name = "chkRumble"
        Me.chkRumble.Size = New System.Drawing.Size(62, 17)
        Me.chkRumble.TabIndex = 4
        Me.chkRumble.Text = "Rumble"
        Me.chkRumble.UseVisualStyleBackColor = True
        '
        'chkLED3
        '
        Me.chkLED3.AutoSize = True
        Me.chkLED3.Location = New System.Drawing.Point(126, 16)
        Me.chkLED3.Name = "chkLED3"
        Me.chkLED3.Size = New System.Drawing.Size(53, 17)
        Me.chkLED3.TabIndex = 3
        Me.chkLED3.Text = "LED3"
        Me.chkLED3.UseVisualStyleBackColor = True
        '
        'chkExtension
        '
        Me.chkExtension.AutoSize = True
        Me.chkExtension.Location = New System.Drawing.Point(465, 18)
        Me.chkExtension.Name = "chkExtension"
        Me.chkExtension.Size = New System.Drawing.Size(52, 17)
        Me.chkExtension.TabIndex = 29
        Me.chkExtension.Text = "None"
        Me.chkExtension.UseVisualStyleBackColor = True
        '
        'lblDevicePath
        '
        Me.lblDevicePath.AutoSize = True
        Me.lblDevicePath.Location = New System.Drawing.Point(469, 238)
        Me.lblDevicePath.Name = "lblDevicePath"
        Me.lblDevicePath.Size = New System.Drawing.Size(63, 13)
        Me.lblDevicePath.TabIndex = 39
        Me.lblDevicePath.Text = "DevicePath"
        '
        'AnalogLeftBox
        '
        Me.AnalogLeftBox.BackColor = System.Drawing.Color.Black
        Me.AnalogLeftBox.Location = New System.Drawing.Point(106, 191)
        Me.AnalogLeftBox.Name = "AnalogLeftBox"
        Me.AnalogLeftBox.Size = New System.Drawing.Size(64, 64)
        Me.AnalogLeftBox.TabIndex = 40
        Me.AnalogLeftBox.TabStop = False
        '
        'AnlX
        '
        Me.AnlX.BackColor = System.Drawing.Color.Red
        Me.AnlX.Location = New System.Drawing.Point(138, 192)
        Me.AnlX.Name = "AnlX"
        Me.AnlX.Size = New System.Drawing.Size(1, 64)
        Me.AnlX.TabIndex = 41
        Me.AnlX.TabStop = False
        '
        'AnlY
        '
        Me.AnlY.BackColor = System.Drawing.Color.Red
        Me.AnlY.Location = New System.Drawing.Point(106, 222)
        Me.AnlY.Name = "AnlY"
        Me.AnlY.Size = New System.Drawing.Size(64, 1)
        Me.AnlY.TabIndex = 42
        Me.AnlY.TabStop = False
        '
        'AnrY
        '
        Me.AnrY.BackColor = System.Drawing.Color.Red
        Me.AnrY.Location = New System.Drawing.Point(232, 222)
        Me.AnrY.Name = "AnrY"
        Me.AnrY.Size = New System.Drawing.Size(64, 1)
        Me.AnrY.TabIndex = 45
        Me.AnrY.TabStop = False
        '
        'AnrX
        '
        Me.AnrX.BackColor = System.Drawing.Color.Red
        Me.AnrX.Location = New System.Drawing.Point(264, 192)
        Me.AnrX.Name = "AnrX"
        Me.AnrX.Size = New System.Drawing.Size(1, 64)
        Me.AnrX.TabIndex = 44
        Me.AnrX.TabStop = False
        '
        'AnalogRightBox
        '
        Me.AnalogRightBox.BackColor = System.Drawing.Color.Black
        Me.AnalogRightBox.Location = New System.Drawing.Point(232, 191)
        Me.AnalogRightBox.Name = "AnalogRightBox"
        Me.AnalogRightBox.Size = New System.Drawing.Size(64, 64)
        Me.AnalogRightBox.TabIndex = 43
        Me.AnalogRightBox.TabStop = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(106, 327)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 46
        Me.Button1.Text = "Buttons"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(106, 262)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(64, 23)
        Me.Button2.TabIndex = 53
        Me.Button2.Text = "Configure"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(232, 262)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(64, 23)
        Me.Button3.TabIndex = 54
        Me.Button3.Text = "Configure"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(107, 168)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 55
        Me.Label1.Text = "Left Analog"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(229, 168)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 13)
        Me.Label2.TabIndex = 56
        Me.Label2.Text = "Right Analog"
        '
        'ConfigureMouse
        '
        Me.ConfigureMouse.Location = New System.Drawing.Point(187, 327)
        Me.ConfigureMouse.Name = "ConfigureMouse"
        Me.ConfigureMouse.Size = New System.Drawing.Size(75, 23)
        Me.ConfigureMouse.TabIndex = 57
        Me.ConfigureMouse.Text = "Mouse"
        Me.ConfigureMouse.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(268, 327)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 58
        Me.Button4.Text = "Save Config"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(162, 39)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 20)
        Me.Button5.TabIndex = 5
        Me.Button5.Text = "Effects"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'WiimoteInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.ConfigureMouse)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.AnrY)
        Me.Controls.Add(Me.AnrX)
        Me.Controls.Add(Me.AnalogRightBox)
        Me.Controls.Add(Me.AnlY)
        Me.Controls.Add(Me.AnlX)
        Me.Controls.Add(Me.AnalogLeftBox)
        Me.Controls.Add(Me.lblDevicePath)
        Me.Controls.Add(Me.groupBox8)
        Me.Controls.Add(Me.pbIR)
        Me.Controls.Add(Me.groupBox4)
        Me.Controls.Add(Me.groupBox3)
        Me.Controls.Add(Me.chkExtension)
        Me.Name = "WiimoteInfo"
        Me.Size = New System.Drawing.Size(362, 357)
        Me.groupBox8.ResumeLayout(False)
        CType(Me.pbIR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox4.ResumeLayout(False)
        CType(Me.BattCell_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BattCell_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BattCell_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BattCell_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox3.ResumeLayout(False)
        Me.groupBox3.PerformLayout()
        CType(Me.AnalogLeftBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AnlX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AnlY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AnrY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AnrX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AnalogRightBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public groupBox8 As System.Windows.Forms.GroupBox
    Public clbButtons As System.Windows.Forms.CheckedListBox
    Public pbIR As System.Windows.Forms.PictureBox
    Public groupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents BattCell_4 As System.Windows.Forms.PictureBox
    Friend WithEvents BattCell_3 As System.Windows.Forms.PictureBox
    Friend WithEvents BattCell_2 As System.Windows.Forms.PictureBox
    Friend WithEvents BattCell_1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Public WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Public BatteryCell As System.Windows.Forms.ProgressBar
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Public groupBox3 As System.Windows.Forms.GroupBox
    Public WithEvents chkLED2 As System.Windows.Forms.CheckBox
    Public WithEvents chkLED4 As System.Windows.Forms.CheckBox
    Public WithEvents chkLED3 As System.Windows.Forms.CheckBox
    Public WithEvents chkLED1 As System.Windows.Forms.CheckBox
    Public WithEvents chkRumble As System.Windows.Forms.CheckBox
    Public chkExtension As System.Windows.Forms.CheckBox
    Private lblDevicePath As System.Windows.Forms.Label
    Friend WithEvents AnalogLeftBox As System.Windows.Forms.PictureBox
    Friend WithEvents AnlX As System.Windows.Forms.PictureBox
    Friend WithEvents AnlY As System.Windows.Forms.PictureBox
    Friend WithEvents AnrY As System.Windows.Forms.PictureBox
    Friend WithEvents AnrX As System.Windows.Forms.PictureBox
    Friend WithEvents AnalogRightBox As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ConfigureMouse As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button


End Class
