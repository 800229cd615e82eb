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
        ' Relative path, resolved against the current working directory.
        RichTextBox1.LoadFile("HowTo.rtf")
    End Sub
End Class
