''' <summary>
''' The right stick's window: LeftAnalogSettings for the second stick.
''' </summary>
Public Class RightAnalogSettings
    Inherits LeftAnalogSettings

    Public Sub New()
        MyBase.New()
        Stick = 1
        Me.Text = "Right Analog"
    End Sub
End Class
