' Stand-in for ContentGuideExtract.exe, the console tool that extracts the Content Guide xml from a
' repository, which can't be had here. Arguments, as frmHome passes them: the repository folder, the
' output folder. It writes ContentGuide.xml into the output folder: one Document element for each
' file below the repository, with its name and its path below the repository.
Imports System.IO
Imports System.Linq
Imports System.Xml.Linq

Module ContentGuideExtract

    Function Main(ByVal args As String()) As Integer
        If args.Length <> 2 Then
            Console.Error.WriteLine("Usage: ContentGuideExtract.exe <repository folder> <output folder>")
            Return 1
        End If
        ' The folders may be written as on Windows, with "\" between their parts.
        Dim folders As String() = args.Select(Function(f) f.Replace("\"c, Path.DirectorySeparatorChar)).ToArray()
        Dim repository As String = folders(0).TrimEnd(Path.DirectorySeparatorChar)
        Dim guide As XElement =
            <ContentGuide>
                <%= From file In Directory.GetFiles(repository, "*", SearchOption.AllDirectories)
                    Let below = file.Substring(repository.Length + 1).Replace(Path.DirectorySeparatorChar, "/"c)
                    Order By below
                    Select <Document name=<%= Path.GetFileNameWithoutExtension(file) %> path=<%= below %>/> %>
            </ContentGuide>
        guide.Save(Path.Combine(folders(1), "ContentGuide.xml"))
        Return 0
    End Function

End Module
