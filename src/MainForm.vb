''' <summary>
''' The program's window: it connects one controller and hands its events to the WiimoteInfo
''' panel that it hosts.
''' </summary>
Public Class MainForm
    Private WithEvents mWiimote As New WiimoteLib.Wiimote
    ' WiimoteInfo_Load uses the controller, so the panel gets it on construction.
    Private mInfo As New WiimoteInfo(mWiimote)

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ClientSize = mInfo.Size
        Me.Controls.Add(mInfo)
    End Sub

    ''' <summary>
    ''' The panel's handle exists once the window is shown. UpdateState posts every report to it
    ''' with BeginInvoke, so the controller starts reporting only then.
    ''' </summary>
    Private Sub MainForm_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        mWiimote.Connect()
    End Sub

    Private Sub mWiimote_WiimoteChanged(ByVal sender As Object, ByVal e As WiimoteLib.WiimoteChangedEventArgs) Handles mWiimote.WiimoteChanged
        mInfo.UpdateState(e)
    End Sub

    Private Sub mWiimote_WiimoteExtensionChanged(ByVal sender As Object, ByVal e As WiimoteLib.WiimoteExtensionChangedEventArgs) Handles mWiimote.WiimoteExtensionChanged
        mInfo.UpdateExtension(e)
    End Sub
End Class
