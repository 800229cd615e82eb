''' <summary>
''' Main window that switches between two document tools, loads their stored folder paths into the
''' settings dialog at startup, and places its panels relative to the tool selector strip.
''' Form1_Load copies registry values into dlgSettings text boxes, and later handlers read those
''' text boxes whenever they need a repository or output path. DocSelection, set by the two tool
''' buttons, decides which output folder the open-folder handler uses. Timer1 counts the shared time
''' field down from 3 once a second and, at zero, offers Quick Setup if a revision-history path is
''' blank. The Tips and Release Notes views share one lower area, so showing one hides the other and
''' resizes the window.
''' </summary>
Public Class Form1
    Public FilenameLOB As String
    Public FilenameRoot As String = "Expere Knowledge Base Document Revision History-"
    Public FilenameRevLevel As String
    Public FilenameRelDate As String
    Public RelMonth As String
    Public RelYear As String
    Public LOB As String
    Public RevLevel As String
    Public PubDate As String
    Public ExecFile As String
    Public NewLoc As String
    Public PrevLoc As String
    Public OutLoc As String
    Public RepLoc As String
    Public strShellCommand As String
    ''' <summary>
    ''' Shared counter: Timer1_Tick counts it down from 3, while Timer2_Tick counts it up toward 30,
    ''' and both write it to lblTimer.
    ''' </summary>
    Public time As Integer = 3
    ''' <summary>
    ''' Holds "RevHist" or "ContentExtract"; the tool selector buttons set it and
    ''' btnOpenContainingFolder_Click reads it.
    ''' </summary>
    Public DocSelection As String

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Application.Exit closes every open form, including dlgSettings, not only this window.
        Application.Exit()

    End Sub
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Both controls get the same color so the selector strip and status bar match.
        flwToolSelector.BackColor = Color.FromArgb(232, 236, 240)
        StatusStrip1.BackColor = Color.FromArgb(232, 236, 240)

        pnlContentExtractor.Visible = False

        With pnlDocDetails
            ' X is the selector width plus its shadow width plus a 10-pixel gap; with a 150-wide
            ' selector and a 5-wide shadow the panel starts at 165.
            .Location = New Point(flwToolSelector.Width + picShadowRt.Width + 10, 30)
            .Visible = True
        End With

        With pnlTips
            .Location = New Point(flwToolSelector.Width + picShadowRt.Width + 10, 300)
            .Visible = False
        End With

        With WebBrowser1
            ' The browser takes the same spot as pnlTips, and both start hidden; the menu handlers
            ' show at most one of them at a time.
            .Location = New Point(flwToolSelector.Width + picShadowRt.Width + 10, 300)
            .Visible = False
        End With
        
        With picMenuShadow
            ' A 4-pixel strip placed just below the menu bar at Y 24, sized to the full window
            ' width.
            .Location = New Point(0, 24)
            .Width = Me.Width
            .Height = 4
        End With

        ToolStripStatusLabel1.Text = ""

        'Get current settings values from the registry values
        With dlgSettings
            ' GetSetting returns the "" default when a key is absent, so a blank box means the
            ' path is not set; Timer1_Tick and the open-folder handler test for "".
            .txtPathToExec.Text = GetSetting("TALLENEX Revision History Creator", "Paths", "Executable", "")
            .txtPrevLoc.Text = GetSetting("TALLENEX Revision History Creator", "Paths", "Previous Repository", "")
            .txtNewLoc.Text = GetSetting("TALLENEX Revision History Creator", "Paths", "New Repository", "")
            .txtOutLoc.Text = GetSetting("TALLENEX Revision History Creator", "Paths", "Output", "")

            ' The content extractor paths are stored under their own application name, so they are
            ' kept apart from the revision-history paths.
            .txtPathtoCEExec.Text = GetSetting("TALLENEX Content Guide Extractor", "Paths", "Executable", "")
            .txtCEReposLoc.Text = GetSetting("TALLENEX Content Guide Extractor", "Paths", "Repository", "")
            .txtCEOutputLoc.Text = GetSetting("TALLENEX Content Guide Extractor", "Paths", "Output", "")


        End With

        ' 720x350 is the collapsed size; the Tips and Release Notes handlers grow the window to
        ' 560 tall and return to this size.
        Me.Size = New Size(720, 350)


        ' Width is set again because the earlier assignment used the window width from before the
        ' resize.
        picMenuShadow.Width = Me.Width

        With Timer1
            .Enabled = True
            ' A 1000 ms interval makes each tick one second of the countdown.
            .Interval = 1000
        End With

        With flwToolSelector
            .Location = New Point(0, 28)
            ' The selector fills the height between the menu and the status strip: a 350-tall
            ' window with a 22-pixel strip gives 350 - 22 - 67 = 261.
            .Height = Me.Height - StatusStrip1.Height - 67
        End With

        With picShadowRt
            ' The shadow sits against the selector's right edge and gets the same height.
            .Location = New Point(flwToolSelector.Width, 28)
            .Height = Me.Height - StatusStrip1.Height - 67
        End With

        ' Default selection for the user interface is 
        DocSelection = "RevHist"

        'Code to center Form when opened
        Dim area As Rectangle = Screen.PrimaryScreen.WorkingArea
        ' WorkingArea leaves out the taskbar; with a 1040-high area and a 350-high form, Top is
        ' 520 - 175 = 345.
        Me.Top = (area.Height / 2) - (Me.Height / 2)
        Me.Left = (area.Width / 2) - (Me.Width / 2)

    End Sub


    
    Private Sub txtRevLevel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click

        Application.Exit()

    End Sub
    Private Sub cboLOB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub txtRevLevel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub ToolStripStatusLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel1.Click
        ' Clicking the status message clears it.
        ToolStripStatusLabel1.Text = ""
    End Sub
    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click
        'Display good ol' Settings dialog box as a Child form
        With dlgSettings
            ' Hiding these three panels opens the dialog in its plain settings view, unlike
            ' PromptForQuickSetup, which selects the first tree node.
            .lblSettingsHeading.Text = "Settings"
            .pnlQuickSetup.Visible = False
            .pnlRegistrySettings.Visible = False
            .pnlRevHistTool.Visible = False
            .StartPosition = FormStartPosition.CenterParent
            ' ShowDialog blocks until the dialog closes; dlgSettings is the default instance, so
            ' text typed there stays readable from this form afterward.
            .ShowDialog()
        End With
    End Sub
    Private Sub AboutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem1.Click

        AboutBox1.Show()

    End Sub
    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'Show Help file
        frmHelp.Show()

    End Sub
    Private Sub Form1_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

    End Sub

    Public Sub ReleaseComObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        End Try
    End Sub

    Private Sub RemoveBlankRows()

    End Sub
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

    End Sub

    ''' <summary>
    ''' Called from Timer1_Tick after that timer has stopped, so answering No leaves the paths blank
    ''' without a repeat prompt.
    ''' </summary>
    Public Sub PromptForQuickSetup()
        'Prompt the user to go fill in the missing paths in Settings
        Dim myResult As Integer = MsgBox("It appears that you have not set the paths for all required locations (Previous Repository, New Repository and Output)." & vbCr _
                                         & vbCr & "Would you like to run Quick Setup?", MsgBoxStyle.YesNo, "Location Path(s) Missing")
        ' MsgBox returns the button pressed; only Yes opens Settings.
        If myResult = vbYes Then
            'Show Settings form and select the Quick Setup node
            dlgSettings.TreeView1.SelectedNode = dlgSettings.TreeView1.Nodes.Item(0)
            dlgSettings.ShowDialog()
        End If
    End Sub

    Private Sub HelpToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem1.Click
        'Show Help file
        System.Windows.Forms.Help.ShowHelp(Me, "SelvoTix_Document_Tools.chm")

    End Sub

    Private Sub TipsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'Show Tips form
        frmTips.Show()

    End Sub

    Private Sub cboLOB_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtRevLevel_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtRevLevel_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub btnOpenContainingFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Open containing Output Folder: the output folder of the tool selected must be defined.
        If If(DocSelection = "ContentExtract", dlgSettings.txtCEOutputLoc.Text, dlgSettings.txtOutLoc.Text) <> "" Then
            If DocSelection = "RevHist" Then
                ' explorer.exe given a folder path opens a window on that folder.
                Process.Start("explorer.exe", dlgSettings.txtOutLoc.Text)
            ElseIf DocSelection = "ContentExtract" Then
                Process.Start("explorer.exe", dlgSettings.txtCEOutputLoc.Text)
            End If
        Else
            MsgBox("The Output folder is not defined. You can define the Output location within Settings.", MsgBoxStyle.Exclamation, "Output Folder not Available")
        End If
    End Sub

    Private Sub chkShowOnStartup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowOnStartup.CheckedChanged

        'Save Show Tips on Startup value
        If chkShowOnStartup.Checked = True Then
            ' SaveSetting stores the Boolean as its text form, "True" or "False".
            SaveSetting("TALLENEX Revision History Creator", "General", "Show Tips on Startup", True)
        ElseIf chkShowOnStartup.Checked = False Then
            SaveSetting("TALLENEX Revision History Creator", "General", "Show Tips on Startup", False)
        End If

    End Sub

    Private Sub ViewTipsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'Toggle Tips pnl

        If pnlTips.Visible = True Then
            pnlTips.Visible = False
            ' This toggle uses heights 310 and 512, unlike the 350 and 560 that the mnuTips
            ' handler uses.
            Me.Height = 310
        ElseIf pnlTips.Visible = False Then
            pnlTips.Visible = True
            Me.Height = 512
        End If

    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Starting from 3, the first three ticks show 2, 1 and 0; the fourth tick stops the timer
        ' and checks the paths, about four seconds after load.
        If time > 0 Then
            time = time - 1
            lblTimer.Text = time
        Else
            Timer1.Enabled = False

            ' The ElseIf chain gives at most one prompt even when several paths are blank,
            ' checking new, output, then previous location.
            If dlgSettings.txtNewLoc.Text = "" Then
                PromptForQuickSetup()
            ElseIf dlgSettings.txtOutLoc.Text = "" Then
                PromptForQuickSetup()
            ElseIf dlgSettings.txtPrevLoc.Text = "" Then
                PromptForQuickSetup()
            End If
        End If

    End Sub

    Private Sub dudMonth_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        
    End Sub

    Private Sub dudYear_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Each tick first shows 0 and then the new count; the count rises by one per tick until it
        ' reaches 30, and the next tick stops the timer.
        lblTimer.Text = "0"
        '' increment the counter if time is less than time interval (30 sec, every second Timer2 is invoked and value updated in label)
        If time < 30 Then
            time = time + 1
            lblTimer.Text = time
        Else
            Timer2.Enabled = False
        End If
    End Sub

    Private Sub btnContExtractor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        With pnlContentExtractor
            .Visible = True
            ' This positions the panel at fixed coordinates 160,27, while the handler wired to the
            ' button computes the position from the selector width.
            .Location = New Point(160, 27)
        End With

        pnlDocDetails.Visible = False

    End Sub

    Private Sub btnRevHistCreator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        pnlContentExtractor.Visible = False

        With pnlDocDetails
            .Visible = True
            .Location = New Point(160, 27)
        End With

    End Sub

    Private Sub DocumentSelectorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'Show or hide the Doc Selector menu
        If flwToolSelector.Visible = True Then
            flwToolSelector.Visible = False
        Else
            flwToolSelector.Visible = True
        End If

    End Sub

    Private Sub TableLayoutPanel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub btnRevHistCreator_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRevHistCreator.Click

        ' Switching tools updates DocSelection first, so the open-folder button then targets the
        ' revision-history output.
        DocSelection = "RevHist"

        pnlContentExtractor.Visible = False

        With pnlDocDetails
            .Location = New Point(flwToolSelector.Width + picShadowRt.Width + 10, 30)
            .Visible = True
        End With

    End Sub

    Private Sub btnContentExtractor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContentExtractor.Click

        ' From here on the open-folder button uses the extractor output path.
        DocSelection = "ContentExtract"

        pnlDocDetails.Visible = False

        With pnlContentExtractor
            .Location = New Point(flwToolSelector.Width + picShadowRt.Width + 10, 30)
            .Visible = True
        End With

    End Sub

    Private Sub mnuTips_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTips.Click
       
        'De-select Tips if user wants to view Release Notes and vice versa, since the window is not big enough to show both
        If pnlTips.Visible = True Then
            pnlTips.Visible = False
            mnuTips.Checked = False
            Me.Size = New Size(720, 350)
        Else
            WebBrowser1.Visible = False
            mnuReleaseNotes.Checked = False
            pnlTips.Visible = True
            mnuTips.Checked = True
            ' With the window 560 tall, the selector and shadow heights that follow become 560
            ' minus the strip height minus 67.
            Me.Size = New Size(720, 560)
        End If

        'Enlarge picture and flowlayout panel
        flwToolSelector.Height = Me.Height - StatusStrip1.Height - 67
        picShadowRt.Height = Me.Height - StatusStrip1.Height - 67

    End Sub

    Private Sub mnuReleaseNotes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReleaseNotes.Click

        ' Same toggle as mnuTips_Click with the roles swapped, so the two menu checks never end up
        ' both set.
        If WebBrowser1.Visible = True Then
            WebBrowser1.Visible = False
            mnuReleaseNotes.Checked = False
            Me.Size = New Size(720, 350)
        Else
            WebBrowser1.Visible = True
            mnuReleaseNotes.Checked = True
            pnlTips.Visible = False
            mnuTips.Checked = False
            Me.Size = New Size(720, 560)
        End If

        'Enlarge picture and flowlayout panel
        flwToolSelector.Height = Me.Height - StatusStrip1.Height - 67
        picShadowRt.Height = Me.Height - StatusStrip1.Height - 67

    End Sub

    Private Sub picCloseTips_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCloseTips.Click
        ' Same collapse as the Tips toggle, done from the panel's own close picture.
        pnlTips.Visible = False
        mnuTips.Checked = False
        Me.Size = New Size(720, 350)

        'Enlarge picture and flowlayout panel
        flwToolSelector.Height = Me.Height - StatusStrip1.Height - 67
        picShadowRt.Height = Me.Height - StatusStrip1.Height - 67
    End Sub

    ''' <summary>
    ''' Runs on a worker thread, so WaitForExit blocks that thread and not the window; ExecFile,
    ''' RepLoc and OutLoc must be set before the worker starts.
    ''' </summary>
    Private Sub BackgroundWorker2_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        'Open Content Guide Extractor with input arguments
        Dim UseCE As New Process()
        ' RepLoc and OutLoc are each quoted, so a path holding a space still arrives as one
        ' argument.
        Dim UseCEStartInfo As New ProcessStartInfo(ExecFile, """" & RepLoc & """ """ & OutLoc & """")
        UseCE.StartInfo = UseCEStartInfo
        ' Setting this after the assignment still takes effect because StartInfo refers to this
        ' same object.
        UseCEStartInfo.WindowStyle = ProcessWindowStyle.Hidden
        UseCE.Start()
        ' Waiting here means the worker finishes only once the extractor has exited.
        UseCE.WaitForExit()
        UseCE.Dispose()

    End Sub

    ''' <summary>
    ''' Like ReleaseComObject above, but the Finally block forces a garbage collection whether the
    ''' release succeeded or threw.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

    Public Sub OpenExcelDemo(ByVal FileName As String, ByVal SheetName As String)

    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted

    End Sub
End Class
