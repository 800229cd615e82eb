''' <summary>
''' Tests the settings dialog and the start-up screen Form1, apart from the main window. The dialog
''' test runs Quick Setup, checks each path both in the values read back with GetSetting and in its
''' box, checks that a dialog opened later builds its command from those values, then deletes the
''' settings and checks that the main window's fields return to their prompt texts. The Form1 tests
''' show the screen, answer each modal dialog it opens while its timer runs, and switch its Tips and
''' Release Notes views, checking the window's size after each. My.Forms.dlgSettings is set to
''' Nothing before use, so a test never reads a dialog an earlier test left on the same thread.
''' </summary>
Public Class OtherScreensTests

    ''' <summary>
    ''' The two application names under which the dialog keeps its paths; each path is a key in
    ''' their "Paths" section.
    ''' </summary>
    Private Const RevisionHistoryCreator As String = "TALLENEX Revision History Creator"
    Private Const ContentGuideExtractor As String = "TALLENEX Content Guide Extractor"

    <Fact>
    Public Sub SettingsDialogQuickSetupThenDeleteAllSettings()
        UI.Run(Sub()
                   Dim main As frmHome = UI.Home()
                   ' Setting the default instance to Nothing drops any dialog already made, so the
                   ' next read of it creates a new one.
                   My.Forms.dlgSettings = Nothing
                   Dim dialog As dlgSettings = My.Forms.dlgSettings
                   dialog.Show()
                   dialog.TreeView1.SelectedNode = dialog.TreeView1.Nodes(0)
                   Assert.True(dialog.pnlQuickSetup.Visible)
                   dialog.btnQuickSetup.PerformClick()

                   ' Each entry pairs the application name, key and expected path with the box
                   ' that should then show that path.
                   Dim saved As New Dictionary(Of String(), TextBox) From {
                       {{RevisionHistoryCreator, "Previous Repository", "C:\Bririzo_RevHst\PreviousRelease"}, dialog.txtPrevLoc},
                       {{RevisionHistoryCreator, "New Repository", "C:\Bririzo_RevHst\NewBuild"}, dialog.txtNewLoc},
                       {{RevisionHistoryCreator, "Output", "C:\Bririzo_RevHst\Output"}, dialog.txtOutLoc},
                       {{ContentGuideExtractor, "Repository", "C:\ContentGuideExtractor\Repository"}, dialog.txtCEReposLoc},
                       {{ContentGuideExtractor, "Output", "C:\ContentGuideExtractor\Output"}, dialog.txtCEOutputLoc},
                       {{ContentGuideExtractor, "Executable", "C:\ContentGuideExtractor\ContentGuideExtract.exe"}, dialog.txtPathtoCEExec}}
                   For Each path In saved
                       Assert.Equal(path.Key(2), GetSetting(path.Key(0), "Paths", path.Key(1), ""))
                       Assert.Equal(path.Key(2), path.Value.Text)
                   Next
                   ' Quick Setup also saves the revision tool's executable, which has no box among
                   ' those checked.
                   Assert.Equal("C:\Bririzo_RevHst\RevisionHistory.exe", GetSetting(RevisionHistoryCreator, "Paths", "Executable", ""))
                   ' A dialog opened later loads the saved paths, then builds its command from them.
                   Using again As New dlgSettings()
                       again.Show()
                       Assert.EndsWith(" ""C:\Bririzo_RevHst\PreviousRelease"" ""C:\Bririzo_RevHst\NewBuild"" ""C:\Bririzo_RevHst\Output""", again.txtExecutableCommand.Text)
                   End Using

                   ' The delete buttons are used with the tree's fourth node selected.
                   dialog.TreeView1.SelectedNode = dialog.TreeView1.Nodes(3)
                   ' Nothing has saved Document Details: there is nothing to delete, and that is no error.
                   dialog.btnDelDocSettings.PerformClick()
                   Assert.Equal("Document Settings deleted!", dialog.txtRegistryStatus.Text)
                   dialog.btnDeleteAllSettings.PerformClick()
                   ' GetAllSettings gives Nothing once the section holds no keys, so every path
                   ' key under the revision tool's name is gone.
                   Assert.Null(GetAllSettings(RevisionHistoryCreator, "Paths"))
                   Assert.All(saved.Values, Sub(box) Assert.Equal("", box.Text))
                   ' Deleting all settings also resets the main window's fields to their prompt
                   ' texts, so the dialog acts on the open main window as well.
                   Assert.Equal({"Select a Line of Business...", "(Ex. 2012.4.4)", "Select Month", "Select Year"},
                                {main.cboLOB.Text, main.txtRevLevel.Text, main.dudMonth.Text, main.dudYear.Text})
                   dialog.OK_Button.PerformClick()
                   Assert.False(dialog.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub Form1OffersQuickSetupWhileARevisionHistoryPathIsMissing()
        UI.Run(Sub()
                   ' The first pass saves all three paths then deletes Output; the second saves
                   ' all three again and must find nothing missing.
                   For Each pathMissing As Boolean In {True, False}
                       For Each path As String In {"New Repository", "Output", "Previous Repository"}
                           SaveSetting(RevisionHistoryCreator, "Paths", path, "C:\Bririzo_RevHst\" & path)
                       Next
                       If pathMissing Then DeleteSetting(RevisionHistoryCreator, "Paths", "Output")
                       ' A new dialog each pass, so the caption and selected node checked belong
                       ' to the dialog this pass opened.
                       My.Forms.dlgSettings = Nothing
                       Dim screen As New Form1()
                       Dim captions As List(Of String) = UI.AnswerDialogs(DialogResult.Yes, Sub()
                                                                                                 screen.Show()
                                                                                                 ' Form1's timer runs the check; pumping until it
                                                                                                 ' stops, for at most 15 seconds, keeps the check
                                                                                                 ' inside AnswerDialogs so each dialog it opens is
                                                                                                 ' answered.
                                                                                                 UI.PumpUntil(Function() Not screen.Timer1.Enabled, 15)
                                                                                             End Sub)
                       If pathMissing Then
                           ' Yes opens the settings dialog on Quick Setup.
                           Assert.Equal({"Location Path(s) Missing", My.Forms.dlgSettings.Text}, captions)
                           Assert.Same(My.Forms.dlgSettings.TreeView1.Nodes(0), My.Forms.dlgSettings.TreeView1.SelectedNode)
                       Else
                           ' With every path saved, no modal dialog opens at all.
                           Assert.Empty(captions)
                       End If
                       screen.Close()
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub Form1ShowsTipsOrReleaseNotes()
        UI.Run(Sub()
                   Dim screen As New Form1()
                   screen.Show()
                   ' Stopping the timer at once keeps its check from opening dialogs while the
                   ' menus are clicked.
                   screen.Timer1.Stop()
                   screen.mnuTips.PerformClick()
                   Assert.True(screen.pnlTips.Visible And screen.mnuTips.Checked)
                   ' Tips make the window 720 by 560; with neither view open it is 720 by 350.
                   Assert.Equal(New Size(720, 560), screen.Size)

                   ' Release Notes and Tips exclude each other: opening one unchecks and hides the
                   ' other.
                   screen.mnuReleaseNotes.PerformClick()
                   Assert.True(screen.WebBrowser1.Visible And screen.mnuReleaseNotes.Checked)
                   Assert.False(screen.pnlTips.Visible Or screen.mnuTips.Checked)

                   ' A second click on a checked view closes it and shrinks the window again.
                   screen.mnuReleaseNotes.PerformClick()
                   Assert.False(screen.WebBrowser1.Visible Or screen.mnuReleaseNotes.Checked)
                   Assert.Equal(New Size(720, 350), screen.Size)

                   screen.mnuTips.PerformClick()
                   ' The close picture has no PerformClick, so UI.Click raises its Click through
                   ' reflection.
                   UI.Click(screen.picCloseTips)
                   Assert.False(screen.pnlTips.Visible Or screen.mnuTips.Checked)
                   Assert.Equal(New Size(720, 350), screen.Size)
                   screen.Close()
               End Sub)
    End Sub

End Class
