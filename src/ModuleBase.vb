''' <summary>
''' Holds program-wide state and helpers shared by the radio program's forms: module-level station
''' collections and a settings structure that any code in the assembly can read, a skinning routine
''' that turns a colour name into resource image names and applies them to whichever known form is
''' named, a recursive walker that puts one background image on every control of a type, window
''' centring and opacity helpers, a switch for the per-user Run registry entry, a bit-rate formatter
''' and a ping-based connectivity check. The helpers keep no state between calls, and SetColor
''' relies on SetBackgroundImage to style dialog buttons.
''' </summary>
Public Module ModuleBase

    ''' <summary>
    ''' The station lists, favourites and history are kept beside the program.
    ''' </summary>
    Friend gAppDataFolder As String = My.Application.Info.DirectoryPath

    ''' <summary>
    ''' Created empty when the module loads and shared across the assembly through Friend access; as
    ''' a Visual Basic Collection its items are numbered from 1, not 0.
    ''' </summary>
    Friend gFormat As Collection = New Collection()

    ''' <summary>
    ''' The station collections are separate objects, so code that reads one station's details from
    ''' several of them by position has to add and remove items in all of them together to keep
    ''' positions aligned.
    ''' </summary>
    Friend gStationName As Collection = New Collection()

    Friend gStationLocation As Collection = New Collection()

    Friend gStationFormat As Collection = New Collection()

    Friend gStationWebsite As Collection = New Collection()

    Friend gStationUri As Collection = New Collection()

    ''' <summary>
    ''' SettingsPrototype is a structure, so copying Settings into a local variable copies its
    ''' fields and edits to that copy do not reach this field; until it is assigned, its strings are
    ''' Nothing, its numbers 0 and its Booleans False.
    ''' </summary>
    Friend Settings As SettingsPrototype

    Friend Structure SettingsPrototype
        Friend AutoPlay As Boolean
        Friend Color As String
        Friend DisplayCoverArt As Boolean
        Friend DisplaySplashScreen As Boolean
        Friend DisplaySplashVideo As Boolean
        Friend DisplayVisualizations As Boolean
        Friend KeepOnTop As Boolean
        Friend LastButtonSelected As String
        Friend RotateStationInfo As Boolean
        Friend SelectedFolder As String
        Friend StartAsIcon As Boolean
        Friend StartWithWindows As Boolean
        Friend StationList As String
        Friend ToolTips As Boolean
        Friend Volume As Integer
        Friend XPosition As Integer
        Friend YPosition As Integer
        Friend Opacity As Double
    End Structure

    ''' <summary>
    ''' Walks the control tree below Container and gives every control of the named type the
    ''' resource image called BackgroundImage, centred; the three cases differ only in the type
    ''' tested.
    ''' </summary>
    Friend Sub SetBackgroundImage(ByVal Container As Control, ByVal ControlType As String, ByVal BackgroundImage As String)

        ' The match is on the exact strings "Button", "Panel" and "RadioButton"; any other
        ' ControlType falls through every case and the call changes nothing.
        Select Case ControlType

            Case "Button"
                For Each ChildControl As Control In Container.Controls
                    If TypeOf (ChildControl) Is Button Then
                        Dim Button As Button = DirectCast(ChildControl, Button)
                        ' ResourceManager.GetObject returns Nothing for an unknown resource name,
                        ' so a misspelt image name clears the button's background instead of
                        ' raising an error.
                        Button.BackgroundImage = DirectCast(My.Resources.ResourceManager.GetObject(BackgroundImage), Image)
                        Button.BackgroundImageLayout = ImageLayout.Center
                    End If
                    ' The recursion runs for every control with children, whatever its type, so a
                    ' button placed inside a panel or group box is still reached.
                    If ChildControl.HasChildren = True Then
                        SetBackgroundImage(ChildControl, ControlType, BackgroundImage)
                    End If
                Next

            Case "Panel"
                For Each ChildControl As Control In Container.Controls
                    If TypeOf (ChildControl) Is Panel Then
                        Dim Panel As Panel = DirectCast(ChildControl, Panel)
                        Panel.BackgroundImage = DirectCast(My.Resources.ResourceManager.GetObject(BackgroundImage), Image)
                        Panel.BackgroundImageLayout = ImageLayout.Center
                    End If
                    If ChildControl.HasChildren = True Then
                        SetBackgroundImage(ChildControl, ControlType, BackgroundImage)
                    End If
                Next

            Case "RadioButton"
                For Each ChildControl As Control In Container.Controls
                    If TypeOf (ChildControl) Is RadioButton Then
                        Dim RadioButton As RadioButton = DirectCast(ChildControl, RadioButton)
                        RadioButton.BackgroundImage = DirectCast(My.Resources.ResourceManager.GetObject(BackgroundImage), Image)
                        RadioButton.BackgroundImageLayout = ImageLayout.Center
                    End If
                    If ChildControl.HasChildren = True Then
                        SetBackgroundImage(ChildControl, ControlType, BackgroundImage)
                    End If
                Next
        End Select

    End Sub

    ''' <summary>
    ''' Returns the top-left point that centres a window on the primary screen, using the form's own
    ''' size only when it is in the Normal state.
    ''' </summary>
    Friend Function GetCenterBounds(ByVal form As Form) As Point
        Try
            If form.WindowState = FormWindowState.Normal Then
                ' With a 1920 by 1080 screen and a 600 by 400 form, X is 960 - 300 = 660 and Y is
                ' 540 - 200 = 340.
                Dim X As Integer = CInt(Math.Round(My.Computer.Screen.Bounds.Width / 2) - Math.Round(form.Width / 2))
                Dim Y As Integer = CInt(Math.Round(My.Computer.Screen.Bounds.Height / 2) - Math.Round(form.Height / 2))
                ' If the form is wider or taller than the screen, either coordinate goes negative
                ' and both are reset to 0, not just the negative one.
                If (X < 0 Or Y < 0) Then Return New Point(0, 0)
                Return New Point(X, Y)
            Else
                ' Minimised or maximised forms use a fixed 585 by 465 size instead; Math.Round
                ' rounds halves to even, so 292.5 becomes 292 and 232.5 becomes 232, giving 668,
                ' 308 on a 1920 by 1080 screen.
                Dim X As Integer = CInt(Math.Round(My.Computer.Screen.Bounds.Width / 2) - Math.Round(585 / 2))
                Dim Y As Integer = CInt(Math.Round(My.Computer.Screen.Bounds.Height / 2) - Math.Round(465 / 2))
                If (X < 0 Or Y < 0) Then Return New Point(0, 0)
                Return New Point(X, Y)
            End If
        Catch ex As OverflowException
            ' An overflow while converting to Integer places the window at the origin instead of
            ' failing.
            Return New Point(0, 0)
        End Try
    End Function

    ''' <summary>
    ''' Form.Opacity is a fraction from 0 to 1, as the opacity menu items store it.
    ''' </summary>
    Friend Sub SetOpacity(ByRef form As Form, ByVal Opacity As Double)
        form.Opacity = Opacity

    End Sub

    ''' <summary>
    ''' Turns a colour name into eight resource image names, then applies the relevant ones to the
    ''' form whose Name matches a case below.
    ''' </summary>
    Friend Sub SetColor(ByVal form As Form, ByVal color As String)

        Dim BackgroundImage As String
        Dim MenuStripImage As String
        Dim StatusStripImage As String
        Dim GridImage As String
        Dim ControlImage As String
        Dim NewImage As String
        Dim RunImage As String
        Dim ListImage As String

        Select Case color
            Case "Blue"
                BackgroundImage = "BlueGradient"
                GridImage = "BlueBackground"
                MenuStripImage = "BlueMenu"
                StatusStripImage = "BlueStatusStrip"
                ControlImage = "BlueButtonContrl"
                RunImage = "BlueButtonRun"
                NewImage = "BlueButtonNew"
                ListImage = "BlueButtonList"
            Case "Yellow"
                BackgroundImage = "YellowGradient"
                GridImage = "YellowBackground"
                MenuStripImage = "YellowMenu"
                StatusStripImage = "YellowStatusStrip"
                ControlImage = "YellowButtonContrl"
                RunImage = "YellowButtonRun"
                NewImage = "YellowButtonNew"
                ListImage = "YellowButtonList"
            Case "Fuchsia"
                BackgroundImage = "FuchsiaGradient"
                GridImage = "FuchsiaBackground"
                MenuStripImage = "FuchsiaMenu"
                StatusStripImage = "FuchsiaStatusStrip"
                ControlImage = "FuchsiaButtonContrl"
                RunImage = "FuchsiaButtonRun"
                NewImage = "FuchsiaButtonNew"
                ListImage = "FuchsiaButtonList"
            Case "Gray"
                BackgroundImage = "GrayGradient"
                GridImage = "GrayBackground"
                MenuStripImage = "GrayMenu"
                StatusStripImage = "GrayStatusStrip"
                ControlImage = "GrayButtonContrl"
                RunImage = "GrayButtonRun"
                NewImage = "GrayButtonNew"
                ListImage = "GrayButtonList"
            Case "Green"
                BackgroundImage = "GreenGradient"
                GridImage = "GreenBackground"
                MenuStripImage = "GreenMenu"
                StatusStripImage = "GreenStatusStrip"
                ControlImage = "GreenButtonContrl"
                RunImage = "GreenButtonRun"
                NewImage = "GreenButtonNew"
                ListImage = "GreenButtonList"
            Case "Orange"
                BackgroundImage = "OrangeGradient"
                GridImage = "OrangeBackground"
                MenuStripImage = "OrangeMenu"
                StatusStripImage = "OrangeStatusStrip"
                ControlImage = "OrangeButtonContrl"
                RunImage = "OrangeButtonRun"
                NewImage = "OrangeButtonNew"
                ListImage = "OrangeButtonList"
            Case "Red"
                BackgroundImage = "RedGradient"
                GridImage = "RedBackground"
                MenuStripImage = "RedMenu"
                StatusStripImage = "RedStatusStrip"
                ControlImage = "RedButtonContrl"
                RunImage = "RedButtonRun"
                NewImage = "RedButtonNew"
                ListImage = "RedButtonList"
            Case "Teal"
                BackgroundImage = "TealGradient"
                GridImage = "TealBackground"
                MenuStripImage = "TealMenu"
                StatusStripImage = "TealStatusStrip"
                ControlImage = "TealButtonContrl"
                RunImage = "TealButtonRun"
                NewImage = "TealButtonNew"
                ListImage = "TealButtonList"
            ' Any unlisted colour, including Nothing or a change in letter case, gets the same
            ' images as "Gray".
            Case Else
                BackgroundImage = "GrayGradient"
                GridImage = "GrayBackground"
                MenuStripImage = "GrayMenu"
                StatusStripImage = "GrayStatusStrip"
                ControlImage = "GrayButtonContrl"
                RunImage = "GrayButtonRun"
                NewImage = "GrayButtonNew"
                ListImage = "GrayButtonList"
        End Select

        ' Only the argument's Name is compared; the images go to the members the cases reference,
        ' such as iRadioMain, not to the form argument itself, and a form with no matching case is
        ' left unchanged.
        Select Case form.Name
            Case iRadioMain.Name
                iRadioMain.BackgroundImage = DirectCast(My.Resources.ResourceManager.GetObject(GridImage), Image)
                ' The main form alone uses GridImage with ImageLayout.None, drawn from the
                ' top-left corner, while the dialogs below use the gradient centred.
                iRadioMain.BackgroundImageLayout = ImageLayout.None
                iRadioMain.MenuStrip.BackgroundImage = DirectCast(My.Resources.ResourceManager.GetObject(MenuStripImage), Image)
                iRadioMain.MenuStrip.BackgroundImageLayout = ImageLayout.None
                iRadioMain.StatusStrip.BackgroundImage = DirectCast(My.Resources.ResourceManager.GetObject(StatusStripImage), Image)
                iRadioMain.StatusStrip.BackgroundImageLayout = ImageLayout.None
                iRadioMain.Panel1.BackgroundImage = DirectCast(My.Resources.ResourceManager.GetObject(ControlImage), Image)
                iRadioMain.Panel1.BackgroundImageLayout = ImageLayout.None
                ' The three main buttons get their colour through Image rather than
                ' BackgroundImage, and RunImage, NewImage and ListImage are used nowhere else.
                iRadioMain.btnRun.Image = DirectCast(My.Resources.ResourceManager.GetObject(RunImage), Image)
                iRadioMain.btnAdd.Image = DirectCast(My.Resources.ResourceManager.GetObject(NewImage), Image)
                iRadioMain.btnChannel.Image = DirectCast(My.Resources.ResourceManager.GetObject(ListImage), Image)
            Case AboutBox.Name
                AboutBox.BackgroundImage = DirectCast(My.Resources.ResourceManager.GetObject(BackgroundImage), Image)
                AboutBox.BackgroundImageLayout = ImageLayout.Center
                AboutBox.Button1.BackgroundImage = DirectCast(My.Resources.ResourceManager.GetObject(BackgroundImage), Image)
                AboutBox.Button1.BackgroundImageLayout = ImageLayout.Center
                AboutBox.Button2.BackgroundImage = DirectCast(My.Resources.ResourceManager.GetObject(BackgroundImage), Image)
                AboutBox.Button2.BackgroundImageLayout = ImageLayout.Center
            Case StationListEditDialog.Name
                StationListEditDialog.BackgroundImage = DirectCast(My.Resources.ResourceManager.GetObject(BackgroundImage), Image)
                StationListEditDialog.BackgroundImageLayout = ImageLayout.Center
                StationListEditDialog.pnlHeader.BackgroundImage = DirectCast(My.Resources.ResourceManager.GetObject(BackgroundImage), Image)
                StationListEditDialog.pnlHeader.BackgroundImageLayout = ImageLayout.Center
                ' Besides the form and header, every Button anywhere in the dialog's control tree
                ' receives the same gradient.
                SetBackgroundImage(StationListEditDialog, "Button", BackgroundImage)
            Case StationEditDialog.Name
                StationEditDialog.BackgroundImage = DirectCast(My.Resources.ResourceManager.GetObject(BackgroundImage), Image)
                StationEditDialog.BackgroundImageLayout = ImageLayout.Center
                StationEditDialog.pnlHeader.BackgroundImage = DirectCast(My.Resources.ResourceManager.GetObject(BackgroundImage), Image)
                StationEditDialog.pnlHeader.BackgroundImageLayout = ImageLayout.Center
                SetBackgroundImage(StationEditDialog, "Button", BackgroundImage)
            Case StatisticsForm.Name
                StatisticsForm.BackgroundImage = DirectCast(My.Resources.ResourceManager.GetObject(BackgroundImage), Image)
                StatisticsForm.BackgroundImageLayout = ImageLayout.Center
                StatisticsForm.pnlHeader.BackgroundImage = DirectCast(My.Resources.ResourceManager.GetObject(BackgroundImage), Image)
                StatisticsForm.pnlHeader.BackgroundImageLayout = ImageLayout.Center
                SetBackgroundImage(StatisticsForm, "Button", BackgroundImage)
            Case UrlDialog.Name
                UrlDialog.BackgroundImage = DirectCast(My.Resources.ResourceManager.GetObject(BackgroundImage), Image)
                UrlDialog.BackgroundImageLayout = ImageLayout.Center
                SetBackgroundImage(UrlDialog, "Button", BackgroundImage)
            Case VolumeForm.Name
                VolumeForm.pnlVolume.BackgroundImage = DirectCast(My.Resources.ResourceManager.GetObject(BackgroundImage), Image)
                VolumeForm.pnlVolume.BackgroundImageLayout = ImageLayout.Center
                SetBackgroundImage(VolumeForm, "Button", BackgroundImage)
            ' The message form gets only its own background; its buttons are not walked.
            Case Msg.Name
                Msg.BackgroundImage = DirectCast(My.Resources.ResourceManager.GetObject(BackgroundImage), Image)
                Msg.BackgroundImageLayout = ImageLayout.Center
        End Select

    End Sub

    ''' <summary>
    ''' Adds or removes a value named after the application title under the current user's Run key,
    ''' which holds the program path that Windows starts at sign-in.
    ''' </summary>
    Friend Sub StartWindows(ByVal enable As Boolean)
        Dim RegPath As String

        Try
            RegPath = ("Software\Microsoft\Windows\CurrentVersion\Run")
            If enable = True Then
                Dim regkey As Microsoft.Win32.RegistryKey
                ' OpenSubKey returns Nothing when the key cannot be found, and the SetValue call
                ' that follows then throws into the Catch below.
                regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(RegPath, True)
                ' The path is built from the application folder and assembly name with ".exe"
                ' appended, so it points at that executable name.
                regkey.SetValue(My.Application.Info.Title, My.Application.Info.DirectoryPath & "\" & My.Application.Info.AssemblyName & ".exe", Microsoft.Win32.RegistryValueKind.String)
                regkey.Close()
            Else
                Dim regkey As Microsoft.Win32.RegistryKey
                regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(RegPath, True)
                ' With throwOnMissingValue set to True, disabling when no entry exists throws and
                ' goes to the error path, after the key is closed.
                Try
                    regkey.DeleteValue(My.Application.Info.Title, True)
                Finally
                    regkey.Close()
                End Try
            End If
        Catch ex As Exception
            ' The main window loses TopMost before the message box appears, and this code does not
            ' turn it back on.
            If iRadioMain.TopMost = True Then
                iRadioMain.TopMost = False
            End If
            MessageBox.Show("Unable to enable/disable starting program with Windows." & vbCrLf & _
                            "The system returned the following information:" & vbCrLf & _
                            ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' After reporting, the exception is raised again, so callers still see the failure and
            ' must handle it themselves.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Formats a bit rate for display, choosing the unit by thresholds and printing one decimal for
    ''' G, M and K and none for plain bits.
    ''' </summary>
    Friend Function FormatBits(ByVal bits As Double) As String
        Select Case bits
            Case Is >= 1000000000
                Return FormatNumber(bits / 1000000000, 1) & " G bits/second"
            ' The test uses 1048576 but the division uses 1000000: 1,500,000 gives "1.5 M
            ' bits/second", while 1,000,000 falls to the next case as "1,000.0 K bits/second", and
            ' 2048 gives "2.0 K bits/second".
            Case Is >= 1048576
                Return FormatNumber(bits / 1000000, 1) & " M bits/second"
            Case Is >= 1024
                Return FormatNumber(bits / 1000, 1) & " K bits/second"
            Case Is >= 0
                Return FormatNumber(bits, 0) & " bits/second"
            ' Negative values and NaN, which fails every comparison, return an empty string.
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Reports whether either of two public hosts answers a ping; name lookup or network failures
    ''' count as unavailable.
    ''' </summary>
    Friend Function IsInternetAvailable() As Boolean
        Try
            ' Visual Basic's Or does not short-circuit, so both hosts are pinged even when the
            ' first one replies.
            If My.Computer.Network.Ping("www.microsoft.com") Or My.Computer.Network.Ping("www.yahoo.com") Then
                Return True
            Else
                Return False
            End If
        Catch ex As Net.NetworkInformation.PingException
            Return False
        Catch ex As InvalidOperationException
            Return False
        End Try
    End Function

End Module
