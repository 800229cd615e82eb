' Stand-in for RevisionHistory.exe, the console tool that compares two repositories, which can't be
' had here. Arguments, as frmHome passes them: line of business, revision level, "Month Year",
' previous repository folder, new repository folder, output folder. It writes, in the output folder,
' the workbook file that stubs/Excel reads: one sheet, "REQ Content", with a title row, the heading
' row, then one row for each file of either repository, by its path below the repository's folder.
Imports System.Collections.Generic
Imports System.IO
Imports System.Linq
Imports System.Text

Module RevisionHistory

    Private ReadOnly Headings As String() = {"Document Display Name", "Document ID", "Release Date", "Jurisdiction", "Service Request", "File Type", "Type of Change", "Description", "Mandatory Change (Y/N)", "Effective Date", "Mandatory Change Description", "Non-Mandatory Change Description", "Reason for Change"}

    Function Main(ByVal args As String()) As Integer
        If args.Length < 6 Then
            Console.Error.WriteLine("Usage: RevisionHistory.exe <line of business> <revision level> ""<Month Year>"" <previous repository> <new repository> <output folder>")
            Return 1
        End If
        ' frmHome does not quote the line of business, so one with spaces arrives as several arguments.
        Dim n As Integer = args.Length
        Dim lineOfBusiness As String = String.Join(" ", args.Take(n - 5))
        Dim title As String = "Expere Knowledge Base Document Revision History-" & lineOfBusiness & " (" & args(n - 5) & ")"
        ' The folders may be written as on Windows, with "\" between their parts.
        Dim folders As String() = args.Skip(n - 3).Select(Function(f) f.Replace("\"c, Path.DirectorySeparatorChar)).ToArray()
        Dim previous As Dictionary(Of String, String) = FilesBelow(folders(0))
        Dim current As Dictionary(Of String, String) = FilesBelow(folders(1))

        Dim rows As New List(Of String) From {"[REQ Content]", title, String.Join(vbTab, Headings)}
        For Each relative As String In previous.Keys.Union(current.Keys).OrderBy(Function(p) p, StringComparer.Ordinal)
            Dim change As String = "Modified"
            If Not previous.ContainsKey(relative) Then
                change = "Added"
            ElseIf Not current.ContainsKey(relative) Then
                change = "Deleted"
            ElseIf File.ReadAllBytes(previous(relative)).SequenceEqual(File.ReadAllBytes(current(relative))) Then
                change = ""
            End If
            Dim cells(Headings.Length - 1) As String
            cells(0) = relative
            cells(1) = Path.GetFileNameWithoutExtension(relative)
            cells(2) = args(n - 4)
            cells(5) = Path.GetExtension(relative).TrimStart("."c)
            cells(6) = change
            rows.Add(String.Join(vbTab, cells))
        Next
        File.WriteAllLines(Path.Combine(folders(2), title & ".xls"), rows, New UTF8Encoding(False))
        Return 0
    End Function

    ''' <summary>Each file below the folder, by its path below the folder, with "/" between its parts.</summary>
    Private Function FilesBelow(ByVal folder As String) As Dictionary(Of String, String)
        Return Directory.GetFiles(folder, "*", SearchOption.AllDirectories).ToDictionary(
            Function(f) f.Substring(folder.Length).TrimStart(Path.DirectorySeparatorChar).Replace(Path.DirectorySeparatorChar, "/"c), Function(f) f)
    End Function

End Module
