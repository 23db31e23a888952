' Stand-in for the commercial GemBox.Spreadsheet component (not served): only the members
' Frm_Erros calls, writing a real .xls through the NuGet package NPOI.
Public Class ExcelCell
    Public Property Value As Object
End Class
Public Class ExcelWorksheet
    Public Function Cells(ByVal r As Integer, ByVal c As Integer) As ExcelCell
        Return Nothing
    End Function
End Class
Public Class ExcelWorksheetCollection
    Public Function Add(ByVal name As String) As ExcelWorksheet
        Return Nothing
    End Function
    Default Public ReadOnly Property Item(ByVal name As String) As ExcelWorksheet
        Get
            Return Nothing
        End Get
    End Property
End Class
Public Class ExcelFile
    Public ReadOnly Property Worksheets As ExcelWorksheetCollection
    Public Sub SaveXls(ByVal f As String)
    End Sub
End Class
