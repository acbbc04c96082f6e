<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LeftAnalogSettings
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
        Me.UpButton = New System.Windows.Forms.Button()
        Me.LeftButton = New System.Windows.Forms.Button()
        Me.DownButton = New System.Windows.Forms.Button()
        Me.RightButton = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelX = New System.Windows.Forms.Label()
        Me.DeadZoneX = New System.Windows.Forms.TrackBar()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelY = New System.Windows.Forms.Label()
        Me.DeadZoneY = New System.Windows.Forms.TrackBar()
        CType(Me.DeadZoneX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeadZoneY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UpButton
        '
        Me.UpButton.Location = New System.Drawing.Point(12, 12)
        Me.UpButton.Name = "UpButton"
        Me.UpButton.Size = New System.Drawing.Size(75, 23)
        Me.UpButton.TabIndex = 0
        Me.UpButton.Text = "Up"
        Me.UpButton.UseVisualStyleBackColor = True
        '
        'LeftButton
        '
        Me.LeftButton.Location = New System.Drawing.Point(12, 41)
        Me.LeftButton.Name = "LeftButton"
        Me.LeftButton.Size = New System.Drawing.Size(75, 23)
        Me.LeftButton.TabIndex = 1
        Me.LeftButton.Text = "Left"
        Me.LeftButton.UseVisualStyleBackColor = True
        '
        'DownButton
        '
        Me.DownButton.Location = New System.Drawing.Point(12, 70)
        Me.DownButton.Name = "DownButton"
        Me.DownButton.Size = New System.Drawing.Size(75, 23)
        Me.DownButton.TabIndex = 2
        Me.DownButton.Text = "Down"
        Me.DownButton.UseVisualStyleBackColor = True
        '
        'RightButton
        '
        Me.RightButton.Location = New System.Drawing.Point(12, 99)
        Me.RightButton.Name = "RightButton"
        Me.RightButton.Size = New System.Drawing.Size(75, 23)
        Me.RightButton.TabIndex = 3
        Me.RightButton.Text = "Right"
        Me.RightButton.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Dead Zone X"
        '
        'LabelX
        '
        Me.LabelX.AutoSize = True
        Me.LabelX.Location = New System.Drawing.Point(90, 128)
        Me.LabelX.Name = "LabelX"
        Me.LabelX.Size = New System.Drawing.Size(19, 13)
        Me.LabelX.TabIndex = 5
        Me.LabelX.Text = "48"
        '
        'DeadZoneX
        '
        Me.DeadZoneX.Location = New System.Drawing.Point(13, 144)
        Me.DeadZoneX.Maximum = 255
        Me.DeadZoneX.Name = "DeadZoneX"
        Me.DeadZoneX.Size = New System.Drawing.Size(155, 45)
        Me.DeadZoneX.TabIndex = 6
        Me.DeadZoneX.TickFrequency = 16
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 193)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Dead Zone Y"
        '
        'LabelY
        '
        Me.LabelY.AutoSize = True
        Me.LabelY.Location = New System.Drawing.Point(90, 193)
        Me.LabelY.Name = "LabelY"
        Me.LabelY.Size = New System.Drawing.Size(19, 13)
        Me.LabelY.TabIndex = 8
        Me.LabelY.Text = "48"
        '
        'DeadZoneY
        '
        Me.DeadZoneY.Location = New System.Drawing.Point(13, 209)
        Me.DeadZoneY.Maximum = 255
        Me.DeadZoneY.Name = "DeadZoneY"
        Me.DeadZoneY.Size = New System.Drawing.Size(155, 45)
        Me.DeadZoneY.TabIndex = 9
        Me.DeadZoneY.TickFrequency = 16
        '
        'LeftAnalogSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(180, 256)
        Me.Controls.Add(Me.DeadZoneY)
        Me.Controls.Add(Me.LabelY)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DeadZoneX)
        Me.Controls.Add(Me.LabelX)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.RightButton)
        Me.Controls.Add(Me.DownButton)
        Me.Controls.Add(Me.LeftButton)
        Me.Controls.Add(Me.UpButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "LeftAnalogSettings"
        Me.Text = "Left Analog"
        CType(Me.DeadZoneX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeadZoneY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UpButton As System.Windows.Forms.Button
    Friend WithEvents LeftButton As System.Windows.Forms.Button
    Friend WithEvents DownButton As System.Windows.Forms.Button
    Friend WithEvents RightButton As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelX As System.Windows.Forms.Label
    Friend WithEvents DeadZoneX As System.Windows.Forms.TrackBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelY As System.Windows.Forms.Label
    Friend WithEvents DeadZoneY As System.Windows.Forms.TrackBar
End Class
