<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlDocDetails = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.grpFilename = New System.Windows.Forms.GroupBox()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblTimer = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.pnlContentExtractor = New System.Windows.Forms.Panel()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.flwToolSelector = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnRevHistCreator = New System.Windows.Forms.Button()
        Me.btnContentExtractor = New System.Windows.Forms.Button()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.picShadowRt = New System.Windows.Forms.PictureBox()
        Me.picMenuShadow = New System.Windows.Forms.PictureBox()
        Me.pnlTips = New System.Windows.Forms.Panel()
        Me.picCloseTips = New System.Windows.Forms.PictureBox()
        Me.chkShowOnStartup = New System.Windows.Forms.CheckBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTips = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReleaseNotes = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.StatusStrip1.SuspendLayout()
        Me.pnlDocDetails.SuspendLayout()
        Me.pnlContentExtractor.SuspendLayout()
        Me.flwToolSelector.SuspendLayout()
        CType(Me.picShadowRt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMenuShadow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTips.SuspendLayout()
        CType(Me.picCloseTips, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 514)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1432, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(120, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'BackgroundWorker1
        '
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "C:\Dev\Tools\Revision History Creator v2.0\Revision History Creator\SelvoTix_Docum" & _
            "ent_Tools.chm"
        '
        'pnlDocDetails
        '
        Me.pnlDocDetails.Controls.Add(Me.Label4)
        Me.pnlDocDetails.Controls.Add(Me.grpFilename)
        Me.pnlDocDetails.Location = New System.Drawing.Point(153, 45)
        Me.pnlDocDetails.Name = "pnlDocDetails"
        Me.pnlDocDetails.Size = New System.Drawing.Size(538, 198)
        Me.pnlDocDetails.TabIndex = 18
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label4.Location = New System.Drawing.Point(3, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(195, 22)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Revision History Creator"
        '
        'grpFilename
        '
        Me.grpFilename.Location = New System.Drawing.Point(15, 95)
        Me.grpFilename.Name = "grpFilename"
        Me.grpFilename.Size = New System.Drawing.Size(512, 60)
        Me.grpFilename.TabIndex = 18
        Me.grpFilename.TabStop = False
        Me.grpFilename.Text = "Filename of Excel spreadsheet to be created"
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 154
        Me.LineShape1.X2 = 679
        Me.LineShape1.Y1 = 236
        Me.LineShape1.Y2 = 236
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'lblTimer
        '
        Me.lblTimer.AutoSize = True
        Me.lblTimer.Location = New System.Drawing.Point(19, 397)
        Me.lblTimer.Name = "lblTimer"
        Me.lblTimer.Size = New System.Drawing.Size(39, 13)
        Me.lblTimer.TabIndex = 22
        Me.lblTimer.Text = "Label1"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(10, 430)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox1.TabIndex = 1
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'pnlContentExtractor
        '
        Me.pnlContentExtractor.Controls.Add(Me.TextBox2)
        Me.pnlContentExtractor.Controls.Add(Me.Label3)
        Me.pnlContentExtractor.Location = New System.Drawing.Point(722, 45)
        Me.pnlContentExtractor.Name = "pnlContentExtractor"
        Me.pnlContentExtractor.Size = New System.Drawing.Size(538, 164)
        Me.pnlContentExtractor.TabIndex = 25
        Me.pnlContentExtractor.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Location = New System.Drawing.Point(17, 39)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(360, 122)
        Me.TextBox2.TabIndex = 1
        Me.TextBox2.Text = resources.GetString("TextBox2.Text")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label3.Location = New System.Drawing.Point(3, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(193, 22)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Content Guide Extractor"
        '
        'flwToolSelector
        '
        Me.flwToolSelector.Controls.Add(Me.btnRevHistCreator)
        Me.flwToolSelector.Controls.Add(Me.btnContentExtractor)
        Me.flwToolSelector.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flwToolSelector.Location = New System.Drawing.Point(0, 24)
        Me.flwToolSelector.Margin = New System.Windows.Forms.Padding(0, 0, 3, 3)
        Me.flwToolSelector.Name = "flwToolSelector"
        Me.flwToolSelector.Size = New System.Drawing.Size(134, 344)
        Me.flwToolSelector.TabIndex = 26
        '
        'btnRevHistCreator
        '
        Me.btnRevHistCreator.BackgroundImage = CType(resources.GetObject("btnRevHistCreator.BackgroundImage"), System.Drawing.Image)
        Me.btnRevHistCreator.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnRevHistCreator.FlatAppearance.BorderSize = 0
        Me.btnRevHistCreator.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRevHistCreator.Location = New System.Drawing.Point(3, 3)
        Me.btnRevHistCreator.Name = "btnRevHistCreator"
        Me.btnRevHistCreator.Size = New System.Drawing.Size(128, 90)
        Me.btnRevHistCreator.TabIndex = 0
        Me.btnRevHistCreator.Text = "Revision History Creator"
        Me.btnRevHistCreator.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnRevHistCreator.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnRevHistCreator.UseVisualStyleBackColor = True
        '
        'btnContentExtractor
        '
        Me.btnContentExtractor.BackgroundImage = CType(resources.GetObject("btnContentExtractor.BackgroundImage"), System.Drawing.Image)
        Me.btnContentExtractor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnContentExtractor.FlatAppearance.BorderSize = 0
        Me.btnContentExtractor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnContentExtractor.Location = New System.Drawing.Point(3, 99)
        Me.btnContentExtractor.Name = "btnContentExtractor"
        Me.btnContentExtractor.Size = New System.Drawing.Size(128, 99)
        Me.btnContentExtractor.TabIndex = 1
        Me.btnContentExtractor.Text = "Content Guide Extractor"
        Me.btnContentExtractor.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnContentExtractor.UseVisualStyleBackColor = True
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer2.Size = New System.Drawing.Size(1432, 536)
        Me.ShapeContainer2.TabIndex = 28
        Me.ShapeContainer2.TabStop = False
        '
        'picShadowRt
        '
        Me.picShadowRt.BackgroundImage = CType(resources.GetObject("picShadowRt.BackgroundImage"), System.Drawing.Image)
        Me.picShadowRt.Location = New System.Drawing.Point(3, 374)
        Me.picShadowRt.Name = "picShadowRt"
        Me.picShadowRt.Size = New System.Drawing.Size(5, 50)
        Me.picShadowRt.TabIndex = 27
        Me.picShadowRt.TabStop = False
        '
        'picMenuShadow
        '
        Me.picMenuShadow.BackgroundImage = CType(resources.GetObject("picMenuShadow.BackgroundImage"), System.Drawing.Image)
        Me.picMenuShadow.Location = New System.Drawing.Point(22, 374)
        Me.picMenuShadow.Name = "picMenuShadow"
        Me.picMenuShadow.Size = New System.Drawing.Size(109, 20)
        Me.picMenuShadow.TabIndex = 27
        Me.picMenuShadow.TabStop = False
        '
        'pnlTips
        '
        Me.pnlTips.BackColor = System.Drawing.Color.White
        Me.pnlTips.BackgroundImage = CType(resources.GetObject("pnlTips.BackgroundImage"), System.Drawing.Image)
        Me.pnlTips.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlTips.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlTips.Controls.Add(Me.picCloseTips)
        Me.pnlTips.Controls.Add(Me.chkShowOnStartup)
        Me.pnlTips.Controls.Add(Me.TextBox1)
        Me.pnlTips.Location = New System.Drawing.Point(722, 223)
        Me.pnlTips.Name = "pnlTips"
        Me.pnlTips.Size = New System.Drawing.Size(538, 201)
        Me.pnlTips.TabIndex = 5
        '
        'picCloseTips
        '
        Me.picCloseTips.BackgroundImage = CType(resources.GetObject("picCloseTips.BackgroundImage"), System.Drawing.Image)
        Me.picCloseTips.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picCloseTips.Location = New System.Drawing.Point(514, 3)
        Me.picCloseTips.Name = "picCloseTips"
        Me.picCloseTips.Size = New System.Drawing.Size(17, 15)
        Me.picCloseTips.TabIndex = 6
        Me.picCloseTips.TabStop = False
        '
        'chkShowOnStartup
        '
        Me.chkShowOnStartup.AutoSize = True
        Me.chkShowOnStartup.Location = New System.Drawing.Point(403, 179)
        Me.chkShowOnStartup.Name = "chkShowOnStartup"
        Me.chkShowOnStartup.Size = New System.Drawing.Size(128, 17)
        Me.chkShowOnStartup.TabIndex = 5
        Me.chkShowOnStartup.Text = "Show Tips on Startup"
        Me.chkShowOnStartup.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Location = New System.Drawing.Point(93, 41)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(427, 155)
        Me.TextBox1.TabIndex = 4
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackgroundImage = CType(resources.GetObject("MenuStrip1.BackgroundImage"), System.Drawing.Image)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ViewToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1432, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(92, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTips, Me.mnuReleaseNotes})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'mnuTips
        '
        Me.mnuTips.Name = "mnuTips"
        Me.mnuTips.Size = New System.Drawing.Size(147, 22)
        Me.mnuTips.Text = "Tips"
        '
        'mnuReleaseNotes
        '
        Me.mnuReleaseNotes.Name = "mnuReleaseNotes"
        Me.mnuReleaseNotes.Size = New System.Drawing.Size(147, 22)
        Me.mnuReleaseNotes.Text = "Release Notes"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem1, Me.AboutToolStripMenuItem1})
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.AboutToolStripMenuItem.Text = "Help"
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(233, 22)
        Me.HelpToolStripMenuItem1.Text = "SelvoTix Document Tools Help"
        '
        'AboutToolStripMenuItem1
        '
        Me.AboutToolStripMenuItem1.Name = "AboutToolStripMenuItem1"
        Me.AboutToolStripMenuItem1.Size = New System.Drawing.Size(233, 22)
        Me.AboutToolStripMenuItem1.Text = "About"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(153, 292)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(538, 201)
        Me.WebBrowser1.TabIndex = 7
        Me.WebBrowser1.Url = New System.Uri("http://documentation.example/Help/SelvoTix_Tools/QuaroNex/Re" & _
                "leaseNotes.html", System.UriKind.Absolute)
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(1432, 536)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.picShadowRt)
        Me.Controls.Add(Me.flwToolSelector)
        Me.Controls.Add(Me.picMenuShadow)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.lblTimer)
        Me.Controls.Add(Me.pnlContentExtractor)
        Me.Controls.Add(Me.pnlDocDetails)
        Me.Controls.Add(Me.pnlTips)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.ShapeContainer2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpProvider1.SetHelpKeyword(Me, "Welcome")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TALLENEX SelvoTix Expere Document Tools"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.pnlDocDetails.ResumeLayout(False)
        Me.pnlDocDetails.PerformLayout()
        Me.pnlContentExtractor.ResumeLayout(False)
        Me.pnlContentExtractor.PerformLayout()
        Me.flwToolSelector.ResumeLayout(False)
        CType(Me.picShadowRt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMenuShadow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTips.ResumeLayout(False)
        Me.pnlTips.PerformLayout()
        CType(Me.picCloseTips, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents AboutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pnlTips As System.Windows.Forms.Panel
    Friend WithEvents pnlDocDetails As System.Windows.Forms.Panel
    Friend WithEvents grpFilename As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents chkShowOnStartup As System.Windows.Forms.CheckBox
    Friend WithEvents picCloseTips As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblTimer As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents pnlContentExtractor As System.Windows.Forms.Panel
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTips As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents flwToolSelector As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnRevHistCreator As System.Windows.Forms.Button
    Friend WithEvents btnContentExtractor As System.Windows.Forms.Button
    Friend WithEvents picShadowRt As System.Windows.Forms.PictureBox
    Friend WithEvents picMenuShadow As System.Windows.Forms.PictureBox
    Private WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents mnuReleaseNotes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
End Class
