' Runs on a background worker to turn an exported workbook into the finished output file. It
' renames the workbook built from the filename parts to the name in lblFilename, replacing any
' file of that name, and opens it in a new Excel instance. On the "REQ Content" sheet it filters
' column G, deletes rows, sorts columns A to M, drops repeated IDs, and adds a formatted heading
' row before saving and quitting Excel. Any failure is appended to a log file, Excel is shut, and
' the error is raised again.
Imports VB = Microsoft.VisualBasic
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports Microsoft.Office.Interop

Partial Public Class frmHome
    Inherits System.Windows.Forms.Form

    Private Sub BackgroundWorker2_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        ' The first failing statement is logged here, and ends the run: each step works on what the
        ' steps before it made.
        On Error GoTo Err

        Dim LOBpath As String
        LOBpath = My.Settings.PathToOutput
        Dim RevHstPath As String

        ' The source path is LOBpath, a backslash, then the root, LOB part, a space, the revision
        ' level and ".xls". With LOBpath "C:\Out", root "R", LOB "L" and revision "2", this gives
        ' "C:\Out\RL 2.xls".
        RevHstPath = LOBpath & "\" & FilenameRoot & FilenameLOB & " " & FilenameRevLevel & ".xls"

        Dim OutputFileName As String

        OutputFileName = lblFilename.Text
        ' A workbook of that name left by an earlier run is looked for in LOBpath, where the rename
        ' below puts the new one.
        If System.IO.File.Exists(LOBpath & "\" & OutputFileName) Then
            System.IO.File.Delete(LOBpath & "\" & OutputFileName)
        End If


        ' RenameFile takes only a new name, so the file stays in LOBpath. If the source workbook
        ' is missing, this throws and control jumps to Err before Excel is started.
        My.Computer.FileSystem.RenameFile(RevHstPath, OutputFileName)

        Dim XLFilename As String
        XLFilename = LOBpath & "\" & lblFilename.Text

        ' Each run starts its own Excel instance, and it must be quit on every path. Both the
        ' success path and Err do this.
        Dim AppExl As New Microsoft.Office.Interop.Excel.Application
        Dim Wkb As Microsoft.Office.Interop.Excel.Workbook = AppExl.Workbooks.Open(XLFilename)
        ' The sheet is looked up by name, so a workbook without "REQ Content" fails here and goes
        ' to Err.
        Dim Wks As Microsoft.Office.Interop.Excel.Worksheet = Wkb.Worksheets("REQ Content")
        Dim Rs As Microsoft.Office.Interop.Excel.Range

        With Wks

            ' Field 1 is column G itself, the only column in the filtered range. The "=" criterion
            ' matches blank cells, and only rows 2 to 5500 are examined.
            .Range("G2:G5500").AutoFilter(Field:=1, Criteria1:="=", Operator:=Excel.XlAutoFilterOperator.xlFilterValues)

            With Wks
                .Cells.Select()
                .Rows.Delete()
                .AutoFilterMode = False
                .Range("A2").Select()
            End With

            ' The sort and duplicate removal come before the heading row is inserted. No header
            ' setting is passed, so any heading already present would be treated as data.
            Rs = .Columns("A:M")
            ' Rows are ordered by column C ascending, and column E breaks ties. For example, rows
            ' with C values 5, 2, 2 and E values b, z, a come out as (2,a), (2,z), (5,b).
            Rs.Sort(Key1:=Rs.Columns(3), Order1:=Excel.XlSortOrder.xlAscending, Key2:=Rs.Columns(5))
            ' RemoveDuplicates keeps the first row for each value in column B. Because of the sort
            ' above, the kept row is the one with the lowest C, then the lowest E. For ID "X" in
            ' rows (C=3) and (C=1), the C=1 row survives.
            Rs.RemoveDuplicates({2})

            ' Inserting a row shifts every data row down by one, which frees row 1 for the
            ' headings.
            .Rows(1).Insert()


            ' The thirteen headings line up with the sorted columns A to M. Excel takes a colour as
            ' an OLE colour number, which ColorTranslator.ToOle gives.
            .Cells(1, 1).value = "Document Display Name"
            .Cells(1, 1).Interior.Color = ColorTranslator.ToOle(Color.DarkGray)
            .Cells(1, 1).Font.Name = "Trebuchet MS"
            .Cells(1, 1).Font.Size = 10
            .Cells(1, 1).Font.Color = ColorTranslator.ToOle(Color.White)
            .Cells(1, 1).Font.Bold = True
            .Cells(1, 1).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
            .Cells(1, 2).value = "Document ID"
            .Cells(1, 2).Interior.Color = ColorTranslator.ToOle(Color.DarkGray)
            .Cells(1, 2).Font.Name = "Trebuchet MS"
            .Cells(1, 2).Font.Size = 10
            .Cells(1, 2).Font.Color = ColorTranslator.ToOle(Color.White)
            .Cells(1, 2).Font.Bold = True
            .Cells(1, 2).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
            .Cells(1, 3).value = "Release Date"
            .Cells(1, 3).Interior.Color = ColorTranslator.ToOle(Color.DarkGray)
            .Cells(1, 3).Font.Name = "Trebuchet MS"
            .Cells(1, 3).Font.Size = 10
            .Cells(1, 3).Font.Color = ColorTranslator.ToOle(Color.White)
            .Cells(1, 3).Font.Bold = True
            .Cells(1, 3).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
            .Cells(1, 4).value = "Jurisdiction"
            .Cells(1, 4).Interior.Color = ColorTranslator.ToOle(Color.DarkGray)
            .Cells(1, 4).Font.Name = "Trebuchet MS"
            .Cells(1, 4).Font.Size = 10
            .Cells(1, 4).Font.Color = ColorTranslator.ToOle(Color.White)
            .Cells(1, 4).Font.Bold = True
            .Cells(1, 4).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
            .Cells(1, 5).value = "Service Request"
            .Cells(1, 5).Interior.Color = ColorTranslator.ToOle(Color.DarkGray)
            .Cells(1, 5).Font.Name = "Trebuchet MS"
            .Cells(1, 5).Font.Size = 10
            .Cells(1, 5).Font.Color = ColorTranslator.ToOle(Color.White)
            .Cells(1, 5).Font.Bold = True
            .Cells(1, 5).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
            .Cells(1, 6).value = "File Type"
            .Cells(1, 6).Interior.Color = ColorTranslator.ToOle(Color.DarkGray)
            .Cells(1, 6).Font.Name = "Trebuchet MS"
            .Cells(1, 6).Font.Size = 10
            .Cells(1, 6).Font.Color = ColorTranslator.ToOle(Color.White)
            .Cells(1, 6).Font.Bold = True
            .Cells(1, 6).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
            .Cells(1, 7).value = "Type of Change"
            .Cells(1, 7).Interior.Color = ColorTranslator.ToOle(Color.DarkGray)
            .Cells(1, 7).Font.Name = "Trebuchet MS"
            .Cells(1, 7).Font.Size = 10
            .Cells(1, 7).Font.Color = ColorTranslator.ToOle(Color.White)
            .Cells(1, 7).Font.Bold = True
            .Cells(1, 7).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
            .Cells(1, 8).value = "Description"
            .Cells(1, 8).Interior.Color = ColorTranslator.ToOle(Color.DarkGray)
            .Cells(1, 8).Font.Name = "Trebuchet MS"
            .Cells(1, 8).Font.Size = 10
            .Cells(1, 8).Font.Color = ColorTranslator.ToOle(Color.White)
            .Cells(1, 8).Font.Bold = True
            .Cells(1, 8).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
            .Cells(1, 9).value = "Mandatory Change (Y/N)"
            .Cells(1, 9).Interior.Color = ColorTranslator.ToOle(Color.DarkGray)
            .Cells(1, 9).Font.Name = "Trebuchet MS"
            .Cells(1, 9).Font.Size = 10
            .Cells(1, 9).Font.Color = ColorTranslator.ToOle(Color.White)
            .Cells(1, 9).Font.Bold = True
            .Cells(1, 9).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
            .Cells(1, 10).value = "Effective Date"
            .Cells(1, 10).Interior.Color = ColorTranslator.ToOle(Color.DarkGray)
            .Cells(1, 10).Font.Name = "Trebuchet MS"
            .Cells(1, 10).Font.Size = 10
            .Cells(1, 10).Font.Color = ColorTranslator.ToOle(Color.White)
            .Cells(1, 10).Font.Bold = True
            .Cells(1, 10).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
            .Cells(1, 11).value = "Mandatory Change Description"
            .Cells(1, 11).Interior.Color = ColorTranslator.ToOle(Color.DarkGray)
            .Cells(1, 11).Font.Name = "Trebuchet MS"
            .Cells(1, 11).Font.Size = 10
            .Cells(1, 11).Font.Color = ColorTranslator.ToOle(Color.White)
            .Cells(1, 11).Font.Bold = True
            .Cells(1, 11).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
            .Cells(1, 12).value = "Non-Mandatory Change Description"
            .Cells(1, 12).Interior.Color = ColorTranslator.ToOle(Color.DarkGray)
            .Cells(1, 12).Font.Name = "Trebuchet MS"
            .Cells(1, 12).Font.Size = 10
            .Cells(1, 12).Font.Color = ColorTranslator.ToOle(Color.White)
            .Cells(1, 12).Font.Bold = True
            .Cells(1, 12).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
            .Cells(1, 13).value = "Reason for Change"
            .Cells(1, 13).Interior.Color = ColorTranslator.ToOle(Color.DarkGray)
            .Cells(1, 13).Font.Name = "Trebuchet MS"
            .Cells(1, 13).Font.Size = 10
            .Cells(1, 13).Font.Color = ColorTranslator.ToOle(Color.White)
            .Cells(1, 13).Font.Bold = True
            .Cells(1, 13).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter


            ' Setting the width on one cell sets it for all of column D.
            .Range("D2").ColumnWidth = 32

            .UsedRange.Select()
            ' UsedRange includes the new heading row, so the headings also end in Segoe UI. Their
            ' size, colour, bold and alignment set above are kept.
            .UsedRange.Font.Name = "Segoe UI"

            ' AutoFit runs after the font change, so row heights match the final font.
            .Rows.AutoFit()

            .Range("a2").Select()
            ' Alerts are turned off so SaveAs can overwrite the file opened from XLFilename
            ' without a prompt that would stall the hidden instance.
            AppExl.DisplayAlerts = False
            ' The file is saved under the same path it was opened from, after the rename.
            .SaveAs(XLFilename)
            Wkb.Close()
            AppExl.Quit()

        End With

        Exit Sub


Err:
        Dim Ermsg As String
        Dim Descpt As String
        Dim LogMessage As String
        Dim logFile As String

        ' The numeric error code is stored as text, so it can be joined with the description into
        ' one log line.
        Ermsg = Err.Number
        Descpt = Err.Description
        LogMessage = Ermsg & ":  " & Descpt

        logFile = String.Format("C:\Bririzo_RevHst\ErrorLog.txt", System.DateTime.Today.ToString("dd-MMM-yyyy"))
        ' The inner format puts a newline on each side of the message. For a run at 10:00 failing
        ' with 9 and "Subscript out of range", the entry is the header with the time, then "  - 9:
        ' Subscript out of range" on its own line, then a newline.
        IO.File.AppendAllText(logFile, String.Format("Error Message in BackgroundWorker2  Occured at-- {0}{1}", System.DateTime.Now, String.Format("{0}  - {1}{0}", Environment.NewLine, LogMessage)))
        ' Excel, once started, is closed without saving, and the error reaches RunWorkerCompleted.
        If AppExl IsNot Nothing Then
            ' Alerts are turned off so that quitting does not ask to save the half-formatted
            ' workbook.
            AppExl.DisplayAlerts = False
            AppExl.Quit()
        End If
        Throw Err.GetException()

    End Sub 'BackgroundWorker2

 End Class
