' Shows and stores folder and executable paths for two command-line tools, using the VB
' SaveSetting, GetSetting and DeleteSetting registry helpers under two separate application keys.
' The Load handler reads the saved paths into the text boxes, copies the home form's current
' choices into public fields, and builds read-only command-line previews from both. Browse, Quick
' Setup and delete actions write to or remove from the registry at once, so their effects persist
' whether the dialog ends with OK or not. The tree on the left picks which of six panels is shown,
' and the delete handlers also reset controls on the frmHome default instance, the one form state
' shared with this dialog.
Imports System.IO
Imports System.IO.Directory
Imports Microsoft.Win32

Public Class dlgSettings

    'Declare Variables
    Public LOB As String
    ''' <summary>
    ''' LOB and the fields from RevLevel through OutLoc are filled once in dlgSettings_Load, from
    ''' frmHome and the saved paths, and are not refreshed when a box changes later while the dialog
    ''' is open.
    ''' </summary>
    Public RevLevel As String
    Public PubDate As String
    Public ExecFile As String
    Public NewLoc As String
    Public PrevLoc As String
    Public OutLoc As String
    Public strShellCommand As String
    Public LocSel As String


    Private Sub OK_Button_Click(ByVal sender As System.Object, _
         ByVal e As System.EventArgs) Handles OK_Button.Click
        ' OK saves nothing itself, because every path change has already been written to the
        ' registry by the handler that made it. When the dialog is shown with ShowDialog, setting
        ' DialogResult is enough to end it, and Close also covers a dialog shown modelessly.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, _
         ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' The content-extractor boxes and their registry values are left as they are, since they sit
    ''' under a different application key.
    ''' </summary>
    Private Sub btnDelLocSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelLocSettings.Click
        ' A section that is not there (nothing saved yet, or deleted before) raises an error; the
        ' boxes and fields are cleared all the same.
        On Error Resume Next
        ' Only the Paths section is removed. Its four boxes are cleared so the dialog matches the
        ' registry.
        DeleteSetting("TALLENEX Revision History Creator", "Paths")
        txtPrevLoc.Text = ""
        txtNewLoc.Text = ""
        txtOutLoc.Text = ""
        txtPathToExec.Text = ""
        With txtRegistryStatus
            .Text = "Path Settings deleted!"
            .Visible = True
        End With
    End Sub

    Private Sub btnDelDocSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelDocSettings.Click
        ' A section that is not there (nothing saved yet, or deleted before) raises an error; the
        ' boxes and fields are cleared all the same.
        On Error Resume Next
        ' Only the Document Details section goes. The four home-form controls are then set back to
        ' their prompt text, the same text that btnDeleteAllSettings_Click writes, so the two
        ' handlers must be changed together.
        DeleteSetting("TALLENEX Revision History Creator", "Document Details")
        With frmHome
            ' frmHome is the default form instance, so this edits the home form that is already
            ' open rather than a new copy.
            .cboLOB.Text = "Select a Line of Business..."
            .txtRevLevel.Text = "(Ex. 2012.4.4)"
            .dudMonth.Text = "Select Month"
            .dudYear.Text = "Select Year"

        End With
        With txtRegistryStatus
            .Text = "Document Settings deleted!"
            .Visible = True
        End With
    End Sub

    Private Sub btnPathToExec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPathToExec.Click
        Dim PathtoExec As New OpenFileDialog
        ' The filter matches only a file named exactly RevisionHistory.exe, so the user cannot
        ' pick an executable with any other name.
        PathtoExec.Filter = "RevisionHistory Executable|RevisionHistory.exe"
        PathtoExec.Title = "Select the RevisionHistory executable"


        If PathtoExec.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtPathToExec.Text = PathtoExec.FileName
            ' The path is saved as soon as it is chosen, so Cancel on this dialog does not undo
            ' it. txtExecutableCommand is not rebuilt here; its text keeps the values read at
            ' load.
            SaveSetting("TALLENEX Revision History Creator", "Paths", "Executable", txtPathToExec.Text)
        End If

    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        ' The panel is chosen by comparing the node's caption text. A node whose text matches none
        ' of the six branches changes the heading but leaves whichever panel was showing. Both
        ' status boxes are hidden so that a message from an earlier action does not carry over to
        ' another page.
        lblSettingsHeading.Text = TreeView1.SelectedNode.Text
        txtQuickSetupStatus.Visible = False
        txtRegistryStatus.Visible = False

        If TreeView1.SelectedNode.Text = "Revision History Tool" Then
            pnlRegistrySettings.Visible = False
            pnlContentExtractor.Visible = False
            pnlQuickSetup.Visible = False
            pnlLocations.Visible = False
            pnlOutput.Visible = False
            With pnlRevHistTool
                ' Every branch moves its panel to the same point, (148, 38), so the panels sit
                ' stacked in one spot. Each branch hides the other five panels, which keeps
                ' exactly one panel visible after any of the six matches.
                .Location = New Point(148, 38)
                .Visible = True
            End With

        ElseIf TreeView1.SelectedNode.Text = "Registry Settings" Then
            pnlRevHistTool.Visible = False
            pnlQuickSetup.Visible = False
            pnlContentExtractor.Visible = False
            pnlLocations.Visible = False
            pnlOutput.Visible = False
            With pnlRegistrySettings
                .Location = New Point(148, 38)
                .Visible = True
            End With

        ElseIf TreeView1.SelectedNode.Text = "Content Extractor" Then
            pnlRevHistTool.Visible = False
            pnlRegistrySettings.Visible = False
            pnlQuickSetup.Visible = False
            pnlLocations.Visible = False
            pnlOutput.Visible = False
            With pnlContentExtractor
                .Location = New Point(148, 38)
                .Visible = True
            End With

        ElseIf TreeView1.SelectedNode.Text = "Quick Setup" Then
            pnlRegistrySettings.Visible = False
            pnlRevHistTool.Visible = False
            pnlContentExtractor.Visible = False
            pnlLocations.Visible = False
            pnlOutput.Visible = False
            With pnlQuickSetup
                .Location = New Point(148, 38)
                .Visible = True
            End With

        ElseIf TreeView1.SelectedNode.Text = "Locations" Then
            pnlRegistrySettings.Visible = False
            pnlRevHistTool.Visible = False
            pnlContentExtractor.Visible = False
            pnlQuickSetup.Visible = False
            pnlOutput.Visible = False
            With pnlLocations
                .Location = New Point(148, 38)
                .Visible = True
            End With

        ElseIf TreeView1.SelectedNode.Text = "Output" Then
            pnlRegistrySettings.Visible = False
            pnlRevHistTool.Visible = False
            pnlContentExtractor.Visible = False
            pnlQuickSetup.Visible = False
            pnlLocations.Visible = False
            With pnlOutput
                .Location = New Point(148, 38)
                .Visible = True
            End With
        End If


    End Sub

    Private Sub dlgSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set configuration options
        Me.Width = 515
        Me.Height = 475

        'Set title bar
        Me.Text = System.Windows.Forms.Application.ProductName & " Settings"

        ' GetSetting returns the "" default when the key is missing, so a fresh machine shows
        ' empty boxes instead of raising an error. The saved paths are loaded first, so that the
        ' variables and commands below are built from them.
        txtPrevLoc.Text = GetSetting("TALLENEX Revision History Creator", "Paths", "Previous Repository", "")
        ' Paths for both tools load here, and those for the content extractor come from their own
        ' application key.
        txtNewLoc.Text = GetSetting("TALLENEX Revision History Creator", "Paths", "New Repository", "")
        txtOutLoc.Text = GetSetting("TALLENEX Revision History Creator", "Paths", "Output", "")
        txtPathToExec.Text = GetSetting("TALLENEX Revision History Creator", "Paths", "Executable", "")
        txtCEReposLoc.Text = GetSetting("TALLENEX Content Guide Extractor", "Paths", "Repository", "")
        txtCEOutputLoc.Text = GetSetting("TALLENEX Content Guide Extractor", "Paths", "Output", "")
        txtPathtoCEExec.Text = GetSetting("TALLENEX Content Guide Extractor", "Paths", "Executable", "")

        'Initialize Variables
        ExecFile = txtPathToExec.Text
        ' These values are read from the home form as it stands when the dialog opens; later edits
        ' on frmHome are not seen.
        LOB = frmHome.cboLOB.Text
        RevLevel = frmHome.txtRevLevel.Text
        ' The month and year become one quoted argument. With the home form still showing its
        ' prompts, PubDate becomes "Select Month Select Year" in quotes.
        PubDate = Chr(34) & frmHome.dudMonth.Text & " " & frmHome.dudYear.Text & Chr(34)
        PrevLoc = txtPrevLoc.Text
        NewLoc = txtNewLoc.Text
        OutLoc = txtOutLoc.Text

        'Build Command
        ' Each path is quoted too, so a path containing a space stays one argument.
        txtExecutableCommand.Text = "RevisionHistory.exe " & frmHome.cboLOB.Text & " " & _
                frmHome.txtRevLevel.Text & " " & Chr(34) & frmHome.dudMonth.Text & " " & _
                frmHome.dudYear.Text & Chr(34) & " " & Chr(34) & txtPrevLoc.Text & Chr(34) & " " & _
                Chr(34) & txtNewLoc.Text & Chr(34) & " " & Chr(34) & txtOutLoc.Text & Chr(34)

        ' Two quoted arguments follow the program name: the repository folder first, then the
        ' output folder.
        txtCEExecutableCommand.Text = "ContentGuideExtract.exe " & Chr(34) & txtCEReposLoc.Text & Chr(34) & " " & Chr(34) & txtCEOutputLoc.Text & Chr(34)

        'set position
        Dim scr As Rectangle = Screen.PrimaryScreen.WorkingArea()
        ' The form is centred in the primary screen's working area, which excludes the taskbar.
        ' For a 1920×1040 area, Top = 520 − 237.5 = 282.5, and CInt rounds that half to the even
        ' 282. Left = 960 − 257.5 = 702.5 rounds to 702.
        Me.Top = CInt((scr.Height / 2) - (Me.Height / 2))
        Me.Left = CInt((scr.Width / 2) - (Me.Width / 2))
    End Sub

    ''' <summary>
    ''' Writes fixed default folders and executable paths for both tools, overwriting any saved
    ''' ones. The folders themselves are not created or checked here.
    ''' </summary>
    Private Sub btnQuickSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuickSetup.Click
        'Revision history Tool
        SaveSetting("TALLENEX Revision History Creator", "Paths", "New Repository", "C:\Bririzo_RevHst\NewBuild")
        SaveSetting("TALLENEX Revision History Creator", "Paths", "Previous Repository", "C:\Bririzo_RevHst\PreviousRelease")
        SaveSetting("TALLENEX Revision History Creator", "Paths", "Output", "C:\Bririzo_RevHst\Output")
        SaveSetting("TALLENEX Revision History Creator", "Paths", "Executable", "C:\Bririzo_RevHst\RevisionHistory.exe")

        'Content Extractor
        SaveSetting("TALLENEX Content Guide Extractor", "Paths", "Repository", "C:\ContentGuideExtractor\Repository")
        SaveSetting("TALLENEX Content Guide Extractor", "Paths", "Output", "C:\ContentGuideExtractor\Output")
        SaveSetting("TALLENEX Content Guide Extractor", "Paths", "Executable", "C:\ContentGuideExtractor\ContentGuideExtract.exe")

        'Tool registry values
        txtPrevLoc.Text = GetSetting("TALLENEX Revision History Creator", "Paths", "Previous Repository", "")
        txtNewLoc.Text = GetSetting("TALLENEX Revision History Creator", "Paths", "New Repository", "")
        txtOutLoc.Text = GetSetting("TALLENEX Revision History Creator", "Paths", "Output", "")
        txtPathToExec.Text = GetSetting("TALLENEX Revision History Creator", "Paths", "Executable", "")

        'Content Extractor registry values
        txtCEReposLoc.Text = GetSetting("TALLENEX Content Guide Extractor", "Paths", "Repository", "")
        txtCEOutputLoc.Text = GetSetting("TALLENEX Content Guide Extractor", "Paths", "Output", "")
        txtPathtoCEExec.Text = GetSetting("TALLENEX Content Guide Extractor", "Paths", "Executable", "")
        ' The command previews are not rebuilt, so they still show the paths read at load.
        txtQuickSetupStatus.Visible = True

    End Sub


    Private Sub btnDeleteAllSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteAllSettings.Click
        ' A section that is not there (nothing saved yet, or deleted before) raises an error; the
        ' boxes and fields are cleared all the same.
        On Error Resume Next
        ' With only the application name given, DeleteSetting removes every section under that
        ' key, both Paths and Document Details. Keys saved under "TALLENEX Content Guide Extractor"
        ' are a separate application key, removed by the second call.
        DeleteSetting("TALLENEX Revision History Creator")
        DeleteSetting("TALLENEX Content Guide Extractor")
        With txtRegistryStatus
            .Text = "All Settings deleted!"
            .Visible = True
        End With
        ' All seven path boxes are cleared, matching both application keys being removed.
        txtPrevLoc.Text = ""
        txtNewLoc.Text = ""
        txtOutLoc.Text = ""
        txtPathToExec.Text = ""
        txtCEReposLoc.Text = ""
        txtCEOutputLoc.Text = ""
        txtPathtoCEExec.Text = ""
        With frmHome
            ' These prompt strings must stay the same as in btnDelDocSettings_Click, so that both
            ' delete paths leave the home form alike.
            .cboLOB.Text = "Select a Line of Business..."
            .txtRevLevel.Text = "(Ex. 2012.4.4)"
            .dudMonth.Text = "Select Month"
            .dudYear.Text = "Select Year"
        End With
    End Sub
    Private Sub btnBrowsePrevLoc_Click(sender As System.Object, e As System.EventArgs)
        Dim strChar As String = " "

        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim strFolder As String = FolderBrowserDialog1.SelectedPath

            'Check for spaces in path
            If InStr(1, strFolder, strChar) = 0 Then

                txtPrevLoc.Text = strFolder
                SaveSetting("TALLENEX Revision History Creator", "Paths", "Previous Repository", strFolder)
            Else
                MsgBox("Please select a location without spaces in the path.", MsgBoxStyle.Exclamation, "Path Selection Error")
                txtPrevLoc.Text = ""
                Exit Sub
            End If
        End If
    End Sub

    Private Sub txtPrevLoc_LostFocus(sender As Object, e As System.EventArgs)
        SaveSetting("TALLENEX Revision History Creator", "Paths", "Previous Repository", txtPrevLoc.Text)

    End Sub
    Private Sub txtNewLoc_LostFocus(sender As Object, e As System.EventArgs)
        SaveSetting("TALLENEX Revision History Creator", "Paths", "New Repository", txtNewLoc.Text)

    End Sub

    Private Sub btnBrowseNewLoc_Click(sender As Object, e As System.EventArgs)
        Dim strChar As String = " "

        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim strFolder As String = FolderBrowserDialog1.SelectedPath


            'Check for spaces in path
            If InStr(1, strFolder, strChar) = 0 Then
                txtNewLoc.Text = strFolder
                SaveSetting("TALLENEX Revision History Creator", "Paths", "New Repository", strFolder)
            Else
                MsgBox("Please select a location without spaces in the path.", MsgBoxStyle.Exclamation, "Path Selection Error")
                txtNewLoc.Text = ""
                Exit Sub
            End If
        End If
    End Sub

    Private Sub btnBrowseOutLoc_Click(sender As Object, e As System.EventArgs)
        Dim strChar As String = " "

        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim strFolder As String = FolderBrowserDialog1.SelectedPath

            'Check for spaces in path
            If InStr(1, strFolder, strChar) = 0 Then
                txtOutLoc.Text = strFolder
                SaveSetting("TALLENEX Revision History Creator", "Paths", "Output", strFolder)
            Else
                MsgBox("Please select a location without spaces in the path.", MsgBoxStyle.Exclamation, "Path Selection Error")
                txtOutLoc.Text = ""
                Exit Sub
            End If
        End If
    End Sub

    Private Sub txtOutLoc_LostFocus(sender As Object, e As System.EventArgs)
        SaveSetting("TALLENEX Revision History Creator", "Paths", "Output", txtOutLoc.Text)

    End Sub

    ''' <summary>
    ''' Any folder is accepted here, including one with spaces in its path. The command preview puts
    ''' each folder in quotes, which keeps such a path as a single argument.
    ''' </summary>
    Private Sub btnBrowseNewLoc_Click_1(sender As System.Object, e As System.EventArgs) Handles btnBrowseNewLoc.Click
        ' FolderBrowserDialog1 is shared by all five browse buttons, so each browse opens at the
        ' folder last picked by any of them. Cancelling leaves both the box and the registry
        ' unchanged.
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            txtNewLoc.Text = FolderBrowserDialog1.SelectedPath
            SaveSetting("TALLENEX Revision History Creator", "Paths", "New Repository", txtNewLoc.Text)

        End If

    End Sub

    Private Sub btnBrowsePrevLoc_Click_1(sender As System.Object, e As System.EventArgs) Handles btnBrowsePrevLoc.Click
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            txtPrevLoc.Text = FolderBrowserDialog1.SelectedPath
            SaveSetting("TALLENEX Revision History Creator", "Paths", "Previous Repository", txtPrevLoc.Text)

        End If

    End Sub

    ''' <summary>
    ''' The output folder is saved at once under the Paths section, the same value that
    ''' dlgSettings_Load reads back into txtOutLoc.
    ''' </summary>
    Private Sub btnBrowseOutLoc_Click_1(sender As System.Object, e As System.EventArgs) Handles btnBrowseOutLoc.Click
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            txtOutLoc.Text = FolderBrowserDialog1.SelectedPath
            SaveSetting("TALLENEX Revision History Creator", "Paths", "Output", txtOutLoc.Text)

        End If
    End Sub

    ''' <summary>
    ''' Saved under the content extractor's application key, which is removed only by
    ''' btnDeleteAllSettings_Click and never by the path-delete button.
    ''' </summary>
    Private Sub btnBrowseCEOutputLoc_Click(sender As System.Object, e As System.EventArgs) Handles btnBrowseCEOutputLoc.Click
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            txtCEOutputLoc.Text = FolderBrowserDialog1.SelectedPath
            SaveSetting("TALLENEX Content Guide Extractor", "Paths", "Output", txtCEOutputLoc.Text)

        End If
    End Sub

    ''' <summary>
    ''' The repository folder becomes the first quoted argument of txtCEExecutableCommand the next
    ''' time the dialog loads.
    ''' </summary>
    Private Sub btnBrowseCEReposLoc_Click(sender As System.Object, e As System.EventArgs) Handles btnBrowseCEReposLoc.Click
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            txtCEReposLoc.Text = FolderBrowserDialog1.SelectedPath
            SaveSetting("TALLENEX Content Guide Extractor", "Paths", "Repository", txtCEReposLoc.Text)

        End If
    End Sub

    ''' <summary>
    ''' Picks the content extractor executable. It mirrors btnPathToExec_Click, but its filter
    ''' accepts only ContentGuideExtract.exe and it saves under the extractor's key.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim PathtoCEExec As New OpenFileDialog
        PathtoCEExec.Filter = "Content Extractor Executable|ContentGuideExtract.exe"
        PathtoCEExec.Title = "Select the Content Guide Extract executable"


        If PathtoCEExec.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtPathtoCEExec.Text = PathtoCEExec.FileName
            SaveSetting("TALLENEX Content Guide Extractor", "Paths", "Executable", txtPathtoCEExec.Text)
        End If
    End Sub
End Class
