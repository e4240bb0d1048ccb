' Stand-in for Microsoft Office Excel and its interop assembly (Microsoft.Office.Interop.Excel), for running
' this program under Mono. It keeps only what BtExport_Click (src/FrmCAT.28.vb) uses: a new workbook with one
' sheet whose cells take text. Making the application visible writes the sheets as CSV files into the
' system temp folder and prints each file's path on the console; Application.LastCsvPath keeps the last one.
Imports System.Collections.Generic
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

Namespace Microsoft.Office.Interop.Excel

    <ProgId("Excel.Application")>
    Public Class Application
        Private Shared ReadOnly _lock As New Object()
        Private Shared _lastCsvPath As String
        Private Shared _saved As Integer
        Private _visible As Boolean

        Public ReadOnly Property Workbooks As New Workbooks()

        ''' <summary>Path of the CSV file written last, Nothing before the first.</summary>
        Public Shared ReadOnly Property LastCsvPath As String
            Get
                SyncLock _lock
                    Return _lastCsvPath
                End SyncLock
            End Get
        End Property

        ''' <summary>Setting True "shows" Excel: every sheet of every open workbook is written as a CSV file.</summary>
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If Not value Then Return
                For Each book As Workbook In Workbooks.Items
                    For Each sheet As Worksheet In book.Items
                        Dim path As String
                        SyncLock _lock
                            _saved += 1
                            path = IO.Path.Combine(IO.Path.GetTempPath(),
                                $"{book.Name}_{sheet.Name}_{DateTime.Now:yyyyMMdd_HHmmss}_{Process.GetCurrentProcess().Id}_{_saved}.csv")
                            File.WriteAllText(path, sheet.ToCsv(), New UTF8Encoding(False))
                            _lastCsvPath = path
                        End SyncLock
                        Console.WriteLine(path)
                    Next
                Next
            End Set
        End Property
    End Class

    Public Class Workbooks
        Friend ReadOnly Items As New List(Of Workbook)()

        ''' <summary>A new workbook named Book1, Book2, ... with one empty sheet, as Excel makes it.</summary>
        Public Function Add() As Workbook
            Dim book As New Workbook("Book" & (Items.Count + 1).ToString())
            Items.Add(book)
            Return book
        End Function
    End Class

    Public Class Workbook
        Friend ReadOnly Name As String
        Friend ReadOnly Items As New List(Of Worksheet)()

        Friend Sub New(name As String)
            Me.Name = name
            Items.Add(New Worksheet("Sheet1"))
        End Sub

        ''' <summary>Sheets are numbered from 1, as in Excel.</summary>
        Public ReadOnly Property Sheets(index As Integer) As Worksheet
            Get
                If index < 1 OrElse index > Items.Count Then
                    Throw New ArgumentOutOfRangeException(NameOf(index), "Invalid index.")
                End If
                Return Items(index - 1)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Friend ReadOnly Name As String
        Friend ReadOnly Values As New Dictionary(Of Long, Object)()
        Private _rows, _cols As Integer

        Friend Sub New(name As String)
            Me.Name = name
        End Sub

        ''' <summary>The cell at (row, column), both counted from 1.</summary>
        Public ReadOnly Property Cells(row As Integer, column As Integer) As Range
            Get
                If row < 1 OrElse column < 1 Then Throw New ArgumentOutOfRangeException(NameOf(row), "Invalid cell.")
                Return New Range(Me, row, column)
            End Get
        End Property

        Friend Sub SetValue(row As Integer, column As Integer, value As Object)
            Values(Key(row, column)) = value
            _rows = Math.Max(_rows, row)
            _cols = Math.Max(_cols, column)
        End Sub

        Friend Shared Function Key(row As Integer, column As Integer) As Long
            Return CLng(row) << 32 Or column
        End Function

        ''' <summary>Rows 1.._rows and columns 1.._cols, RFC 4180 quoting, CRLF line ends.</summary>
        Friend Function ToCsv() As String
            Dim sb As New StringBuilder()
            For r As Integer = 1 To _rows
                For c As Integer = 1 To _cols
                    If c > 1 Then sb.Append(","c)
                    Dim v As Object = Nothing
                    Values.TryGetValue(Key(r, c), v)
                    Dim s As String = If(v Is Nothing, "", Convert.ToString(v, Globalization.CultureInfo.InvariantCulture))
                    If s.IndexOfAny({","c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0 OrElse s.Trim() <> s Then
                        s = """" & s.Replace("""", """""") & """"
                    End If
                    sb.Append(s)
                Next
                sb.Append(ControlChars.CrLf)
            Next
            Return sb.ToString()
        End Function
    End Class

    Public Class Range
        Private ReadOnly _sheet As Worksheet
        Private ReadOnly _row, _column As Integer

        Friend Sub New(sheet As Worksheet, row As Integer, column As Integer)
            _sheet = sheet : _row = row : _column = column
        End Sub

        Public Property Value2 As Object
            Get
                Dim v As Object = Nothing
                _sheet.Values.TryGetValue(Worksheet.Key(_row, _column), v)
                Return v
            End Get
            Set(value As Object)
                _sheet.SetValue(_row, _column, value)
            End Set
        End Property
    End Class

End Namespace
