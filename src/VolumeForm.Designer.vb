<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VolumeForm
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tmrRaise = New System.Windows.Forms.Timer(Me.components)
        Me.tmrLower = New System.Windows.Forms.Timer(Me.components)
        Me.pnlVolume = New System.Windows.Forms.Panel()
        Me.lblVolume = New System.Windows.Forms.Label()
        Me.picVolume = New System.Windows.Forms.PictureBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnMute = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.trkVolume = New System.Windows.Forms.TrackBar()
        Me.pnlVolume.SuspendLayout()
        CType(Me.picVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tmrRaise
        '
        Me.tmrRaise.Interval = 1000
        '
        'tmrLower
        '
        Me.tmrLower.Interval = 1000
        '
        'pnlVolume
        '
        Me.pnlVolume.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlVolume.Controls.Add(Me.lblVolume)
        Me.pnlVolume.Location = New System.Drawing.Point(0, 0)
        Me.pnlVolume.Name = "pnlVolume"
        Me.pnlVolume.Size = New System.Drawing.Size(200, 30)
        Me.pnlVolume.TabIndex = 0
        '
        'lblVolume
        '
        Me.lblVolume.BackColor = System.Drawing.Color.Transparent
        Me.lblVolume.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblVolume.ForeColor = System.Drawing.Color.Black
        Me.lblVolume.Location = New System.Drawing.Point(42, 8)
        Me.lblVolume.Name = "lblVolume"
        Me.lblVolume.Size = New System.Drawing.Size(143, 15)
        Me.lblVolume.TabIndex = 0
        Me.lblVolume.Text = "星河网络视听机音量调整"
        Me.lblVolume.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'picVolume
        '
        Me.picVolume.BackColor = System.Drawing.Color.Transparent
        Me.picVolume.Image = My.Resources.Resources.iRadio
        Me.picVolume.Location = New System.Drawing.Point(7, 3)
        Me.picVolume.Name = "picVolume"
        Me.picVolume.Size = New System.Drawing.Size(24, 24)
        Me.picVolume.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picVolume.TabIndex = 4
        Me.picVolume.TabStop = False
        '
        'btnClose
        '
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnClose.Location = New System.Drawing.Point(91, 90)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(85, 30)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "关闭"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnMute
        '
        Me.btnMute.BackColor = System.Drawing.SystemColors.Control
        Me.btnMute.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMute.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMute.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnMute.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.btnMute.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMute.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMute.ForeColor = System.Drawing.Color.Black
        Me.btnMute.Image = My.Resources.Resources.Vmute
        Me.btnMute.Location = New System.Drawing.Point(25, 90)
        Me.btnMute.Name = "btnMute"
        Me.btnMute.Size = New System.Drawing.Size(28, 30)
        Me.btnMute.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.btnMute, "单击静音")
        Me.btnMute.UseVisualStyleBackColor = False
        '
        'trkVolume
        '
        Me.trkVolume.Location = New System.Drawing.Point(7, 45)
        Me.trkVolume.Maximum = 100
        Me.trkVolume.Name = "trkVolume"
        Me.trkVolume.Size = New System.Drawing.Size(178, 45)
        Me.trkVolume.TabIndex = 1
        Me.trkVolume.TickFrequency = 10
        '
        'VolumeForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(201, 143)
        Me.ControlBox = False
        Me.Controls.Add(Me.trkVolume)
        Me.Controls.Add(Me.btnMute)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.picVolume)
        Me.Controls.Add(Me.pnlVolume)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(920, 854)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(201, 143)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(201, 143)
        Me.Name = "VolumeForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "VolumeForm"
        Me.pnlVolume.ResumeLayout(False)
        CType(Me.picVolume, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkVolume, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tmrRaise As System.Windows.Forms.Timer
    Friend WithEvents tmrLower As System.Windows.Forms.Timer
    Friend WithEvents pnlVolume As System.Windows.Forms.Panel
    Friend WithEvents lblVolume As System.Windows.Forms.Label
    Friend WithEvents picVolume As System.Windows.Forms.PictureBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnMute As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents trkVolume As System.Windows.Forms.TrackBar
End Class
