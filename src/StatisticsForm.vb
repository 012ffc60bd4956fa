''' <summary>
''' Enter also closes this dialog because btnOK is its AcceptButton.
''' </summary>
Public Class StatisticsForm
    Private Sub StatisticsForm_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' KeyPreview is set, so Escape reaches the form even when a child control has focus;
        ' setting DialogResult closes the form when it is shown with ShowDialog.
        If e.KeyCode = Keys.Escape Then
            ' close the window
            DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub StatisticsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' set color to specified setting
        SetColor(Me, Settings.Color)

        ' set opacity to specified setting
        SetOpacity(Me, Settings.Opacity)
    End Sub

#Region "Form Move"
    Private Sub pnlHeader_MouseDown(sender As Object, e As MouseEventArgs) Handles pnlHeader.MouseDown
        If e.Button = MouseButtons.Left Then
            ' The panel holds mouse capture after MouseDown, so it is released first to let the
            ' system move the borderless window as if its title bar were dragged.
            NativeMethods.ReleaseCapture()
            ' WM_NCLBUTTONDOWN on the caption area
            NativeMethods.SendMessage(Me.Handle, 161, CType(2UL, UIntPtr), CType(0UL, UIntPtr))
        End If
    End Sub

#End Region

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' close the window
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnOK_MouseUp(sender As Object, e As MouseEventArgs) Handles btnOK.MouseUp
        btnOK.FlatAppearance.BorderColor = Color.Black                    ' flat style button control when leaving mouse
    End Sub

    Private Sub btnOK_MouseDown(sender As Object, e As MouseEventArgs) Handles btnOK.MouseDown
        btnOK.FlatAppearance.BorderColor = Color.DodgerBlue            ' flat style button control when clicking
    End Sub

    Private Sub btnOK_MouseEnter(sender As Object, e As EventArgs) Handles btnOK.MouseEnter
        btnOK.FlatAppearance.BorderColor = Color.DarkOrange            ' flat style button control when entering mouse
    End Sub

    Private Sub btnOK_MouseLeave(sender As Object, e As EventArgs) Handles btnOK.MouseLeave
        btnOK.FlatAppearance.BorderColor = Color.Black         ' flat style button control when leaving mouse
    End Sub

    Private Sub picClose_Click(sender As Object, e As EventArgs)
        ' close the window
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub TabPage1_Click(sender As Object, e As EventArgs) Handles TabPage1.Click

    End Sub
End Class
