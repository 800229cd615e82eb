Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' Tests the update check on the home form against a local HTTP server that stands in for the
''' documentation site. Each test builds a DocumentationServer with the files it needs, and
''' CheckAgainst points the program's version-file and installer addresses at that server.
''' CheckAgainst then opens the home form and clicks the update check. The test then asserts what
''' the form shows, and for a newer version it also checks the download.
''' </summary>
Public Class UpdateTests

    ''' <summary>The documentation server, on 127.0.0.1: it serves each file that it is given, by its path.</summary>
    Private NotInheritable Class DocumentationServer
        Implements IDisposable
        Private ReadOnly Listener As New HttpListener()
        Public ReadOnly Address As String

        Public Sub New(ByVal files As Dictionary(Of String, String))
            ' Binding port 0 makes the OS pick a free loopback port; the probe is stopped so
            ' HttpListener can then claim that port.
            Dim probe As New TcpListener(IPAddress.Loopback, 0)
            probe.Start()
            Address = "http://127.0.0.1:" & CType(probe.LocalEndpoint, IPEndPoint).Port & "/"
            probe.Stop()
            ' HttpListener prefixes must end in "/", which Address already does.
            Listener.Prefixes.Add(Address)
            Listener.Start()
            ' Requests are served one at a time; the loop only ends through the
            ' HttpListenerException caught below, once Dispose closes the listener.
            Dim serve As New Thread(Sub()
                                        Try
                                            Do
                                                Dim context As HttpListenerContext = Listener.GetContext()
                                                Dim body As String = Nothing
                                                ' The leading slash is trimmed, so
                                                ' "/versioninfo.txt" looks up the key
                                                ' "versioninfo.txt"; an unknown path gets 404 and an
                                                ' empty body. The status is set before the body is
                                                ' written.
                                                context.Response.StatusCode = If(files.TryGetValue(context.Request.Url.AbsolutePath.TrimStart("/"c), body), 200, 404)
                                                Dim bytes As Byte() = Text.Encoding.UTF8.GetBytes(If(body, ""))
                                                context.Response.OutputStream.Write(bytes, 0, bytes.Length)
                                                context.Response.Close()
                                            Loop
                                        Catch ex As HttpListenerException
                                            ' Closed: the test has ended.
                                        End Try
                                    End Sub)
            ' As a background thread it cannot keep the test process alive.
            serve.IsBackground = True
            serve.Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Listener.Close()
        End Sub
    End Class

    ''' <summary>The program's Application.ProductVersion.</summary>
    Private Shared ReadOnly RunningVersion As String = My.Application.Info.Version.ToString()

    ''' <summary>
    ''' Points the program at the server, clicks the update check and asserts that the update panel
    ''' is shown. It also asserts that the temporary version file no longer exists afterwards.
    ''' </summary>
    Private Shared Function CheckAgainst(ByVal server As DocumentationServer) As frmHome
        VersionFileLocation = server.Address & "versioninfo.txt"
        TempVersionFileLocation = Path.Combine(UI.NewFolder(), "versioninfo.txt")
        ' UpdateLocation is a non-public shared field of frmHome, so it is set through reflection.
        GetType(frmHome).GetField("UpdateLocation", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, server.Address & "setup.msi")
        Dim main As frmHome = UI.Home()
        main.StripStatusCheckUpdate.PerformClick()
        Assert.True(main.pnlUpdate.Visible)
        Assert.True(main.pnlSidebarDocumentToolsUpdate.Visible)
        Assert.False(File.Exists(TempVersionFileLocation))
        Return main
    End Function

    <Fact>
    Public Sub ANewerVersionIsOfferedAndDownloaded()
        UI.Run(Sub()
                   Using server As New DocumentationServer(New Dictionary(Of String, String) From {{"versioninfo.txt", "9.9.9.9" & vbCrLf}, {"setup.msi", "installer"}})
                       Dim main As frmHome = CheckAgainst(server)
                       Assert.Equal("9.9.9.9", main.lblNewVersion.Text)
                       Assert.True(main.btnUpdate.Visible)

                       ' The folder dialog opens on the Personal folder; OK keeps it.
                       UI.AnswerDialogs(DialogResult.OK, Sub() main.btnUpdate.PerformClick())
                       ' The served setup.msi is expected to be saved as an .exe named after the
                       ' new version.
                       Dim installer As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "QuaroNex_9.9.9.9.exe")
                       Assert.Equal("installer", File.ReadAllText(installer))
                       Assert.Equal("Download complete!", main.lblDownloading.Text)
                       Assert.True(main.btnOpenDownloadLocation.Visible)

                       ' The button is shown again so that a second click can run the download
                       ' path once more; that click must raise exactly two dialogs.
                       main.btnUpdate.Visible = True
                       Dim captions As List(Of String) = UI.AnswerDialogs(DialogResult.OK, Sub() main.btnUpdate.PerformClick())
                       Assert.Equal(2, captions.Count)
                       ' The installer lands in the real Personal folder, so it is removed here.
                       File.Delete(installer)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub TheRunningVersionIsTheLatest()
        UI.Run(Sub()
                   ' No setup.msi is served here, so any request for it would get 404.
                   Using server As New DocumentationServer(New Dictionary(Of String, String) From {{"versioninfo.txt", RunningVersion & vbCrLf}})
                       Dim main As frmHome = CheckAgainst(server)
                       Assert.Equal("You currently have the latest version!", main.lblVersionAvailable.Text)
                       Assert.False(main.btnUpdate.Visible)
                       ' EndsWith allows the label to have text before the version.
                       Assert.EndsWith(RunningVersion, main.lblLatestVersion.Text)
                   End Using
               End Sub)
    End Sub

End Class
