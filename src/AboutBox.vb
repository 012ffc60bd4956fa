Imports System.IO

''' <summary>
''' An about dialog: on load it applies the colour from Settings.Color through SetColor. One button
''' tries to start msinfo32.exe, and the other closes the dialog with an OK result. AssemblyTitle
''' supplies the caption for the warning shown when the launch fails.
''' </summary>
Public NotInheritable Class AboutBox

    Private Sub AboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This runs on Load, after InitializeComponent has created every control the colours apply
        ' to.
        SetColor(Me, Settings.Color)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Process.Start throws Win32Exception when the executable cannot be found or started, so
        ' only that case shows the warning; any other exception propagates.
        Try
            Dim MSInfo As New ProcessStartInfo("msinfo32.exe")
            MSInfo.WindowStyle = ProcessWindowStyle.Normal
            Process.Start(MSInfo)
        Catch ex As System.ComponentModel.Win32Exception
            MessageBox.Show("Microsoft System Informtion cannot be found.", AssemblyTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Public ReadOnly Property AssemblyTitle() As String
        Get
            Dim attributes() As Object = System.Reflection.Assembly.GetExecutingAssembly().GetCustomAttributes(GetType(System.Reflection.AssemblyTitleAttribute), False)
            ' With no title attribute, or with an empty title, it falls back to the assembly's
            ' CodeBase file name without its extension, so a CodeBase ending in Tool.exe gives
            ' "Tool".
            If attributes.Length > 0 Then
                Dim titleAttribute As System.Reflection.AssemblyTitleAttribute = CType(attributes(0), System.Reflection.AssemblyTitleAttribute)
                If titleAttribute.Title <> "" Then
                    Return titleAttribute.Title
                End If
            End If
            Return System.IO.Path.GetFileNameWithoutExtension(System.Reflection.Assembly.GetExecutingAssembly().CodeBase)
        End Get
    End Property

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Setting DialogResult closes a form shown with ShowDialog and makes that call return OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
