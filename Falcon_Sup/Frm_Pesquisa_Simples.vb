Public Class Frm_Pesquisa_Simples
    Inherits Form
    Public P0_Search_Window_Title As String, P1_Origin_Method As String, P2_Table_Name As String, P3_Optional_Criterion As String
    Public P4_Order_By As String, P5_Columns_Friend_Alignment As String(,), P6_Columns_Name As String(), P7_Columns_Filter As String()
    Public P8_Return_Result As Boolean, P9_Group_By As String, P10_Return_Columns_Deal As Integer, P11_Return_Second_Parameter As String
    Public P12_Completed_Query As Boolean, P13_Filters_ComboBox As String(,), P14_Schema_Name As String, P15_Prefix As Boolean, P16_Return_Third_Parameter As String
End Class
