' Runs the home form's Revision History tool and its Settings page. Opening the tool restores the
' last line of business, revision level, month and year from user settings, and each later change
' to those controls saves them again and, for the first two, rebuilds the filename label. The
' create button checks the fields, copies the inputs and the saved paths into shared fields, then
' starts BackgroundWorker1, which reads those fields on its own thread to empty the output folder
' and run the external executable until it exits. When that run finishes without error
' BackgroundWorker2 is started to format the workbook; on an error BackgroundWorker2's completion
' handler is called directly. The Settings page shows the saved paths with a preview of the
' command line, and Quick Setup overwrites every path setting with fixed defaults.
Imports System.IO

Partial Public Class frmHome
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Assigning txtRevLevel.Text below raises txtRevLevel_TextChanged whenever the value differs,
    ''' so opening the tool also rebuilds the filename label and saves the revision level again.
    ''' </summary>
    Private Sub btnRevisionHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRevisionHistory.Click
        ' --- Panel Shift Effect --- '
        SelectPanel("RevisionHistory")
        SelectSidebar("RevisionHistory")

        ' --- Information Box --- '
        picCheckforVersion.Visible = False
        picGreenIcon.Image = My.Resources.RevHistIcon_35_grn
        lblInfoHeading.Text = "Revision History Creator"
        lblInfoDesc.Text = "Easily compile data to produce the Revision History spreadsheet!"

        ' ---Hide Status Panel --- '
        picSuccess.Visible = False
        pnlWait.Visible = False

        cboLOB.Text = My.Settings.LineOfBusiness
        txtRevLevel.Text = My.Settings.RevisionLevel
        dudMonth.Text = My.Settings.Month
        dudYear.Text = My.Settings.Year
    End Sub

    ''' <summary>
    ''' PerformClick runs the Home button's own Click handling, so the title label navigates exactly
    ''' as that button does.
    ''' </summary>
    Private Sub lblAppTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAppTitle.Click
        btnHome.PerformClick()
    End Sub

    Private Sub lblAppTitle_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAppTitle.MouseEnter
        ' These hover handlers set the form's cursor rather than the label's, so each MouseEnter
        ' needs its MouseLeave to put Default back.
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub lblAppTitle_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAppTitle.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Label5, Label6 and PictureBox5 all forward to the Revision History button, so clicking any
    ''' of them opens the same panel with the same restored values.
    ''' </summary>
    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        btnRevisionHistory.PerformClick()

    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        btnRevisionHistory.PerformClick()

    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        btnRevisionHistory.PerformClick()

    End Sub

    Private Sub Label6_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.MouseEnter
        Me.Cursor = Cursors.Hand

    End Sub

    Private Sub Label6_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.MouseLeave
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub PictureBox5_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseEnter
        Me.Cursor = Cursors.Hand

    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Clearing removes the prompt text on the first click, but it also raises TextChanged, which
    ''' saves an empty revision level and sets the filename part to "()".
    ''' </summary>
    Private Sub txtRevLevel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRevLevel.Click
        txtRevLevel.Text = ""
    End Sub

    Private Sub txtRevLevel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRevLevel.TextChanged
        ' For example, typing 2012.4.4 with FilenameLOB set to Auto makes FilenameRevLevel
        ' "(2012.4.4)", and the label reads FilenameRoot followed by "Auto Edition
        ' (2012.4.4).xls". Settings are saved on every keystroke.
        modRevHist.FilenameRevLevel = "(" & txtRevLevel.Text & ")"
        lblFilename.Text = modRevHist.FilenameRoot & modRevHist.FilenameLOB & " Edition " & modRevHist.FilenameRevLevel & ".xls"
        My.Settings.RevisionLevel = txtRevLevel.Text
        My.Settings.Save()
    End Sub

    Private Sub cboLOB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLOB.SelectedIndexChanged
        ' The label is built with the same expression as in txtRevLevel_TextChanged, so a change
        ' to the filename format has to be made in both handlers.
        modRevHist.FilenameLOB = cboLOB.Text
        lblFilename.Text = modRevHist.FilenameRoot & modRevHist.FilenameLOB & " Edition " & modRevHist.FilenameRevLevel & ".xls"
        My.Settings.LineOfBusiness = modRevHist.FilenameLOB
        My.Settings.Save()
    End Sub

    Private Sub btnCreateRevisionHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreateRevisionHistory.Click
        ' Any error jumps to L0, which logs it and then resumes at the statement after the one
        ' that failed, so the handler carries on instead of stopping.
        On Error GoTo L0

        picSuccess.Visible = False
        btnOpenSpreadsheet.Visible = False

        ' Read from settings on every click, so a path changed or set by Quick Setup takes effect
        ' on the next run without reopening the tool.
        modRevHist.ExecFile = My.Settings.PathToExecutable

        ' These shared fields are read by BackgroundWorker1_DoWork on the worker thread. They are
        ' set before RunWorkerAsync, so each run sees this click's values. The worker passes
        ' PubDate; RevMonth and RevYear only feed the Settings preview.
        LOB = cboLOB.Text
        RevLevel = txtRevLevel.Text
        ' The quotes keep the month and year together as one command-line argument. For example,
        ' "March" and "2013" become "March 2013" with the quote marks included. The values are the
        ' month and year that the spinners show.
        PubDate = """" & dudMonth.Text & " " & dudYear.Text & """"
        RevMonth = dudMonth.Text
        RevYear = dudYear.Text

        ' The paths come from saved settings, not from the Settings page text boxes. The folder
        ' the worker empties is taken from txtOutLoc.Text instead.
        modRevHist.PrevLoc = My.Settings.PathToPreviousRepository
        modRevHist.NewLoc = My.Settings.PathToNewRepository
        modRevHist.OutLoc = My.Settings.PathToOutput

        ' --- Field verification --- '
        ' A field is missing while it shows its prompt, or nothing: on a first start the Revision
        ' History button restores the saved values, which are empty.
        If cboLOB.Text = "Select a Line of Business..." Or cboLOB.Text = "" Then
            MsgBox("You must select a valid Line of Business", MsgBoxStyle.Exclamation, "Cannot create file - Line of Business required.")
            cboLOB.Focus()
            Exit Sub
        ElseIf txtRevLevel.Text = "(Ex. 2012.4.4)" Or txtRevLevel.Text = "" Then
            MsgBox("You must enter a Revision Level", MsgBoxStyle.Exclamation, "Cannot create file - Revision Level required.")
            txtRevLevel.Focus()
            Exit Sub
        ElseIf dudMonth.Text = "Select Month" Or dudMonth.Text = "" Then
            MsgBox("You must select a month", MsgBoxStyle.Exclamation, "Cannot create file - Release Month required.")
            dudMonth.Focus()
            Exit Sub
        ElseIf dudYear.Text = "Select Year" Or dudYear.Text = "" Then
            MsgBox("You must select a year", MsgBoxStyle.Exclamation, "Cannot create file - Release Year required.")
            dudYear.Focus()
            Exit Sub
        ElseIf ExecFile = "" Then
            MsgBox("I need to know where the executable (RevisionHistory.exe) is located. Select the Settings menu to access.", MsgBoxStyle.Exclamation, "Cannot create file - Executable Path required.")
            Exit Sub
        End If

        ' --- Wait Notification --- '
        Me.Cursor = Cursors.WaitCursor
        pnlWait.Visible = True
        PictureBox1.Visible = True
        lblWait.Text = "Please wait... Compiling data and creating spreadsheet..."
        ' Disabling the button keeps a second click from calling RunWorkerAsync while the worker
        ' is busy, which BackgroundWorker refuses with an InvalidOperationException.
        btnCreateRevisionHistory.Enabled = False

        ' --- Start Background Worker to Create Revision History --- '
        pnlWait.Focus()
        ' RunWorkerAsync returns at once and DoWork runs on a thread-pool thread. The cursor is
        ' therefore reset right away, and the wait panel is what shows the run is still going.
        BackgroundWorker1.RunWorkerAsync()

        Me.Cursor = Cursors.Default
        Exit Sub


