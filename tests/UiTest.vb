<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's windows as a user does: shows them, raises the events that their Private
''' handlers take through the controls' own On... methods, and pumps the messages that WiimoteInfo
''' posts with BeginInvoke. Every test starts without a saved config and ends with its windows closed.
''' </summary>
Public MustInherit Class UiTest
    Implements IDisposable

    ''' <summary>
    ''' The path that WiimoteInfo saves to and loads from, beside the program.
    ''' </summary>
    Protected Shared ReadOnly ConfigFile As String = IO.Path.GetDirectoryName(GetType(WiimoteInfo).Assembly.Location) & "\" & "WiiUProConfig.BIN"
    Private ReadOnly StandardOut As IO.TextWriter = Console.Out

    Protected Sub New()
        IO.File.Delete(ConfigFile)
    End Sub

    ''' <summary>
    ''' Pumps messages until the condition holds, for two seconds at most; with none, a few rounds.
    ''' </summary>
    Protected Shared Sub Pump(Optional ByVal condition As Func(Of Boolean) = Nothing)
        Dim limit As Date = Date.Now.AddSeconds(If(condition Is Nothing, 0.1, 2))
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop Until Date.Now > limit OrElse (condition IsNot Nothing AndAlso condition())
    End Sub

    Protected Shared Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, New Object() {e})
        Pump()
    End Sub

    Protected Shared Sub Click(ByVal parent As Control, ByVal name As String)
        Raise(Find(Of Control)(parent, name), "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Moves a slider as a drag does: the value, then the Scroll event.
    ''' </summary>
    Protected Shared Sub Slide(ByVal parent As Control, ByVal name As String, ByVal value As Integer)
        Dim bar As TrackBar = Find(Of TrackBar)(parent, name)
        bar.Value = value
        Raise(bar, "OnScroll", EventArgs.Empty)
    End Sub

    Protected Shared Function Find(Of T As Control)(ByVal parent As Control, ByVal name As String) As T
        Return CType(parent.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>
    ''' The newest open window of a type, as a button of the program has just opened it.
    ''' </summary>
    Protected Shared Function Opened(Of T As Form)() As T
        Pump()
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    ''' <summary>
    ''' A key press in the PressKey window that is open, which then hides.
    ''' </summary>
    Protected Shared Sub TypeKey(ByVal key As Keys)
        Dim window As PressKey = Opened(Of PressKey)()
        Raise(window, "OnKeyDown", New KeyEventArgs(key))
        Assert.False(window.Visible)
    End Sub

    ''' <summary>
    ''' A WiimoteInfo panel on a controller, shown in a window so that its Load runs.
    ''' </summary>
    Protected Shared Function ShowPanel(ByVal wm As Wiimote) As WiimoteInfo
        Dim host As New Form
        Dim panel As New WiimoteInfo(wm)
        host.Controls.Add(panel)
        host.Show()
        Pump()
        Return panel
    End Function

    ''' <summary>
    ''' What the controller is sent (SetLEDs and SetRumble print it) from now to the test's end.
    ''' </summary>
    Protected Shared Function CaptureOutput() As IO.StringWriter
        Dim sent As New IO.StringWriter
        Console.SetOut(sent)
        Return sent
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each window As Form In Application.OpenForms.Cast(Of Form)().ToList()
            window.Dispose()
        Next
        Console.SetOut(StandardOut)
    End Sub
End Class
