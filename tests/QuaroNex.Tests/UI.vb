Imports System.Collections.Concurrent
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' The program's forms live in default instances, one set a thread, so every test runs its body on
''' one STA thread, which pumps the forms' messages while a test waits.
''' </summary>
Friend Module UI
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly Worker As Thread = StartWorker()

    Private Function StartWorker() As Thread
        Dim t As New Thread(Sub()
                                For Each item As Action In Work.GetConsumingEnumerable()
                                    item()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    Sub Run(ByVal body As Action)
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim()
            Work.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             done.Set()
                         End Try
                     End Sub)
            If Not done.Wait(TimeSpan.FromMinutes(3)) Then Throw New TimeoutException("The test's body did not end.")
        End Using
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Pumps messages until the condition holds, for at most the given seconds.</summary>
    Sub PumpUntil(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 60)
        Dim deadline As DateTime = DateTime.Now.AddSeconds(seconds)
        Do Until condition()
            If DateTime.Now > deadline Then Throw New TimeoutException("The condition did not come true.")
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Runs the body and answers each dialog that opens meanwhile; gives back their captions.
    ''' </summary>
    Function AnswerDialogs(ByVal answer As DialogResult, ByVal body As Action) As List(Of String)
        Dim captions As New List(Of String)
        Dim answered As New HashSet(Of Form)
        Using watcher As New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler watcher.Tick, Sub()
                                         For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                             If box.Modal AndAlso answered.Add(box) Then
                                                 captions.Add(box.Text)
                                                 ' A folder dialog: its first folder is the one chosen.
                                                 For Each tree As TreeView In Descendants(box).OfType(Of TreeView)()
                                                     tree.SelectedNode = tree.Nodes(0)
                                                 Next
                                                 box.DialogResult = answer
                                             End If
                                         Next
                                     End Sub
            watcher.Start()
            body()
        End Using
        Return captions
    End Function

    Private Iterator Function Descendants(ByVal parent As Control) As IEnumerable(Of Control)
        For Each child As Control In parent.Controls
            Yield child
            For Each below As Control In Descendants(child)
                Yield below
            Next
        Next
    End Function

    ''' <summary>A new, empty folder.</summary>
    Function NewFolder() As String
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "QuaroNex.Tests", Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>Writes the files below the folder, each given as its path below the folder and its text.</summary>
    Sub Lay(ByVal folder As String, ParamArray ByVal files As String())
        IO.Directory.CreateDirectory(folder)
        For i As Integer = 0 To files.Length - 1 Step 2
            Dim file As String = IO.Path.Combine(folder, files(i))
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(file))
            IO.File.WriteAllText(file, files(i + 1))
        Next
    End Sub

    ''' <summary>Clicks a control that has no PerformClick, such as a label.</summary>
    Sub Click(ByVal target As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, {EventArgs.Empty})
    End Sub

    ''' <summary>A new main window, shown, as the program's start leaves it.</summary>
    Function Home() As frmHome
        My.Forms.frmHome = Nothing
        My.Forms.frmHome.Show()
        Application.DoEvents()
        Return My.Forms.frmHome
    End Function

    ''' <summary>
    ''' A new main window after Settings, Quick Setup, in a new working folder: under Mono, Quick
    ''' Setup's C:\ folders are below it.
    ''' </summary>
    Function HomeAfterQuickSetup() As frmHome
        Environment.CurrentDirectory = NewFolder()
        Dim main As frmHome = Home()
        Click(main.lblSettings)
        main.btnQuickSetup.PerformClick()
        Return main
    End Function
End Module
