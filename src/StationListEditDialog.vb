''' <summary>
''' A modal dialog with Save and Cancel buttons, closed by setting DialogResult to OK or Cancel so
''' that the caller decides what to do. Each button's flat border shows pointer state: orange on
''' hover, blue while pressed, black otherwise.
''' </summary>
Public Class StationListEditDialog

    Private Sub StationListEditDialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Runs before the form is first shown, so the dialog appears already in the color held in
        ' ModuleBase.Settings.
        ModuleBase.SetColor(Me, ModuleBase.Settings.Color)
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' On a dialog opened with ShowDialog, setting DialogResult closes it and returns Cancel to
        ' the caller.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
    Private Sub btnCancel_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnCancel.MouseDown
        btnCancel.FlatAppearance.BorderColor = Color.DodgerBlue
    End Sub
    Private Sub btnCancel_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnCancel.MouseUp
        ' Resets to black rather than orange, so the border stays black after a click until the
        ' pointer leaves and re-enters.
        btnCancel.FlatAppearance.BorderColor = Color.Black
    End Sub
    Private Sub btnCancel_MouseEnter(sender As Object, e As EventArgs) Handles btnCancel.MouseEnter
        btnCancel.FlatAppearance.BorderColor = Color.DarkOrange
    End Sub
    Private Sub btnCancel_MouseLeave(sender As Object, e As EventArgs) Handles btnCancel.MouseLeave
        btnCancel.FlatAppearance.BorderColor = Color.Black
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Returns OK to the caller; this handler writes no data itself.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    Private Sub btnSave_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnSave.MouseDown
        btnSave.FlatAppearance.BorderColor = Color.DodgerBlue
    End Sub
    Private Sub btnSave_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnSave.MouseUp
        btnSave.FlatAppearance.BorderColor = Color.Black
    End Sub
    Private Sub btnSave_MouseEnter(sender As Object, e As EventArgs) Handles btnSave.MouseEnter
        btnSave.FlatAppearance.BorderColor = Color.DarkOrange
    End Sub
    Private Sub btnSave_MouseLeave(sender As Object, e As EventArgs) Handles btnSave.MouseLeave
        btnSave.FlatAppearance.BorderColor = Color.Black
    End Sub

End Class
