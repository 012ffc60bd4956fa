<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Msg
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'Msg
        '
        Me.ClientSize = New System.Drawing.Size(300, 150)
        Me.Name = "Msg"
        Me.Text = "Msg"
        Me.ResumeLayout(False)

    End Sub

End Class
