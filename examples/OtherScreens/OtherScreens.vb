''' <summary>
''' The README's example. The program's start opens only frmHome; this opens the screen named on
''' the command line as a dialog, and ends when the screen closes or hides itself.
''' </summary>
Module OtherScreens

    <STAThread>
    Sub Main(ByVal args As String())
        Dim screen As Form
        Select Case String.Join(" ", args)
            Case "Form1" : screen = New Form1()
            Case "dlgSettings" : screen = New dlgSettings()
            Case "frmTips" : screen = New frmTips()
            Case "frmHelp" : screen = New frmHelp()
            Case "AboutBox1" : screen = New AboutBox1()
            Case Else
                Console.WriteLine("Usage: OtherScreens Form1|dlgSettings|frmTips|frmHelp|AboutBox1")
                Return
        End Select
        screen.ShowDialog()
    End Sub

End Module
