<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MouseSettings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MouseSettings))
        Me.Label1 = New System.Windows.Forms.Label
        Me.LeftClickButton = New System.Windows.Forms.ComboBox
        Me.MiddleClickButton = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.RightClickButton = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.SaveMouseSettings = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Left Click"
        '
        'LeftClickButton
        '
        Me.LeftClickButton.FormattingEnabled = True
        Me.LeftClickButton.Items.AddRange(New Object() {"None", "Start", "Select", "Home", "D-Up", "D-Left", "D-Down", "D-Right", "Y", "B", "A", "X", "L", "R", "ZL", "ZR", "LH", "RH"})
        Me.LeftClickButton.Location = New System.Drawing.Point(15, 29)
        Me.LeftClickButton.Name = "LeftClickButton"
        Me.LeftClickButton.Size = New System.Drawing.Size(77, 21)
        Me.LeftClickButton.TabIndex = 2
        '
        'MiddleClickButton
        '
        Me.MiddleClickButton.FormattingEnabled = True
        Me.MiddleClickButton.Items.AddRange(New Object() {"None", "Start", "Select", "Home", "D-Up", "D-Left", "D-Down", "D-Right", "Y", "B", "A", "X", "L", "R", "ZL", "ZR", "LH", "RH"})
        Me.MiddleClickButton.Location = New System.Drawing.Point(98, 29)
        Me.MiddleClickButton.Name = "MiddleClickButton"
        Me.MiddleClickButton.Size = New System.Drawing.Size(77, 21)
        Me.MiddleClickButton.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(95, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Middle Click"
        '
        'RightClickButton
        '
        Me.RightClickButton.FormattingEnabled = True
        Me.RightClickButton.Items.AddRange(New Object() {"None", "Start", "Select", "Home", "D-Up", "D-Left", "D-Down", "D-Right", "Y", "B", "A", "X", "L", "R", "ZL", "ZR", "LH", "RH"})
        Me.RightClickButton.Location = New System.Drawing.Point(181, 29)
        Me.RightClickButton.Name = "RightClickButton"
        Me.RightClickButton.Size = New System.Drawing.Size(77, 21)
        Me.RightClickButton.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(178, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Right Click"
        '
        'SaveMouseSettings
        '
        Me.SaveMouseSettings.Location = New System.Drawing.Point(265, 29)
        Me.SaveMouseSettings.Name = "SaveMouseSettings"
        Me.SaveMouseSettings.Size = New System.Drawing.Size(75, 23)
        Me.SaveMouseSettings.TabIndex = 7
        Me.SaveMouseSettings.Text = "Save"
        Me.SaveMouseSettings.UseVisualStyleBackColor = True
        Me.SaveMouseSettings.Visible = False
        '
        'MouseSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(270, 66)
        Me.Controls.Add(Me.SaveMouseSettings)
        Me.Controls.Add(Me.RightClickButton)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.MiddleClickButton)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LeftClickButton)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "MouseSettings"
        Me.Text = "Mouse Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LeftClickButton As System.Windows.Forms.ComboBox
    Friend WithEvents MiddleClickButton As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RightClickButton As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents SaveMouseSettings As System.Windows.Forms.Button
End Class
