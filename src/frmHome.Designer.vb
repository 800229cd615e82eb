Partial Class frmHome
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Quick Setup")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Revision History")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Content Extractor")
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.StripStatusVersion = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StripStatusCheckUpdate = New System.Windows.Forms.ToolStripStatusLabel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnMinimize = New System.Windows.Forms.Button()
        Me.lblHelp = New System.Windows.Forms.Label()
        Me.picHelp = New System.Windows.Forms.PictureBox()
        Me.lblSettings = New System.Windows.Forms.Label()
        Me.picSettingsIcon = New System.Windows.Forms.PictureBox()
        Me.lblAppTitle = New System.Windows.Forms.Label()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.btnHome = New System.Windows.Forms.Button()
        Me.btnRevisionHistory = New System.Windows.Forms.Button()
        Me.btnContentGuide = New System.Windows.Forms.Button()
        Me.picTALLENEXLogo = New System.Windows.Forms.PictureBox()
        Me.lblWK = New System.Windows.Forms.Label()
        Me.lblFS = New System.Windows.Forms.Label()
        Me.picButtonbar = New System.Windows.Forms.PictureBox()
        Me.pnlInfo = New System.Windows.Forms.Panel()
        Me.picGreenIcon = New System.Windows.Forms.PictureBox()
        Me.lblInfoHeading = New System.Windows.Forms.Label()
        Me.lblInfoDesc = New System.Windows.Forms.Label()
        Me.picCheckforVersion = New System.Windows.Forms.PictureBox()
        Me.pnlSidebarHome = New System.Windows.Forms.Panel()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.lnkDocToolsReleaseNotes = New System.Windows.Forms.LinkLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.pnlSidebarRevisionHistory = New System.Windows.Forms.Panel()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.LinkLabelStepsForContentPrep = New System.Windows.Forms.LinkLabel()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel8 = New System.Windows.Forms.LinkLabel()
        Me.pnlSidebarContentExtractor = New System.Windows.Forms.Panel()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.pnlSidebarDocumentToolsUpdate = New System.Windows.Forms.Panel()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.lnk2ReleaseNotes = New System.Windows.Forms.LinkLabel()
        Me.pnlSidebarSettings = New System.Windows.Forms.Panel()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.lblQuickSetup = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.pnlReleaseNotes = New System.Windows.Forms.Panel()
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser()
        Me.pnlHome = New System.Windows.Forms.Panel()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.wbHome = New System.Windows.Forms.WebBrowser()
        Me.pnlRevisionHistory = New System.Windows.Forms.Panel()
        Me.txtConvertDesc = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboLOB = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtRevLevel = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dudMonth = New System.Windows.Forms.DomainUpDown()
        Me.dudYear = New System.Windows.Forms.DomainUpDown()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.lblFilename = New System.Windows.Forms.Label()
        Me.btnCreateRevisionHistory = New System.Windows.Forms.Button()
        Me.btnOpenSpreadsheet = New System.Windows.Forms.Button()
        Me.pnlWait = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.picSuccess = New System.Windows.Forms.PictureBox()
        Me.lblWait = New System.Windows.Forms.Label()
        Me.pnlContentExtractor = New System.Windows.Forms.Panel()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.btnCreateCE = New System.Windows.Forms.Button()
        Me.pnlWaitCE = New System.Windows.Forms.Panel()
        Me.picWaitCE = New System.Windows.Forms.PictureBox()
        Me.picSuccessCE = New System.Windows.Forms.PictureBox()
        Me.lblWaitCE = New System.Windows.Forms.Label()
        Me.pnlSettings = New System.Windows.Forms.Panel()
        Me.lblSettingsHeading = New System.Windows.Forms.Label()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.pnlRevHistTool = New System.Windows.Forms.Panel()
        Me.grpLocations = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtPrevLoc = New System.Windows.Forms.TextBox()
        Me.btnBrowsePrevLoc = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtNewLoc = New System.Windows.Forms.TextBox()
        Me.btnBrowseNewLoc = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtOutLoc = New System.Windows.Forms.TextBox()
        Me.btnBrowseOutLoc = New System.Windows.Forms.Button()
        Me.lblPathToExec = New System.Windows.Forms.Label()
        Me.txtPathToExec = New System.Windows.Forms.TextBox()
        Me.btnPathToExec = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtExecutableCommand = New System.Windows.Forms.TextBox()
        Me.pnlQuickSetup = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnQuickSetup = New System.Windows.Forms.Button()
        Me.txtQuickSetupStatus = New System.Windows.Forms.TextBox()
        Me.pnlContentExtractorSettings = New System.Windows.Forms.Panel()
        Me.grpExtractorLocations = New System.Windows.Forms.GroupBox()
        Me.lblExtractorRepositoryLocation = New System.Windows.Forms.Label()
        Me.txtCEReposLoc = New System.Windows.Forms.TextBox()
        Me.btnBrowseCEReposLoc = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtCEOutputLoc = New System.Windows.Forms.TextBox()
        Me.btnBrowseCEOutputLoc = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtPathtoCEExec = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtCEExecutableCommand = New System.Windows.Forms.TextBox()
        Me.pnlUpdate = New System.Windows.Forms.Panel()
        Me.lblLatestVersion = New System.Windows.Forms.Label()
        Me.lblNewVersion = New System.Windows.Forms.Label()
        Me.lblVersionAvailable = New System.Windows.Forms.Label()
        Me.lblWouldYouLikeToUpdate = New System.Windows.Forms.Label()
        Me.lblWouldYouLikeToUpdateDesc = New System.Windows.Forms.Label()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.lblDownloading = New System.Windows.Forms.Label()
        Me.btnOpenDownloadLocation = New System.Windows.Forms.Button()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker3 = New System.ComponentModel.BackgroundWorker()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.pnlInfo.SuspendLayout()
        Me.pnlSidebarHome.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnlSidebarRevisionHistory.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.pnlSidebarContentExtractor.SuspendLayout()
        Me.pnlSidebarDocumentToolsUpdate.SuspendLayout()
        Me.pnlSidebarSettings.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.pnlReleaseNotes.SuspendLayout()
        Me.pnlHome.SuspendLayout()
        Me.pnlRevisionHistory.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.pnlWait.SuspendLayout()
        Me.pnlContentExtractor.SuspendLayout()
        Me.pnlWaitCE.SuspendLayout()
        Me.pnlSettings.SuspendLayout()
        Me.pnlRevHistTool.SuspendLayout()
        Me.grpLocations.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pnlQuickSetup.SuspendLayout()
        Me.pnlContentExtractorSettings.SuspendLayout()
        Me.grpExtractorLocations.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.pnlUpdate.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 528)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(800, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StripStatusVersion, Me.StripStatusCheckUpdate})
        '
        'StripStatusVersion
        '
        Me.StripStatusVersion.ForeColor = System.Drawing.Color.White
        Me.StripStatusVersion.Text = "Current Version"
        Me.StripStatusVersion.Name = "StripStatusVersion"
        '
        'StripStatusCheckUpdate
        '
        Me.StripStatusCheckUpdate.ForeColor = System.Drawing.Color.White
        Me.StripStatusCheckUpdate.Text = "Check for Document Tools update"
        Me.StripStatusCheckUpdate.Name = "StripStatusCheckUpdate"
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Location = New System.Drawing.Point(750, 1)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(24, 24)
        '
        'btnMinimize
        '
        Me.btnMinimize.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.btnMinimize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMinimize.Location = New System.Drawing.Point(726, 1)
        Me.btnMinimize.Name = "btnMinimize"
        Me.btnMinimize.Size = New System.Drawing.Size(24, 24)
        '
        'lblHelp
        '
        Me.lblHelp.AutoSize = True
        Me.lblHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.lblHelp.ForeColor = System.Drawing.Color.White
        Me.lblHelp.Location = New System.Drawing.Point(675, 5)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Text = "Help"
        '
        'picHelp
        '
        Me.picHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.picHelp.Location = New System.Drawing.Point(660, 7)
        Me.picHelp.Name = "picHelp"
        Me.picHelp.Size = New System.Drawing.Size(14, 14)
        '
        'lblSettings
        '
        Me.lblSettings.AutoSize = True
        Me.lblSettings.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.lblSettings.ForeColor = System.Drawing.Color.White
        Me.lblSettings.Location = New System.Drawing.Point(600, 5)
        Me.lblSettings.Name = "lblSettings"
        Me.lblSettings.Text = "Settings"
        '
        'picSettingsIcon
        '
        Me.picSettingsIcon.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.picSettingsIcon.Location = New System.Drawing.Point(585, 7)
        Me.picSettingsIcon.Name = "picSettingsIcon"
        Me.picSettingsIcon.Size = New System.Drawing.Size(14, 14)
        '
        'lblAppTitle
        '
        Me.lblAppTitle.AutoSize = True
        Me.lblAppTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.lblAppTitle.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAppTitle.ForeColor = System.Drawing.Color.White
        Me.lblAppTitle.Location = New System.Drawing.Point(30, 4)
        Me.lblAppTitle.Name = "lblAppTitle"
        Me.lblAppTitle.Text = "SelvoTix Document Tools"
        '
        'picHeader
        '
        Me.picHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.picHeader.Location = New System.Drawing.Point(1, 1)
        Me.picHeader.Name = "picHeader"
        Me.picHeader.Size = New System.Drawing.Size(798, 25)
        '
        'btnHome
        '
        Me.btnHome.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.btnHome.FlatAppearance.BorderSize = 0
        Me.btnHome.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHome.ForeColor = System.Drawing.Color.White
        Me.btnHome.Image = Global.QuaroNex.My.Resources.Resources.HomeIcon_35_wht
        Me.btnHome.Location = New System.Drawing.Point(5, 25)
        Me.btnHome.Name = "btnHome"
        Me.btnHome.Size = New System.Drawing.Size(120, 62)
        Me.btnHome.Text = "Home"
        Me.btnHome.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnRevisionHistory
        '
        Me.btnRevisionHistory.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.btnRevisionHistory.FlatAppearance.BorderSize = 0
        Me.btnRevisionHistory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRevisionHistory.ForeColor = System.Drawing.Color.White
        Me.btnRevisionHistory.Image = Global.QuaroNex.My.Resources.Resources.RevHistIcon_35_wht
        Me.btnRevisionHistory.Location = New System.Drawing.Point(130, 25)
        Me.btnRevisionHistory.Name = "btnRevisionHistory"
        Me.btnRevisionHistory.Size = New System.Drawing.Size(120, 62)
        Me.btnRevisionHistory.Text = "Revision History"
        Me.btnRevisionHistory.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnContentGuide
        '
        Me.btnContentGuide.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.btnContentGuide.FlatAppearance.BorderSize = 0
        Me.btnContentGuide.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnContentGuide.ForeColor = System.Drawing.Color.White
        Me.btnContentGuide.Image = Global.QuaroNex.My.Resources.Resources.ExtractorIcon_35_wht
        Me.btnContentGuide.Location = New System.Drawing.Point(255, 25)
        Me.btnContentGuide.Name = "btnContentGuide"
        Me.btnContentGuide.Size = New System.Drawing.Size(120, 62)
        Me.btnContentGuide.Text = "Content Guide"
        Me.btnContentGuide.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'picTALLENEXLogo
        '
        Me.picTALLENEXLogo.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.picTALLENEXLogo.Location = New System.Drawing.Point(625, 45)
        Me.picTALLENEXLogo.Name = "picTALLENEXLogo"
        Me.picTALLENEXLogo.Size = New System.Drawing.Size(32, 32)
        '
        'lblWK
        '
        Me.lblWK.AutoSize = True
        Me.lblWK.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.lblWK.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWK.ForeColor = System.Drawing.Color.White
        Me.lblWK.Location = New System.Drawing.Point(660, 45)
        Me.lblWK.Name = "lblWK"
        Me.lblWK.Text = "TALLENEX"
        '
        'lblFS
        '
        Me.lblFS.AutoSize = True
        Me.lblFS.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.lblFS.ForeColor = System.Drawing.Color.White
        Me.lblFS.Location = New System.Drawing.Point(665, 64)
        Me.lblFS.Name = "lblFS"
        Me.lblFS.Text = "Document Tools"
        '
        'picButtonbar
        '
        Me.picButtonbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.picButtonbar.Location = New System.Drawing.Point(1, 25)
        Me.picButtonbar.Name = "picButtonbar"
        Me.picButtonbar.Size = New System.Drawing.Size(798, 62)
        '
        'pnlInfo
        '
        Me.pnlInfo.BackgroundImage = Global.QuaroNex.My.Resources.Resources.InfoBG
        Me.pnlInfo.Controls.Add(Me.picGreenIcon)
        Me.pnlInfo.Controls.Add(Me.lblInfoHeading)
        Me.pnlInfo.Controls.Add(Me.lblInfoDesc)
        Me.pnlInfo.Location = New System.Drawing.Point(1, 87)
        Me.pnlInfo.Name = "pnlInfo"
        Me.pnlInfo.Size = New System.Drawing.Size(798, 75)
        '
        'picGreenIcon
        '
        Me.picGreenIcon.BackColor = System.Drawing.Color.Transparent
        Me.picGreenIcon.Image = Global.QuaroNex.My.Resources.Resources.HomeIcon_35_grn
        Me.picGreenIcon.Location = New System.Drawing.Point(30, 20)
        Me.picGreenIcon.Name = "picGreenIcon"
        Me.picGreenIcon.Size = New System.Drawing.Size(35, 35)
        '
        'lblInfoHeading
        '
        Me.lblInfoHeading.AutoSize = True
        Me.lblInfoHeading.BackColor = System.Drawing.Color.Transparent
        Me.lblInfoHeading.Font = New System.Drawing.Font("Trebuchet MS", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoHeading.Location = New System.Drawing.Point(79, 18)
        Me.lblInfoHeading.Name = "lblInfoHeading"
        Me.lblInfoHeading.Text = "Welcome to SelvoTix Document Tools"
        '
        'lblInfoDesc
        '
        Me.lblInfoDesc.AutoSize = True
        Me.lblInfoDesc.BackColor = System.Drawing.Color.Transparent
        Me.lblInfoDesc.Location = New System.Drawing.Point(79, 40)
        Me.lblInfoDesc.Name = "lblInfoDesc"
        Me.lblInfoDesc.Text = "What each tool does"
        '
        'picCheckforVersion
        '
        Me.picCheckforVersion.Image = Global.QuaroNex.My.Resources.Resources.Update_green
        Me.picCheckforVersion.Location = New System.Drawing.Point(280, 468)
        Me.picCheckforVersion.Name = "picCheckforVersion"
        Me.picCheckforVersion.Size = New System.Drawing.Size(35, 35)
        '
        'pnlSidebarHome
        '
        Me.pnlSidebarHome.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlSidebarHome.Controls.Add(Me.PictureBox14)
        Me.pnlSidebarHome.Controls.Add(Me.lnkDocToolsReleaseNotes)
        Me.pnlSidebarHome.Controls.Add(Me.GroupBox1)
        Me.pnlSidebarHome.Location = New System.Drawing.Point(599, 162)
        Me.pnlSidebarHome.Name = "pnlSidebarHome"
        Me.pnlSidebarHome.Size = New System.Drawing.Size(200, 366)
        '
        'PictureBox14
        '
        Me.PictureBox14.Location = New System.Drawing.Point(10, 15)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(16, 16)
        '
        'lnkDocToolsReleaseNotes
        '
        Me.lnkDocToolsReleaseNotes.AutoSize = True
        Me.lnkDocToolsReleaseNotes.Location = New System.Drawing.Point(30, 15)
        Me.lnkDocToolsReleaseNotes.Name = "lnkDocToolsReleaseNotes"
        Me.lnkDocToolsReleaseNotes.Text = "View the Release Notes"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.LinkLabel1)
        Me.GroupBox1.Controls.Add(Me.PictureBox3)
        Me.GroupBox1.Controls.Add(Me.LinkLabel2)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 50)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(184, 90)
        Me.GroupBox1.Text = "Help"
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(10, 25)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 16)
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(30, 25)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Text = "Document Tools Help"
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(10, 55)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(16, 16)
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.LinkArea = New System.Windows.Forms.LinkArea(0, 0)
        Me.LinkLabel2.Location = New System.Drawing.Point(30, 55)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Text = "Help opens in your browser."
        '
        'pnlSidebarRevisionHistory
        '
        Me.pnlSidebarRevisionHistory.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlSidebarRevisionHistory.Controls.Add(Me.GroupBox8)
        Me.pnlSidebarRevisionHistory.Location = New System.Drawing.Point(599, 162)
        Me.pnlSidebarRevisionHistory.Name = "pnlSidebarRevisionHistory"
        Me.pnlSidebarRevisionHistory.Size = New System.Drawing.Size(200, 366)
        Me.pnlSidebarRevisionHistory.Visible = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.PictureBox9)
        Me.GroupBox8.Controls.Add(Me.LinkLabelStepsForContentPrep)
        Me.GroupBox8.Controls.Add(Me.PictureBox10)
        Me.GroupBox8.Controls.Add(Me.LinkLabel8)
        Me.GroupBox8.Location = New System.Drawing.Point(8, 15)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(184, 90)
        Me.GroupBox8.Text = "Help"
        '
        'PictureBox9
        '
        Me.PictureBox9.Location = New System.Drawing.Point(10, 25)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(16, 16)
        '
        'LinkLabelStepsForContentPrep
        '
        Me.LinkLabelStepsForContentPrep.AutoSize = True
        Me.LinkLabelStepsForContentPrep.Location = New System.Drawing.Point(30, 25)
        Me.LinkLabelStepsForContentPrep.Name = "LinkLabelStepsForContentPrep"
        Me.LinkLabelStepsForContentPrep.Text = "Creating the spreadsheet"
        '
        'PictureBox10
        '
        Me.PictureBox10.Location = New System.Drawing.Point(10, 55)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(16, 16)
        '
        'LinkLabel8
        '
        Me.LinkLabel8.AutoSize = True
        Me.LinkLabel8.Location = New System.Drawing.Point(30, 55)
        Me.LinkLabel8.Name = "LinkLabel8"
        Me.LinkLabel8.Text = "File locations"
        '
        'pnlSidebarContentExtractor
        '
        Me.pnlSidebarContentExtractor.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlSidebarContentExtractor.Controls.Add(Me.PictureBox11)
        Me.pnlSidebarContentExtractor.Controls.Add(Me.LinkLabel5)
        Me.pnlSidebarContentExtractor.Controls.Add(Me.Button3)
        Me.pnlSidebarContentExtractor.Location = New System.Drawing.Point(599, 162)
        Me.pnlSidebarContentExtractor.Name = "pnlSidebarContentExtractor"
        Me.pnlSidebarContentExtractor.Size = New System.Drawing.Size(200, 366)
        Me.pnlSidebarContentExtractor.Visible = False
        '
        'PictureBox11
        '
        Me.PictureBox11.Location = New System.Drawing.Point(10, 15)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(16, 16)
        '
        'LinkLabel5
        '
        Me.LinkLabel5.AutoSize = True
        Me.LinkLabel5.Location = New System.Drawing.Point(30, 15)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Text = "Content Extractor Help"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(10, 45)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(180, 28)
        Me.Button3.Text = "Content Extractor Settings"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'pnlSidebarDocumentToolsUpdate
        '
        Me.pnlSidebarDocumentToolsUpdate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlSidebarDocumentToolsUpdate.Controls.Add(Me.PictureBox8)
        Me.pnlSidebarDocumentToolsUpdate.Controls.Add(Me.lnk2ReleaseNotes)
        Me.pnlSidebarDocumentToolsUpdate.Location = New System.Drawing.Point(599, 162)
        Me.pnlSidebarDocumentToolsUpdate.Name = "pnlSidebarDocumentToolsUpdate"
        Me.pnlSidebarDocumentToolsUpdate.Size = New System.Drawing.Size(200, 366)
        Me.pnlSidebarDocumentToolsUpdate.Visible = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Location = New System.Drawing.Point(10, 15)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(16, 16)
        '
        'lnk2ReleaseNotes
        '
        Me.lnk2ReleaseNotes.AutoSize = True
        Me.lnk2ReleaseNotes.Location = New System.Drawing.Point(30, 15)
        Me.lnk2ReleaseNotes.Name = "lnk2ReleaseNotes"
        Me.lnk2ReleaseNotes.Text = "View the Release Notes"
        '
        'pnlSidebarSettings
        '
        Me.pnlSidebarSettings.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlSidebarSettings.Controls.Add(Me.PictureBox7)
        Me.pnlSidebarSettings.Controls.Add(Me.lblQuickSetup)
        Me.pnlSidebarSettings.Controls.Add(Me.Label14)
        Me.pnlSidebarSettings.Controls.Add(Me.Label15)
        Me.pnlSidebarSettings.Controls.Add(Me.GroupBox4)
        Me.pnlSidebarSettings.Location = New System.Drawing.Point(599, 162)
        Me.pnlSidebarSettings.Name = "pnlSidebarSettings"
        Me.pnlSidebarSettings.Size = New System.Drawing.Size(200, 366)
        Me.pnlSidebarSettings.Visible = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Location = New System.Drawing.Point(10, 15)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(16, 16)
        '
        'lblQuickSetup
        '
        Me.lblQuickSetup.AutoSize = True
        Me.lblQuickSetup.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuickSetup.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblQuickSetup.Location = New System.Drawing.Point(30, 15)
        Me.lblQuickSetup.Name = "lblQuickSetup"
        Me.lblQuickSetup.Text = "Quick Setup"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(10, 40)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(180, 30)
        Me.Label14.Text = "Sets every path to its recommended folder."
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(10, 75)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(180, 30)
        Me.Label15.Text = "Each path is saved when you pick it."
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.PictureBox13)
        Me.GroupBox4.Controls.Add(Me.LinkLabel4)
        Me.GroupBox4.Controls.Add(Me.PictureBox4)
        Me.GroupBox4.Controls.Add(Me.LinkLabel3)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 115)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(184, 90)
        Me.GroupBox4.Text = "Help"
        '
        'PictureBox13
        '
        Me.PictureBox13.Location = New System.Drawing.Point(10, 25)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(16, 16)
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Location = New System.Drawing.Point(30, 25)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Text = "Settings Help"
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(10, 55)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(16, 16)
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Location = New System.Drawing.Point(30, 55)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Text = "Open the Error Log"
        '
        'pnlReleaseNotes
        '
        Me.pnlReleaseNotes.Controls.Add(Me.WebBrowser2)
        Me.pnlReleaseNotes.Location = New System.Drawing.Point(650, 162)
        Me.pnlReleaseNotes.Name = "pnlReleaseNotes"
        Me.pnlReleaseNotes.Size = New System.Drawing.Size(559, 364)
        Me.pnlReleaseNotes.Visible = False
        '
        'WebBrowser2
        '
        Me.WebBrowser2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser2.Name = "WebBrowser2"
        '
        'pnlHome
        '
        Me.pnlHome.Controls.Add(Me.PictureBox5)
        Me.pnlHome.Controls.Add(Me.Label5)
        Me.pnlHome.Controls.Add(Me.Label6)
        Me.pnlHome.Controls.Add(Me.PictureBox6)
        Me.pnlHome.Controls.Add(Me.Label7)
        Me.pnlHome.Controls.Add(Me.Label8)
        Me.pnlHome.Controls.Add(Me.wbHome)
        Me.pnlHome.Location = New System.Drawing.Point(-7, 162)
        Me.pnlHome.Name = "pnlHome"
        Me.pnlHome.Size = New System.Drawing.Size(605, 366)
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = Global.QuaroNex.My.Resources.Resources.RevHistIcon_35_grn
        Me.PictureBox5.Location = New System.Drawing.Point(30, 20)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(35, 35)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label5.Location = New System.Drawing.Point(75, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Revision History Creator"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(75, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Create the Revision History spreadsheet of a release."
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = Global.QuaroNex.My.Resources.Resources.ExtractorIcon_35_grn
        Me.PictureBox6.Location = New System.Drawing.Point(30, 80)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(35, 35)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label7.Location = New System.Drawing.Point(75, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Content Extractor"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(75, 100)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Extract the Content Guide xml from a repository."
        '
        'wbHome
        '
        Me.wbHome.Location = New System.Drawing.Point(3, 135)
        Me.wbHome.Name = "wbHome"
        Me.wbHome.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbHome.Size = New System.Drawing.Size(599, 170)
        '
        'pnlRevisionHistory
        '
        Me.pnlRevisionHistory.Controls.Add(Me.txtConvertDesc)
        Me.pnlRevisionHistory.Controls.Add(Me.GroupBox6)
        Me.pnlRevisionHistory.Controls.Add(Me.GroupBox7)
        Me.pnlRevisionHistory.Controls.Add(Me.btnCreateRevisionHistory)
        Me.pnlRevisionHistory.Controls.Add(Me.btnOpenSpreadsheet)
        Me.pnlRevisionHistory.Controls.Add(Me.pnlWait)
        Me.pnlRevisionHistory.Location = New System.Drawing.Point(-7, 162)
        Me.pnlRevisionHistory.Name = "pnlRevisionHistory"
        Me.pnlRevisionHistory.Size = New System.Drawing.Size(605, 366)
        Me.pnlRevisionHistory.Visible = False
        '
        'txtConvertDesc
        '
        Me.txtConvertDesc.BackColor = System.Drawing.Color.White
        Me.txtConvertDesc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtConvertDesc.Location = New System.Drawing.Point(30, 10)
        Me.txtConvertDesc.Name = "txtConvertDesc"
        Me.txtConvertDesc.Multiline = True
        Me.txtConvertDesc.ReadOnly = True
        Me.txtConvertDesc.Size = New System.Drawing.Size(545, 30)
        Me.txtConvertDesc.Text = "Choose the line of business, the revision level and the release date, then click Create."
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label3)
        Me.GroupBox6.Controls.Add(Me.cboLOB)
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Controls.Add(Me.txtRevLevel)
        Me.GroupBox6.Controls.Add(Me.Label1)
        Me.GroupBox6.Controls.Add(Me.dudMonth)
        Me.GroupBox6.Controls.Add(Me.dudYear)
        Me.GroupBox6.Location = New System.Drawing.Point(30, 45)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(545, 110)
        Me.GroupBox6.Text = "Document Details"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Line of Business"
        '
        'cboLOB
        '
        Me.cboLOB.FormattingEnabled = True
        Me.cboLOB.Location = New System.Drawing.Point(150, 22)
        Me.cboLOB.Name = "cboLOB"
        Me.cboLOB.Size = New System.Drawing.Size(250, 21)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Revision Level"
        '
        'txtRevLevel
        '
        Me.txtRevLevel.Location = New System.Drawing.Point(150, 49)
        Me.txtRevLevel.Name = "txtRevLevel"
        Me.txtRevLevel.Size = New System.Drawing.Size(120, 20)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 79)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Release Month and Year"
        '
        'dudMonth
        '
        Me.dudMonth.Location = New System.Drawing.Point(150, 76)
        Me.dudMonth.Name = "dudMonth"
        Me.dudMonth.Size = New System.Drawing.Size(120, 20)
        '
        'dudYear
        '
        Me.dudYear.Location = New System.Drawing.Point(280, 76)
        Me.dudYear.Name = "dudYear"
        Me.dudYear.Size = New System.Drawing.Size(90, 20)
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.lblFilename)
        Me.GroupBox7.Location = New System.Drawing.Point(30, 160)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(545, 45)
        Me.GroupBox7.Text = "Filename of the workbook to be created"
        '
        'lblFilename
        '
        Me.lblFilename.AutoSize = True
        Me.lblFilename.Location = New System.Drawing.Point(12, 20)
        Me.lblFilename.Name = "lblFilename"
        Me.lblFilename.Text = "Expere Knowledge Base Document Revision History-"
        '
        'btnCreateRevisionHistory
        '
        Me.btnCreateRevisionHistory.BackgroundImage = Global.QuaroNex.My.Resources.Resources.GoButtonBG
        Me.btnCreateRevisionHistory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCreateRevisionHistory.Location = New System.Drawing.Point(30, 215)
        Me.btnCreateRevisionHistory.Name = "btnCreateRevisionHistory"
        Me.btnCreateRevisionHistory.Size = New System.Drawing.Size(120, 32)
        Me.btnCreateRevisionHistory.Text = "Create"
        '
        'btnOpenSpreadsheet
        '
        Me.btnOpenSpreadsheet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOpenSpreadsheet.Location = New System.Drawing.Point(160, 215)
        Me.btnOpenSpreadsheet.Name = "btnOpenSpreadsheet"
        Me.btnOpenSpreadsheet.Size = New System.Drawing.Size(150, 32)
        Me.btnOpenSpreadsheet.Text = "Open Spreadsheet"
        Me.btnOpenSpreadsheet.Visible = False
        '
        'pnlWait
        '
        Me.pnlWait.Controls.Add(Me.PictureBox1)
        Me.pnlWait.Controls.Add(Me.picSuccess)
        Me.pnlWait.Controls.Add(Me.lblWait)
        Me.pnlWait.Location = New System.Drawing.Point(30, 255)
        Me.pnlWait.Name = "pnlWait"
        Me.pnlWait.Size = New System.Drawing.Size(545, 50)
        Me.pnlWait.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(5, 7)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(35, 35)
        '
        'picSuccess
        '
        Me.picSuccess.Location = New System.Drawing.Point(5, 7)
        Me.picSuccess.Name = "picSuccess"
        Me.picSuccess.Size = New System.Drawing.Size(35, 35)
        Me.picSuccess.Visible = False
        '
        'lblWait
        '
        Me.lblWait.AutoSize = True
        Me.lblWait.Location = New System.Drawing.Point(45, 18)
        Me.lblWait.Name = "lblWait"
        Me.lblWait.Text = "Please wait..."
        '
        'pnlContentExtractor
        '
        Me.pnlContentExtractor.Controls.Add(Me.TextBox2)
        Me.pnlContentExtractor.Controls.Add(Me.btnCreateCE)
        Me.pnlContentExtractor.Controls.Add(Me.pnlWaitCE)
        Me.pnlContentExtractor.Location = New System.Drawing.Point(-7, 162)
        Me.pnlContentExtractor.Name = "pnlContentExtractor"
        Me.pnlContentExtractor.Size = New System.Drawing.Size(605, 366)
        Me.pnlContentExtractor.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Location = New System.Drawing.Point(30, 10)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Multiline = True
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(545, 45)
        Me.TextBox2.Text = "Extracts the Content Guide xml from the repository into the output folder that Settings names."
        '
        'btnCreateCE
        '
        Me.btnCreateCE.BackgroundImage = Global.QuaroNex.My.Resources.Resources.GoButtonBG
        Me.btnCreateCE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCreateCE.Location = New System.Drawing.Point(30, 65)
        Me.btnCreateCE.Name = "btnCreateCE"
        Me.btnCreateCE.Size = New System.Drawing.Size(120, 32)
        Me.btnCreateCE.Text = "Create"
        '
        'pnlWaitCE
        '
        Me.pnlWaitCE.Controls.Add(Me.picWaitCE)
        Me.pnlWaitCE.Controls.Add(Me.picSuccessCE)
        Me.pnlWaitCE.Controls.Add(Me.lblWaitCE)
        Me.pnlWaitCE.Location = New System.Drawing.Point(30, 105)
        Me.pnlWaitCE.Name = "pnlWaitCE"
        Me.pnlWaitCE.Size = New System.Drawing.Size(545, 50)
        Me.pnlWaitCE.Visible = False
        '
        'picWaitCE
        '
        Me.picWaitCE.Location = New System.Drawing.Point(5, 7)
        Me.picWaitCE.Name = "picWaitCE"
        Me.picWaitCE.Size = New System.Drawing.Size(35, 35)
        '
        'picSuccessCE
        '
        Me.picSuccessCE.Location = New System.Drawing.Point(5, 7)
        Me.picSuccessCE.Name = "picSuccessCE"
        Me.picSuccessCE.Size = New System.Drawing.Size(35, 35)
        Me.picSuccessCE.Visible = False
        '
        'lblWaitCE
        '
        Me.lblWaitCE.AutoSize = True
        Me.lblWaitCE.Location = New System.Drawing.Point(45, 18)
        Me.lblWaitCE.Name = "lblWaitCE"
        Me.lblWaitCE.Text = "Please wait..."
        '
        'pnlSettings
        '
        Me.pnlSettings.Controls.Add(Me.lblSettingsHeading)
        Me.pnlSettings.Controls.Add(Me.TreeView1)
        Me.pnlSettings.Controls.Add(Me.pnlRevHistTool)
        Me.pnlSettings.Controls.Add(Me.pnlQuickSetup)
        Me.pnlSettings.Controls.Add(Me.pnlContentExtractorSettings)
        Me.pnlSettings.Location = New System.Drawing.Point(1, 162)
        Me.pnlSettings.Name = "pnlSettings"
        Me.pnlSettings.Size = New System.Drawing.Size(598, 366)
        Me.pnlSettings.Visible = False
        '
        'lblSettingsHeading
        '
        Me.lblSettingsHeading.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblSettingsHeading.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSettingsHeading.ForeColor = System.Drawing.Color.White
        Me.lblSettingsHeading.Location = New System.Drawing.Point(3, 3)
        Me.lblSettingsHeading.Name = "lblSettingsHeading"
        Me.lblSettingsHeading.Size = New System.Drawing.Size(130, 30)
        Me.lblSettingsHeading.Text = "Settings"
        Me.lblSettingsHeading.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TreeView1
        '
        Me.TreeView1.Location = New System.Drawing.Point(3, 36)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(130, 324)
        TreeNode1.Name = "Node0"
        TreeNode1.Text = "Quick Setup"
        TreeNode2.Name = "Node1"
        TreeNode2.Text = "Revision History"
        TreeNode3.Name = "Node2"
        TreeNode3.Text = "Content Extractor"
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3})
        '
        'pnlRevHistTool
        '
        Me.pnlRevHistTool.Controls.Add(Me.grpLocations)
        Me.pnlRevHistTool.Controls.Add(Me.lblPathToExec)
        Me.pnlRevHistTool.Controls.Add(Me.txtPathToExec)
        Me.pnlRevHistTool.Controls.Add(Me.btnPathToExec)
        Me.pnlRevHistTool.Controls.Add(Me.GroupBox2)
        Me.pnlRevHistTool.Location = New System.Drawing.Point(139, 3)
        Me.pnlRevHistTool.Name = "pnlRevHistTool"
        Me.pnlRevHistTool.Size = New System.Drawing.Size(350, 347)
        Me.pnlRevHistTool.Visible = False
        '
        'grpLocations
        '
        Me.grpLocations.Controls.Add(Me.Label10)
        Me.grpLocations.Controls.Add(Me.txtPrevLoc)
        Me.grpLocations.Controls.Add(Me.btnBrowsePrevLoc)
        Me.grpLocations.Controls.Add(Me.Label9)
        Me.grpLocations.Controls.Add(Me.txtNewLoc)
        Me.grpLocations.Controls.Add(Me.btnBrowseNewLoc)
        Me.grpLocations.Controls.Add(Me.Label4)
        Me.grpLocations.Controls.Add(Me.txtOutLoc)
        Me.grpLocations.Controls.Add(Me.btnBrowseOutLoc)
        Me.grpLocations.Location = New System.Drawing.Point(6, 7)
        Me.grpLocations.Name = "grpLocations"
        Me.grpLocations.Size = New System.Drawing.Size(306, 150)
        Me.grpLocations.Text = "Locations for Revision History Creator"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(13, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Previous Repository Location"
        '
        'txtPrevLoc
        '
        Me.txtPrevLoc.Location = New System.Drawing.Point(22, 38)
        Me.txtPrevLoc.Name = "txtPrevLoc"
        Me.txtPrevLoc.Size = New System.Drawing.Size(226, 20)
        '
        'btnBrowsePrevLoc
        '
        Me.btnBrowsePrevLoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBrowsePrevLoc.Location = New System.Drawing.Point(254, 38)
        Me.btnBrowsePrevLoc.Name = "btnBrowsePrevLoc"
        Me.btnBrowsePrevLoc.Size = New System.Drawing.Size(26, 21)
        Me.btnBrowsePrevLoc.Text = "..."
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(13, 61)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "New Repository Location"
        '
        'txtNewLoc
        '
        Me.txtNewLoc.Location = New System.Drawing.Point(22, 77)
        Me.txtNewLoc.Name = "txtNewLoc"
        Me.txtNewLoc.Size = New System.Drawing.Size(226, 20)
        '
        'btnBrowseNewLoc
        '
        Me.btnBrowseNewLoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBrowseNewLoc.Location = New System.Drawing.Point(254, 76)
        Me.btnBrowseNewLoc.Name = "btnBrowseNewLoc"
        Me.btnBrowseNewLoc.Size = New System.Drawing.Size(26, 21)
        Me.btnBrowseNewLoc.Text = "..."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Spreadsheet Output Location"
        '
        'txtOutLoc
        '
        Me.txtOutLoc.Location = New System.Drawing.Point(21, 116)
        Me.txtOutLoc.Name = "txtOutLoc"
        Me.txtOutLoc.Size = New System.Drawing.Size(226, 20)
        '
        'btnBrowseOutLoc
        '
        Me.btnBrowseOutLoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBrowseOutLoc.Location = New System.Drawing.Point(253, 115)
        Me.btnBrowseOutLoc.Name = "btnBrowseOutLoc"
        Me.btnBrowseOutLoc.Size = New System.Drawing.Size(26, 21)
        Me.btnBrowseOutLoc.Text = "..."
        '
        'lblPathToExec
        '
        Me.lblPathToExec.AutoSize = True
        Me.lblPathToExec.Location = New System.Drawing.Point(18, 172)
        Me.lblPathToExec.Name = "lblPathToExec"
        Me.lblPathToExec.Text = "Path to Executable (RevisionHistory.exe)"
        '
        'txtPathToExec
        '
        Me.txtPathToExec.Location = New System.Drawing.Point(21, 188)
        Me.txtPathToExec.Name = "txtPathToExec"
        Me.txtPathToExec.Size = New System.Drawing.Size(234, 20)
        '
        'btnPathToExec
        '
        Me.btnPathToExec.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPathToExec.Location = New System.Drawing.Point(261, 188)
        Me.btnPathToExec.Name = "btnPathToExec"
        Me.btnPathToExec.Size = New System.Drawing.Size(26, 21)
        Me.btnPathToExec.Text = "..."
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtExecutableCommand)
        Me.GroupBox2.Location = New System.Drawing.Point(17, 217)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(274, 117)
        Me.GroupBox2.Text = "Executable Command"
        '
        'txtExecutableCommand
        '
        Me.txtExecutableCommand.Location = New System.Drawing.Point(3, 16)
        Me.txtExecutableCommand.Name = "txtExecutableCommand"
        Me.txtExecutableCommand.Multiline = True
        Me.txtExecutableCommand.Size = New System.Drawing.Size(265, 95)
        '
        'pnlQuickSetup
        '
        Me.pnlQuickSetup.Controls.Add(Me.Label11)
        Me.pnlQuickSetup.Controls.Add(Me.btnQuickSetup)
        Me.pnlQuickSetup.Controls.Add(Me.txtQuickSetupStatus)
        Me.pnlQuickSetup.Location = New System.Drawing.Point(139, 47)
        Me.pnlQuickSetup.Name = "pnlQuickSetup"
        Me.pnlQuickSetup.Size = New System.Drawing.Size(350, 213)
        Me.pnlQuickSetup.Visible = False
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(11, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(328, 60)
        Me.Label11.Text = "Click below to populate all locations with the recommended folders." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "IMPORTANT: This will change all locations you have previously set."
        '
        'btnQuickSetup
        '
        Me.btnQuickSetup.BackgroundImage = Global.QuaroNex.My.Resources.Resources.GoButtonBG
        Me.btnQuickSetup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQuickSetup.Location = New System.Drawing.Point(29, 71)
        Me.btnQuickSetup.Name = "btnQuickSetup"
        Me.btnQuickSetup.Size = New System.Drawing.Size(284, 23)
        Me.btnQuickSetup.Text = "Quick Setup"
        '
        'txtQuickSetupStatus
        '
        Me.txtQuickSetupStatus.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtQuickSetupStatus.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuickSetupStatus.ForeColor = System.Drawing.Color.Firebrick
        Me.txtQuickSetupStatus.Location = New System.Drawing.Point(6, 123)
        Me.txtQuickSetupStatus.Name = "txtQuickSetupStatus"
        Me.txtQuickSetupStatus.ReadOnly = True
        Me.txtQuickSetupStatus.Size = New System.Drawing.Size(341, 23)
        Me.txtQuickSetupStatus.Text = "Quick Setup Complete!"
        Me.txtQuickSetupStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtQuickSetupStatus.Visible = False
        '
        'pnlContentExtractorSettings
        '
        Me.pnlContentExtractorSettings.Controls.Add(Me.grpExtractorLocations)
        Me.pnlContentExtractorSettings.Controls.Add(Me.Label12)
        Me.pnlContentExtractorSettings.Controls.Add(Me.txtPathtoCEExec)
        Me.pnlContentExtractorSettings.Controls.Add(Me.Button1)
        Me.pnlContentExtractorSettings.Controls.Add(Me.GroupBox3)
        Me.pnlContentExtractorSettings.Location = New System.Drawing.Point(139, 3)
        Me.pnlContentExtractorSettings.Name = "pnlContentExtractorSettings"
        Me.pnlContentExtractorSettings.Size = New System.Drawing.Size(350, 347)
        Me.pnlContentExtractorSettings.Visible = False
        '
        'grpExtractorLocations
        '
        Me.grpExtractorLocations.Controls.Add(Me.lblExtractorRepositoryLocation)
        Me.grpExtractorLocations.Controls.Add(Me.txtCEReposLoc)
        Me.grpExtractorLocations.Controls.Add(Me.btnBrowseCEReposLoc)
        Me.grpExtractorLocations.Controls.Add(Me.Label13)
        Me.grpExtractorLocations.Controls.Add(Me.txtCEOutputLoc)
        Me.grpExtractorLocations.Controls.Add(Me.btnBrowseCEOutputLoc)
        Me.grpExtractorLocations.Location = New System.Drawing.Point(7, 7)
        Me.grpExtractorLocations.Name = "grpExtractorLocations"
        Me.grpExtractorLocations.Size = New System.Drawing.Size(306, 120)
        Me.grpExtractorLocations.Text = "Locations for Content Extractor"
        '
        'lblExtractorRepositoryLocation
        '
        Me.lblExtractorRepositoryLocation.AutoSize = True
        Me.lblExtractorRepositoryLocation.Location = New System.Drawing.Point(13, 22)
        Me.lblExtractorRepositoryLocation.Name = "lblExtractorRepositoryLocation"
        Me.lblExtractorRepositoryLocation.Text = "Repository Location"
        '
        'txtCEReposLoc
        '
        Me.txtCEReposLoc.Location = New System.Drawing.Point(22, 38)
        Me.txtCEReposLoc.Name = "txtCEReposLoc"
        Me.txtCEReposLoc.Size = New System.Drawing.Size(226, 20)
        '
        'btnBrowseCEReposLoc
        '
        Me.btnBrowseCEReposLoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBrowseCEReposLoc.Location = New System.Drawing.Point(254, 38)
        Me.btnBrowseCEReposLoc.Name = "btnBrowseCEReposLoc"
        Me.btnBrowseCEReposLoc.Size = New System.Drawing.Size(26, 21)
        Me.btnBrowseCEReposLoc.Text = "..."
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(13, 61)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Output Location"
        '
        'txtCEOutputLoc
        '
        Me.txtCEOutputLoc.Location = New System.Drawing.Point(22, 77)
        Me.txtCEOutputLoc.Name = "txtCEOutputLoc"
        Me.txtCEOutputLoc.Size = New System.Drawing.Size(226, 20)
        '
        'btnBrowseCEOutputLoc
        '
        Me.btnBrowseCEOutputLoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBrowseCEOutputLoc.Location = New System.Drawing.Point(254, 76)
        Me.btnBrowseCEOutputLoc.Name = "btnBrowseCEOutputLoc"
        Me.btnBrowseCEOutputLoc.Size = New System.Drawing.Size(26, 21)
        Me.btnBrowseCEOutputLoc.Text = "..."
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(20, 136)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Path to Executable (ContentGuideExtract.exe)"
        '
        'txtPathtoCEExec
        '
        Me.txtPathtoCEExec.Location = New System.Drawing.Point(23, 152)
        Me.txtPathtoCEExec.Name = "txtPathtoCEExec"
        Me.txtPathtoCEExec.Size = New System.Drawing.Size(234, 20)
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(263, 152)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(26, 21)
        Me.Button1.Text = "..."
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtCEExecutableCommand)
        Me.GroupBox3.Location = New System.Drawing.Point(19, 181)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(274, 117)
        Me.GroupBox3.Text = "Executable Command"
        '
        'txtCEExecutableCommand
        '
        Me.txtCEExecutableCommand.Location = New System.Drawing.Point(3, 16)
        Me.txtCEExecutableCommand.Name = "txtCEExecutableCommand"
        Me.txtCEExecutableCommand.Multiline = True
        Me.txtCEExecutableCommand.Size = New System.Drawing.Size(265, 95)
        '
        'pnlUpdate
        '
        Me.pnlUpdate.Controls.Add(Me.lblLatestVersion)
        Me.pnlUpdate.Controls.Add(Me.lblNewVersion)
        Me.pnlUpdate.Controls.Add(Me.lblVersionAvailable)
        Me.pnlUpdate.Controls.Add(Me.lblWouldYouLikeToUpdate)
        Me.pnlUpdate.Controls.Add(Me.lblWouldYouLikeToUpdateDesc)
        Me.pnlUpdate.Controls.Add(Me.btnUpdate)
        Me.pnlUpdate.Controls.Add(Me.lblDownloading)
        Me.pnlUpdate.Controls.Add(Me.btnOpenDownloadLocation)
        Me.pnlUpdate.Location = New System.Drawing.Point(1, 162)
        Me.pnlUpdate.Name = "pnlUpdate"
        Me.pnlUpdate.Size = New System.Drawing.Size(598, 367)
        Me.pnlUpdate.Visible = False
        '
        'lblLatestVersion
        '
        Me.lblLatestVersion.AutoSize = True
        Me.lblLatestVersion.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLatestVersion.Location = New System.Drawing.Point(30, 20)
        Me.lblLatestVersion.Name = "lblLatestVersion"
        Me.lblLatestVersion.Text = "A new version of SelvoTix DITA Tools is available: "
        '
        'lblNewVersion
        '
        Me.lblNewVersion.AutoSize = True
        Me.lblNewVersion.Font = New System.Drawing.Font("Trebuchet MS", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewVersion.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblNewVersion.Location = New System.Drawing.Point(30, 45)
        Me.lblNewVersion.Name = "lblNewVersion"
        Me.lblNewVersion.Text = "New version"
        '
        'lblVersionAvailable
        '
        Me.lblVersionAvailable.AutoSize = True
        Me.lblVersionAvailable.Location = New System.Drawing.Point(30, 75)
        Me.lblVersionAvailable.Name = "lblVersionAvailable"
        Me.lblVersionAvailable.Text = "Installed version"
        '
        'lblWouldYouLikeToUpdate
        '
        Me.lblWouldYouLikeToUpdate.AutoSize = True
        Me.lblWouldYouLikeToUpdate.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWouldYouLikeToUpdate.Location = New System.Drawing.Point(30, 110)
        Me.lblWouldYouLikeToUpdate.Name = "lblWouldYouLikeToUpdate"
        Me.lblWouldYouLikeToUpdate.Text = "Would you like to update?"
        '
        'lblWouldYouLikeToUpdateDesc
        '
        Me.lblWouldYouLikeToUpdateDesc.AutoSize = True
        Me.lblWouldYouLikeToUpdateDesc.Location = New System.Drawing.Point(30, 130)
        Me.lblWouldYouLikeToUpdateDesc.Name = "lblWouldYouLikeToUpdateDesc"
        Me.lblWouldYouLikeToUpdateDesc.Text = "Update saves the new version's installer in a folder that you choose."
        '
        'btnUpdate
        '
        Me.btnUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpdate.Location = New System.Drawing.Point(30, 160)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(120, 32)
        Me.btnUpdate.Text = "Update"
        '
        'lblDownloading
        '
        Me.lblDownloading.AutoSize = True
        Me.lblDownloading.Location = New System.Drawing.Point(30, 205)
        Me.lblDownloading.Name = "lblDownloading"
        Me.lblDownloading.Text = "Downloading..."
        Me.lblDownloading.Visible = False
        '
        'btnOpenDownloadLocation
        '
        Me.btnOpenDownloadLocation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOpenDownloadLocation.Location = New System.Drawing.Point(30, 230)
        Me.btnOpenDownloadLocation.Name = "btnOpenDownloadLocation"
        Me.btnOpenDownloadLocation.Size = New System.Drawing.Size(180, 28)
        Me.btnOpenDownloadLocation.Text = "Open Download Location"
        Me.btnOpenDownloadLocation.Visible = False
        '
        'frmHome
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(800, 550)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnMinimize)
        Me.Controls.Add(Me.lblHelp)
        Me.Controls.Add(Me.picHelp)
        Me.Controls.Add(Me.lblSettings)
        Me.Controls.Add(Me.picSettingsIcon)
        Me.Controls.Add(Me.lblAppTitle)
        Me.Controls.Add(Me.picHeader)
        Me.Controls.Add(Me.btnHome)
        Me.Controls.Add(Me.btnRevisionHistory)
        Me.Controls.Add(Me.btnContentGuide)
        Me.Controls.Add(Me.picTALLENEXLogo)
        Me.Controls.Add(Me.lblWK)
        Me.Controls.Add(Me.lblFS)
        Me.Controls.Add(Me.picButtonbar)
        Me.Controls.Add(Me.pnlInfo)
        Me.Controls.Add(Me.picCheckforVersion)
        Me.Controls.Add(Me.pnlSidebarHome)
        Me.Controls.Add(Me.pnlSidebarRevisionHistory)
        Me.Controls.Add(Me.pnlSidebarContentExtractor)
        Me.Controls.Add(Me.pnlSidebarDocumentToolsUpdate)
        Me.Controls.Add(Me.pnlSidebarSettings)
        Me.Controls.Add(Me.pnlReleaseNotes)
        Me.Controls.Add(Me.pnlHome)
        Me.Controls.Add(Me.pnlRevisionHistory)
        Me.Controls.Add(Me.pnlContentExtractor)
        Me.Controls.Add(Me.pnlSettings)
        Me.Controls.Add(Me.pnlUpdate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmHome"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SelvoTix Document Tools"
        Me.pnlInfo.ResumeLayout(False)
        Me.pnlInfo.PerformLayout()
        Me.pnlSidebarHome.ResumeLayout(False)
        Me.pnlSidebarHome.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnlSidebarRevisionHistory.ResumeLayout(False)
        Me.pnlSidebarRevisionHistory.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.pnlSidebarContentExtractor.ResumeLayout(False)
        Me.pnlSidebarContentExtractor.PerformLayout()
        Me.pnlSidebarDocumentToolsUpdate.ResumeLayout(False)
        Me.pnlSidebarDocumentToolsUpdate.PerformLayout()
        Me.pnlSidebarSettings.ResumeLayout(False)
        Me.pnlSidebarSettings.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.pnlReleaseNotes.ResumeLayout(False)
        Me.pnlHome.ResumeLayout(False)
        Me.pnlHome.PerformLayout()
        Me.pnlRevisionHistory.ResumeLayout(False)
        Me.pnlRevisionHistory.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.pnlWait.ResumeLayout(False)
        Me.pnlWait.PerformLayout()
        Me.pnlContentExtractor.ResumeLayout(False)
        Me.pnlContentExtractor.PerformLayout()
        Me.pnlWaitCE.ResumeLayout(False)
        Me.pnlWaitCE.PerformLayout()
        Me.pnlSettings.ResumeLayout(False)
        Me.pnlSettings.PerformLayout()
        Me.pnlRevHistTool.ResumeLayout(False)
        Me.pnlRevHistTool.PerformLayout()
        Me.grpLocations.ResumeLayout(False)
        Me.grpLocations.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.pnlQuickSetup.ResumeLayout(False)
        Me.pnlQuickSetup.PerformLayout()
        Me.pnlContentExtractorSettings.ResumeLayout(False)
        Me.pnlContentExtractorSettings.PerformLayout()
        Me.grpExtractorLocations.ResumeLayout(False)
        Me.grpExtractorLocations.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.pnlUpdate.ResumeLayout(False)
        Me.pnlUpdate.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHelp As System.Windows.Forms.Label
    Friend WithEvents picHelp As System.Windows.Forms.PictureBox
    Friend WithEvents picSettingsIcon As System.Windows.Forms.PictureBox
    Friend WithEvents lblSettings As System.Windows.Forms.Label
    Friend WithEvents picButtonbar As System.Windows.Forms.PictureBox
    Friend WithEvents lblAppTitle As System.Windows.Forms.Label
    Friend WithEvents btnMinimize As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblFS As System.Windows.Forms.Label
    Friend WithEvents lblWK As System.Windows.Forms.Label
    Friend WithEvents picTALLENEXLogo As System.Windows.Forms.PictureBox
    Friend WithEvents btnContentGuide As System.Windows.Forms.Button
    Friend WithEvents btnRevisionHistory As System.Windows.Forms.Button
    Friend WithEvents pnlInfo As System.Windows.Forms.Panel
    Friend WithEvents lblInfoDesc As System.Windows.Forms.Label
    Friend WithEvents lblInfoHeading As System.Windows.Forms.Label
    Friend WithEvents picGreenIcon As System.Windows.Forms.PictureBox
    Friend WithEvents pnlSidebarRevisionHistory As System.Windows.Forms.Panel
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabelStepsForContentPrep As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabel8 As System.Windows.Forms.LinkLabel
    Friend WithEvents pnlHome As System.Windows.Forms.Panel
    Friend WithEvents wbHome As System.Windows.Forms.WebBrowser
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents pnlSidebarHome As System.Windows.Forms.Panel
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents lnkDocToolsReleaseNotes As System.Windows.Forms.LinkLabel
    Friend WithEvents StripStatusVersion As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StripStatusCheckUpdate As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents pnlRevisionHistory As System.Windows.Forms.Panel
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents txtConvertDesc As System.Windows.Forms.TextBox
    Friend WithEvents picCheckforVersion As System.Windows.Forms.PictureBox
    Friend WithEvents cboLOB As System.Windows.Forms.ComboBox
    Friend WithEvents dudYear As System.Windows.Forms.DomainUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dudMonth As System.Windows.Forms.DomainUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtRevLevel As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblFilename As System.Windows.Forms.Label
End Class
