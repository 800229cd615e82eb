Imports System.IO
Imports System.Xml.Linq

Public Class ContentExtractorTests

    ''' <summary>
    ''' The tests find the extractor only beside the test assembly; its path is typed into the
    ''' Executable box, not saved, so it replaces the path Quick Setup saved.
    ''' </summary>
    Private Shared ReadOnly Tool As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ContentGuideExtract.exe")

    <Fact>
    Public Sub CreateExtractsTheContentGuideOfTheRepository()
        UI.Run(Sub()
                   ' Quick Setup saves the extractor's repository and output as the
                   ' C:/ContentGuideExtractor folders, and HomeAfterQuickSetup first moves to a
                   ' new working folder, so the folders laid next are the ones Create reads.
                   Dim main As frmHome = UI.HomeAfterQuickSetup()
                   main.txtPathtoCEExec.Text = Tool
                   ' Lay takes pairs of path and text, so this lays two files, one of them in a
                   ' subfolder.
                   UI.Lay("C:/ContentGuideExtractor/Repository", "tasks/install.dita", "install", "concepts/about.dita", "about")
                   UI.Lay("C:/ContentGuideExtractor/Output")

                   main.btnContentGuide.PerformClick()
                   Assert.True(main.pnlContentExtractor.Visible)
                   Assert.True(main.pnlSidebarContentExtractor.Visible)
                   main.btnCreateCE.PerformClick()
                   ' Create runs in the background with its button turned off; the button coming
                   ' back on is the sign the run has ended, whether it succeeded or not.
                   UI.PumpUntil(Function() main.btnCreateCE.Enabled)

                   Assert.StartsWith("Success!", main.lblWaitCE.Text)
                   Dim guide As XDocument = XDocument.Load("C:/ContentGuideExtractor/Output/ContentGuide.xml")
                   ' Each Document element is expected to carry its file's path below the
                   ' repository, with "/" between parts; the assertion also fixes their order,
                   ' concepts before tasks.
                   Assert.Equal({"concepts/about.dita", "tasks/install.dita"}, guide.Root.Elements("Document").Select(Function(d) d.Attribute("path").Value))

                   ' A repository that is not there: the tool ends with an error code, and no success is shown.
                   Directory.Delete("C:/ContentGuideExtractor/Repository", True)
                   main.btnCreateCE.PerformClick()
                   UI.PumpUntil(Function() main.btnCreateCE.Enabled)
                   Assert.StartsWith("Your REQ content was not extracted", main.lblWaitCE.Text)
                   Assert.False(main.picSuccessCE.Visible)

                   ' Button3 is expected to open Settings on the tree's third node and show the
                   ' extractor's settings panel.
                   main.Button3.PerformClick()
                   Assert.Same(main.TreeView1.Nodes(2), main.TreeView1.SelectedNode)
                   Assert.True(main.pnlContentExtractorSettings.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub CreateStartsNothingWhileAPathIsMissing()
        UI.Run(Sub()
                   ' One output folder serves every case, so the final check shows that no case
                   ' wrote anything there.
                   Dim output As String = UI.NewFolder()
                   Dim main As frmHome = UI.Home()
                   main.btnContentGuide.PerformClick()
                   ' Each key is the box emptied in one pass, and its value the one dialog caption
                   ' expected; both location boxes share a caption.
                   Dim cases As New Dictionary(Of TextBox, String) From {
                       {main.txtCEReposLoc, "Location Path(s) Missing"},
                       {main.txtCEOutputLoc, "Location Path(s) Missing"},
                       {main.txtPathtoCEExec, "Cannot create file - Executable Path required."}}
                   For Each missing In cases
                       ' Each pass refills all three boxes, with a new repository, before emptying
                       ' one, so exactly one path is missing at a time.
                       main.txtCEReposLoc.Text = UI.NewFolder()
                       main.txtCEOutputLoc.Text = output
                       main.txtPathtoCEExec.Text = Tool
                       missing.Key.Text = ""
                       ' Answering No turns down the dialog's offer, so the main window stays
                       ' where it is for the next pass.
                       Dim captions As List(Of String) = UI.AnswerDialogs(DialogResult.No, Sub() main.btnCreateCE.PerformClick())
                       Assert.Equal({missing.Value}, captions)
                       ' With a path missing, neither the extractor's worker nor its wait panel
                       ' may start.
                       Assert.False(main.BackgroundWorker3.IsBusy)
                       Assert.False(main.pnlWaitCE.Visible)
                   Next
                   Assert.Empty(Directory.GetFiles(output))

                   ' Yes to the offer opens Settings on Quick Setup.
                   main.txtCEReposLoc.Text = ""
                   ' Yes is the answer that takes the user to Settings, on its first node.
                   UI.AnswerDialogs(DialogResult.Yes, Sub() main.btnCreateCE.PerformClick())
                   Assert.True(main.pnlSettings.Visible)
                   Assert.Same(main.TreeView1.Nodes(0), main.TreeView1.SelectedNode)
                   Assert.True(main.pnlQuickSetup.Visible)
               End Sub)
    End Sub

End Class
