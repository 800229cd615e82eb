' Stand-in for one member of Mono's Visual Basic run-time library: My.Computer.Network.DownloadFile
' with showUI, whose progress dialog (Microsoft.VisualBasic.Devices.MyProgressDialog) throws under
' Mono before anything is downloaded. It is compiled into the program, where My.Computer.Network is
' this subclass of Mono's Network: that overload downloads through Mono's own DownloadFile, with no
' dialog and the same time-out and overwrite rules. Every other member stays Mono's.
Namespace My

    Partial Friend Class MyComputer
        Private ReadOnly m_Network As New NetworkWithoutDialog()

        Public Shadows ReadOnly Property Network As NetworkWithoutDialog
            Get
                Return m_Network
            End Get
        End Property
    End Class

    Friend Class NetworkWithoutDialog
        Inherits Global.Microsoft.VisualBasic.Devices.Network

        Public Overloads Sub DownloadFile(ByVal address As String, ByVal destinationFileName As String, ByVal userName As String, ByVal password As String, ByVal showUI As Boolean, ByVal connectionTimeout As Integer, ByVal overwrite As Boolean)
            MyBase.DownloadFile(address, destinationFileName, userName, password, False, connectionTimeout, overwrite)
        End Sub
    End Class

End Namespace
