' Stand-in for the controller library's shared settings (see README.md): the values that
' WiimoteTest edits, saves to WiiUProConfig.BIN and loads back.
Public Module GV
    Public KeysV(19) As Integer
    Public KeysL(18) As Integer
    Public AnalogButtons(15) As Integer
    Public AnalogB(7) As Integer
    Public AnalogC(7) As Integer
    Public AnalogDZ(3) As Integer
    Public LEDs(5) As Boolean
    Public LastLeds(3) As Boolean
    Public AnalogCalibrated As Boolean
    Public RumbleFlag As Boolean
    Public Clock_12_HR As Boolean
    Public TurboRate As Integer
    Public MouseLV As Integer
    Public MouseCV As Integer
    Public MouseRV As Integer
    Public LedMode As Integer
    Public LedFlip As Integer
    Public LedClockMode As Integer
    Public LedPatternMode As Integer
    Public LedPatternSpeed As Integer
    Public RumblePattern As Integer
    Public RevertLEDs As Integer
End Module
