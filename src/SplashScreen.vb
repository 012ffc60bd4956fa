''' <summary>
''' Shown by My.Application at startup with the theme's image; closes itself when tmrClose ticks.
''' </summary>
Public NotInheritable Class SplashScreen

    Private Sub tmrClose_Tick(sender As Object, e As EventArgs) Handles tmrClose.Tick
        tmrClose.Enabled = False
        Close()
    End Sub

End Class
