<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgSettings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Quick Setup")
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Revision History Tool")
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Content Extractor")
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Registry Settings")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgSettings))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.txtPathToExec = New System.Windows.Forms.TextBox()
        Me.lblPathToExec = New System.Windows.Forms.Label()
        Me.btnPathToExec = New System.Windows.Forms.Button()
        Me.btnDelLocSettings = New System.Windows.Forms.Button()
        Me.btnDelDocSettings = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnDeleteAllSettings = New System.Windows.Forms.Button()
        Me.txtPathtoCEExec = New System.Windows.Forms.TextBox()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.lblSettingsHeading = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.pnlRegistrySettings = New System.Windows.Forms.Panel()
        Me.txtRegistryStatus = New System.Windows.Forms.TextBox()
        Me.pnlRevHistTool = New System.Windows.Forms.Panel()
        Me.grpLocations = New System.Windows.Forms.GroupBox()
        Me.btnBrowseOutLoc = New System.Windows.Forms.Button()
        Me.btnBrowseNewLoc = New System.Windows.Forms.Button()
        Me.txtOutLoc = New System.Windows.Forms.TextBox()
        Me.txtNewLoc = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnBrowsePrevLoc = New System.Windows.Forms.Button()
        Me.txtPrevLoc = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtExecutableCommand = New System.Windows.Forms.TextBox()
        Me.pnlQuickSetup = New System.Windows.Forms.Panel()
        Me.txtQuickSetupStatus = New System.Windows.Forms.TextBox()
        Me.btnQuickSetup = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnlOutput = New System.Windows.Forms.Panel()
        Me.pnlLocations = New System.Windows.Forms.Panel()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.txtCEOutputLoc = New System.Windows.Forms.TextBox()
        Me.txtCEReposLoc = New System.Windows.Forms.TextBox()
        Me.txtCEExecutableCommand = New System.Windows.Forms.TextBox()
        Me.pnlContentExtractor = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.grpExtractorLocations = New System.Windows.Forms.GroupBox()
        Me.btnBrowseCEOutputLoc = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnBrowseCEReposLoc = New System.Windows.Forms.Button()
        Me.lblExtractorRepositoryLocation = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.pnlRegistrySettings.SuspendLayout()
        Me.pnlRevHistTool.SuspendLayout()
        Me.grpLocations.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnlQuickSetup.SuspendLayout()
        Me.pnlContentExtractor.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.grpExtractorLocations.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(1074, 687)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OK_Button.Location = New System.Drawing.Point(76, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'txtPathToExec
        '
        Me.txtPathToExec.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HelpProvider1.SetHelpKeyword(Me.txtPathToExec, "Path to Executable")
        Me.HelpProvider1.SetHelpNavigator(Me.txtPathToExec, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.txtPathToExec.Location = New System.Drawing.Point(21, 188)
        Me.txtPathToExec.Name = "txtPathToExec"
        Me.HelpProvider1.SetShowHelp(Me.txtPathToExec, True)
        Me.txtPathToExec.Size = New System.Drawing.Size(234, 20)
        Me.txtPathToExec.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.txtPathToExec, "Displays the selected path for the location of the Revision History tool." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "It is suggested to " & _
                "use the location of: C:\Bririzo_RevHst\")
        '
        'lblPathToExec
        '
        Me.lblPathToExec.AutoSize = True
        Me.lblPathToExec.Location = New System.Drawing.Point(18, 172)
        Me.lblPathToExec.Name = "lblPathToExec"
        Me.lblPathToExec.Size = New System.Drawing.Size(199, 13)
        Me.lblPathToExec.TabIndex = 1
        Me.lblPathToExec.Text = "Path to Executable (RevisionHistory.exe)"
        '
        'btnPathToExec
        '
        Me.btnPathToExec.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPathToExec.Location = New System.Drawing.Point(261, 188)
        Me.btnPathToExec.Name = "btnPathToExec"
        Me.btnPathToExec.Size = New System.Drawing.Size(26, 21)
        Me.btnPathToExec.TabIndex = 0
        Me.btnPathToExec.Text = "..."
        Me.btnPathToExec.UseVisualStyleBackColor = True
        '
        'btnDelLocSettings
        '
        Me.btnDelLocSettings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelLocSettings.Location = New System.Drawing.Point(19, 34)
        Me.btnDelLocSettings.Name = "btnDelLocSettings"
        Me.btnDelLocSettings.Size = New System.Drawing.Size(246, 23)
        Me.btnDelLocSettings.TabIndex = 1
        Me.btnDelLocSettings.Text = "Delete Locations Settings"
        Me.ToolTip1.SetToolTip(Me.btnDelLocSettings, "Click to dete all Location settings within the registry. This includes:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- P" & _
                "revious Bririzo Repository Location" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- New Bririzo R" & _
                "epository Location" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- Output Location")
        Me.btnDelLocSettings.UseVisualStyleBackColor = True
        '
        'btnDelDocSettings
        '
        Me.btnDelDocSettings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelDocSettings.Location = New System.Drawing.Point(19, 6)
        Me.btnDelDocSettings.Name = "btnDelDocSettings"
        Me.btnDelDocSettings.Size = New System.Drawing.Size(246, 23)
        Me.btnDelDocSettings.TabIndex = 0
        Me.btnDelDocSettings.Text = "Delete Document Details Settings"
        Me.ToolTip1.SetToolTip(Me.btnDelDocSettings, "Click to delete all Document Details settings. This includes:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- Line of Busin" & _
                "ess" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- Revision Level" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- " & _
                "Release Date")
        Me.btnDelDocSettings.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'btnDeleteAllSettings
        '
        Me.btnDeleteAllSettings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDeleteAllSettings.Location = New System.Drawing.Point(19, 63)
        Me.btnDeleteAllSettings.Name = "btnDeleteAllSettings"
        Me.btnDeleteAllSettings.Size = New System.Drawing.Size(246, 23)
        Me.btnDeleteAllSettings.TabIndex = 2
        Me.btnDeleteAllSettings.Text = "Delete All Registry Settings"
        Me.ToolTip1.SetToolTip(Me.btnDeleteAllSettings, "Click to dete all Location settings within the registry. This includes:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- P" & _
                "revious Bririzo Repository Location" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- New Bririzo R" & _
                "epository Location" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- Output Location")
        Me.btnDeleteAllSettings.UseVisualStyleBackColor = True
        '
        'txtPathtoCEExec
        '
        Me.txtPathtoCEExec.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HelpProvider1.SetHelpKeyword(Me.txtPathtoCEExec, "Path to Content Extractor Executable")
        Me.HelpProvider1.SetHelpNavigator(Me.txtPathtoCEExec, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.txtPathtoCEExec.Location = New System.Drawing.Point(23, 152)
        Me.txtPathtoCEExec.Name = "txtPathtoCEExec"
        Me.HelpProvider1.SetShowHelp(Me.txtPathtoCEExec, True)
        Me.txtPathtoCEExec.Size = New System.Drawing.Size(234, 20)
        Me.txtPathtoCEExec.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.txtPathtoCEExec, "Displays the selected path for the location of the Revision History tool." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "It is suggested to " & _
                "use the location of: C:\Bririzo_RevHst\")
        '
        'TreeView1
        '
        Me.TreeView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeView1.Location = New System.Drawing.Point(0, 0)
        Me.TreeView1.Name = "TreeView1"
        TreeNode9.Name = "nQuickSetup"
        TreeNode9.Text = "Quick Setup"
        TreeNode10.Name = "nRevisionHistoryTool"
        TreeNode10.Text = "Revision History Tool"
        TreeNode11.Name = "nExtractor"
        TreeNode11.Text = "Content Extractor"
        TreeNode12.Name = "nRegistrySettings"
        TreeNode12.Text = "Registry Settings"
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode9, TreeNode10, TreeNode11, TreeNode12})
        Me.TreeView1.Size = New System.Drawing.Size(142, 385)
        Me.TreeView1.TabIndex = 3
        '
        'lblSettingsHeading
        '
        Me.lblSettingsHeading.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblSettingsHeading.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSettingsHeading.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSettingsHeading.ForeColor = System.Drawing.Color.White
        Me.lblSettingsHeading.Location = New System.Drawing.Point(148, 5)
        Me.lblSettingsHeading.Name = "lblSettingsHeading"
        Me.lblSettingsHeading.Size = New System.Drawing.Size(351, 30)
        Me.lblSettingsHeading.TabIndex = 4
        Me.lblSettingsHeading.Text = "Settings"
        Me.lblSettingsHeading.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(1232, 724)
        Me.ShapeContainer1.TabIndex = 5
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape2
        '
        Me.LineShape2.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 2
        Me.LineShape2.X2 = 496
        Me.LineShape2.Y1 = 393
        Me.LineShape2.Y2 = 393
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 0
        Me.LineShape1.X2 = 75
        Me.LineShape1.Y1 = 0
        Me.LineShape1.Y2 = 23
        '
        'pnlRegistrySettings
        '
        Me.pnlRegistrySettings.Controls.Add(Me.txtRegistryStatus)
        Me.pnlRegistrySettings.Controls.Add(Me.btnDeleteAllSettings)
        Me.pnlRegistrySettings.Controls.Add(Me.btnDelDocSettings)
        Me.pnlRegistrySettings.Controls.Add(Me.btnDelLocSettings)
        Me.HelpProvider1.SetHelpKeyword(Me.pnlRegistrySettings, "Registry Settings")
        Me.HelpProvider1.SetHelpNavigator(Me.pnlRegistrySettings, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.pnlRegistrySettings.Location = New System.Drawing.Point(867, 12)
        Me.pnlRegistrySettings.Name = "pnlRegistrySettings"
        Me.HelpProvider1.SetShowHelp(Me.pnlRegistrySettings, True)
        Me.pnlRegistrySettings.Size = New System.Drawing.Size(350, 213)
        Me.pnlRegistrySettings.TabIndex = 6
        Me.pnlRegistrySettings.Visible = False
        '
        'txtRegistryStatus
        '
        Me.txtRegistryStatus.BackColor = System.Drawing.SystemColors.Control
        Me.txtRegistryStatus.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRegistryStatus.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRegistryStatus.ForeColor = System.Drawing.Color.Firebrick
        Me.txtRegistryStatus.Location = New System.Drawing.Point(8, 95)
        Me.txtRegistryStatus.Name = "txtRegistryStatus"
        Me.txtRegistryStatus.Size = New System.Drawing.Size(264, 23)
        Me.txtRegistryStatus.TabIndex = 11
        Me.txtRegistryStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtRegistryStatus.Visible = False
        '
        'pnlRevHistTool
        '
        Me.pnlRevHistTool.AutoScroll = True
        Me.pnlRevHistTool.Controls.Add(Me.grpLocations)
        Me.pnlRevHistTool.Controls.Add(Me.GroupBox1)
        Me.pnlRevHistTool.Controls.Add(Me.btnPathToExec)
        Me.pnlRevHistTool.Controls.Add(Me.txtPathToExec)
        Me.pnlRevHistTool.Controls.Add(Me.lblPathToExec)
        Me.pnlRevHistTool.Location = New System.Drawing.Point(148, 38)
        Me.pnlRevHistTool.Name = "pnlRevHistTool"
        Me.pnlRevHistTool.Size = New System.Drawing.Size(350, 347)
        Me.pnlRevHistTool.TabIndex = 7
        Me.pnlRevHistTool.Visible = False
        '
        'grpLocations
        '
        Me.grpLocations.Controls.Add(Me.btnBrowseOutLoc)
        Me.grpLocations.Controls.Add(Me.btnBrowseNewLoc)
        Me.grpLocations.Controls.Add(Me.txtOutLoc)
        Me.grpLocations.Controls.Add(Me.txtNewLoc)
        Me.grpLocations.Controls.Add(Me.Label4)
        Me.grpLocations.Controls.Add(Me.Label3)
        Me.grpLocations.Controls.Add(Me.btnBrowsePrevLoc)
        Me.grpLocations.Controls.Add(Me.txtPrevLoc)
        Me.grpLocations.Controls.Add(Me.Label2)
        Me.grpLocations.Location = New System.Drawing.Point(6, 7)
        Me.grpLocations.Name = "grpLocations"
        Me.grpLocations.Size = New System.Drawing.Size(306, 150)
        Me.grpLocations.TabIndex = 4
        Me.grpLocations.TabStop = False
        Me.grpLocations.Text = "Locations for Revision History Creator"
        '
        'btnBrowseOutLoc
        '
        Me.btnBrowseOutLoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBrowseOutLoc.Location = New System.Drawing.Point(253, 115)
        Me.btnBrowseOutLoc.Name = "btnBrowseOutLoc"
        Me.btnBrowseOutLoc.Size = New System.Drawing.Size(26, 21)
        Me.btnBrowseOutLoc.TabIndex = 8
        Me.btnBrowseOutLoc.Text = "..."
        Me.btnBrowseOutLoc.UseVisualStyleBackColor = True
        '
        'btnBrowseNewLoc
        '
        Me.btnBrowseNewLoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBrowseNewLoc.Location = New System.Drawing.Point(254, 76)
        Me.btnBrowseNewLoc.Name = "btnBrowseNewLoc"
        Me.btnBrowseNewLoc.Size = New System.Drawing.Size(26, 21)
        Me.btnBrowseNewLoc.TabIndex = 5
        Me.btnBrowseNewLoc.Text = "..."
        Me.btnBrowseNewLoc.UseVisualStyleBackColor = True
        '
        'txtOutLoc
        '
        Me.txtOutLoc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HelpProvider1.SetHelpKeyword(Me.txtOutLoc, "Output Location")
        Me.HelpProvider1.SetHelpNavigator(Me.txtOutLoc, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.txtOutLoc.Location = New System.Drawing.Point(21, 116)
        Me.txtOutLoc.Name = "txtOutLoc"
        Me.HelpProvider1.SetShowHelp(Me.txtOutLoc, True)
        Me.txtOutLoc.Size = New System.Drawing.Size(226, 20)
        Me.txtOutLoc.TabIndex = 7
        '
        'txtNewLoc
        '
        Me.txtNewLoc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HelpProvider1.SetHelpKeyword(Me.txtNewLoc, "New Bririzo Repository Location")
        Me.HelpProvider1.SetHelpNavigator(Me.txtNewLoc, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.txtNewLoc.Location = New System.Drawing.Point(22, 77)
        Me.txtNewLoc.Name = "txtNewLoc"
        Me.HelpProvider1.SetShowHelp(Me.txtNewLoc, True)
        Me.txtNewLoc.Size = New System.Drawing.Size(226, 20)
        Me.txtNewLoc.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(143, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Spreadsheet Ouput Location"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(126, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "New Repository Location"
        '
        'btnBrowsePrevLoc
        '
        Me.btnBrowsePrevLoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBrowsePrevLoc.Location = New System.Drawing.Point(254, 38)
        Me.btnBrowsePrevLoc.Name = "btnBrowsePrevLoc"
        Me.btnBrowsePrevLoc.Size = New System.Drawing.Size(26, 21)
        Me.btnBrowsePrevLoc.TabIndex = 2
        Me.btnBrowsePrevLoc.Text = "..."
        Me.btnBrowsePrevLoc.UseVisualStyleBackColor = True
        '
        'txtPrevLoc
        '
        Me.txtPrevLoc.BackColor = System.Drawing.SystemColors.Window
        Me.txtPrevLoc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HelpProvider1.SetHelpKeyword(Me.txtPrevLoc, "Previous Bririzo Repository Location")
        Me.HelpProvider1.SetHelpNavigator(Me.txtPrevLoc, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.txtPrevLoc.Location = New System.Drawing.Point(22, 38)
        Me.txtPrevLoc.Name = "txtPrevLoc"
        Me.HelpProvider1.SetShowHelp(Me.txtPrevLoc, True)
        Me.txtPrevLoc.Size = New System.Drawing.Size(226, 20)
        Me.txtPrevLoc.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(145, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Previous Repository Location"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtExecutableCommand)
        Me.GroupBox1.Location = New System.Drawing.Point(17, 217)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(274, 117)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Executable Command"
        '
        'txtExecutableCommand
        '
        Me.txtExecutableCommand.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HelpProvider1.SetHelpKeyword(Me.txtExecutableCommand, "Executable Command")
        Me.HelpProvider1.SetHelpNavigator(Me.txtExecutableCommand, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.txtExecutableCommand.Location = New System.Drawing.Point(3, 16)
        Me.txtExecutableCommand.Multiline = True
        Me.txtExecutableCommand.Name = "txtExecutableCommand"
        Me.HelpProvider1.SetShowHelp(Me.txtExecutableCommand, True)
        Me.txtExecutableCommand.Size = New System.Drawing.Size(265, 95)
        Me.txtExecutableCommand.TabIndex = 0
        '
        'pnlQuickSetup
        '
        Me.pnlQuickSetup.Controls.Add(Me.txtQuickSetupStatus)
        Me.pnlQuickSetup.Controls.Add(Me.btnQuickSetup)
        Me.pnlQuickSetup.Controls.Add(Me.Label1)
        Me.HelpProvider1.SetHelpKeyword(Me.pnlQuickSetup, "Quick Setup")
        Me.HelpProvider1.SetHelpNavigator(Me.pnlQuickSetup, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.pnlQuickSetup.Location = New System.Drawing.Point(504, 12)
        Me.pnlQuickSetup.Name = "pnlQuickSetup"
        Me.HelpProvider1.SetShowHelp(Me.pnlQuickSetup, True)
        Me.pnlQuickSetup.Size = New System.Drawing.Size(350, 213)
        Me.pnlQuickSetup.TabIndex = 8
        Me.pnlQuickSetup.Visible = False
        '
        'txtQuickSetupStatus
        '
        Me.txtQuickSetupStatus.BackColor = System.Drawing.SystemColors.Control
        Me.txtQuickSetupStatus.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtQuickSetupStatus.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuickSetupStatus.ForeColor = System.Drawing.Color.Firebrick
        Me.txtQuickSetupStatus.Location = New System.Drawing.Point(6, 123)
        Me.txtQuickSetupStatus.Name = "txtQuickSetupStatus"
        Me.txtQuickSetupStatus.Size = New System.Drawing.Size(341, 23)
        Me.txtQuickSetupStatus.TabIndex = 10
        Me.txtQuickSetupStatus.Text = "Quick Setup Complete!"
        Me.txtQuickSetupStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtQuickSetupStatus.Visible = False
        '
        'btnQuickSetup
        '
        Me.btnQuickSetup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQuickSetup.Location = New System.Drawing.Point(29, 71)
        Me.btnQuickSetup.Name = "btnQuickSetup"
        Me.btnQuickSetup.Size = New System.Drawing.Size(284, 23)
        Me.btnQuickSetup.TabIndex = 9
        Me.btnQuickSetup.Text = "Quick Setup"
        Me.btnQuickSetup.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(328, 52)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Click below to populate all locations with those defined  by SelvoTix " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "as best practices." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "IMP" & _
            "ORTANT: This will change all locations you have previously set."
        '
        'pnlOutput
        '
        Me.pnlOutput.Location = New System.Drawing.Point(51, 408)
        Me.pnlOutput.Name = "pnlOutput"
        Me.pnlOutput.Size = New System.Drawing.Size(350, 213)
        Me.pnlOutput.TabIndex = 9
        Me.pnlOutput.Visible = False
        '
        'pnlLocations
        '
        Me.pnlLocations.AutoScroll = True
        Me.pnlLocations.Location = New System.Drawing.Point(504, 476)
        Me.pnlLocations.Name = "pnlLocations"
        Me.pnlLocations.Size = New System.Drawing.Size(350, 213)
        Me.pnlLocations.TabIndex = 10
        Me.pnlLocations.Visible = False
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Revision_History_Creator.chm"
        '
        'txtCEOutputLoc
        '
        Me.txtCEOutputLoc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HelpProvider1.SetHelpKeyword(Me.txtCEOutputLoc, "Content Output Location")
        Me.HelpProvider1.SetHelpNavigator(Me.txtCEOutputLoc, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.txtCEOutputLoc.Location = New System.Drawing.Point(22, 77)
        Me.txtCEOutputLoc.Name = "txtCEOutputLoc"
        Me.HelpProvider1.SetShowHelp(Me.txtCEOutputLoc, True)
        Me.txtCEOutputLoc.Size = New System.Drawing.Size(226, 20)
        Me.txtCEOutputLoc.TabIndex = 7
        '
        'txtCEReposLoc
        '
        Me.txtCEReposLoc.BackColor = System.Drawing.SystemColors.Window
        Me.txtCEReposLoc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HelpProvider1.SetHelpKeyword(Me.txtCEReposLoc, "Requirements Repository Location")
        Me.HelpProvider1.SetHelpNavigator(Me.txtCEReposLoc, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.txtCEReposLoc.Location = New System.Drawing.Point(22, 38)
        Me.txtCEReposLoc.Name = "txtCEReposLoc"
        Me.HelpProvider1.SetShowHelp(Me.txtCEReposLoc, True)
        Me.txtCEReposLoc.Size = New System.Drawing.Size(226, 20)
        Me.txtCEReposLoc.TabIndex = 1
        '
        'txtCEExecutableCommand
        '
        Me.txtCEExecutableCommand.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HelpProvider1.SetHelpKeyword(Me.txtCEExecutableCommand, "Content Guide Extractor Executable Command")
        Me.HelpProvider1.SetHelpNavigator(Me.txtCEExecutableCommand, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.txtCEExecutableCommand.Location = New System.Drawing.Point(3, 16)
        Me.txtCEExecutableCommand.Multiline = True
        Me.txtCEExecutableCommand.Name = "txtCEExecutableCommand"
        Me.HelpProvider1.SetShowHelp(Me.txtCEExecutableCommand, True)
        Me.txtCEExecutableCommand.Size = New System.Drawing.Size(265, 95)
        Me.txtCEExecutableCommand.TabIndex = 0
        '
        'pnlContentExtractor
        '
        Me.pnlContentExtractor.Controls.Add(Me.GroupBox2)
        Me.pnlContentExtractor.Controls.Add(Me.Button1)
        Me.pnlContentExtractor.Controls.Add(Me.txtPathtoCEExec)
        Me.pnlContentExtractor.Controls.Add(Me.Label6)
        Me.pnlContentExtractor.Controls.Add(Me.grpExtractorLocations)
        Me.pnlContentExtractor.Location = New System.Drawing.Point(867, 241)
        Me.pnlContentExtractor.Name = "pnlContentExtractor"
        Me.pnlContentExtractor.Size = New System.Drawing.Size(350, 347)
        Me.pnlContentExtractor.TabIndex = 11
        Me.pnlContentExtractor.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtCEExecutableCommand)
        Me.GroupBox2.Location = New System.Drawing.Point(19, 181)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(274, 117)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Executable Command"
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(263, 152)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(26, 21)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(20, 136)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(224, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Path to Executable (ContentGuideExtract.exe)"
        '
        'grpExtractorLocations
        '
        Me.grpExtractorLocations.Controls.Add(Me.btnBrowseCEOutputLoc)
        Me.grpExtractorLocations.Controls.Add(Me.txtCEOutputLoc)
        Me.grpExtractorLocations.Controls.Add(Me.Label5)
        Me.grpExtractorLocations.Controls.Add(Me.btnBrowseCEReposLoc)
        Me.grpExtractorLocations.Controls.Add(Me.txtCEReposLoc)
        Me.grpExtractorLocations.Controls.Add(Me.lblExtractorRepositoryLocation)
        Me.grpExtractorLocations.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.grpExtractorLocations.Location = New System.Drawing.Point(7, 7)
        Me.grpExtractorLocations.Name = "grpExtractorLocations"
        Me.grpExtractorLocations.Size = New System.Drawing.Size(306, 120)
        Me.grpExtractorLocations.TabIndex = 2
        Me.grpExtractorLocations.TabStop = False
        Me.grpExtractorLocations.Text = "Locations for Content Extractor"
        '
        'btnBrowseCEOutputLoc
        '
        Me.btnBrowseCEOutputLoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBrowseCEOutputLoc.Location = New System.Drawing.Point(254, 76)
        Me.btnBrowseCEOutputLoc.Name = "btnBrowseCEOutputLoc"
        Me.btnBrowseCEOutputLoc.Size = New System.Drawing.Size(26, 21)
        Me.btnBrowseCEOutputLoc.TabIndex = 8
        Me.btnBrowseCEOutputLoc.Text = "..."
        Me.btnBrowseCEOutputLoc.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 61)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Ouput Location"
        '
        'btnBrowseCEReposLoc
        '
        Me.btnBrowseCEReposLoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBrowseCEReposLoc.Location = New System.Drawing.Point(254, 38)
        Me.btnBrowseCEReposLoc.Name = "btnBrowseCEReposLoc"
        Me.btnBrowseCEReposLoc.Size = New System.Drawing.Size(26, 21)
        Me.btnBrowseCEReposLoc.TabIndex = 2
        Me.btnBrowseCEReposLoc.Text = "..."
        Me.btnBrowseCEReposLoc.UseVisualStyleBackColor = True
        '
        'lblExtractorRepositoryLocation
        '
        Me.lblExtractorRepositoryLocation.AutoSize = True
        Me.lblExtractorRepositoryLocation.Location = New System.Drawing.Point(13, 22)
        Me.lblExtractorRepositoryLocation.Name = "lblExtractorRepositoryLocation"
        Me.lblExtractorRepositoryLocation.Size = New System.Drawing.Size(101, 13)
        Me.lblExtractorRepositoryLocation.TabIndex = 0
        Me.lblExtractorRepositoryLocation.Text = "Repository Location"
        '
        'dlgSettings
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1232, 724)
        Me.Controls.Add(Me.pnlContentExtractor)
        Me.Controls.Add(Me.pnlLocations)
        Me.Controls.Add(Me.pnlOutput)
        Me.Controls.Add(Me.pnlQuickSetup)
        Me.Controls.Add(Me.pnlRevHistTool)
        Me.Controls.Add(Me.pnlRegistrySettings)
        Me.Controls.Add(Me.lblSettingsHeading)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.pnlRegistrySettings.ResumeLayout(False)
        Me.pnlRegistrySettings.PerformLayout()
        Me.pnlRevHistTool.ResumeLayout(False)
        Me.pnlRevHistTool.PerformLayout()
        Me.grpLocations.ResumeLayout(False)
        Me.grpLocations.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnlQuickSetup.ResumeLayout(False)
        Me.pnlQuickSetup.PerformLayout()
        Me.pnlContentExtractor.ResumeLayout(False)
        Me.pnlContentExtractor.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.grpExtractorLocations.ResumeLayout(False)
        Me.grpExtractorLocations.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents btnDelLocSettings As System.Windows.Forms.Button
    Friend WithEvents btnDelDocSettings As System.Windows.Forms.Button
    Friend WithEvents txtPathToExec As System.Windows.Forms.TextBox
    Friend WithEvents lblPathToExec As System.Windows.Forms.Label
    Friend WithEvents btnPathToExec As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents lblSettingsHeading As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents pnlRegistrySettings As System.Windows.Forms.Panel
    Friend WithEvents pnlRevHistTool As System.Windows.Forms.Panel
    Friend WithEvents pnlQuickSetup As System.Windows.Forms.Panel
    Friend WithEvents btnQuickSetup As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtExecutableCommand As System.Windows.Forms.TextBox
    Friend WithEvents txtQuickSetupStatus As System.Windows.Forms.TextBox
    Friend WithEvents btnDeleteAllSettings As System.Windows.Forms.Button
    Friend WithEvents txtRegistryStatus As System.Windows.Forms.TextBox
    Friend WithEvents pnlOutput As System.Windows.Forms.Panel
    Friend WithEvents pnlLocations As System.Windows.Forms.Panel
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents pnlContentExtractor As System.Windows.Forms.Panel
    Friend WithEvents grpExtractorLocations As System.Windows.Forms.GroupBox
    Friend WithEvents btnBrowseCEOutputLoc As System.Windows.Forms.Button
    Friend WithEvents txtCEOutputLoc As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnBrowseCEReposLoc As System.Windows.Forms.Button
    Friend WithEvents txtCEReposLoc As System.Windows.Forms.TextBox
    Friend WithEvents lblExtractorRepositoryLocation As System.Windows.Forms.Label
    Friend WithEvents grpLocations As System.Windows.Forms.GroupBox
    Friend WithEvents btnBrowseOutLoc As System.Windows.Forms.Button
    Friend WithEvents btnBrowseNewLoc As System.Windows.Forms.Button
    Friend WithEvents txtOutLoc As System.Windows.Forms.TextBox
    Friend WithEvents txtNewLoc As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnBrowsePrevLoc As System.Windows.Forms.Button
    Friend WithEvents txtPrevLoc As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCEExecutableCommand As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtPathtoCEExec As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label

End Class
