''' <summary>
''' A volume panel that slides up from below the bottom-right corner of the working area, lets the
''' user change the volume, and slides back down to close. Load places it out of sight and starts
''' tmrRaise. A key press, a click on the form, or the close button starts tmrLower. The trackbar
''' writes Settings.Volume and passes the value to iRadioMain's player and tooltip, so both forms
''' show the same volume.
''' </summary>
Public Class VolumeForm
    ''' <summary>
    ''' Both edges are read once, when the form is constructed, so every slide step aims at the same
    ''' fixed targets.
    ''' </summary>
    Private mScreenX As Integer = Screen.GetWorkingArea(Me).Right
    Private mScreenY As Integer = Screen.GetWorkingArea(Me).Bottom

    Private Sub VolumeForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetColor(Me, Settings.Color)
        SetOpacity(Me, Settings.Opacity)

        lblVolume.Text = My.Application.Info.Title & " 音量"

        ' The panel keeps a 25-pixel gap from the right edge, and its top starts one full height
        ' below the bottom edge. For example, with a bottom of 1040 and a height of 120, the panel
        ' starts at 1160 and rises to 920.
        Location = New Point(mScreenX - Width - 25, mScreenY + Height)
        tmrRaise.Interval = 25
        tmrLower.Interval = 25
        tmrRaise.Enabled = True
        tmrRaise.Start()

        ' The trackbar opens at the saved volume. Its tooltip is set here because Scroll only
        ' fires on user moves.
        trkVolume.Value = Settings.Volume
        ToolTip1.SetToolTip(trkVolume, "音量 " & Settings.Volume.ToString & "%")
    End Sub

    Private Sub VolumeForm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        tmrLower.Enabled = True
        tmrLower.Start()
    End Sub

    Private Sub VolumeForm_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick
        tmrLower.Enabled = True
        tmrLower.Start()
    End Sub

    Private Sub trkVolume_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkVolume.Scroll
        Settings.Volume = trkVolume.Value
        ' The main player gets the new volume immediately, not only when this panel closes.
        iRadioMain.Player.settings.volume = Settings.Volume
        iRadioMain.ToolTip2.SetToolTip(iRadioMain.trkVolume, "音量 " & Settings.Volume.ToString & "%")
        ToolTip1.SetToolTip(trkVolume, "音量 " & Settings.Volume.ToString & "%")
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        tmrLower.Enabled = True
        tmrLower.Start()
    End Sub

    Private Sub btnClose_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseDown
        btnClose.FlatAppearance.BorderColor() = Color.DarkOrange
    End Sub

    Private Sub btnClose_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseUp
        btnClose.FlatAppearance.BorderColor() = Color.Black
    End Sub

    Private Sub btnClose_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.MouseEnter
        btnClose.FlatAppearance.BorderColor() = Color.DodgerBlue
    End Sub

    Private Sub btnClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.MouseLeave
        btnClose.FlatAppearance.BorderColor() = Color.Black
    End Sub

    Private Sub btnMute_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMute.Click
        iRadioMain.Mute()
    End Sub

    Private Sub btnMute_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMute.MouseDown
        btnMute.FlatAppearance.BorderColor() = Color.DarkOrange
    End Sub

    Private Sub btnMute_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMute.MouseEnter
        btnMute.FlatAppearance.BorderColor() = Color.DodgerBlue
    End Sub

    Private Sub btnMute_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMute.MouseLeave
        btnMute.FlatAppearance.BorderColor() = Color.Black
    End Sub

    Private Sub btnMute_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMute.MouseUp
        btnMute.FlatAppearance.BorderColor() = Color.Black
    End Sub

    Private Sub tmrRaise_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrRaise.Tick
        Dim y As Integer = Me.Location.Y
        ' The panel rises 8 pixels per 25 ms tick until its bottom reaches the working area. From
        ' 1160 it takes 30 ticks to reach 920. If the distance is not a multiple of 8, the last
        ' step overshoots by up to 7 pixels.
        If y > mScreenY - Me.Height Then
            Me.Location = New Point(mScreenX - Width - 25, y - 8)
        Else
            tmrRaise.Stop()
            tmrRaise.Enabled = False
        End If
    End Sub

    Private Sub tmrLower_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrLower.Tick
        ' A close while the panel still rises ends the rise, which would otherwise undo each step.
        tmrRaise.Stop()
        Dim y As Integer = Me.Location.Y
        ' The panel sinks until its top is at or below the bottom edge. From 920 that takes 15
        ' ticks.
        If y < mScreenY Then
            Me.Location = New Point(mScreenX - Width - 25, y + 8)
        Else
            tmrLower.Stop()
            tmrLower.Enabled = False
            ' Setting DialogResult closes the panel when it was shown with ShowDialog.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
End Class
