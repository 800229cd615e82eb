Imports System.IO

Public Class RevisionHistoryTests

    ''' <summary>
    ''' RevisionHistory.exe is looked for beside the test assembly; it lists the files of both
    ''' repositories and writes the workbook as tab-separated lines.
    ''' </summary>
    Private Shared ReadOnly Tool As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "RevisionHistory.exe")

    <Fact>
    Public Sub CreateWritesTheWorkbookOfTheChangedDocuments()
        UI.Run(Sub()
                   Dim main As frmHome = UI.HomeAfterQuickSetup()
                   ' Quick Setup saved its own executable path; this points Create at the tool
                   ' beside the tests instead.
                   My.Settings.PathToExecutable = Tool
                   ' The previous repository holds a file left as is, one that changes and one
                   ' that goes; the new one adds a file in a subfolder and two files that differ
                   ' only by extension.
                   UI.Lay("C:/Bririzo_RevHst/PreviousRelease", "same.dita", "same", "changed.dita", "old", "deleted.dita", "gone")
                   UI.Lay("C:/Bririzo_RevHst/NewBuild", "same.dita", "same", "changed.dita", "new", "topics/added.dita", "new", "twice.dita", "one", "twice.pdf", "one")
                   UI.Lay("C:/Bririzo_RevHst/Output")
                   ' A returning user: the month and year come back from the saved settings.
                   My.Settings.Month = "March"
                   My.Settings.Year = "2018"

                   main.btnRevisionHistory.PerformClick()
                   ' The workbook's name below shows the line of business arriving as "Commercial
                   ' Edition"; the tool joins every argument before the last five, so with seven
                   ' arguments Take(2) gives "Commercial Edition", args(2) the revision level and
                   ' args(3) "March 2018".
                   main.cboLOB.SelectedItem = "Commercial"
                   main.txtRevLevel.Text = "2012.4.4"
                   main.btnCreateRevisionHistory.PerformClick()
                   ' The Open Spreadsheet button is shown only once the workbook is ready.
                   UI.PumpUntil(Function() main.btnOpenSpreadsheet.Visible)

                   Dim output As String = Path.GetFullPath("C:/Bririzo_RevHst/Output")
                   Dim workbook As String = Path.Combine(output, "Expere Knowledge Base Document Revision History-Commercial Edition (2012.4.4).xls")
                   ' Single also proves the output holds only the workbook.
                   Assert.Equal(workbook, Directory.GetFiles(output).Single())
                   Dim lines As String() = File.ReadAllLines(workbook)
                   ' The tool writes a section line, a title line, then the headings; the heading
                   ' line is second here, so the workbook as checked has lost the title row.
                   Assert.Equal("[REQ Content]", lines(0))
                   Assert.Equal("Document Display Name" & vbTab & "Document ID" & vbTab & "Release Date" & vbTab & "Jurisdiction" & vbTab & "Service Request" & vbTab & "File Type" & vbTab &
                                "Type of Change" & vbTab & "Description" & vbTab & "Mandatory Change (Y/N)" & vbTab & "Effective Date" & vbTab &
                                "Mandatory Change Description" & vbTab & "Non-Mandatory Change Description" & vbTab & "Reason for Change", lines(1))
                   Dim rows = lines.Skip(2).Select(Function(l) l.Split(ControlChars.Tab)).ToList()
                   ' Six paths go in, sorted ordinally: changed, deleted, same, topics/added,
                   ' twice.dita and twice.pdf; four rows come out, since same.dita, whose Type of
                   ' Change is empty, is gone and only one row with the ID twice is left.
                   Assert.Equal({"changed", "deleted", "added", "twice"}, rows.Select(Function(r) r(1)))
                   Assert.Equal({"Modified", "Deleted", "Added", "Added"}, rows.Select(Function(r) r(6)))
                   ' The Release Date column is the tool's "Month Year" argument, here built from
                   ' the saved month and year.
                   Assert.All(rows, Sub(r) Assert.Equal("March 2018", r(2)))
               End Sub)
    End Sub

    <Fact>
    Public Sub ASecondCreateReplacesTheFirstWorkbook()
        UI.Run(Sub()
                   ' Absolute folders, as the browse buttons save them.
                   Dim folder As String = UI.NewFolder()
                   ' The settings are set before Home creates the window, so the window loads
                   ' them.
                   My.Settings.PathToPreviousRepository = Path.Combine(folder, "PreviousRelease")
                   My.Settings.PathToNewRepository = Path.Combine(folder, "NewBuild")
                   My.Settings.PathToOutput = Path.Combine(folder, "Output")
                   My.Settings.PathToExecutable = Tool
                   UI.Lay(My.Settings.PathToPreviousRepository, "changed.dita", "old")
                   UI.Lay(My.Settings.PathToNewRepository, "changed.dita", "new")
                   UI.Lay(My.Settings.PathToOutput)
                   Dim main As frmHome = UI.Home()
                   main.btnRevisionHistory.PerformClick()
                   main.cboLOB.SelectedItem = "Mortgage"
                   main.txtRevLevel.Text = "2026.12.1"
                   main.dudMonth.Text = "March"
                   main.dudYear.Text = "2017"
                   ' Each pass adds one more file to the new repository, so each workbook has one
                   ' row more than the one before.
                   For Each added As String In {"first.dita", "second.dita", "third.dita"}
                       ' Before the third, a folder typed into the Output box, not browsed: Create empties
                       ' that one, and the earlier workbook, left in the saved one, is replaced there.
                       If added = "third.dita" Then main.txtOutLoc.Text = UI.NewFolder()
                       UI.Lay(My.Settings.PathToNewRepository, added, "new")
                       main.btnCreateRevisionHistory.PerformClick()
                       ' Waiting on the Create button, not Open Spreadsheet, since that may still
                       ' be visible from the pass before.
                       UI.PumpUntil(Function() main.btnCreateRevisionHistory.Enabled)
                   Next

                   ' Three runs leave one file, so each Create replaced the workbook of the same
                   ' name rather than adding another.
                   Dim workbook As String = Directory.GetFiles(My.Settings.PathToOutput).Single()
                   Assert.Equal("Expere Knowledge Base Document Revision History-Mortgage Edition (2026.12.1).xls", Path.GetFileName(workbook))
                   ' The last workbook holds the changed file and all three added ones, third.dita
                   ' included, though its run had a typed Output folder.
                   Assert.Equal({"changed", "first", "second", "third"}, File.ReadAllLines(workbook).Skip(2).Select(Function(l) l.Split(ControlChars.Tab)(1)))
               End Sub)
    End Sub

    <Fact>
    Public Sub ACreateThatFailsSaysSo()
        UI.Run(Sub()
                   Dim main As frmHome = UI.HomeAfterQuickSetup()
                   ' No previous repository is laid, so the tool's listing of it fails and it
                   ' writes no workbook.
                   UI.Lay("C:/Bririzo_RevHst/NewBuild", "added.dita", "new")
                   UI.Lay("C:/Bririzo_RevHst/Output")
                   main.btnRevisionHistory.PerformClick()
                   main.cboLOB.SelectedItem = "Deposit"
                   main.txtRevLevel.Text = "2026.1.1"
                   main.dudMonth.Text = "March"
                   main.dudYear.Text = "2018"
                   ' RevisionHistory.exe is not where the setting says; then it is, but with no previous
                   ' repository to compare it writes no workbook, and the formatting step fails.
                   For Each executable As String In {Path.Combine(UI.NewFolder(), "RevisionHistory.exe"), Tool}
                       My.Settings.PathToExecutable = executable
                       main.btnCreateRevisionHistory.PerformClick()
                       UI.PumpUntil(Function() main.btnCreateRevisionHistory.Enabled)
                       ' Both failures, a missing tool and a missing workbook, end in the same
                       ' message.
                       Assert.StartsWith("Your Revision History workbook was not created.", main.lblWait.Text)
                       Assert.False(main.btnOpenSpreadsheet.Visible)
                   Next
                   ' Neither failed run leaves anything, partial or not, in the output folder.
                   Assert.Empty(Directory.GetFiles("C:/Bririzo_RevHst/Output"))
                   ' Each run ended at its first error, the one logged: the tool's start, then the rename.
                   Assert.Equal({"BackgroundWorker1", "BackgroundWorker2"}, File.ReadAllLines("C:/Bririzo_RevHst/ErrorLog.txt").
                                Where(Function(l) l.StartsWith("Error")).Select(Function(l) l.Split(" "c)(3)))
               End Sub)
    End Sub

    <Fact>
    Public Sub CreateStartsNothingWhileAFieldIsMissing()
        UI.Run(Sub()
                   Dim output As String = UI.NewFolder()
                   ' One saved output folder for every case, so the final check shows no case
                   ' wrote there.
                   My.Settings.PathToOutput = output
                   Dim main As frmHome = UI.Home()
                   main.btnRevisionHistory.PerformClick()
                   ' Each key is the single caption expected; each value blanks one field,
                   ' restoring its prompt text or clearing the executable path.
                   Dim cases As New Dictionary(Of String, Action) From {
                       {"Cannot create file - Line of Business required.", Sub() main.cboLOB.Text = "Select a Line of Business..."},
                       {"Cannot create file - Revision Level required.", Sub() main.txtRevLevel.Text = "(Ex. 2012.4.4)"},
                       {"Cannot create file - Release Month required.", Sub() main.dudMonth.Text = "Select Month"},
                       {"Cannot create file - Release Year required.", Sub() main.dudYear.Text = "Select Year"},
                       {"Cannot create file - Executable Path required.", Sub() My.Settings.PathToExecutable = ""}}
                   For Each missing In cases
                       ' Each pass refills all five fields before blanking one, so exactly one is
                       ' missing at a time.
                       main.cboLOB.Text = "Commercial"
                       main.txtRevLevel.Text = "2012.4.4"
                       main.dudMonth.Text = "March"
                       main.dudYear.Text = "2018"
                       My.Settings.PathToExecutable = Tool
                       missing.Value.Invoke()
                       ' OK closes the message; exactly one dialog must open per case.
                       Dim captions As List(Of String) = UI.AnswerDialogs(DialogResult.OK, Sub() main.btnCreateRevisionHistory.PerformClick())
                       Assert.Equal({missing.Key}, captions)
                       ' The wait panel stays hidden and the first background worker never starts.
                       Assert.False(main.pnlWait.Visible)
                       Assert.False(main.BackgroundWorker1.IsBusy)
                   Next
                   Assert.Empty(Directory.GetFiles(output))
               End Sub)
    End Sub

End Class
