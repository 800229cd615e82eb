''' <summary>
''' Holds shared settings for the program: help-page addresses, update download and version-file
''' locations, and layout measures taken from frmHome. Two routines switch frmHome between its
''' sections. SelectSidebar shows one right-hand sidebar panel and SelectPanel shows one main panel.
''' Each hides the others of its kind and places the chosen panel below the top rows, whose combined
''' height the layout fields hold. The two routines act independently, so showing both a section's
''' sidebar and its main panel takes one call to each.
''' </summary>
Module GlobalVariables
    ''' <summary>
    ''' Help-page addresses; the last three point into sections of the same index page as the first.
    ''' </summary>
    Public Help_DocToolsHelpMain As String = "http://documentation.example/Help/QuaroNex/index.html"
    Public Help_CreatingRevHistSpreadsheet As String = "http://documentation.example/Help/QuaroNex/index.html#oxy_ex-1/tasks/doctools_CreatingRevHistSpreadsheet.html"
    Public Help_FileLocations As String = "http://documentation.example/Help/QuaroNex/index.html#oxy_ex-1/concepts/doctools_FileLocations.html"
    Public Help_Settings As String = "http://documentation.example/Help/QuaroNex/index.html#doctools_settings.html"

    ''' <summary>
    ''' Locations used for updates: the installer, the published version file, a local path for a
    ''' copy of that file, and the release notes page.
    ''' </summary>
    Public SetupFileLocation As String = "http://documentation.example/Help/SelvoTix_Tools/QuaroNex/release/setup.exe"
    Public VersionFileLocation As String = "http://documentation.example/Help/SelvoTix_Tools/QuaroNex/versioninfo.txt"
    Public TempVersionFileLocation As String = "C:\temp\versioninfo.txt"
    Public ReleaseNotesURL As String = "http://documentation.example/Help/SelvoTix_Tools/QuaroNex/ReleaseNotes.html"
    ''' <summary>
    ''' These three start as Nothing and hold no value until assigned at run time.
    ''' </summary>
    Public newVersionStatic As String
    Public DownloadLocation As String
    Public DownloadedLocation As String

    ''' <summary>
    ''' Measured from frmHome's default instance only once, when the module is first used, so later
    ''' size changes to the form do not update these values. Example: header 60, button bar 30 and
    ''' info panel 40 give 130.
    ''' </summary>
    Public Sidebartop As Integer = frmHome.picHeader.Height + frmHome.picButtonbar.Height + frmHome.pnlInfo.Height
    ''' <summary>
    ''' Space left for a sidebar below the top rows and above the status strip. With the heights
    ''' above, a 600-high form and a 22-high strip give 600 - 130 - 22 = 448.
    ''' </summary>
    Public SidebarHeight As Integer = frmHome.Height - frmHome.picHeader.Height - frmHome.picButtonbar.Height - frmHome.pnlInfo.Height - frmHome.StatusStrip1.Height
    ''' <summary>
    ''' Same sum as Sidebartop, so main panels and sidebars start at the same height.
    ''' </summary>
    Public MainPnlTop As Integer = frmHome.picHeader.Height + frmHome.picButtonbar.Height + frmHome.pnlInfo.Height

    ''' <summary>
    ''' Shows the sidebar named by sidebarSelection and hides the other sidebars; a name matching no
    ''' branch changes nothing.
    ''' </summary>
    Public Sub SelectSidebar(ByRef sidebarSelection As String)
        If sidebarSelection = "Home" Then
            With frmHome
                .pnlSidebarContentExtractor.Visible = False
                .pnlSidebarRevisionHistory.Visible = False
                .pnlSidebarDocumentToolsUpdate.Visible = False
                .pnlSidebarSettings.Visible = False

                With frmHome.pnlSidebarHome
                    ' Right-aligns the panel with a one-pixel gap: a form width of 800 and a panel
                    ' width of 200 give x = 599.
                    .Location = New Point(frmHome.Width - frmHome.pnlSidebarHome.Width - 1, Sidebartop)
                    .Visible = True
                    ' Raises the sidebar above sibling controls that share its area.
                    .BringToFront()
                End With
            End With
        ElseIf sidebarSelection = "RevisionHistory" Then
            With frmHome
                .pnlSidebarHome.Visible = False
                .pnlSidebarContentExtractor.Visible = False
                .pnlSidebarDocumentToolsUpdate.Visible = False
                .pnlSidebarSettings.Visible = False

                With frmHome.pnlSidebarRevisionHistory
                    .Location = New Point(frmHome.Width - frmHome.pnlSidebarRevisionHistory.Width - 1, Sidebartop)
                    ' Only this sidebar gets its height set, to a fixed 366 rather than
                    ' SidebarHeight.
                    .Height = 366
                    .Visible = True
                    .BringToFront()
                End With
            End With
        ElseIf sidebarSelection = "ContentExtractor" Then
            With frmHome
                .pnlSidebarHome.Visible = False
                .pnlSidebarRevisionHistory.Visible = False
                .pnlSidebarDocumentToolsUpdate.Visible = False
                .pnlSidebarSettings.Visible = False
                ' Only this branch also hides the release notes panel.
                .pnlReleaseNotes.Visible = False

                With frmHome.pnlSidebarContentExtractor
                    .Location = New Point(frmHome.Width - frmHome.pnlSidebarContentExtractor.Width - 1, Sidebartop)
                    .Visible = True
                    .BringToFront()

                End With
            End With
        ElseIf sidebarSelection = "Update" Then
            With frmHome
                .pnlSidebarHome.Visible = False
                .pnlSidebarContentExtractor.Visible = False
                .pnlSidebarRevisionHistory.Visible = False
                .pnlSidebarSettings.Visible = False

                With frmHome.pnlSidebarDocumentToolsUpdate
                    .Location = New Point(frmHome.Width - frmHome.pnlSidebarDocumentToolsUpdate.Width - 1, Sidebartop)
                    .Visible = True
                    .BringToFront()
                End With
            End With

        ElseIf sidebarSelection = "Settings" Then
            With frmHome
                .pnlSidebarHome.Visible = False
                .pnlSidebarContentExtractor.Visible = False
                .pnlSidebarRevisionHistory.Visible = False
                .pnlSidebarDocumentToolsUpdate.Visible = False

                With frmHome.pnlSidebarSettings
                    .Location = New Point(frmHome.Width - frmHome.pnlSidebarSettings.Width - 1, Sidebartop)
                    .Visible = True
                    .BringToFront()
                End With
            End With

        End If

    End Sub


    ''' <summary>
    ''' Shows the main panel named by panelSelection and hides the other main panels and the release
    ''' notes panel; a name matching no branch changes nothing. Each chosen panel goes to the same
    ''' spot, x -7 and y MainPnlTop.
    ''' </summary>
    Public Sub SelectPanel(ByRef panelSelection As String)
        If panelSelection = "Home" Then
            With frmHome
                .pnlRevisionHistory.Visible = False
                .pnlContentExtractor.Visible = False
                .pnlSettings.Visible = False
                .pnlUpdate.Visible = False
                .pnlReleaseNotes.Visible = False

                With frmHome.pnlHome
                    .Visible = True
                    .Location = New Point(-7, MainPnlTop)
                End With
            End With
        ElseIf panelSelection = "RevisionHistory" Then
            With frmHome
                .pnlHome.Visible = False
                .pnlContentExtractor.Visible = False
                .pnlSettings.Visible = False
                .pnlUpdate.Visible = False
                .pnlReleaseNotes.Visible = False

                With frmHome.pnlRevisionHistory
                    .Visible = True
                    .Location = New Point(-7, MainPnlTop)
                End With
            End With
        ElseIf panelSelection = "ContentExtractor" Then
            With frmHome
                .pnlHome.Visible = False
                .pnlRevisionHistory.Visible = False
                .pnlSettings.Visible = False
                .pnlUpdate.Visible = False
                .pnlReleaseNotes.Visible = False

                With frmHome.pnlContentExtractor
                    .Visible = True
                    .Location = New Point(-7, MainPnlTop)
                End With
            End With

        ElseIf panelSelection = "Settings" Then
            With frmHome
                .pnlHome.Visible = False
                .pnlRevisionHistory.Visible = False
                .pnlContentExtractor.Visible = False
                .pnlUpdate.Visible = False
                .pnlReleaseNotes.Visible = False

                With frmHome.pnlSettings
                    .Visible = True
                    .Location = New Point(-7, MainPnlTop)
                End With
            End With
        ElseIf panelSelection = "Update" Then
            With frmHome
                .pnlHome.Visible = False
                .pnlRevisionHistory.Visible = False
                .pnlContentExtractor.Visible = False
                .pnlSettings.Visible = False
                .pnlUpdate.Visible = False
                .pnlReleaseNotes.Visible = False

                With frmHome.pnlUpdate
                    .Visible = True
                    .Location = New Point(-7, MainPnlTop)
                End With
            End With
        End If
    End Sub


End Module
