' Declares the controls and state of the main window form, and builds and tears it down. The
' WithEvents control fields hold Nothing until assigned, so the constructor calls
' InitializeComponent before anything else. The public string fields and the Shared drag and
' update fields are plain fields that other code reads and writes. Dispose frees the component
' container first, then always hands off to the base Form.
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmHome
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a control to one attaches every handler that
    ''' names it in a Handles clause. Assigning a different control later moves those handlers to
    ''' the new object, and assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents btnCreateRevisionHistory As System.Windows.Forms.Button
    Friend WithEvents pnlWait As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblWait As System.Windows.Forms.Label
    Friend WithEvents btnOpenSpreadsheet As System.Windows.Forms.Button
    ''' <summary>
    ''' A BackgroundWorker runs its DoWork handler on a thread-pool thread, so controls must not be
    ''' touched there. ProgressChanged and RunWorkerCompleted are raised back on the thread that
    ''' called RunWorkerAsync, which is where UI updates belong.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents pnlSettings As System.Windows.Forms.Panel
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents lblSettingsHeading As System.Windows.Forms.Label
    Friend WithEvents pnlRevHistTool As System.Windows.Forms.Panel
    Friend WithEvents grpLocations As System.Windows.Forms.GroupBox
    Friend WithEvents btnBrowseOutLoc As System.Windows.Forms.Button
    Friend WithEvents btnBrowseNewLoc As System.Windows.Forms.Button
    Friend WithEvents txtOutLoc As System.Windows.Forms.TextBox
    Friend WithEvents txtNewLoc As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnBrowsePrevLoc As System.Windows.Forms.Button
    Friend WithEvents txtPrevLoc As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtExecutableCommand As System.Windows.Forms.TextBox
    Friend WithEvents btnPathToExec As System.Windows.Forms.Button
    Friend WithEvents txtPathToExec As System.Windows.Forms.TextBox
    Friend WithEvents lblPathToExec As System.Windows.Forms.Label
    Friend WithEvents pnlQuickSetup As System.Windows.Forms.Panel
    Friend WithEvents txtQuickSetupStatus As System.Windows.Forms.TextBox
    Friend WithEvents btnQuickSetup As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents pnlSidebarSettings As System.Windows.Forms.Panel
    ''' <summary>
    ''' This is a separate worker from BackgroundWorker1, so the two can run at the same time.
    ''' IsBusy must be checked on each worker before calling RunWorkerAsync again.
    ''' </summary>
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents picSuccess As System.Windows.Forms.PictureBox
    Friend WithEvents btnHome As System.Windows.Forms.Button
    ''' <summary>
    ''' Both dialogs return a DialogResult from ShowDialog. The chosen folder or file path is only
    ''' meaningful when that result is OK.
    ''' </summary>
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents pnlContentExtractorSettings As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCEExecutableCommand As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtPathtoCEExec As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents grpExtractorLocations As System.Windows.Forms.GroupBox
    Friend WithEvents btnBrowseCEOutputLoc As System.Windows.Forms.Button
    Friend WithEvents txtCEOutputLoc As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btnBrowseCEReposLoc As System.Windows.Forms.Button
    Friend WithEvents txtCEReposLoc As System.Windows.Forms.TextBox
    Friend WithEvents lblExtractorRepositoryLocation As System.Windows.Forms.Label
    Friend WithEvents pnlContentExtractor As System.Windows.Forms.Panel
    Friend WithEvents picSuccessCE As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents btnCreateCE As System.Windows.Forms.Button
    Friend WithEvents pnlWaitCE As System.Windows.Forms.Panel
    Friend WithEvents picWaitCE As System.Windows.Forms.PictureBox
    Friend WithEvents lblWaitCE As System.Windows.Forms.Label
    Friend WithEvents pnlSidebarContentExtractor As System.Windows.Forms.Panel
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents BackgroundWorker3 As System.ComponentModel.BackgroundWorker
    Friend WithEvents pnlReleaseNotes As System.Windows.Forms.Panel
    ''' <summary>
    ''' The WebBrowser control wraps an ActiveX browser and needs an STA thread. It must be created
    ''' and used from the UI thread, not from a BackgroundWorker.
    ''' </summary>
    Friend WithEvents WebBrowser2 As System.Windows.Forms.WebBrowser
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents pnlUpdate As System.Windows.Forms.Panel
    Friend WithEvents btnOpenDownloadLocation As System.Windows.Forms.Button
    Friend WithEvents lblDownloading As System.Windows.Forms.Label
    Friend WithEvents lblWouldYouLikeToUpdateDesc As System.Windows.Forms.Label
    Friend WithEvents lblNewVersion As System.Windows.Forms.Label
    Friend WithEvents lblWouldYouLikeToUpdate As System.Windows.Forms.Label
    Friend WithEvents lblVersionAvailable As System.Windows.Forms.Label
    Friend WithEvents lblLatestVersion As System.Windows.Forms.Label
    Friend WithEvents pnlSidebarDocumentToolsUpdate As System.Windows.Forms.Panel
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents lnk2ReleaseNotes As System.Windows.Forms.LinkLabel
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents lblQuickSetup As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel

    ''' <summary>
    ''' These public strings are not initialized here, so each reads as Nothing until some caller
    ''' assigns it. Any code that reads them must allow for that.
    ''' </summary>
    Public RelMonth As String
    Public RelYear As String
    Public LOB As String
    Public RevLevel As String
    Public RevMonth As String
    Public RevYear As String

    Public PubDate As String

    ''' <summary>
    ''' Because these drag fields are Shared, one copy serves every frmHome instance instead of one
    ''' per window. The flag starts False, and the two coordinates start at 0 until set.
    ''' </summary>
    Private Shared IsFormBeingDragged As Boolean = False
    Private Shared MouseDwnX As Integer
    Private Shared MouseDwnY As Integer

    ''' <summary>
    ''' This Shared string holds the download location of the update installer package. It is set
    ''' once when the type is first used and can be read without a form instance.
    ''' </summary>
    Private Shared UpdateLocation As String = "http://documentation.example/Help/SelvoTix_Tools/QuaroNex/release/DocumentToolsSetup.msi"

    ''' <summary>
    ''' InitializeComponent must run before any control field is used, since every WithEvents field
    ''' above is Nothing until then.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base Form is disposed even if freeing the component
        ' container throws.
        Try
            ' The container is freed only when disposing is True, meaning the call came from
            ' Dispose and not the finalizer. The null check covers a form that never created a
            ' container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' MyBase.Dispose releases the window handle and child controls. It is passed the same
            ' disposing flag so the base class follows the same managed versus finalizer path.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
