''' <summary>
''' Form that passes itself and the settings color to ModuleBase.SetColor when it loads.
''' </summary>
Public Class StationEditDialog

    Private Sub StationEditDialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ModuleBase.SetColor(Me, ModuleBase.Settings.Color)
    End Sub

End Class
