' Stand-in for Microsoft Excel, the host program that PaymentSchedule drives through COM; there is
' no Excel or COM here. CreateObject("Excel.Application") finds Application by its ProgId. It keeps
' the cells it is given and, when made visible, writes each sheet to standard output in place of
' showing the workbook.

Namespace Microsoft.Office.Interop.Excel

    <ProgId("Excel.Application")>
    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks

        ' Each sheet is written as its name, then one tab-separated line per row.
        Public WriteOnly Property Visible As Boolean
            Set(ByVal Shown As Boolean)
                If Not Shown Then Return
                For Each book In Workbooks.Books
                    For Each sheet In book.Sheets
                        Console.WriteLine(sheet.Name)
                        For r As Integer = 1 To sheet.LastRow
                            Dim cells As New List(Of String)
                            For c As Integer = 1 To sheet.LastColumn
                                cells.Add(Convert.ToString(sheet.Cells(r, c)))
                            Next
                            Console.WriteLine(String.Join(vbTab, cells))
                        Next
                    Next
                Next
            End Set
        End Property
    End Class

    Public Class Workbooks
        Friend ReadOnly Books As New List(Of Workbook)

        Public Function Add() As Workbook
            Dim book As New Workbook
            Books.Add(book)
            Return book
        End Function
    End Class

    ''' <summary>
    ''' A new workbook holds one sheet, named Sheet1.
    ''' </summary>
    Public Class Workbook
        Friend ReadOnly Sheets As New List(Of Worksheet) From {New Worksheet With {.Name = "Sheet1"}}

        Public ReadOnly Property Worksheets(ByVal Name As String) As Worksheet
            Get
                Return Sheets.Find(Function(s) s.Name = Name)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Private ReadOnly Values As New Dictionary(Of Tuple(Of Integer, Integer), Object)
        Friend LastRow, LastColumn As Integer

        Public Property Name As String

        Public Property Cells(ByVal Row As Integer, ByVal Column As Integer) As Object
            Get
                Dim v As Object = Nothing
                Values.TryGetValue(Tuple.Create(Row, Column), v)
                Return v
            End Get
            Set(ByVal v As Object)
                Values(Tuple.Create(Row, Column)) = v
                LastRow = Math.Max(LastRow, Row)
                LastColumn = Math.Max(LastColumn, Column)
            End Set
        End Property
    End Class

End Namespace
