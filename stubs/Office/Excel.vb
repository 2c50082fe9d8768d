' Stand-in for Microsoft.Office.Interop.Excel: the application, its workbooks and the cells of
' their sheet, as the host program (stubs/Host) opens them.
Namespace Microsoft.Office.Interop.Excel

    Public Class Application
        Public Property Version As String
        Public Property ActiveWorkbook As Workbook

        Public ReadOnly Property ActiveSheet As Object
            Get
                Return ActiveWorkbook?.ActiveSheet
            End Get
        End Property
    End Class

    Public Class Workbook
        Public Sub New(ByVal name As String, ByVal sheet As Worksheet)
            Me.Name = name
            ActiveSheet = sheet
        End Sub

        Public ReadOnly Property Name As String
        Public ReadOnly Property ActiveSheet As Worksheet
    End Class

    Public Class Worksheet
        ' rows: each row's cell values, a Double where the cell holds a number.
        Public Sub New(ByVal rows As List(Of Object()))
            Me.Rows = rows
        End Sub

        Public ReadOnly Property Rows As List(Of Object())

        Public ReadOnly Property UsedRange As Range
            Get
                Return New Range(Me)
            End Get
        End Property
    End Class

    Public Class Range
        Private ReadOnly sheet As Worksheet

        Friend Sub New(ByVal sheet As Worksheet)
            Me.sheet = sheet
        End Sub

        ' As in Excel: the cells' values in an array whose indexes start at 1, or Nothing when
        ' there are no cells.
        Public ReadOnly Property Value2 As Object
            Get
                Dim columns = sheet.Rows.Select(Function(r) r.Length).DefaultIfEmpty(0).Max()
                If columns = 0 Then Return Nothing
                Dim values = CType(Array.CreateInstance(GetType(Object), {sheet.Rows.Count, columns}, {1, 1}), Object(,))
                For r = 0 To sheet.Rows.Count - 1
                    For c = 0 To sheet.Rows(r).Length - 1
                        values(r + 1, c + 1) = sheet.Rows(r)(c)
                    Next
                Next
                Return values
            End Get
        End Property
    End Class

End Namespace
