''' <summary>
''' Creates the main window through the application's own OnCreateMainForm, as the program's start
''' does, and checks it opens at 800 by 550 on the Home panel with every other panel and sidebar
''' hidden. My.Forms.frmHome is cleared first, so the window made is a new default instance, the one
''' the test checks is returned.
''' </summary>
Public Class StartTests

    ''' <summary>Creates the main form the way the program's start does.</summary>
    Private Class StartedApplication
        Inherits My.MyApplication

        ''' <summary>
        ''' OnCreateMainForm is protected; this wrapper calls it and returns the MainForm it sets.
        ''' </summary>
        Function CreateMainForm() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    <Fact>
    Public Sub TheProgramOpensOnTheHomePanel()
        UI.Run(Sub()
                   My.Forms.frmHome = Nothing
                   Dim home As Form = New StartedApplication().CreateMainForm()
                   home.Show()
                   Application.DoEvents()
                   Dim main As frmHome = My.Forms.frmHome
                   Assert.Same(main, home)
                   Assert.Equal(New Size(800, 550), home.Size)
                   Assert.True(main.pnlHome.Visible)
                   Assert.True(main.pnlSidebarHome.Visible)
                   For Each hidden As Control In {main.pnlRevisionHistory, main.pnlContentExtractor, main.pnlSettings, main.pnlUpdate, main.pnlReleaseNotes,
                                                  main.pnlSidebarRevisionHistory, main.pnlSidebarContentExtractor, main.pnlSidebarSettings, main.pnlSidebarDocumentToolsUpdate}
                       Assert.False(hidden.Visible, hidden.Name)
                   Next
               End Sub)
    End Sub

End Class
