' Stand-in for the Wii U Pro Controller driver library (see README.md). No controller is reached:
' Connect reads input reports from standard input, one line a report, and SetLEDs and SetRumble
' print what they would send to the controller.
Imports System.Threading

Public Enum ExtensionType
    None
    Nunchuk
    ClassicController
End Enum

Public Structure IRSensor
    Public Found As Boolean
    Public Position As PointF
    Public RawPosition As PointF
    Public Size As Integer
End Structure

Public Class ButtonState
    Public _Start, _Select, _Home, _Y, _B, _A, _X, _DU, _DL, _DD, _DR As Boolean
    Public _L, _R, _ZL, _ZR, _LH, _RH, _USB, _Charge As Boolean
    Public _LeftAXV, _LeftAYV, _RightAXV, _RightAYV, _BatteryCell As Integer
End Class

Public Class WiimoteState
    Public ButtonState As New ButtonState
End Class

Public Class WiimoteChangedEventArgs
    Inherits EventArgs
    Public ReadOnly WiimoteState As WiimoteState

    Public Sub New(ByVal ws As WiimoteState)
        WiimoteState = ws
    End Sub
End Class

Public Class WiimoteExtensionChangedEventArgs
    Inherits EventArgs
    Public ReadOnly ExtensionType As ExtensionType
    Public ReadOnly Inserted As Boolean

    Public Sub New(ByVal type As ExtensionType, ByVal inserted As Boolean)
        ExtensionType = type
        Me.Inserted = inserted
    End Sub
End Class

Public Class Wiimote
    Public ReadOnly WiimoteState As New WiimoteState
    Public Event WiimoteChanged As EventHandler(Of WiimoteChangedEventArgs)
    Public Event WiimoteExtensionChanged As EventHandler(Of WiimoteExtensionChangedEventArgs)

    ''' <summary>
    ''' Report tokens that are not a button's field name without its underscore.
    ''' </summary>
    Private Shared ReadOnly AxisFields As New Collections.Generic.Dictionary(Of String, String) From {
        {"LX", "_LeftAXV"}, {"LY", "_LeftAYV"}, {"RX", "_RightAXV"}, {"RY", "_RightAYV"}, {"Battery", "_BatteryCell"}}

    Public Sub Connect()
        Dim reader As New Thread(AddressOf ReadReports)
        reader.IsBackground = True
        reader.Start()
    End Sub

    Private Sub ReadReports()
        Dim line As String = Console.In.ReadLine()
        Do While line IsNot Nothing
            If line.StartsWith("Extension=") Then
                Dim type As ExtensionType = [Enum].Parse(GetType(ExtensionType), line.Substring(10).Trim())
                RaiseEvent WiimoteExtensionChanged(Me, New WiimoteExtensionChangedEventArgs(type, type <> ExtensionType.None))
            Else
                Report(line.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries))
            End If
            line = Console.In.ReadLine()
        Loop
    End Sub

    ''' <summary>
    ''' A named button is pressed and all others are released; a stick left out reads 2048, and the
    ''' battery keeps its last reading.
    ''' </summary>
    Private Sub Report(ByVal tokens() As String)
        Dim bs As New ButtonState With {._LeftAXV = 2048, ._LeftAYV = 2048, ._RightAXV = 2048, ._RightAYV = 2048,
            ._BatteryCell = WiimoteState.ButtonState._BatteryCell}
        For Each token As String In tokens
            Dim parts() As String = token.Split("="c)
            If parts.Length = 2 AndAlso AxisFields.ContainsKey(parts(0)) Then
                GetType(ButtonState).GetField(AxisFields(parts(0))).SetValue(bs, Integer.Parse(parts(1)))
            ElseIf GetType(ButtonState).GetField("_" & token) IsNot Nothing Then
                GetType(ButtonState).GetField("_" & token).SetValue(bs, True)
            End If
        Next
        ' The first report after the calibration flag is cleared gives the sticks' rest position.
        If Not GV.AnalogCalibrated Then
            GV.AnalogC(4) = bs._LeftAXV
            GV.AnalogC(5) = bs._LeftAYV
            GV.AnalogC(6) = bs._RightAXV
            GV.AnalogC(7) = bs._RightAYV
            GV.AnalogCalibrated = True
        End If
        WiimoteState.ButtonState = bs
        RaiseEvent WiimoteChanged(Me, New WiimoteChangedEventArgs(WiimoteState))
    End Sub

    Public Sub SetLEDs(ByVal led1 As Boolean, ByVal led2 As Boolean, ByVal led3 As Boolean, ByVal led4 As Boolean)
        Console.WriteLine("LEDs {0} {1} {2} {3}", If(led1, 1, 0), If(led2, 1, 0), If(led3, 1, 0), If(led4, 1, 0))
    End Sub

    Public Sub SetRumble(ByVal rumble As Boolean)
        Console.WriteLine("Rumble " & If(rumble, "on", "off"))
    End Sub
End Class
