Imports System.Security.Permissions

Public Class frmHelp

    Private Sub frmHelp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Hide()
        End If
    End Sub

    Private Sub frmHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Lets Escape reach the form even while the rich text box has focus.
        Me.KeyPreview = True
        ' HowTo.rtf ships beside the program, so it is read from there, whatever the working folder.
        RichTextBox1.LoadFile(IO.Path.Combine(My.Application.Info.DirectoryPath, "HowTo.rtf"))
    End Sub
End Class
