' Sets up the home window when it loads and handles its custom close and minimize buttons. The
' load handler first fixes the form at 800 by 550 pixels, then lays out the header strip, toolbar,
' info panel, status strip and sidebar, mostly from Me.Width and Me.Height. Only the home panel
' and home sidebar stay visible; every other view panel is hidden. It then fills the settings
' fields and revision-history pickers from My.Settings, using placeholder text where a saved value
' is empty. It ends by building the two read-only command lines. The mouse handlers swap each
' header button's image and the form's cursor in matching enter and leave pairs.
Partial Public Class frmHome
    Inherits System.Windows.Forms.Form

#Region "Load Form"

    Private Sub frmHome_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' This reads the three heights before the With blocks below resize picHeader and
        ' picButtonbar, so it uses their current heights rather than the 25 and 62 set below; it
        ' is used only to place pnlHome.
        Dim HeaderHeight As Integer = picHeader.Height + picButtonbar.Height + pnlInfo.Height

        ' Initialize the form - set size, location, colors, etc.
        Me.Width = 800
        ' The width must be set before the child layout because many widths and positions below
        ' come from Me.Width: 800 - 2 gives 798-pixel strips at x 1, leaving one pixel on each
        ' side.
        Me.Height = 550
        Me.BackColor = Color.White

        With picHeader
            .Location = New Point(1, 1)
            .Height = 25
            .Width = Me.Width - 2
            .BackColor = Color.FromArgb(58, 67, 83)
            .BackgroundImage = My.Resources.gears_16x16_8
            .BackgroundImageLayout = ImageLayout.None
        End With

        With picButtonbar
            ' The toolbar starts at y 25, just below the 25-pixel header, and is 62 high, so it
            ' ends at 87, where pnlInfo begins.
            .Location = New Point(1, 25)
            .Height = 62
            .Width = Me.Width - 2
            .BackColor = Color.FromArgb(58, 67, 83)
        End With

        With picTALLENEXLogo
            .Location = New Point(625, 45)
        End With

        With lblWK
            .Location = New Point(660, 45)
            .BackColor = Color.FromArgb(58, 67, 83)
            .ForeColor = Color.White
        End With

        With lblFS
            .Location = New Point(665, 64)
            .BackColor = Color.FromArgb(58, 67, 83)
            .ForeColor = Color.FromArgb(66, 104, 190)
        End With

        With pnlInfo
            .Location = New Point(1, 87)
            .Width = Me.Width - 2
            .BackgroundImage = My.Resources.InfoBG
        End With

        With lblInfoHeading
            .ForeColor = Color.FromArgb(49, 109, 30)
            .Location = New Point(79, 18)
            .Text = "Welcome to SelvoTix Document Tools"
        End With

        With lblInfoDesc
            .Location = New Point(79, 40)
            .Text = "SelvoTix Document Tools is designed to eliminate the need to provide a command line " & vbNewLine & "command to produce the Revision History spreadsheet and extract Content Guide xml!"
        End With

        With StatusStrip1
            .BackColor = Color.FromArgb(58, 67, 83)
            ' The strip sits flush with the bottom edge, at form height minus its own height.
            .Location = New Point(1, Me.Height - StatusStrip1.Height)
        End With

        With StripStatusVersion
            .Text = "       Current Version:  " + Application.ProductVersion + "                    "
            .ForeColor = Color.White
        End With

        With StripStatusCheckUpdate
            .Text = "Check for Document Tools update"
            .ForeColor = Color.White
        End With

        picGreenIcon.Image = My.Resources.HomeIcon_35_grn

        With pnlSidebarHome
            ' The sidebar is right-aligned with a one-pixel margin: x = 800 - sidebar width - 1.
            .Location = New Point(Me.Width - pnlSidebarHome.Width - 1, 162)
            .Height = 366
            .Visible = True
        End With
        ' Only the home view is shown at startup; the other view panels and the settings sidebar
        ' start hidden.
        pnlReleaseNotes.Visible = False
        pnlRevisionHistory.Visible = False
        pnlContentExtractor.Visible = False
        pnlSettings.Visible = False
        pnlUpdate.Visible = False
        pnlSidebarSettings.Visible = False

        With picCheckforVersion
            .Visible = True
            ' The version check picture sits 60 pixels above the top of the status strip, whatever
            ' the strip's height.
            .Location = New Point(280, Me.Height - StatusStrip1.Height - 60)
        End With


        With btnClose
            ' Close sits 50 pixels in from the right edge (x 750) and Minimize 24 pixels to its
            ' left (x 726), both in the 25-pixel header.
            .Location = New Point(Me.Width - 50, 1)
            .BackgroundImage = My.Resources.btn_Close
            .BackgroundImageLayout = ImageLayout.Center
            .FlatAppearance.BorderSize = 0
            .BackColor = Color.FromArgb(58, 67, 83)
        End With

        With btnMinimize
            .Location = New Point(Me.Width - 74, 1)
            .BackgroundImage = My.Resources.btn_Minimize
            .BackgroundImageLayout = ImageLayout.Center
            .FlatAppearance.BorderSize = 0
            .BackColor = Color.FromArgb(58, 67, 83)
        End With

        ' Set Margin area objects in the title bar...
        With lblSettings
            .Location = New Point(600, 5)
            .BackColor = Color.FromArgb(58, 67, 83)
        End With
        picSettingsIcon.Location = New Point(585, 7)

        With lblHelp
            .Location = New Point(675, 5)
            .BackColor = Color.FromArgb(58, 67, 83)
        End With
        picHelp.Location = New Point(660, 7)

        With lblAppTitle
            .ForeColor = Color.White
            .BackColor = Color.FromArgb(58, 67, 83)
            .Location = New Point(30, 4)
        End With

        ' Lay out the toolbar across the top of the form...
        With btnHome
            .Location = New Point(5, 25)
            .ForeColor = Color.White
            .BackColor = Color.FromArgb(58, 67, 83)
            .Image = My.Resources.HomeIcon_35_wht
        End With

        With btnRevisionHistory
            .Location = New Point(130, 25)
            .ForeColor = Color.White
            .BackColor = Color.FromArgb(58, 67, 83)
            .Image = My.Resources.RevHistIcon_35_wht
        End With

        With btnContentGuide
            .Location = New Point(255, 25)
            .ForeColor = Color.White
            .BackColor = Color.FromArgb(58, 67, 83)
            .Image = My.Resources.ExtractorIcon_35_wht
        End With

        With pnlHome
            .Visible = True
            ' The home panel goes 34 pixels below the combined header, toolbar and info height
            ' worked out at the start.
            .Location = New Point(1, HeaderHeight + 34)
        End With


        ' The browser is 6 pixels narrower than its panel.
        wbHome.Width = pnlHome.Width - 6

        pnlQuickSetup.Location = New Point(139, 47)
        txtQuickSetupStatus.Visible = False

        ' The assignments inside this With block name form controls directly, so its target object
        ' plays no part in them.
        With pnlSettings
            ' Set the settings field values
            txtPrevLoc.Text = My.Settings.PathToPreviousRepository
            txtNewLoc.Text = My.Settings.PathToNewRepository
            txtOutLoc.Text = My.Settings.PathToOutput
            txtPathToExec.Text = My.Settings.PathToExecutable
        End With
        btnOpenSpreadsheet.Visible = False

        ' Revision History Generator
        With dudMonth
            ' Months are added in calendar order, so January is item 0 and December is item 11.
            .Items.Add("January")
            .Items.Add("February")
            .Items.Add("March")
            .Items.Add("April")
            .Items.Add("May")
            .Items.Add("June")
            .Items.Add("July")
            .Items.Add("August")
            .Items.Add("September")
            .Items.Add("October")
            .Items.Add("November")
            .Items.Add("December")
        End With

        With dudYear
            .Items.Add("2016")
            .Items.Add("2017")
            .Items.Add("2018")
            .Items.Add("2019")
            .Items.Add("2020")
            .Items.Add("2021")
        End With

        With cboLOB
            .Items.Add("Commercial")
            .Items.Add("Customer Direct Lending")
            .Items.Add("Deposit")
            .Items.Add("HECDL")
            .Items.Add("DocPrep")
            .Items.Add("Mortgage")
            .Items.Add("Pre-foreclosure")
            .Items.Add("Residential Lending")
            .Items.Add("Residential Servicing")
        End With

        lblFilename.Text = modRevHist.FilenameRoot
        ' Saved values are restored first; the checks below put placeholder text only into
        ' controls whose saved value was empty.
        cboLOB.Text = My.Settings.LineOfBusiness
        txtRevLevel.Text = My.Settings.RevisionLevel
        dudMonth.Text = My.Settings.Month
        dudYear.Text = My.Settings.Year
        ' Set the LOB combo box to show "Select a Line of Business..." at startup
        If cboLOB.Text = "" Then
            ' The placeholder goes into the control's Text only, not into its Items, so it is just
            ' a prompt.
            cboLOB.Text = "Select a Line of Business..."
        End If

        ' Set the Revision Level text box to show "(Ex. 2012.4.4)" at startup
        If txtRevLevel.Text = "" Then
            txtRevLevel.Text = "(Ex. 2012.4.4)"
        End If

        ' A DomainUpDown accepts Text that isn't one of its items, so "Select Month" can show
        ' without being a choosable month.
        If dudMonth.Text = "" Then
            dudMonth.Text = "Select Month"
        End If

        If dudYear.Text = "" Then
            dudYear.Text = "Select Year"
        End If

        pnlWait.Visible = False
        picSuccess.Visible = False

        ' Populate the text fields with the variables currently stored in the My.Settings collection
        With pnlSettings
            ' These variables are filled from My.Settings, not from the controls, so an empty
            ' setting leaves an empty part in the command line below rather than the placeholder
            ' text.
            LOB = My.Settings.LineOfBusiness
            RevLevel = My.Settings.RevisionLevel
            RevMonth = My.Settings.Month
            RevYear = My.Settings.Year
            txtPrevLoc.Text = My.Settings.PathToPreviousRepository
            txtNewLoc.Text = My.Settings.PathToNewRepository
            txtOutLoc.Text = My.Settings.PathToOutput
            txtPathToExec.Text = My.Settings.PathToExecutable
            ' Month and year are wrapped in quotes so they pass as one argument, and so is each path,
            ' which may hold a space. For example, Commercial, 2012.4.4, March and 2018 give:
            ' RevisionHistory.exe Commercial 2012.4.4 "March 2018" followed by the three quoted paths.
            txtExecutableCommand.Text = "RevisionHistory.exe " + LOB + " " + RevLevel + " """ + RevMonth + " " + RevYear + """ """ + txtPrevLoc.Text + """ """ + txtNewLoc.Text + """ """ + txtOutLoc.Text + """"

            txtCEReposLoc.Text = My.Settings.PathToCERepository
            txtCEOutputLoc.Text = My.Settings.PathToCEOutputLocation
            txtPathtoCEExec.Text = My.Settings.PathToCEExecutable
            ' The content guide command passes two arguments, the repository path and the output
            ' path, each in quotes so a space in a path does not split it.
            txtCEExecutableCommand.Text = "ContentGuideExtract.exe """ + txtCEReposLoc.Text + """ """ + txtCEOutputLoc.Text + """"
        End With

        ' Place the form at the center of the screen.
        Me.CenterToScreen()

    End Sub

#End Region

#Region "Header Buttons"

    ''' <summary>
    ''' End stops the whole application at once, so the form's closing events do not run.
    ''' </summary>
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        ' Clicking the Close button shuts down the app.
        End
    End Sub

    ''' <summary>
    ''' Hovering shows the highlighted close image and a hand cursor; MouseLeave below undoes both.
    ''' </summary>
    Private Sub btnClose_MouseEnter(sender As Object, e As EventArgs) Handles btnClose.MouseEnter
        btnClose.BackgroundImage = My.Resources.btn_Close_Hover
        Me.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' This restores the normal image and the default cursor set by MouseEnter.
    ''' </summary>
    Private Sub btnClose_MouseLeave(sender As Object, e As EventArgs) Handles btnClose.MouseLeave
        btnClose.BackgroundImage = My.Resources.btn_Close
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The form is minimized, not closed, so its state stays as it is.
    ''' </summary>
    Private Sub btnMinimize_Click(sender As Object, e As EventArgs) Handles btnMinimize.Click
        ' Minimize the form
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Same hover pattern as Close, using the minimize images.
    ''' </summary>
    Private Sub btnMinimize_MouseEnter(sender As Object, e As EventArgs) Handles btnMinimize.MouseEnter
        btnMinimize.BackgroundImage = My.Resources.btn_Minimize_Hover
        Me.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' This restores the normal minimize image and the default cursor.
    ''' </summary>
    Private Sub btnMinimize_MouseLeave(sender As Object, e As EventArgs) Handles btnMinimize.MouseLeave
        btnMinimize.BackgroundImage = My.Resources.btn_Minimize
        Me.Cursor = Cursors.Default
    End Sub

#End Region


End Class
