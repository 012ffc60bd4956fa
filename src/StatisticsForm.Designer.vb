<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StatisticsForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pnlForm = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.grpStreamStation = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.lblCurrentPosition = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblCurrentPlaylist = New System.Windows.Forms.Label()
        Me.lblAuthor = New System.Windows.Forms.Label()
        Me.grpUrl = New System.Windows.Forms.GroupBox()
        Me.txtAdUrl = New System.Windows.Forms.TextBox()
        Me.lblAdUrl = New System.Windows.Forms.Label()
        Me.txtSourceUrl = New System.Windows.Forms.TextBox()
        Me.txtCoverArt = New System.Windows.Forms.TextBox()
        Me.txtCopyright = New System.Windows.Forms.TextBox()
        Me.txtWebsite = New System.Windows.Forms.TextBox()
        Me.lblSourceUrl = New System.Windows.Forms.Label()
        Me.lblCoverArt = New System.Windows.Forms.Label()
        Me.lblCopyright = New System.Windows.Forms.Label()
        Me.lblWebsite = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.grpSourceAddresses = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.txtUrl = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblUrl = New System.Windows.Forms.Label()
        Me.grpProtocol = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblSourceProtocol = New System.Windows.Forms.Label()
        Me.grpReceptionQuality = New System.Windows.Forms.GroupBox()
        Me.prgReceptionQuality = New System.Windows.Forms.ProgressBar()
        Me.lblReceptionQuality = New System.Windows.Forms.Label()
        Me.grpPackets = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblRecoveredPackets = New System.Windows.Forms.Label()
        Me.lblLostPackets = New System.Windows.Forms.Label()
        Me.lblReceivedPackets = New System.Windows.Forms.Label()
        Me.grpBitRateBandwidth = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblMaxBandwidth = New System.Windows.Forms.Label()
        Me.lblBandwidth = New System.Windows.Forms.Label()
        Me.lblMaxBitRate = New System.Windows.Forms.Label()
        Me.lblBitRate = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.pnlHeader = New System.Windows.Forms.Panel()
        Me.lblForm = New System.Windows.Forms.Label()
        Me.ToolTipStatistics = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlForm.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.grpStreamStation.SuspendLayout()
        Me.grpUrl.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.grpSourceAddresses.SuspendLayout()
        Me.grpProtocol.SuspendLayout()
        Me.grpReceptionQuality.SuspendLayout()
        Me.grpPackets.SuspendLayout()
        Me.grpBitRateBandwidth.SuspendLayout()
        Me.pnlHeader.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlForm
        '
        Me.pnlForm.BackColor = System.Drawing.Color.White
        Me.pnlForm.Controls.Add(Me.TabControl1)
        Me.pnlForm.Controls.Add(Me.btnOK)
        Me.pnlForm.Location = New System.Drawing.Point(3, 31)
        Me.pnlForm.Name = "pnlForm"
        Me.pnlForm.Size = New System.Drawing.Size(449, 432)
        Me.pnlForm.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TabControl1.Location = New System.Drawing.Point(0, 5)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(449, 388)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.grpStreamStation)
        Me.TabPage1.Controls.Add(Me.grpUrl)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(441, 362)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "常规"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'grpStreamStation
        '
        Me.grpStreamStation.Controls.Add(Me.Label1)
        Me.grpStreamStation.Controls.Add(Me.Label2)
        Me.grpStreamStation.Controls.Add(Me.Label3)
        Me.grpStreamStation.Controls.Add(Me.Label4)
        Me.grpStreamStation.Controls.Add(Me.Label5)
        Me.grpStreamStation.Controls.Add(Me.Label6)
        Me.grpStreamStation.Controls.Add(Me.lblStatus)
        Me.grpStreamStation.Controls.Add(Me.lblCurrentPosition)
        Me.grpStreamStation.Controls.Add(Me.lblTitle)
        Me.grpStreamStation.Controls.Add(Me.lblName)
        Me.grpStreamStation.Controls.Add(Me.lblCurrentPlaylist)
        Me.grpStreamStation.Controls.Add(Me.lblAuthor)
        Me.grpStreamStation.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.grpStreamStation.Location = New System.Drawing.Point(12, 16)
        Me.grpStreamStation.Name = "grpStreamStation"
        Me.grpStreamStation.Size = New System.Drawing.Size(417, 144)
        Me.grpStreamStation.TabIndex = 32
        Me.grpStreamStation.TabStop = False
        Me.grpStreamStation.Text = "流媒体 / 频道"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(4, 120)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 15)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "状态:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(4, 100)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 15)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "当前位置:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(4, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 15)
        Me.Label3.TabIndex = 45
        Me.Label3.Text = "标题:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(4, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 15)
        Me.Label4.TabIndex = 44
        Me.Label4.Text = "名称:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(4, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 15)
        Me.Label5.TabIndex = 43
        Me.Label5.Text = "当前列表:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(4, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 15)
        Me.Label6.TabIndex = 42
        Me.Label6.Text = "作者:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.Black
        Me.lblStatus.Location = New System.Drawing.Point(112, 120)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(295, 15)
        Me.lblStatus.TabIndex = 41
        '
        'lblCurrentPosition
        '
        Me.lblCurrentPosition.BackColor = System.Drawing.Color.Transparent
        Me.lblCurrentPosition.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentPosition.ForeColor = System.Drawing.Color.Black
        Me.lblCurrentPosition.Location = New System.Drawing.Point(112, 100)
        Me.lblCurrentPosition.Name = "lblCurrentPosition"
        Me.lblCurrentPosition.Size = New System.Drawing.Size(295, 15)
        Me.lblCurrentPosition.TabIndex = 40
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.Black
        Me.lblTitle.Location = New System.Drawing.Point(112, 80)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(295, 15)
        Me.lblTitle.TabIndex = 39
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.Color.Black
        Me.lblName.Location = New System.Drawing.Point(112, 60)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(295, 15)
        Me.lblName.TabIndex = 38
        '
        'lblCurrentPlaylist
        '
        Me.lblCurrentPlaylist.BackColor = System.Drawing.Color.Transparent
        Me.lblCurrentPlaylist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentPlaylist.ForeColor = System.Drawing.Color.Black
        Me.lblCurrentPlaylist.Location = New System.Drawing.Point(112, 40)
        Me.lblCurrentPlaylist.Name = "lblCurrentPlaylist"
        Me.lblCurrentPlaylist.Size = New System.Drawing.Size(295, 15)
        Me.lblCurrentPlaylist.TabIndex = 37
        '
        'lblAuthor
        '
        Me.lblAuthor.BackColor = System.Drawing.Color.Transparent
        Me.lblAuthor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAuthor.ForeColor = System.Drawing.Color.Black
        Me.lblAuthor.Location = New System.Drawing.Point(112, 20)
        Me.lblAuthor.Name = "lblAuthor"
        Me.lblAuthor.Size = New System.Drawing.Size(295, 15)
        Me.lblAuthor.TabIndex = 36
        '
        'grpUrl
        '
        Me.grpUrl.Controls.Add(Me.txtAdUrl)
        Me.grpUrl.Controls.Add(Me.lblAdUrl)
        Me.grpUrl.Controls.Add(Me.txtSourceUrl)
        Me.grpUrl.Controls.Add(Me.txtCoverArt)
        Me.grpUrl.Controls.Add(Me.txtCopyright)
        Me.grpUrl.Controls.Add(Me.txtWebsite)
        Me.grpUrl.Controls.Add(Me.lblSourceUrl)
        Me.grpUrl.Controls.Add(Me.lblCoverArt)
        Me.grpUrl.Controls.Add(Me.lblCopyright)
        Me.grpUrl.Controls.Add(Me.lblWebsite)
        Me.grpUrl.Location = New System.Drawing.Point(12, 176)
        Me.grpUrl.Name = "grpUrl"
        Me.grpUrl.Size = New System.Drawing.Size(417, 168)
        Me.grpUrl.TabIndex = 0
        Me.grpUrl.TabStop = False
        Me.grpUrl.Text = "网址信息"
        '
        'txtAdUrl
        '
        Me.txtAdUrl.AcceptsReturn = True
        Me.txtAdUrl.BackColor = System.Drawing.Color.White
        Me.txtAdUrl.ForeColor = System.Drawing.Color.Black
        Me.txtAdUrl.Location = New System.Drawing.Point(82, 133)
        Me.txtAdUrl.Name = "txtAdUrl"
        Me.txtAdUrl.ReadOnly = True
        Me.txtAdUrl.Size = New System.Drawing.Size(324, 21)
        Me.txtAdUrl.TabIndex = 45
        '
        'lblAdUrl
        '
        Me.lblAdUrl.BackColor = System.Drawing.Color.Transparent
        Me.lblAdUrl.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblAdUrl.ForeColor = System.Drawing.Color.Black
        Me.lblAdUrl.Location = New System.Drawing.Point(4, 137)
        Me.lblAdUrl.Name = "lblAdUrl"
        Me.lblAdUrl.Size = New System.Drawing.Size(76, 15)
        Me.lblAdUrl.TabIndex = 44
        Me.lblAdUrl.Text = "广告 URL:"
        Me.lblAdUrl.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtSourceUrl
        '
        Me.txtSourceUrl.BackColor = System.Drawing.Color.White
        Me.txtSourceUrl.ForeColor = System.Drawing.Color.Black
        Me.txtSourceUrl.Location = New System.Drawing.Point(82, 104)
        Me.txtSourceUrl.Name = "txtSourceUrl"
        Me.txtSourceUrl.ReadOnly = True
        Me.txtSourceUrl.Size = New System.Drawing.Size(324, 21)
        Me.txtSourceUrl.TabIndex = 3
        '
        'txtCoverArt
        '
        Me.txtCoverArt.BackColor = System.Drawing.Color.White
        Me.txtCoverArt.ForeColor = System.Drawing.Color.Black
        Me.txtCoverArt.Location = New System.Drawing.Point(82, 76)
        Me.txtCoverArt.Name = "txtCoverArt"
        Me.txtCoverArt.ReadOnly = True
        Me.txtCoverArt.Size = New System.Drawing.Size(324, 21)
        Me.txtCoverArt.TabIndex = 2
        '
        'txtCopyright
        '
        Me.txtCopyright.BackColor = System.Drawing.Color.White
        Me.txtCopyright.ForeColor = System.Drawing.Color.Black
        Me.txtCopyright.Location = New System.Drawing.Point(82, 48)
        Me.txtCopyright.Name = "txtCopyright"
        Me.txtCopyright.ReadOnly = True
        Me.txtCopyright.Size = New System.Drawing.Size(324, 21)
        Me.txtCopyright.TabIndex = 1
        '
        'txtWebsite
        '
        Me.txtWebsite.BackColor = System.Drawing.Color.White
        Me.txtWebsite.ForeColor = System.Drawing.Color.Black
        Me.txtWebsite.Location = New System.Drawing.Point(82, 20)
        Me.txtWebsite.Name = "txtWebsite"
        Me.txtWebsite.ReadOnly = True
        Me.txtWebsite.Size = New System.Drawing.Size(324, 21)
        Me.txtWebsite.TabIndex = 0
        '
        'lblSourceUrl
        '
        Me.lblSourceUrl.BackColor = System.Drawing.Color.Transparent
        Me.lblSourceUrl.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblSourceUrl.ForeColor = System.Drawing.Color.Black
        Me.lblSourceUrl.Location = New System.Drawing.Point(4, 108)
        Me.lblSourceUrl.Name = "lblSourceUrl"
        Me.lblSourceUrl.Size = New System.Drawing.Size(76, 15)
        Me.lblSourceUrl.TabIndex = 39
        Me.lblSourceUrl.Text = "源 URL:"
        Me.lblSourceUrl.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCoverArt
        '
        Me.lblCoverArt.BackColor = System.Drawing.Color.Transparent
        Me.lblCoverArt.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblCoverArt.ForeColor = System.Drawing.Color.Black
        Me.lblCoverArt.Location = New System.Drawing.Point(4, 80)
        Me.lblCoverArt.Name = "lblCoverArt"
        Me.lblCoverArt.Size = New System.Drawing.Size(76, 15)
        Me.lblCoverArt.TabIndex = 38
        Me.lblCoverArt.Text = "媒体封面:"
        Me.lblCoverArt.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCopyright
        '
        Me.lblCopyright.BackColor = System.Drawing.Color.Transparent
        Me.lblCopyright.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblCopyright.ForeColor = System.Drawing.Color.Black
        Me.lblCopyright.Location = New System.Drawing.Point(4, 52)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(76, 15)
        Me.lblCopyright.TabIndex = 37
        Me.lblCopyright.Text = "版权:"
        Me.lblCopyright.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWebsite
        '
        Me.lblWebsite.BackColor = System.Drawing.Color.Transparent
        Me.lblWebsite.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblWebsite.ForeColor = System.Drawing.Color.Black
        Me.lblWebsite.Location = New System.Drawing.Point(4, 24)
        Me.lblWebsite.Name = "lblWebsite"
        Me.lblWebsite.Size = New System.Drawing.Size(76, 15)
        Me.lblWebsite.TabIndex = 36
        Me.lblWebsite.Text = "网址:"
        Me.lblWebsite.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.grpSourceAddresses)
        Me.TabPage2.Controls.Add(Me.grpProtocol)
        Me.TabPage2.Controls.Add(Me.grpReceptionQuality)
        Me.TabPage2.Controls.Add(Me.grpPackets)
        Me.TabPage2.Controls.Add(Me.grpBitRateBandwidth)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(441, 362)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "网络"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'grpSourceAddresses
        '
        Me.grpSourceAddresses.Controls.Add(Me.TextBox1)
        Me.grpSourceAddresses.Controls.Add(Me.txtUrl)
        Me.grpSourceAddresses.Controls.Add(Me.Label15)
        Me.grpSourceAddresses.Controls.Add(Me.lblUrl)
        Me.grpSourceAddresses.Location = New System.Drawing.Point(12, 252)
        Me.grpSourceAddresses.Name = "grpSourceAddresses"
        Me.grpSourceAddresses.Size = New System.Drawing.Size(416, 92)
        Me.grpSourceAddresses.TabIndex = 35
        Me.grpSourceAddresses.TabStop = False
        Me.grpSourceAddresses.Text = "源地址"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.ForeColor = System.Drawing.Color.Black
        Me.TextBox1.Location = New System.Drawing.Point(92, 53)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(312, 21)
        Me.TextBox1.TabIndex = 1
        '
        'txtUrl
        '
        Me.txtUrl.BackColor = System.Drawing.Color.White
        Me.txtUrl.ForeColor = System.Drawing.Color.Black
        Me.txtUrl.Location = New System.Drawing.Point(92, 25)
        Me.txtUrl.Name = "txtUrl"
        Me.txtUrl.ReadOnly = True
        Me.txtUrl.Size = New System.Drawing.Size(312, 21)
        Me.txtUrl.TabIndex = 0
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(12, 56)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(74, 15)
        Me.Label15.TabIndex = 30
        Me.Label15.Text = "源 URL:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblUrl
        '
        Me.lblUrl.BackColor = System.Drawing.Color.Transparent
        Me.lblUrl.Location = New System.Drawing.Point(12, 28)
        Me.lblUrl.Name = "lblUrl"
        Me.lblUrl.Size = New System.Drawing.Size(74, 15)
        Me.lblUrl.TabIndex = 29
        Me.lblUrl.Text = "URL:"
        Me.lblUrl.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'grpProtocol
        '
        Me.grpProtocol.Controls.Add(Me.Label14)
        Me.grpProtocol.Controls.Add(Me.lblSourceProtocol)
        Me.grpProtocol.Location = New System.Drawing.Point(305, 144)
        Me.grpProtocol.Name = "grpProtocol"
        Me.grpProtocol.Size = New System.Drawing.Size(124, 92)
        Me.grpProtocol.TabIndex = 34
        Me.grpProtocol.TabStop = False
        Me.grpProtocol.Text = "协议"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(8, 32)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(108, 15)
        Me.Label14.TabIndex = 31
        Me.Label14.Text = "源协议:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSourceProtocol
        '
        Me.lblSourceProtocol.BackColor = System.Drawing.Color.Transparent
        Me.lblSourceProtocol.Location = New System.Drawing.Point(8, 52)
        Me.lblSourceProtocol.Name = "lblSourceProtocol"
        Me.lblSourceProtocol.Size = New System.Drawing.Size(108, 15)
        Me.lblSourceProtocol.TabIndex = 30
        Me.lblSourceProtocol.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'grpReceptionQuality
        '
        Me.grpReceptionQuality.Controls.Add(Me.prgReceptionQuality)
        Me.grpReceptionQuality.Controls.Add(Me.lblReceptionQuality)
        Me.grpReceptionQuality.Location = New System.Drawing.Point(305, 16)
        Me.grpReceptionQuality.Name = "grpReceptionQuality"
        Me.grpReceptionQuality.Size = New System.Drawing.Size(124, 112)
        Me.grpReceptionQuality.TabIndex = 33
        Me.grpReceptionQuality.TabStop = False
        Me.grpReceptionQuality.Text = "接收质量"
        '
        'prgReceptionQuality
        '
        Me.prgReceptionQuality.BackColor = System.Drawing.Color.White
        Me.prgReceptionQuality.Location = New System.Drawing.Point(14, 60)
        Me.prgReceptionQuality.Name = "prgReceptionQuality"
        Me.prgReceptionQuality.Size = New System.Drawing.Size(96, 19)
        Me.prgReceptionQuality.TabIndex = 28
        '
        'lblReceptionQuality
        '
        Me.lblReceptionQuality.BackColor = System.Drawing.Color.Transparent
        Me.lblReceptionQuality.Location = New System.Drawing.Point(40, 40)
        Me.lblReceptionQuality.Name = "lblReceptionQuality"
        Me.lblReceptionQuality.Size = New System.Drawing.Size(44, 15)
        Me.lblReceptionQuality.TabIndex = 27
        Me.lblReceptionQuality.Text = "0%"
        Me.lblReceptionQuality.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'grpPackets
        '
        Me.grpPackets.Controls.Add(Me.Label11)
        Me.grpPackets.Controls.Add(Me.Label12)
        Me.grpPackets.Controls.Add(Me.Label13)
        Me.grpPackets.Controls.Add(Me.lblRecoveredPackets)
        Me.grpPackets.Controls.Add(Me.lblLostPackets)
        Me.grpPackets.Controls.Add(Me.lblReceivedPackets)
        Me.grpPackets.Location = New System.Drawing.Point(11, 144)
        Me.grpPackets.Name = "grpPackets"
        Me.grpPackets.Size = New System.Drawing.Size(276, 92)
        Me.grpPackets.TabIndex = 32
        Me.grpPackets.TabStop = False
        Me.grpPackets.Text = "信息包"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(14, 64)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(121, 15)
        Me.Label11.TabIndex = 39
        Me.Label11.Text = "修复包:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(14, 44)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(121, 15)
        Me.Label12.TabIndex = 38
        Me.Label12.Text = "错误包:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(14, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(121, 15)
        Me.Label13.TabIndex = 37
        Me.Label13.Text = "标准包:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblRecoveredPackets
        '
        Me.lblRecoveredPackets.BackColor = System.Drawing.Color.Transparent
        Me.lblRecoveredPackets.Location = New System.Drawing.Point(142, 64)
        Me.lblRecoveredPackets.Name = "lblRecoveredPackets"
        Me.lblRecoveredPackets.Size = New System.Drawing.Size(121, 15)
        Me.lblRecoveredPackets.TabIndex = 36
        '
        'lblLostPackets
        '
        Me.lblLostPackets.BackColor = System.Drawing.Color.Transparent
        Me.lblLostPackets.Location = New System.Drawing.Point(142, 44)
        Me.lblLostPackets.Name = "lblLostPackets"
        Me.lblLostPackets.Size = New System.Drawing.Size(121, 15)
        Me.lblLostPackets.TabIndex = 35
        '
        'lblReceivedPackets
        '
        Me.lblReceivedPackets.BackColor = System.Drawing.Color.Transparent
        Me.lblReceivedPackets.Location = New System.Drawing.Point(142, 24)
        Me.lblReceivedPackets.Name = "lblReceivedPackets"
        Me.lblReceivedPackets.Size = New System.Drawing.Size(121, 15)
        Me.lblReceivedPackets.TabIndex = 34
        '
        'grpBitRateBandwidth
        '
        Me.grpBitRateBandwidth.Controls.Add(Me.Label7)
        Me.grpBitRateBandwidth.Controls.Add(Me.Label8)
        Me.grpBitRateBandwidth.Controls.Add(Me.Label9)
        Me.grpBitRateBandwidth.Controls.Add(Me.Label10)
        Me.grpBitRateBandwidth.Controls.Add(Me.lblMaxBandwidth)
        Me.grpBitRateBandwidth.Controls.Add(Me.lblBandwidth)
        Me.grpBitRateBandwidth.Controls.Add(Me.lblMaxBitRate)
        Me.grpBitRateBandwidth.Controls.Add(Me.lblBitRate)
        Me.grpBitRateBandwidth.Location = New System.Drawing.Point(11, 16)
        Me.grpBitRateBandwidth.Name = "grpBitRateBandwidth"
        Me.grpBitRateBandwidth.Size = New System.Drawing.Size(276, 112)
        Me.grpBitRateBandwidth.TabIndex = 31
        Me.grpBitRateBandwidth.TabStop = False
        Me.grpBitRateBandwidth.Text = "比特率 / 带宽"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(0, 84)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(135, 15)
        Me.Label7.TabIndex = 41
        Me.Label7.Text = "Internet 线路:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(0, 64)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(135, 15)
        Me.Label8.TabIndex = 40
        Me.Label8.Text = "带宽:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(0, 44)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(135, 15)
        Me.Label9.TabIndex = 39
        Me.Label9.Text = "最高比特率:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(0, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(135, 15)
        Me.Label10.TabIndex = 38
        Me.Label10.Text = "比特率:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMaxBandwidth
        '
        Me.lblMaxBandwidth.BackColor = System.Drawing.Color.Transparent
        Me.lblMaxBandwidth.Location = New System.Drawing.Point(142, 84)
        Me.lblMaxBandwidth.Name = "lblMaxBandwidth"
        Me.lblMaxBandwidth.Size = New System.Drawing.Size(121, 15)
        Me.lblMaxBandwidth.TabIndex = 37
        '
        'lblBandwidth
        '
        Me.lblBandwidth.BackColor = System.Drawing.Color.Transparent
        Me.lblBandwidth.Location = New System.Drawing.Point(142, 64)
        Me.lblBandwidth.Name = "lblBandwidth"
        Me.lblBandwidth.Size = New System.Drawing.Size(121, 15)
        Me.lblBandwidth.TabIndex = 36
        '
        'lblMaxBitRate
        '
        Me.lblMaxBitRate.BackColor = System.Drawing.Color.Transparent
        Me.lblMaxBitRate.Location = New System.Drawing.Point(142, 44)
        Me.lblMaxBitRate.Name = "lblMaxBitRate"
        Me.lblMaxBitRate.Size = New System.Drawing.Size(121, 15)
        Me.lblMaxBitRate.TabIndex = 35
        '
        'lblBitRate
        '
        Me.lblBitRate.BackColor = System.Drawing.Color.Transparent
        Me.lblBitRate.Location = New System.Drawing.Point(142, 24)
        Me.lblBitRate.Name = "lblBitRate"
        Me.lblBitRate.Size = New System.Drawing.Size(121, 15)
        Me.lblBitRate.TabIndex = 34
        '
        'btnOK
        '
        Me.btnOK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK.ForeColor = System.Drawing.Color.Black
        Me.btnOK.Location = New System.Drawing.Point(184, 400)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(81, 23)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "确   定"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'pnlHeader
        '
        Me.pnlHeader.BackColor = System.Drawing.SystemColors.Control
        Me.pnlHeader.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlHeader.Controls.Add(Me.lblForm)
        Me.pnlHeader.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(455, 30)
        Me.pnlHeader.TabIndex = 1
        Me.ToolTipStatistics.SetToolTip(Me.pnlHeader, "Move")
        '
        'lblForm
        '
        Me.lblForm.AutoSize = True
        Me.lblForm.BackColor = System.Drawing.Color.Transparent
        Me.lblForm.Font = New System.Drawing.Font("宋体", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblForm.Location = New System.Drawing.Point(12, 9)
        Me.lblForm.Name = "lblForm"
        Me.lblForm.Size = New System.Drawing.Size(77, 13)
        Me.lblForm.TabIndex = 36
        Me.lblForm.Text = "流媒体统计"
        '
        'StatisticsForm
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(455, 466)
        Me.Controls.Add(Me.pnlHeader)
        Me.Controls.Add(Me.pnlForm)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "StatisticsForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Statistics"
        Me.pnlForm.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.grpStreamStation.ResumeLayout(False)
        Me.grpUrl.ResumeLayout(False)
        Me.grpUrl.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.grpSourceAddresses.ResumeLayout(False)
        Me.grpSourceAddresses.PerformLayout()
        Me.grpProtocol.ResumeLayout(False)
        Me.grpReceptionQuality.ResumeLayout(False)
        Me.grpPackets.ResumeLayout(False)
        Me.grpBitRateBandwidth.ResumeLayout(False)
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlForm As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents grpStreamStation As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents lblCurrentPosition As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblCurrentPlaylist As System.Windows.Forms.Label
    Friend WithEvents lblAuthor As System.Windows.Forms.Label
    Friend WithEvents grpUrl As System.Windows.Forms.GroupBox
    Friend WithEvents txtAdUrl As System.Windows.Forms.TextBox
    Friend WithEvents lblAdUrl As System.Windows.Forms.Label
    Friend WithEvents txtSourceUrl As System.Windows.Forms.TextBox
    Friend WithEvents txtCoverArt As System.Windows.Forms.TextBox
    Friend WithEvents txtCopyright As System.Windows.Forms.TextBox
    Friend WithEvents txtWebsite As System.Windows.Forms.TextBox
    Friend WithEvents lblSourceUrl As System.Windows.Forms.Label
    Friend WithEvents lblCoverArt As System.Windows.Forms.Label
    Friend WithEvents lblCopyright As System.Windows.Forms.Label
    Friend WithEvents lblWebsite As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents grpSourceAddresses As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents txtUrl As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblUrl As System.Windows.Forms.Label
    Friend WithEvents grpProtocol As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblSourceProtocol As System.Windows.Forms.Label
    Friend WithEvents grpReceptionQuality As System.Windows.Forms.GroupBox
    Friend WithEvents prgReceptionQuality As System.Windows.Forms.ProgressBar
    Friend WithEvents lblReceptionQuality As System.Windows.Forms.Label
    Friend WithEvents grpPackets As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblRecoveredPackets As System.Windows.Forms.Label
    Friend WithEvents lblLostPackets As System.Windows.Forms.Label
    Friend WithEvents lblReceivedPackets As System.Windows.Forms.Label
    Friend WithEvents grpBitRateBandwidth As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblMaxBandwidth As System.Windows.Forms.Label
    Friend WithEvents lblBandwidth As System.Windows.Forms.Label
    Friend WithEvents lblMaxBitRate As System.Windows.Forms.Label
    Friend WithEvents lblBitRate As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents pnlHeader As System.Windows.Forms.Panel
    Friend WithEvents lblForm As System.Windows.Forms.Label
    Friend WithEvents ToolTipStatistics As System.Windows.Forms.ToolTip
End Class
