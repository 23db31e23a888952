' Stand-in for the commercial GemBox.Spreadsheet component (not served): only the members
' Frm_Erros calls, writing a real .xls through the NuGet package NPOI.
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel

''' <summary>One cell; Value is written as text, number, date or boolean.</summary>
Public Class ExcelCell
    Public Property Value As Object
End Class

''' <summary>The cells of a worksheet, by row and column (both from 0).</summary>
Public Class CellRange
    Friend ReadOnly Cells As New SortedDictionary(Of Integer, SortedDictionary(Of Integer, ExcelCell))

    Default Public ReadOnly Property Item(ByVal Row As Integer, ByVal Column As Integer) As ExcelCell
        Get
            If Not Cells.ContainsKey(Row) Then Cells.Add(Row, New SortedDictionary(Of Integer, ExcelCell))
            If Not Cells(Row).ContainsKey(Column) Then Cells(Row).Add(Column, New ExcelCell)
            Return Cells(Row)(Column)
        End Get
    End Property
End Class

Public Class ExcelWorksheet
    Public ReadOnly Property Name As String
    Public ReadOnly Property Cells As New CellRange

    Friend Sub New(ByVal Name As String)
        Me.Name = Name
    End Sub
End Class

''' <summary>The worksheets of the file, in the order they were added, found by name.</summary>
Public Class ExcelWorksheetCollection
    Inherits List(Of ExcelWorksheet)

    Public Overloads Function Add(ByVal Name As String) As ExcelWorksheet
        Dim lwks As New ExcelWorksheet(Name)
        MyBase.Add(lwks)
        Return lwks
    End Function

    Default Public Overloads ReadOnly Property Item(ByVal Name As String) As ExcelWorksheet
        Get
            Return Me.Find(Function(w) String.Equals(w.Name, Name, StringComparison.OrdinalIgnoreCase))
        End Get
    End Property
End Class

Public Class ExcelFile
    Public ReadOnly Property Worksheets As New ExcelWorksheetCollection

    ''' <summary>Writes the workbook as a BIFF8 .xls file (Excel 97-2003).</summary>
    Public Sub SaveXls(ByVal FileName As String)
        Dim lwbk As New HSSFWorkbook
        For Each lwks As ExcelWorksheet In Worksheets
            Dim lsht As ISheet = lwbk.CreateSheet(lwks.Name)
            For Each lrow In lwks.Cells.Cells
                Dim lxrw As IRow = lsht.CreateRow(lrow.Key)
                For Each lcel In lrow.Value
                    Dim lobj As Object = lcel.Value.Value
                    If lobj Is Nothing OrElse IsDBNull(lobj) Then Continue For
                    Dim lxcl As ICell = lxrw.CreateCell(lcel.Key)
                    If TypeOf lobj Is Boolean Then
                        lxcl.SetCellValue(CBool(lobj))
                    ElseIf TypeOf lobj Is Date Then
                        lxcl.SetCellValue(CDate(lobj))
                    ElseIf TypeOf lobj Is String OrElse TypeOf lobj Is Char Then
                        lxcl.SetCellValue(lobj.ToString)
                    ElseIf IsNumeric(lobj) Then
                        lxcl.SetCellValue(CDbl(lobj))
                    Else
                        lxcl.SetCellValue(lobj.ToString)
                    End If
                Next
            Next
        Next
        Using lstm As New IO.FileStream(FileName, IO.FileMode.Create, IO.FileAccess.Write)
            lwbk.Write(lstm)
        End Using
    End Sub
End Class
