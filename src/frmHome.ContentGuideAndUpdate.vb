' Drives the main form's page switching, the folder and executable pickers, the Content Extractor
' run, dragging of the borderless window, the sliding release-notes panel and the update check and
' download. Each picker seeds its dialog from a text box, writes the choice back and saves it in
' My.Settings, and the create handlers later read those text boxes. The Content Extractor click
' copies three paths into shared fields, checks them, locks its button and starts
' BackgroundWorker3; DoWork runs the external tool and RunWorkerCompleted unlocks the page from
' the Boolean result. The update check fills lblNewVersion, which btnUpdate_Click later uses to
' name the downloaded installer. The drag handlers on the form, header and button bar all share
' IsFormBeingDragged, MouseDwnX and MouseDwnY.
Imports System.IO
Imports System.ComponentModel

Partial Public Class frmHome
    Inherits System.Windows.Forms.Form

    
    ''' <summary>
    ''' Handles the end of the Revision History run: on success it shows the success picture and
    ''' reveals the button that opens the workbook at txtOutLoc plus lblFilename.
    ''' </summary>
    Private Sub BackgroundWorker2_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker2.RunWorkerCompleted

        ' Runs on the UI thread after the worker finishes, so it can safely update controls and
        ' re-enable the create button. A step that failed ended the run; its error is in the log.
        If e.Error IsNot Nothing Then
            ' On failure the wait picture is hidden and the button is enabled again so the user
            ' can retry, while picSuccess and btnOpenSpreadsheet stay as they were.
            lblWait.Text = "Your Revision History workbook was not created. See the Error Log in Settings."
            PictureBox1.Visible = False
            btnCreateRevisionHistory.Enabled = True
            Exit Sub
        End If
        lblWait.Text = "Success! Your Revision History workbook is created!"
        picSuccess.Visible = True
        PictureBox1.Visible = False
        btnCreateRevisionHistory.Enabled = True
        btnOpenSpreadsheet.Visible = True

    End Sub


    'BELOW IS THE HOME BUTTON
    Private Sub btnHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHome.Click

        ' Switches to the Home panel and sidebar, then resets the shared info header (heading,
        ' description, icon) to the Home wording.
        SelectPanel("Home")
        SelectSidebar("Home")
        lnkDocToolsReleaseNotes.Text = "View the Release Notes"

        With lblInfoHeading
            ' Heading colour and position are set here because btnContentGuide_Click changes only
            ' the heading text, not these.
            .ForeColor = Color.FromArgb(49, 109, 30)
            .Location = New Point(79, 18)
            .Text = "Welcome to SelvoTix Document Tools"
        End With
        With lblInfoDesc
            .Location = New Point(79, 40)
            .Text = "SelvoTix Document Tools is designed to eliminate the need to provide a command line " & vbCrLf & "command to produce the Revision History spreadsheet and extract Content Guide xml!"
        End With
        picGreenIcon.Image = My.Resources.HomeIcon_35_grn
    End Sub

    ''' <summary>
    ''' Each MouseEnter handler in this file shows the hand cursor over a clickable control, and the
    ''' matching MouseLeave handler restores the default cursor.
    ''' </summary>
    Private Sub btnHome_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHome.MouseEnter
        Me.Cursor = Cursors.Hand
    End Sub
    Private Sub btnRevisionHistory_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRevisionHistory.MouseEnter
        Me.Cursor = Cursors.Hand
    End Sub
    Private Sub btnContentGuide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContentGuide.Click

        ' The extractor panel is pinned to the left edge at MainPnlTop; the sidebar is
        ' right-aligned, so with a form 800 wide and a sidebar 200 wide it lands at X = 800 - 200
        ' - 1 = 599.
        SelectPanel("ContentExtractor")
        With pnlContentExtractor
            .Visible = True
            .Location = New Point(1, MainPnlTop)
        End With
        SelectSidebar("ContentExtractor")
        With pnlSidebarContentExtractor
            .Location = New Point(Me.Width - pnlSidebarContentExtractor.Width - 1, Sidebartop)
            .Height = SidebarHeight
            .Visible = True
        End With

        picCheckforVersion.Visible = False
        picGreenIcon.Image = My.Resources.ExtractorIcon_35_grn
        lblInfoHeading.Text = "Content Extractor"
        lblInfoDesc.Text = "Here you can quickly and easily extract content for the Content Guide!"

        ' The result picture and wait panel from an earlier extraction are hidden so that
        ' returning to the page starts from a clean state.
        picSuccessCE.Visible = False
        pnlWaitCE.Visible = False

        ' The Revision History fields are refilled from saved settings, as the Revision History
        ' button does.
        cboLOB.Text = My.Settings.LineOfBusiness
        txtRevLevel.Text = My.Settings.RevisionLevel
        dudMonth.Text = My.Settings.Month
        dudYear.Text = My.Settings.Year


    End Sub

    Private Sub btnContentGuide_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnContentGuide.MouseEnter
        Me.Cursor = Cursors.Hand
    End Sub
    Private Sub btnHome_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHome.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnContentGuide_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnContentGuide.MouseLeave
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub btnRevisionHistory_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRevisionHistory.MouseLeave
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Folder picker pattern used by every Browse button here: seed the dialog with the current
    ''' path, or C:\ when the box is empty, and on OK write the path back and persist it.
    ''' </summary>
    Private Sub btnBrowseOutLoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseOutLoc.Click

        With FolderBrowserDialog1
            .Description = "Please select the location to place the new Revision History workbook."
            .ShowNewFolderButton = True
        End With

        If txtOutLoc.Text = "" Then 'No value in the text field
            FolderBrowserDialog1.SelectedPath = "C:\"  'C drive
        Else
            FolderBrowserDialog1.SelectedPath = txtOutLoc.Text
        End If

        If FolderBrowserDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then 'A folder was selected

            txtOutLoc.Text = FolderBrowserDialog1.SelectedPath
            My.Settings.PathToOutput = txtOutLoc.Text
            ' Saving at once keeps the path across restarts even if the app closes before anything
            ' is created.
            My.Settings.Save()

        End If
    End Sub

    ''' <summary>
    ''' Same picker pattern, stored in PathToPreviousRepository.
    ''' </summary>
    Private Sub btnBrowsePrevLoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowsePrevLoc.Click

        With FolderBrowserDialog1
            .Description = "Please select the location of the PREVIOUS repository."
            .ShowNewFolderButton = True
        End With

        If txtPrevLoc.Text = "" Then 'No value in the text field
            FolderBrowserDialog1.SelectedPath = "C:\"  'C drive
        Else
            FolderBrowserDialog1.SelectedPath = txtPrevLoc.Text
        End If

        If FolderBrowserDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then 'A folder was selected

            txtPrevLoc.Text = FolderBrowserDialog1.SelectedPath
            My.Settings.PathToPreviousRepository = txtPrevLoc.Text
            My.Settings.Save()
        End If

    End Sub

    ''' <summary>
    ''' Same picker pattern, stored in PathToNewRepository.
    ''' </summary>
    Private Sub btnBrowseNewLoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseNewLoc.Click

        With FolderBrowserDialog1
            .Description = "Please select the location of the NEW repository."
            .ShowNewFolderButton = True
        End With

        If txtNewLoc.Text = "" Then 'No value in the text field
            FolderBrowserDialog1.SelectedPath = "C:\"  'C drive
        Else
            FolderBrowserDialog1.SelectedPath = txtNewLoc.Text
        End If

        If FolderBrowserDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then 'A folder was selected

            txtNewLoc.Text = FolderBrowserDialog1.SelectedPath
            My.Settings.PathToNewRepository = txtNewLoc.Text
            My.Settings.Save()

        End If

    End Sub

    ''' <summary>
    ''' File picker for the Revision History executable; the filter limits choices to .exe files,
    ''' and the full file name, not just its folder, goes to the text box and PathToExecutable.
    ''' </summary>
    Private Sub btnPathToExec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPathToExec.Click

        With OpenFileDialog1
            .Title = "Please select the location of the Revision History Executable file."
            .Multiselect = False
            .Filter = "executable files (*.exe)|*.exe"
        End With

        If txtPathToExec.Text = "" Then 'No value in the text field
            OpenFileDialog1.InitialDirectory = "C:\"  'C drive
        Else
            OpenFileDialog1.InitialDirectory = txtPathToExec.Text
        End If

        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then 'A file location was selected

            txtPathToExec.Text = OpenFileDialog1.FileName
            My.Settings.PathToExecutable = txtPathToExec.Text
            My.Settings.Save()

        End If

    End Sub

    ''' <summary>
    ''' Same picker pattern, stored in PathToCERepository; btnCreateCE_Click reads txtCEReposLoc.
    ''' </summary>
    Private Sub btnBrowseCEReposLoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseCEReposLoc.Click

        With FolderBrowserDialog1
            .Description = "Please select the location of the Content Extractor repository."
            .ShowNewFolderButton = True
        End With

        If txtCEReposLoc.Text = "" Then 'No value in the text field
            FolderBrowserDialog1.SelectedPath = "C:\"  'C drive
        Else
            FolderBrowserDialog1.SelectedPath = txtCEReposLoc.Text
        End If

        If FolderBrowserDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then 'A folder was selected

            txtCEReposLoc.Text = FolderBrowserDialog1.SelectedPath
            My.Settings.PathToCERepository = txtCEReposLoc.Text
            My.Settings.Save()

        End If

    End Sub

    ''' <summary>
    ''' Same picker pattern, stored in PathToCEOutputLocation; btnCreateCE_Click reads
    ''' txtCEOutputLoc.
    ''' </summary>
    Private Sub btnBrowseCEOutputLoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseCEOutputLoc.Click

        With FolderBrowserDialog1
            .Description = "Please select the OUTPUT location of the Content Extractor."
            .ShowNewFolderButton = True
        End With

        If txtCEOutputLoc.Text = "" Then 'No value in the text field
            FolderBrowserDialog1.SelectedPath = "C:\"  'C drive
        Else
            FolderBrowserDialog1.SelectedPath = txtCEOutputLoc.Text
        End If

        If FolderBrowserDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then 'A folder was selected

            txtCEOutputLoc.Text = FolderBrowserDialog1.SelectedPath
            My.Settings.PathToCEOutputLocation = txtCEOutputLoc.Text
            My.Settings.Save()

        End If

    End Sub

    ''' <summary>
    ''' Picks the Content Extractor executable and stores its full file name in PathToCEExecutable;
    ''' btnCreateCE_Click reads it from txtPathtoCEExec.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        With OpenFileDialog1
            .Title = "Please select the location of the Content Extractor Executable file."
            .Multiselect = False
            .Filter = "executable files (*.exe)|*.exe"
        End With

        If txtPathtoCEExec.Text = "" Then 'No value in the text field
            OpenFileDialog1.InitialDirectory = "C:\"  'C drive
        Else
            OpenFileDialog1.InitialDirectory = txtPathtoCEExec.Text
        End If

        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then 'A file location was selected

            txtPathtoCEExec.Text = OpenFileDialog1.FileName
            My.Settings.PathToCEExecutable = txtPathtoCEExec.Text
            My.Settings.Save()

        End If

    End Sub


    ''' <summary>
    ''' Opens Settings through the same handler as the Settings label, then selects the third tree
    ''' node (index 2).
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        lblSettings_Click(lblSettings, Nothing)
        TreeView1.SelectedNode = TreeView1.Nodes(2)
    End Sub

    ''' <summary>
    ''' Checks that the paths are present in a fixed order: a missing repository or output path
    ''' offers Quick Setup, and a missing executable gets its own message. Only when all three are
    ''' set does the page enter its wait state and start the worker.
    ''' </summary>
    Private Sub btnCreateCE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreateCE.Click

       
        ' The text boxes are copied into shared fields because DoWork runs on a worker thread and
        ' reads these fields rather than the controls.
        ExecFile = txtPathtoCEExec.Text
        CERepLoc = txtCEReposLoc.Text
        OutLoc = txtCEOutputLoc.Text

        If CERepLoc = "" Then
            PromptForQuickSetup()
            Exit Sub

        End If

        If OutLoc = "" Then
            PromptForQuickSetup()
            Exit Sub
        End If
        If ExecFile = "" Then
            MsgBox("I need to know where the executable (ContentGuideExtract.exe) is located. Select the Settings menu to access.", MsgBoxStyle.Exclamation, "Cannot create file - Executable Path required.")
            Exit Sub
        End If

        ' The wait cursor stays on until BackgroundWorker3_RunWorkerCompleted restores it.
        Me.Cursor = Cursors.WaitCursor

        pnlWaitCE.Visible = True
        picWaitCE.Visible = True
        lblWaitCE.Text = "Please wait... Compiling data and extracting REQ content..."
        ' Disabling the button prevents a second RunWorkerAsync while the worker is busy, which
        ' would raise InvalidOperationException.
        btnCreateCE.Enabled = False
        pnlWaitCE.Focus()
        BackgroundWorker3.RunWorkerAsync()

    End Sub

    ''' <summary>
    ''' Asks whether to run Quick Setup; Yes opens Settings and selects the first tree node (index
    ''' 0), just as lblQuickSetup_Click does.
    ''' </summary>
    Sub PromptForQuickSetup()

        Dim myAnswer As Integer
        myAnswer = MsgBox("It appears that you have not set the paths for all required locations (Previous Repository, New Repository and Output)." & vbCr & vbCr & "Would you like to run Quick Setup?", MsgBoxStyle.YesNo, "Location Path(s) Missing")
        ' Any answer but Yes closes the prompt without opening Settings.
        If myAnswer = vbYes Then
            lblSettings_Click(lblSettings, Nothing)
            TreeView1.SelectedNode = TreeView1.Nodes(0)
        Else
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Under On Error Resume Next a failed start or wait does not throw; execution moves on and
    ''' Err.Number records the failure, which the result line below reads.
    ''' </summary>
    Private Sub BackgroundWorker3_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker3.DoWork

        On Error Resume Next

        Dim Runexe As New Process
        ' The tool gets the repository path then the output path, each quoted, so that it passes as
        ' one argument with its backslashes kept (Mono drops a backslash outside quotes).
        ' ExecFile, CERepLoc and OutLoc are set by btnCreateCE_Click before the worker starts.
        Runexe.StartInfo = New ProcessStartInfo(modRevHist.ExecFile, """" & CERepLoc & """ """ & OutLoc & """")
        ' Starting with a hidden window keeps the tool's console from showing over the form.
        Runexe.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        Runexe.Start()
        ' Blocks only the worker thread, so the UI stays responsive and completion fires only
        ' after the tool has exited.
        Runexe.WaitForExit()
        ' The tool did its work if it started and ended with exit code 0; RunWorkerCompleted says
        ' which.
        e.Result = Err.Number = 0 AndAlso Runexe.ExitCode = 0
        ' AndAlso in the line above means ExitCode is read only when no error was recorded, so a
        ' tool that never started gives False instead of a second error.
        Runexe.Dispose()

        ''If there were any errors, display a message.
        If Err.Number <> 0 Then
            MsgBox("Error Number: " & Err.Number & vbNewLine & vbNewLine & Err.Description)
        End If

    End Sub

    ''' <summary>
    ''' e.Result holds the Boolean set in DoWork and is used directly as the condition and as the
    ''' success picture's visibility. e.Error is not checked, because DoWork's On Error Resume Next
    ''' keeps errors inside that handler.
    ''' </summary>
    Private Sub BackgroundWorker3_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker3.RunWorkerCompleted

        If e.Result Then
            lblWaitCE.Text = "Success! Your REQ content has been extracted!"
        Else
            lblWaitCE.Text = "Your REQ content was not extracted: ContentGuideExtract.exe failed."
        End If
        picSuccessCE.Visible = e.Result
        picWaitCE.Visible = False
        btnCreateCE.Enabled = True
        ' Restores the cursor that btnCreateCE_Click set when the run began.
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Keeps frmHelp docked one pixel to the right of this form, top-aligned: a form at (100, 50)
    ''' and 600 wide puts it at (701, 50).
    ''' </summary>
    Private Sub frmHome_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged

        frmHelp.Location = New System.Drawing.Point(Location.X + Me.Width + 1, Location.Y)

    End Sub

    ''' <summary>
    ''' A left press starts a drag and records where in the control it began; the MouseMove and
    ''' MouseUp handlers below use this state.
    ''' </summary>
    Private Sub frmHome_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = True

            MouseDwnX = e.X
            MouseDwnY = e.Y
        End If

    End Sub

    Private Sub frmHome_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If IsFormBeingDragged Then
            Dim myPnt As Point
            myPnt = New Point
            ' The form moves by however far the pointer has moved from the press point. A press at
            ' X 40 followed by a move to X 55 shifts the form 15 right; because the form then
            ' moves under the pointer, e.X returns to about 40 and the offset stays fixed.
            myPnt.X = Me.Location.X + (e.X - MouseDwnX)
            myPnt.Y = Me.Location.Y + (e.Y - MouseDwnY)
            Me.Location = myPnt
            myPnt = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Releasing the left button ends the drag, so later moves no longer shift the form.
    ''' </summary>
    Private Sub frmHome_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = False

            MouseDwnX = e.X
            MouseDwnY = e.Y
        End If

    End Sub

    ''' <summary>
    ''' Header version of the drag handlers; e.X and e.Y are relative to picHeader, which moves with
    ''' the form, so the same offset arithmetic holds.
    ''' </summary>
    Private Sub picHeader_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picHeader.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = True

            MouseDwnX = e.X
            MouseDwnY = e.Y
        End If

    End Sub

    Private Sub picHeader_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picHeader.MouseMove
        If IsFormBeingDragged Then
            Dim myPnt As Point
            myPnt = New Point
            myPnt.X = Me.Location.X + (e.X - MouseDwnX)
            myPnt.Y = Me.Location.Y + (e.Y - MouseDwnY)
            Me.Location = myPnt
            myPnt = Nothing
        End If
    End Sub

    Private Sub picHeader_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picHeader.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = False

            MouseDwnX = e.X
            MouseDwnY = e.Y
        End If

    End Sub

    ''' <summary>
    ''' Button bar version of the drag handlers, with the same shared state and arithmetic.
    ''' </summary>
    Private Sub picButtonbar_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picButtonbar.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = True

            MouseDwnX = e.X
            MouseDwnY = e.Y
        End If

    End Sub

    Private Sub picButtonbar_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picButtonbar.MouseMove
        If IsFormBeingDragged Then
            Dim myPnt As Point
            myPnt = New Point
            myPnt.X = Me.Location.X + (e.X - MouseDwnX)
            myPnt.Y = Me.Location.Y + (e.Y - MouseDwnY)
            Me.Location = myPnt
            myPnt = Nothing
        End If
    End Sub

    Private Sub picButtonbar_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picButtonbar.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = False

            MouseDwnX = e.X
            MouseDwnY = e.Y
        End If

    End Sub

    ''' <summary>
    ''' Opens the help page in the default browser through the shell.
    ''' </summary>
    Private Sub LinkLabel5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        System.Diagnostics.Process.Start("http://documentation.example/Help/QuaroNex/index.html")
    End Sub

    ''' <summary>
    ''' Toggles the release notes: an open panel slides right one pixel per step to X 650 and is
    ''' hidden, while a closed one loads a local HTML file from the app folder and slides left to X
    ''' 1. The Y position stacks the panel under the header, button bar and info panel.
    ''' </summary>
    Private Sub lnkDocToolsReleaseNotes_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkDocToolsReleaseNotes.LinkClicked

        If pnlReleaseNotes.Visible = True Then
            Do Until pnlReleaseNotes.Location.X = 650
                pnlReleaseNotes.Location = New Point(pnlReleaseNotes.Location.X + 1, picHeader.Height + picButtonbar.Height + pnlInfo.Height)
            Loop
            pnlReleaseNotes.Visible = False
            lnkDocToolsReleaseNotes.Text = "View the Release Notes"
        Else
            '    Load the Release Notes page.
            Dim AppPath As String
            AppPath = My.Application.Info.DirectoryPath
            With WebBrowser2
                ' The file name is built with %20 escapes and one special character, so it must
                ' match the shipped file's name exactly or the browser control will not find it.
                .Navigate(New Uri(AppPath & "\SelvoTix%20Document" & ChrW(160) & "Tools%20Release%20Notes.html"))
                .Size = pnlReleaseNotes.Size
            End With
            With pnlReleaseNotes
                .Visible = True
                .Size = New Size(559, 364)
            End With
            ' The Home sidebar is brought to the front so the panel slides in underneath it.
            pnlSidebarHome.BringToFront()
            Do Until pnlReleaseNotes.Location.X = 1
                pnlReleaseNotes.Location = New Point(pnlReleaseNotes.Location.X - 1, picHeader.Height + picButtonbar.Height + pnlInfo.Height)
            Loop
            lnkDocToolsReleaseNotes.Text = "Close the Release Notes"
        End If
    End Sub

    ''' <summary>
    ''' These help links and lblHelp open the targets held in the Help_ fields through the shell.
    ''' </summary>
    Private Sub LinkLabelStepsForContentPrep_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelStepsForContentPrep.LinkClicked
        System.Diagnostics.Process.Start(Help_CreatingRevHistSpreadsheet)
    End Sub

    Private Sub LinkLabel8_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel8.LinkClicked
        System.Diagnostics.Process.Start(Help_FileLocations)
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start(Help_DocToolsHelpMain)
    End Sub
    Private Sub lblHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblHelp.Click
        System.Diagnostics.Process.Start(Help_DocToolsHelpMain)
    End Sub
    Private Sub lblHelp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblHelp.MouseEnter
        Me.Cursor = Cursors.Hand
    End Sub
    Private Sub lblHelp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblHelp.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Resets the update panel's labels, runs the version check, then shows the update panel and
    ''' sidebar with the update heading and icon.
    ''' </summary>
    Private Sub StripStatusCheckUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StripStatusCheckUpdate.Click

        Me.Cursor = Cursors.WaitCursor
        On Error GoTo ErrHand

        ' The "new version available" wording is restored first because CheckForNewVersion
        ' replaces it only when the installed version is current.
        lblLatestVersion.Text = "A new version of SelvoTix DITA Tools is available: "
        lblDownloading.Visible = False
        btnOpenDownloadLocation.Visible = False


        CheckForNewVersion(Application.ProductVersion, SetupFileLocation, VersionFileLocation, TempVersionFileLocation)

        With pnlUpdate
            .Location = New Point(1, MainPnlTop)
            .Height = 367
            .Visible = True
            .BringToFront()
        End With

        SelectSidebar("Update")
        With picGreenIcon
            .Image = My.Resources.Update_green
        End With
        With lblInfoHeading
            .Text = "Document Tools Update"
        End With
        With lblInfoDesc
            .Text = "Make sure you are always running the latest!"
        End With

        Me.Cursor = Cursors.Default

        Exit Sub

ErrHand:
    End Sub
    ''' <summary>
    ''' Downloads the version file, reads it line by line and compares each non-empty line with
    ''' currentVersion; the last matching line decides which labels and buttons are shown. The
    ''' temporary copy is deleted afterwards, and known error numbers are either skipped or
    ''' reported.
    ''' </summary>
    Public Sub CheckForNewVersion(ByRef currentVersion As String, ByRef newVersionDownloadLink As String, ByRef versionInfoLink As String, ByRef versionInfoDownloadLocation As String)
        'This method checks a file called VersionInfo.txt that lives in our doc output dir on a server
        'This file lists what is the current version of the tools. 

        ' Save the version # to the TempVersionFileLocation downloaded from the network so if the user goes to Settings and hits "Update Now", the latest version file is downloaded.
        On Error GoTo ErrHand

        ' The arguments are an empty user name and password, showUI True, a 5000 ms timeout and
        ' overwrite True, so a copy left over from an earlier check is replaced.
        My.Computer.Network.DownloadFile(versionInfoLink, versionInfoDownloadLocation, vbNullString, vbNullString, True, 5000, True)

        'Read the VersionInfo.txt file line by line. 
        Dim line As String

        Using sr As StreamReader = New StreamReader(versionInfoDownloadLocation)

            Do
                line = sr.ReadLine
                ' Records the label text before this line is handled, so after the loop it holds
                ' the value from before the final line; btnUpdate_Click reads lblNewVersion again
                ' anyway.
                GlobalVariables.newVersionStatic = lblNewVersion.Text
                ' At end of file ReadLine returns Nothing, which VB compares as equal to "", so
                ' neither branch runs and the loop ends. Blank lines are skipped in the same way.
                If line <> currentVersion And line <> "" Then
                    'If the line in versionInfo.txt is different than the native version #, then a new version is available.

                    lblNewVersion.Text = line 'The latest version stamp
                    lblVersionAvailable.Text = "You currently have version " & Application.ProductVersion & " installed." 'Create the status message
                    btnUpdate.Visible = True 'Make the Update button Visible.

                ElseIf line = currentVersion Then
                    lblVersionAvailable.Text = "You currently have the latest version!"
                    lblWouldYouLikeToUpdate.Visible = False
                    lblWouldYouLikeToUpdateDesc.Visible = False
                    lblLatestVersion.Text = "The latest version of SelvoTix DITA Tools is: " & line
                    lblNewVersion.Text = ""
                    btnUpdate.Visible = False
                    pnlSidebarHome.Visible = False
                End If

            Loop Until line Is Nothing

        End Using
        ' The file is deleted only after End Using has closed the reader, since it cannot be
        ' deleted while it is still open.
        My.Computer.FileSystem.DeleteFile(versionInfoDownloadLocation)
        Exit Sub

ErrHand:
        ' Resume Next carries on at the statement after the one that failed; cases that show a
        ' message end the sub.
        Select Case Err.Number
            Case 20, 53 'Error occurred while trying to find the version file at the download location
                Resume Next
            Case 5  'Connected time out
                MsgBox("Timeout connecting to server. Please try again later." & vbCrLf & vbCrLf & "If this error persists, please contact Sam Taylor.")
            Case 57 'Can't download the version file to the location provided

                My.Computer.FileSystem.DeleteFile(versionInfoDownloadLocation)
                Resume Next
            Case 0
                Exit Sub
            Case Else
                MsgBox(Err.Number & ": " & Err.Description & vbCrLf & vbCrLf & "If this error persists, please contact Sam Taylor and provide the error number and description.")
        End Select
    End Sub

    ''' <summary>
    ''' Same sliding toggle as lnkDocToolsReleaseNotes_LinkClicked, but it loads ReleaseNotesURL and
    ''' also brings the panel itself to the front before sliding.
    ''' </summary>
    Private Sub lnk2ReleaseNotes_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk2ReleaseNotes.LinkClicked
        If pnlReleaseNotes.Visible = True Then
            Do Until pnlReleaseNotes.Location.X = 650
                pnlReleaseNotes.Location = New Point(pnlReleaseNotes.Location.X + 1, picHeader.Height + picButtonbar.Height + pnlInfo.Height)
            Loop
            pnlReleaseNotes.Visible = False
            lnk2ReleaseNotes.Text = "View the Release Notes"
        Else
            '    Load the Release Notes page.
            With WebBrowser2
                .Navigate(New Uri(ReleaseNotesURL))
                .Size = pnlReleaseNotes.Size
            End With
            With pnlReleaseNotes
                .Visible = True
                .Size = New Size(559, 364)
                .BringToFront()
            End With

            pnlSidebarHome.BringToFront()
            Do Until pnlReleaseNotes.Location.X = 1
                pnlReleaseNotes.Location = New Point(pnlReleaseNotes.Location.X - 1, picHeader.Height + picButtonbar.Height + pnlInfo.Height)
            Loop
            lnk2ReleaseNotes.Text = "Close the Release Notes"
        End If
    End Sub

    ''' <summary>
    ''' Asks for a target folder and downloads the installer there, naming it from lblNewVersion; a
    ''' cancelled dialog just hides the downloading label.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click

        Dim str As String = ""

        Dim fldrDialog As New FolderBrowserDialog


        On Error GoTo ErrHand

        Me.Cursor = Cursors.WaitCursor


        ' The version is read from the label set by CheckForNewVersion, so Check for Update must
        ' run first or the file name carries whatever the label holds.
        newVersionStatic = lblNewVersion.Text

        With lblDownloading
            .Visible = True
        End With

        With fldrDialog
            .Description = "Select a folder where you want to save the new version of SelvoTix DITA Tools."
            ' RootFolder Personal roots the folder tree at the user's documents folder.
            .RootFolder = Environment.SpecialFolder.Personal
            ' The dialog result is not read; a cancel is detected below by SelectedPath still
            ' being empty on the fresh dialog.
            .ShowDialog()
        End With

        If fldrDialog.SelectedPath = "" Then
            With lblDownloading
                .Visible = False
            End With

        Else
            ' ToFileNamePart makes the version safe for a file name, so version 2.1/3 gives a name
            ' ending in _2.1_3.exe.
            str = "\QuaroNex_" & ToFileNamePart(newVersionStatic) & ".exe"
            ' This overload does not overwrite, and Case 57 below reports an existing file with
            ' the same name.
            My.Computer.Network.DownloadFile(UpdateLocation, fldrDialog.SelectedPath & str)
            btnUpdate.Visible = False
            btnOpenDownloadLocation.Visible = True

            DownloadLocation = fldrDialog.SelectedPath

            lblDownloading.Text = "Download complete!"

            ' btnOpenDownloadLocation_Click opens DownloadedLocation, the folder shown once the
            ' download completes.
            DownloadedLocation = fldrDialog.SelectedPath

            btnOpenSpreadsheet.Visible = True

            btnOpenDownloadLocation.Visible = True 'Adding this button to the release since people are looking for the folder anyway.

        End If
        Me.Cursor = Cursors.Default

        Exit Sub

ErrHand:
        Me.Cursor = Cursors.Default
        ' The cursor is restored before the error is examined, so every path out of the handler
        ' leaves the default cursor.
        Select Case Err.Number
            Case 20
                Resume Next
            Case 57
                With lblDownloading
                    .Visible = False
                End With
                MsgBox("A file with the exact filename already exists in the selected location: " & vbCrLf & fldrDialog.SelectedPath & str & vbCrLf & vbCrLf & "Please remove the existing file or save to another location.")
            Case Else
                MsgBox(Err.Number & ": " & Err.Description)
        End Select
    End Sub

    ''' <summary>
    ''' Replaces each character that Path.GetInvalidFileNameChars lists with an underscore, keeping
    ''' the length; an empty string returns empty, and Nothing throws at ToCharArray.
    ''' </summary>
    Private Shared Function ToFileNamePart(ByVal value As String) As String
        Dim chars As Char() = value.ToCharArray()
        Dim invalid As Char() = Path.GetInvalidFileNameChars()
        For i As Integer = 0 To chars.Length - 1
            If Array.IndexOf(invalid, chars(i)) >= 0 Then chars(i) = "_"c
        Next
        Return New String(chars)
    End Function

    Private Sub StripStatusCheckUpdate_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles StripStatusCheckUpdate.MouseEnter
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub StripStatusCheckUpdate_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles StripStatusCheckUpdate.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Label15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label15.Click

    End Sub

    ''' <summary>
    ''' Opens Settings and selects the first tree node, just as the Yes answer in
    ''' PromptForQuickSetup does.
    ''' </summary>
    Private Sub lblQuickSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblQuickSetup.Click
        lblSettings_Click(lblSettings, Nothing)
        TreeView1.SelectedNode = TreeView1.Nodes(0)
    End Sub

    Private Sub lblQuickSetup_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblQuickSetup.MouseEnter
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub lblQuickSetup_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblQuickSetup.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Opens the folder the installer was downloaded to, using the shell's default handler.
    ''' </summary>
    Private Sub btnOpenDownloadLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenDownloadLocation.Click

        'Open the Download Location
        System.Diagnostics.Process.Start(DownloadedLocation)

    End Sub

    Private Sub btnUpdate_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpdate.MouseEnter
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub btnUpdate_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpdate.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked

        System.Diagnostics.Process.Start(Help_Settings)

    End Sub

    ''' <summary>
    ''' Builds the workbook path from the output folder and the file name shown in lblFilename, then
    ''' opens it with the default application.
    ''' </summary>
    Private Sub btnOpenSpreadsheet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenSpreadsheet.Click

        'Open the Revision History spreadsheet
        System.Diagnostics.Process.Start(txtOutLoc.Text & "\" & lblFilename.Text)

    End Sub

    ''' <summary>
    ''' Opens the error log with its default application if the file exists; otherwise it tells the
    ''' user there is nothing to open.
    ''' </summary>
    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked

        Dim ErrorLog As String = "C:\Bririzo_RevHst\ErrorLog.txt"
        If Not File.Exists(ErrorLog) Then
            MsgBox("There is no Error Log to open.", , "Open Error Log")
        Else
            System.Diagnostics.Process.Start(ErrorLog)
        End If

    End Sub
End Class
