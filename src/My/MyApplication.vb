' Reacts to two application-framework events. When network availability changes, it shows a
' message box: an error when the connection drops and an information notice when it returns. At
' startup it optionally shows a splash screen whose background image follows the user's color
' setting.
Namespace My
    Partial Friend Class MyApplication

        ''' <summary>
        ''' Both message boxes are titled with the application's title from its assembly info.
        ''' </summary>
        Private Sub MyApplication_NetworkAvailabilityChanged(ByVal sender As System.Object, ByVal e As Microsoft.VisualBasic.Devices.NetworkAvailableEventArgs) Handles Me.NetworkAvailabilityChanged
            If Not e.IsNetworkAvailable Then
                MessageBox.Show("你的互联网连接中断." & vbCrLf & "请检查你的有线连线、ADSL、路由或无线连接.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ElseIf e.IsNetworkAvailable Then
                MessageBox.Show("你的互联网连接恢复.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End Sub

        Private Sub MyApplication_Startup(ByVal sender As System.Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            Dim splash As New SplashScreen

            If My.Settings.DisplaySplashScreen = True Then 'Check if splash screen displayed is set to yes.
                ' Any value not listed, such as "Purple", falls to Case Else and gets the same
                ' gray image as "Gray".
                Select Case My.Settings.Color
                    Case "Blue"
                        splash.BackgroundImage = My.Resources.BlueButtonSplashScreen
                    Case "Yellow"
                        splash.BackgroundImage = My.Resources.YellowButtonSplashScreen
                    Case "Fuchsia"
                        splash.BackgroundImage = My.Resources.FuchsiaButtonSplashScreen
                    Case "Gray"
                        splash.BackgroundImage = My.Resources.GrayButtonSplashScreen
                    Case "Green"
                        splash.BackgroundImage = My.Resources.GreenButtonSplashScreen
                    Case "Orange"
                        splash.BackgroundImage = My.Resources.OrangeButtonSplashScreen
                    Case "Red"
                        splash.BackgroundImage = My.Resources.RedButtonSplashScreen
                    Case "Teal"
                        splash.BackgroundImage = My.Resources.TealButtonSplashScreen
                    Case Else
                        splash.BackgroundImage = My.Resources.GrayButtonSplashScreen
                End Select
                ' Show is non-modal, so startup continues while the splash stays open; this
                ' handler never closes it.
                splash.Show() 'Show splash screen, based on the users theme color option.
            End If
        End Sub
    End Class
End Namespace
