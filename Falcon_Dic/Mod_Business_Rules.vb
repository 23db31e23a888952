Public Module Mod_Business_Rules
    Public Function Get_Criterion_Default_OrderService_Commercial_Open(ByVal Alias_Name As String) As String
        Return ""
    End Function
    Public Function Get_Criterion_Id_Un_Consumer_Id_Notable_Point(ByVal Id As Double) As String
        Return ""
    End Function
    Public Function Get_Criterion_Out_Details_Warehouse(ByVal Id As Double) As String
        Return ""
    End Function
    Public Const Message_Notable_Point_Not_Segment_Medium_Voltage As String = ""
    Public Const Message_Notable_Point_Not_Segment_Low_Voltage As String = ""
    Public Function IsValid_Notable_Point_Not_Segment_Medium_Voltage(ByVal Id_Notable_Point As Double, ByVal Criterion As String) As Boolean
        Return False
    End Function
    Public Function IsValid_Notable_Point_Not_Segment_Low_Voltage(ByVal Id_Notable_Point As Double, ByVal Criterion As String) As Boolean
        Return False
    End Function
    Public Function IsValid_Trf_Consumer_Unit_Notable_Point_Structure(ByVal Id_New As Double, ByVal Id_Old As Double, ByVal Criterion As String) As String
        Return ""
    End Function
End Module
