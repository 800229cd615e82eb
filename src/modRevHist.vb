''' <summary>
''' Shared string fields for revision history work: file-name parts with a fixed root prefix,
''' document details, several locations and a shell command text.
''' </summary>
Module modRevHist
    Public FilenameLOB As String
    Public FilenameRevLevel As String
    Public FilenameRelDate As String
    Public FilenameRoot As String = "Expere Knowledge Base Document Revision History-"
    Public LOB As String
    Public RevLevel As String
    Public PubDate As String
    Public ExecFile As String
    Public NewLoc As String
    Public PrevLoc As String
    Public OutLoc As String
    Public strShellCommand As String
    Public CERepLoc As String
End Module
