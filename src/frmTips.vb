' Small form whose only handler hides it when its close button is clicked.
Imports System.Security.Permissions
Imports Microsoft.Win32

Public Class frmTips



    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Hide()
    End Sub
End Class