L0:
        ' The log line holds the time and then "number:  description" on its own line.
        ' AppendAllText creates the log file if it is absent, but it fails if the folder is
        ' missing; an error raised here is not caught by L0 again and leaves the handler.
        Dim ErrorNumber As String = Err.Number
        Dim ErrorDesc As String = Err.Description
        Dim funcErr As String = ErrorNumber + ":  " + ErrorDesc
        Dim strAppPath As String = String.Format("C:\Bririzo_RevHst\ErrorLog.txt", DateTime.Today.ToString("dd-MMM-yyyy"))
        File.AppendAllText(strAppPath, String.Format("Error Message in RevisionHistoryClick  Occured at-- {0}{1}", _
        Date.Now, Environment.NewLine + "  - " & funcErr + Environment.NewLine))
        Resume Next

    End Sub

    ''' <summary>
    ''' Runs off the UI thread: it empties the output folder, then starts the executable and blocks
    ''' until it exits. The exit code is not read, so a tool that exits after failing still counts
    ''' as a success. Only an error raised here, such as a failed Start, reaches RunWorkerCompleted
    ''' as e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        On Error GoTo L0

        Dim OutDir As String = txtOutLoc.Text
        ' Emptying the folder first means no file from an earlier run is left in the output folder
        ' when the tool writes its results.
        DeleteFilesFromFolder(OutDir)

        Dim RevHistApp = New System.Diagnostics.Process()
        ' Arguments are joined with single spaces in a fixed order: LOB, RevLevel, PubDate,
        ' PrevLoc, NewLoc, OutLoc. PubDate and the three paths are quoted, so each passes as one
        ' argument with its backslashes kept (Mono drops a backslash outside quotes); a line of
        ' business with spaces splits into extra arguments.
        Dim RevHistExec = New ProcessStartInfo(ExecFile, LOB + " " + RevLevel + " " + PubDate + " """ + PrevLoc + """ """ + NewLoc + """ """ + OutLoc + """")
        RevHistApp.StartInfo = RevHistExec
        ' This still takes effect after the assignment because StartInfo refers to this same
        ' object, which Start reads later.
        RevHistExec.WindowStyle = ProcessWindowStyle.Hidden
        RevHistApp.Start()
        ' Blocking here holds only the worker thread; the form stays responsive until
        ' RunWorkerCompleted fires after the process ends.
        RevHistApp.WaitForExit()
        RevHistApp.Dispose()
        Exit Sub


L0:
        ' Same logging as the click handler, except that the error is not resumed past.
        Dim ErrorNumber As String = Err.Number
        Dim ErrorDesc As String = Err.Description
        Dim funcErr As String = ErrorNumber + ":  " + ErrorDesc
        Dim strAppPath As String = String.Format("C:\Bririzo_RevHst\ErrorLog.txt", DateTime.Today.ToString("dd-MMM-yyyy"))
        File.AppendAllText(strAppPath, String.Format("Error Message in BackgroundWorker1  Occured at-- {0}{1}", _
        Date.Now, Environment.NewLine + "  - " & funcErr + Environment.NewLine))
        ' The error ends the run, and reaches RunWorkerCompleted, so that no workbook is formatted
        ' after a run that failed.
        Throw Err.GetException()


    End Sub

    ''' <summary>
    ''' Recursively deletes every file under Folder but leaves the folders themselves. For example,
    ''' Output\a.xls and Output\sub\b.txt are both deleted while Output\sub remains. A folder that
    ''' does not exist is skipped, and a file that cannot be deleted raises an error to the caller.
    ''' </summary>
    Sub DeleteFilesFromFolder(ByVal Folder As String)
        If Directory.Exists(Folder) = True Then
            Dim files() As String = Directory.GetFiles(Folder)

            For Each filePath As String In files
                File.Delete(filePath)
            Next filePath

            Dim folders() As String = Directory.GetDirectories(Folder)


            For Each fold As String In folders
                DeleteFilesFromFolder(fold)
            Next fold
        End If
    End Sub

    Private Sub dudMonth_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dudMonth.SelectedItemChanged
        ' Saved on each spinner step. The create handler reads dudMonth.Text directly, so RelMonth
        ' does not affect a run.
        RelMonth = dudMonth.Text
        My.Settings.Month = RelMonth
        My.Settings.Save()
    End Sub

    Private Sub dudYear_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dudYear.SelectedItemChanged
        RelYear = dudYear.Text
        My.Settings.Year = RelYear
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Hides the other five content panels and shows the Settings panel in the main content area,
    ''' with its sidebar placed against the right edge. Selecting node 0 raises AfterSelect when the
    ''' selection changes, which shows the matching sub-panel.
    ''' </summary>
    Private Sub lblSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSettings.Click
        pnlHome.Visible = False
        pnlRevisionHistory.Visible = False
        pnlContentExtractor.Visible = False
        pnlReleaseNotes.Visible = False
        pnlUpdate.Visible = False

        With pnlSettings
            .Visible = True
            .Location = New Point(1, MainPnlTop)
        End With

        SelectSidebar("Settings")

        With pnlSidebarSettings
            ' X is the form width minus the sidebar width minus 1. For example, a 1000-wide form
            ' and a 200-wide sidebar give 799.
            .Location = New Point(Me.Width - pnlSidebarSettings.Width - 1, Sidebartop)
            .Height = SidebarHeight
            .Visible = True

        End With

        TreeView1.SelectedNode = TreeView1.Nodes(0)

        picGreenIcon.Image = My.Resources.GearIcon_35_grn
        lblInfoHeading.Text = "SelvoTix Document Tools Settings"
        lblInfoDesc.Text = "Use Quick Setup to quickly set all registry settings to recommended paths!"

        ' --- Pulling Settings Data --- '
        LOB = My.Settings.LineOfBusiness
        RevLevel = My.Settings.RevisionLevel
        RevMonth = My.Settings.Month
        RevYear = My.Settings.Year

        txtPrevLoc.Text = My.Settings.PathToPreviousRepository
        txtNewLoc.Text = My.Settings.PathToNewRepository
        txtOutLoc.Text = My.Settings.PathToOutput
        txtPathToExec.Text = My.Settings.PathToExecutable
        ' This is a preview only, built from saved settings in the same argument order the worker
        ' uses, with the paths quoted as the worker quotes them. It takes the month and year from
        ' RevMonth and RevYear, so it can differ from the date the worker actually passes.
        txtExecutableCommand.Text = "RevisionHistory.exe " & LOB & " " & RevLevel & " " & """" & RevMonth & " " & RevYear & """" & " """ & txtPrevLoc.Text & """ """ & txtNewLoc.Text & """ """ & txtOutLoc.Text & """"

        ' Built from whatever txtCEReposLoc and txtCEOutputLoc currently hold, not from settings,
        ' unlike the Revision History preview above.
        txtCEExecutableCommand.Text = "ContentGuideExtract.exe """ & txtCEReposLoc.Text & """ """ & txtCEOutputLoc.Text & """"


        picCheckforVersion.Visible = False
    End Sub

    Private Sub lblSettings_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSettings.MouseEnter
        Me.Cursor = Cursors.Hand

    End Sub

    Private Sub lblSettings_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSettings.MouseLeave
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Panels are chosen by node text. A node with any other text updates the heading only and
    ''' leaves the panels as they were. Each branch hides the other two panels and shows one at the
    ''' same point, so they occupy one spot.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        lblSettingsHeading.Text = TreeView1.SelectedNode.Text
        txtQuickSetupStatus.Visible = False

        If TreeView1.SelectedNode.Text = "Revision History" Then
            pnlContentExtractorSettings.Visible = False
            pnlQuickSetup.Visible = False

            With pnlRevHistTool
                .Location = New Point(139, 3)
                .Visible = True
            End With

        ElseIf TreeView1.SelectedNode.Text = "Content Extractor" Then
            pnlRevHistTool.Visible = False
            pnlQuickSetup.Visible = False

            With pnlContentExtractorSettings
                .Location = New Point(139, 3)
                .Visible = True
            End With

        ElseIf TreeView1.SelectedNode.Text = "Quick Setup" Then
            pnlRevHistTool.Visible = False
            pnlContentExtractorSettings.Visible = False

            With pnlQuickSetup
                .Location = New Point(139, 3)
                .Visible = True
            End With

        End If


    End Sub

    ''' <summary>
    ''' Overwrites all seven path settings with fixed locations, copies them into the Settings text
    ''' boxes, and saves once. The command previews are not rebuilt here.
    ''' </summary>
    Private Sub btnQuickSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuickSetup.Click
        My.Settings.PathToNewRepository = "C:\Bririzo_RevHst\NewBuild"
        My.Settings.PathToPreviousRepository = "C:\Bririzo_RevHst\PreviousRelease"
        My.Settings.PathToOutput = "C:\Bririzo_RevHst\Output"
        My.Settings.PathToExecutable = "C:\Bririzo_RevHst\RevisionHistory.exe"
        My.Settings.PathToCERepository = "C:\ContentGuideExtractor\Repository"
        My.Settings.PathToCEOutputLocation = "C:\ContentGuideExtractor\Output"
        My.Settings.PathToCEExecutable = "C:\ContentGuideExtractor\ContentGuideExtract.exe"

        With pnlSettings
            txtPrevLoc.Text = My.Settings.PathToPreviousRepository
            txtNewLoc.Text = My.Settings.PathToNewRepository
            txtOutLoc.Text = My.Settings.PathToOutput
            txtPathToExec.Text = My.Settings.PathToExecutable
            txtPathtoCEExec.Text = My.Settings.PathToCEExecutable
            txtCEOutputLoc.Text = My.Settings.PathToCEOutputLocation
            txtCEReposLoc.Text = My.Settings.PathToCERepository
            My.Settings.Save()
            txtQuickSetupStatus.Visible = True
        End With
    End Sub

    Private Sub btnQuickSetup_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuickSetup.MouseEnter
        ' The Go buttons swap to the hover image on MouseEnter and back on MouseLeave.
        btnQuickSetup.BackgroundImage = My.Resources.GoButtonBG_Hover
        Me.Cursor = Cursors.Hand

    End Sub

    Private Sub btnQuickSetup_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuickSetup.MouseLeave
        btnQuickSetup.BackgroundImage = My.Resources.GoButtonBG
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub btnCreateRevisionHistory_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreateRevisionHistory.MouseEnter
        btnCreateRevisionHistory.BackgroundImage = My.Resources.GoButtonBG_Hover
        Me.Cursor = Cursors.Hand

    End Sub

    Private Sub btnCreateRevisionHistory_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreateRevisionHistory.MouseLeave
        btnCreateRevisionHistory.BackgroundImage = My.Resources.GoButtonBG
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Runs on the UI thread after DoWork ends. e.Error is set when DoWork threw.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' A run that failed wrote no workbook: it ends as a failed formatting step does.
        If e.Error IsNot Nothing Then
            ' BackgroundWorker2's completion handler is called directly with this worker's sender
            ' and event arguments.
            BackgroundWorker2_RunWorkerCompleted(sender, e)
            Exit Sub
        End If
        lblWait.Text = "Please wait... Data compilation complete... Parsing and formatting workbook..."

        ' --- Start Background Worker to Format Spreadsheet --- '
        BackgroundWorker2.RunWorkerAsync()

    End Sub

End Class
