''' <summary>
''' Tests the main window's Settings panel. A saved path with a space must stay quoted in both
''' command boxes, Quick Setup must write seven default paths both to My.Settings and to their
''' boxes, and each tree node must show its heading and only its own subpanel. Each browse button
''' must save the folder chosen into its own setting and leave the other two alone; the folder
''' dialog is answered by choosing its first folder. Values are set in My.Settings before UI.Home,
''' so the new window reads them.
''' </summary>
Public Class SettingsPanelTests

    <Fact>
    Public Sub QuickSetupSavesAndShowsTheRecommendedPaths()
        UI.Run(Sub()
                   ' A saved path with a space stays one argument of the commands shown, on start and in Settings.
                   My.Settings.PathToPreviousRepository = "C:\Previous Release"
                   My.Settings.PathToCERepository = "C:\Content Guide"
                   Dim main As frmHome = UI.Home()
                   ' Checked right after start and again after opening Settings.
                   Dim quoted As Action = Sub()
                                              Assert.Contains(" ""C:\Previous Release"" ", main.txtExecutableCommand.Text)
                                              ' The extractor's command begins with the
                                              ' executable's file name, then the repository
                                              ' quoted.
                                              Assert.StartsWith("ContentGuideExtract.exe ""C:\Content Guide"" ", main.txtCEExecutableCommand.Text)
                                          End Sub
                   quoted()
                   UI.Click(main.lblSettings)
                   quoted()
                   Assert.True(main.pnlSettings.Visible)
                   Assert.True(main.pnlSidebarSettings.Visible)
                   Assert.True(main.pnlQuickSetup.Visible)

                   main.btnQuickSetup.PerformClick()
                   Assert.True(main.txtQuickSetupStatus.Visible)
                   ' Setting names and their boxes are compared, in the same order, with the
                   ' expected paths.
                   Dim saved As New Dictionary(Of String, TextBox) From {
                       {"PathToPreviousRepository", main.txtPrevLoc}, {"PathToNewRepository", main.txtNewLoc},
                       {"PathToOutput", main.txtOutLoc}, {"PathToExecutable", main.txtPathToExec},
                       {"PathToCERepository", main.txtCEReposLoc}, {"PathToCEOutputLocation", main.txtCEOutputLoc},
                       {"PathToCEExecutable", main.txtPathtoCEExec}}
                   Dim expected As String() = {"C:\Bririzo_RevHst\PreviousRelease", "C:\Bririzo_RevHst\NewBuild", "C:\Bririzo_RevHst\Output",
                                               "C:\Bririzo_RevHst\RevisionHistory.exe", "C:\ContentGuideExtractor\Repository",
                                               "C:\ContentGuideExtractor\Output", "C:\ContentGuideExtractor\ContentGuideExtract.exe"}
                   Assert.Equal(expected, saved.Keys.Select(Function(name) CStr(My.Settings(name))))
                   Assert.Equal(expected, saved.Values.Select(Function(box) box.Text))

                   Dim subPanels As Panel() = {main.pnlQuickSetup, main.pnlRevHistTool, main.pnlContentExtractorSettings}
                   ' Nodes are visited 1, 2, then 0, so returning to Quick Setup must also hide
                   ' the other subpanels.
                   For Each node As Integer In {1, 2, 0}
                       main.TreeView1.SelectedNode = main.TreeView1.Nodes(node)
                       Assert.Equal(main.TreeView1.Nodes(node).Text, main.lblSettingsHeading.Text)
                       ' Exactly one subpanel is visible: the one for the selected node.
                       Assert.Equal({subPanels(node)}, subPanels.Where(Function(p) p.Visible))
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub EachBrowseButtonSavesItsOwnFolder()
        UI.Run(Sub()
                   Dim main As frmHome = UI.Home()
                   UI.Click(main.lblSettings)
                   main.TreeView1.SelectedNode = main.TreeView1.Nodes(1)
                   Dim browse As New Dictionary(Of Button, String) From {
                       {main.btnBrowsePrevLoc, "PathToPreviousRepository"}, {main.btnBrowseNewLoc, "PathToNewRepository"}, {main.btnBrowseOutLoc, "PathToOutput"}}
                   For Each button In browse
                       For Each name As String In browse.Values
                           ' All three settings are reset before each click, so a button that
                           ' wrote to another's setting would show.
                           My.Settings(name) = "unchanged"
                       Next
                       ' AnswerDialogs chooses the folder dialog's first folder and answers OK.
                       UI.AnswerDialogs(DialogResult.OK, Sub() button.Key.PerformClick())
                       Dim picked As String = main.FolderBrowserDialog1.SelectedPath
                       Assert.NotEqual("unchanged", picked)
                       For Each name As String In browse.Values
                           Assert.Equal(If(name = button.Value, picked, "unchanged"), CStr(My.Settings(name)))
                       Next
                   Next
               End Sub)
    End Sub

End Class
