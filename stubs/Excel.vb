' Stand-in for Microsoft Excel, which this machine does not have (no Excel, no COM). It is
' compiled into StoM only where the build is not on Windows; CreateObject("Excel.Application")
' then finds Application below by its ProgId. It holds only the members that
' AppLibrary.GridExcelOut calls. SaveAs writes the sheet's name and then the cells that were set,
' row by row and tab-separated, so that an export can be read back; formatting is taken and
' ignored.
Namespace Global.ExcelStandIn

    <System.Runtime.InteropServices.ProgId("Excel.Application")> _
    Public Class Application
        Public Visible As Boolean
        Public ReadOnly Workbooks As New Workbooks
    End Class

    Public Class Workbooks
        Public Function Add() As Workbook
            Return New Workbook
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Worksheets As New Worksheets

        Public Sub SaveAs(ByVal strPath As String)
            Dim xlWs As Worksheet = Worksheets.Item(1)
            Dim lstLines As New List(Of String)
            lstLines.Add(xlWs.Name)
            For intRow = 1 To xlWs.LastRow
                Dim lstCells As New List(Of String)
                For intCol = 1 To xlWs.LastColumn
                    lstCells.Add(Convert.ToString(xlWs.Cells(intRow, intCol)))
                Next
                lstLines.Add(String.Join(vbTab, lstCells))
            Next
            System.IO.File.WriteAllLines(strPath, lstLines)
        End Sub
    End Class

    Public Class Worksheets
        Private ReadOnly M_Sheet As New Worksheet

        Public Function Item(ByVal intIndex As Integer) As Worksheet
            Return M_Sheet
        End Function
    End Class

    Public Class Worksheet
        Public Name As String = "Sheet1"
        Public ReadOnly Columns As New Columns
        Public LastRow As Integer
        Public LastColumn As Integer
        Private ReadOnly M_Cells As New Dictionary(Of Point, Object)

        Public Property Cells(ByVal intRow As Integer, ByVal intCol As Integer) As Object
            Get
                Dim objValue As Object = Nothing
                M_Cells.TryGetValue(New Point(intCol, intRow), objValue)
                Return objValue
            End Get
            Set(ByVal value As Object)
                M_Cells(New Point(intCol, intRow)) = value
                LastRow = Math.Max(LastRow, intRow)
                LastColumn = Math.Max(LastColumn, intCol)
            End Set
        End Property

        Public Function Range(ByVal strAddress As String) As Range
            Return New Range
        End Function
    End Class

    Public Class Columns
        Public ReadOnly Font As New Font

        Public Sub AutoFit()
        End Sub
    End Class

    Public Class Font
        Public Name As String
        Public Size As Single
    End Class

    Public Class Range
        Public ReadOnly Interior As New Interior
        Public ReadOnly Borders As New Borders
    End Class

    Public Class Interior
        Public Color As Integer
    End Class

    Public Class Borders
        Public LineStyle As Integer
    End Class

End Namespace
