' Stand-in for Microsoft.Office.Interop.Excel. Excel is a host program and is not rebuilt here: this
' keeps each sheet as a grid of text cells and does to that grid what each member that frmHome calls
' does. A workbook is a UTF-8 text file: a line "[Sheet name]" starts a sheet, and each line after it
' is one row of that sheet, its cells separated by tab characters.
Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.IO
Imports System.Linq
Imports System.Text

Namespace Microsoft.Office.Interop.Excel

    Public Enum XlAutoFilterOperator
        xlFilterValues = 7
    End Enum

    Public Enum XlSortOrder
        xlAscending = 1
    End Enum

    Public Enum XlHAlign
        xlHAlignCenter = -4108
    End Enum

    Public Class Application
        Public Property DisplayAlerts As Boolean = True
        Public ReadOnly Property Workbooks As New Workbooks

        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Public Function Open(ByVal Filename As String) As Workbook
            Dim book As New Workbook
            Dim sheet As Worksheet = Nothing
            For Each line As String In File.ReadAllLines(Filename, Encoding.UTF8)
                If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                    sheet = New Worksheet(book, line.Substring(1, line.Length - 2))
                    book.Sheets.Add(sheet)
                ElseIf sheet IsNot Nothing Then
                    sheet.Grid.Add(New Row(line.Split(ControlChars.Tab)))
                End If
            Next
            Return book
        End Function
    End Class

    Public Class Workbook
        Friend ReadOnly Sheets As New List(Of Worksheet)

        Public ReadOnly Property Worksheets(ByVal Index As Object) As Worksheet
            Get
                For Each sheet As Worksheet In Sheets
                    If String.Equals(sheet.Name, CStr(Index), StringComparison.OrdinalIgnoreCase) Then Return sheet
                Next
                Throw New ArgumentException("The workbook has no sheet named " & CStr(Index) & ".")
            End Get
        End Property

        Public Sub Close()
        End Sub

        Friend Sub Write(ByVal path As String)
            Dim text As New StringBuilder
            For Each sheet As Worksheet In Sheets
                text.Append("[").Append(sheet.Name).AppendLine("]")
                For Each r As Row In sheet.Grid
                    text.AppendLine(String.Join(ControlChars.Tab, r.Cells))
                Next
            Next
            File.WriteAllText(path, text.ToString(), New UTF8Encoding(False))
        End Sub
    End Class

    Friend Class Row
        Public ReadOnly Cells As List(Of String)
        Public Hidden As Boolean

        Public Sub New(ByVal values As IEnumerable(Of String))
            Cells = New List(Of String)(values)
        End Sub

        Public Property Cell(ByVal column As Integer) As String
            Get
                Return If(column <= Cells.Count, Cells(column - 1), "")
            End Get
            Set(ByVal value As String)
                Do While Cells.Count < column
                    Cells.Add("")
                Loop
                Cells(column - 1) = value
            End Set
        End Property
    End Class

    Public Class Worksheet
        Friend Const LastRow As Integer = 1048576
        Friend Const LastColumn As Integer = 16384
        Friend ReadOnly Book As Workbook
        Friend ReadOnly Grid As New List(Of Row)

        Public ReadOnly Property Name As String

        Friend Sub New(ByVal book As Workbook, ByVal name As String)
            Me.Book = book
            Me.Name = name
        End Sub

        ''' <summary>An address such as "G2:G5500", "A2" or "A:M".</summary>
        Public ReadOnly Property Range(ByVal Cell1 As Object) As Range
            Get
                Dim parts As String() = CStr(Cell1).ToUpperInvariant().Split(":"c)
                Dim first As Integer() = ParseCell(parts(0), 1)
                Dim last As Integer() = ParseCell(parts(parts.Length - 1), LastRow)
                Return New Range(Me, first(0), first(1), last(0), last(1))
            End Get
        End Property

        Private Shared Function ParseCell(ByVal address As String, ByVal wholeColumnRow As Integer) As Integer()
            Dim column As Integer = 0
            Dim i As Integer = 0
            Do While i < address.Length AndAlso Char.IsLetter(address(i))
                column = column * 26 + (AscW(address(i)) - AscW("A"c) + 1)
                i += 1
            Loop
            Dim row As Integer = If(i < address.Length, Integer.Parse(address.Substring(i)), wholeColumnRow)
            Return {row, If(column = 0, If(wholeColumnRow = 1, 1, LastColumn), column)}
        End Function

        Public ReadOnly Property Cells(Optional ByVal RowIndex As Object = Nothing, Optional ByVal ColumnIndex As Object = Nothing) As Range
            Get
                If RowIndex Is Nothing Then Return New Range(Me, 1, 1, LastRow, LastColumn)
                Return New Range(Me, CInt(RowIndex), CInt(ColumnIndex), CInt(RowIndex), CInt(ColumnIndex))
            End Get
        End Property

        Public ReadOnly Property Rows(Optional ByVal Index As Object = Nothing) As Range
            Get
                If Index Is Nothing Then Return New Range(Me, 1, 1, LastRow, LastColumn)
                Return New Range(Me, CInt(Index), 1, CInt(Index), LastColumn)
            End Get
        End Property

        ''' <summary>Columns such as "A:M".</summary>
        Public ReadOnly Property Columns(ByVal Index As Object) As Range
            Get
                Return Range(Index)
            End Get
        End Property

        Public ReadOnly Property UsedRange As Range
            Get
                Dim width As Integer = If(Grid.Count = 0, 1, Grid.Max(Function(r) r.Cells.Count))
                Return New Range(Me, 1, 1, Math.Max(Grid.Count, 1), Math.Max(width, 1))
            End Get
        End Property

        ''' <summary>Setting it to False ends the filter and shows every row again.</summary>
        Public WriteOnly Property AutoFilterMode As Boolean
            Set(ByVal value As Boolean)
                If Not value Then Grid.ForEach(Sub(r) r.Hidden = False)
            End Set
        End Property

        ''' <summary>Writes the whole workbook to Filename.</summary>
        Public Sub SaveAs(ByVal Filename As String)
            Book.Write(Filename)
        End Sub
    End Class

    Public Class Interior
        Public Property Color As Object
    End Class

    Public Class Font
        Public Property Name As Object
        Public Property Size As Object
        Public Property Color As Object
        Public Property Bold As Object
    End Class

    ''' <summary>
    ''' A rectangle of a sheet, from row Top and column Left to row Bottom and column Right. Formatting
    ''' is accepted and kept on the range; it changes nothing in the text grid.
    ''' </summary>
    Public Class Range
        Private ReadOnly Sheet As Worksheet
        Private ReadOnly Top, Left, Bottom, Right As Integer

        Public ReadOnly Property Interior As New Interior
        Public ReadOnly Property Font As New Font
        Public Property HorizontalAlignment As Object
        Public Property ColumnWidth As Object

        Friend Sub New(ByVal sheet As Worksheet, ByVal top As Integer, ByVal left As Integer, ByVal bottom As Integer, ByVal right As Integer)
            Me.Sheet = sheet
            Me.Top = top
            Me.Left = left
            Me.Bottom = bottom
            Me.Right = right
        End Sub

        ''' <summary>The rows of the sheet that this range covers and that hold data.</summary>
        Private ReadOnly Property DataRows As List(Of Row)
            Get
                Dim last As Integer = Math.Min(Bottom, Sheet.Grid.Count)
                If last < Top Then Return New List(Of Row)
                Return Sheet.Grid.GetRange(Top - 1, last - Top + 1)
            End Get
        End Property

        Public Property Value As Object
            Get
                Return If(Top <= Sheet.Grid.Count, Sheet.Grid(Top - 1).Cell(Left), "")
            End Get
            Set(ByVal value As Object)
                Do While Sheet.Grid.Count < Top
                    Sheet.Grid.Add(New Row({}))
                Loop
                Sheet.Grid(Top - 1).Cell(Left) = If(value Is Nothing, "", value.ToString())
            End Set
        End Property

        ''' <summary>The column Index of this range, counted from its first column.</summary>
        Public ReadOnly Property Columns(ByVal Index As Object) As Range
            Get
                Dim column As Integer = Left + CInt(Index) - 1
                Return New Range(Sheet, Top, column, Bottom, column)
            End Get
        End Property

        Public Sub [Select]()
        End Sub

        Public Sub AutoFit()
        End Sub

        ''' <summary>
        ''' The first row of the range is the filter's heading. Each row below it is hidden unless its
        ''' cell in the field matches Criteria1: "=" followed by a value matches that value, so "="
        ''' alone matches blank cells.
        ''' </summary>
        Public Sub AutoFilter(ByVal Field As Object, ByVal Criteria1 As Object, Optional ByVal [Operator] As XlAutoFilterOperator = XlAutoFilterOperator.xlFilterValues)
            Dim wanted As String = CStr(Criteria1)
            If wanted.StartsWith("=") Then wanted = wanted.Substring(1)
            Dim column As Integer = Left + CInt(Field) - 1
            For Each r As Row In DataRows.Skip(1)
                r.Hidden = Not String.Equals(r.Cell(column), wanted, StringComparison.OrdinalIgnoreCase)
            Next
        End Sub

        ''' <summary>Deletes the rows of the range that are not hidden, as Excel does under a filter.</summary>
        Public Sub Delete()
            For Each r As Row In DataRows.Where(Function(x) Not x.Hidden).ToList()
                Sheet.Grid.Remove(r)
            Next
        End Sub

        ''' <summary>Moves the rows from the first row of the range down, to make room for it.</summary>
        Public Sub Insert()
            For i As Integer = 1 To Bottom - Top + 1
                If Top - 1 <= Sheet.Grid.Count Then Sheet.Grid.Insert(Top - 1, New Row({}))
            Next
        End Sub

        ''' <summary>Orders the rows of the range by the column of Key1, then of Key2; blank cells go last.</summary>
        Public Sub Sort(ByVal Key1 As Range, Optional ByVal Order1 As XlSortOrder = XlSortOrder.xlAscending, Optional ByVal Key2 As Range = Nothing)
            Dim rows As List(Of Row) = DataRows
            If rows.Count = 0 Then Return
            Dim width As Integer = Math.Min(Right, rows.Max(Function(r) r.Cells.Count)) - Left + 1
            Dim sorted As IOrderedEnumerable(Of Row) = rows.OrderBy(Function(r) r.Cell(Key1.Left), CellOrder.Instance)
            If Key2 IsNot Nothing Then sorted = sorted.ThenBy(Function(r) r.Cell(Key2.Left), CellOrder.Instance)
            Dim slices As List(Of String()) = sorted.Select(Function(r) Enumerable.Range(Left, width).Select(Function(c) r.Cell(c)).ToArray()).ToList()
            For i As Integer = 0 To rows.Count - 1
                For c As Integer = 0 To width - 1
                    rows(i).Cell(Left + c) = slices(i)(c)
                Next
            Next
        End Sub

        ''' <summary>Keeps the first row of each value in the given columns of the range and deletes the others.</summary>
        Public Sub RemoveDuplicates(ByVal Columns As Object)
            Dim seen As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            For Each r As Row In DataRows
                Dim key As String = String.Join(ControlChars.Tab, CType(Columns, IEnumerable).Cast(Of Object)().Select(Function(c) r.Cell(Left + CInt(c) - 1)))
                If Not seen.Add(key) Then Sheet.Grid.Remove(r)
            Next
        End Sub

        Private Class CellOrder
            Implements IComparer(Of String)
            Public Shared ReadOnly Instance As New CellOrder

            Public Function Compare(ByVal x As String, ByVal y As String) As Integer Implements IComparer(Of String).Compare
                If x = "" OrElse y = "" Then Return (If(x = "", 1, 0)) - (If(y = "", 1, 0))
                Return StringComparer.CurrentCultureIgnoreCase.Compare(x, y)
            End Function
        End Class
    End Class

End Namespace
