Public Module Mod_Query
    Public Function Get_Id_Substation_In_Notable_Point(ByVal Id_Notable_Point As Long, ByVal Position As Integer) As Double
        Return 0
    End Function
    Public Function Get_Id_Feeder_In_Notable_Point(ByVal Id_Notable_Point As Long, ByVal Position As Integer, ByVal Id_Substation As Long) As Double
        Return 0
    End Function
    Public Function Get_Id_Un_Transformer_In_Notable_Point(ByVal Id_Notable_Point As Long, ByVal Position As Integer, ByVal Id_Substation As Long, ByVal Id_Feeder As Long) As Double
        Return 0
    End Function
    Public Function Get_Id_Un_Seccionador_In_Un_Transformer(ByVal Id_Un_Transformer As Long, ByVal Id_Substation As Long, ByVal Id_Feeder As Long) As Double
        Return 0
    End Function
    Public Function Get_Id_Un_Seccionador_In_Segment_Medium_Voltage_In_Notable_Point(ByVal Id_Notable_Point As Long, ByVal Position As Integer, ByVal Id_Substation As Long, ByVal Id_Feeder As Long) As Double
        Return 0
    End Function
    Public Sub Set_FromTo_Notable_Point(ByVal Form As Form, ByVal Id As Double, ByVal Group As String)
    End Sub
    Public Function Trf_Notable_Point_Lighting_Point(ByVal Id_Old As Double, ByVal Id_New As Double, ByVal Id As Double, ByVal Id_Substation As Double, ByVal Id_Feeder As Double, ByVal Id_Un_Transformer As Double) As Boolean
        Return False
    End Function
    Public Function Trf_Notable_Point_Consumer_Unit(ByVal Id_Old As Double, ByVal Id_New As Double, ByVal Id As Double, ByVal Id_Substation As Double, ByVal Id_Feeder As Double, ByVal Id_Un_Seccionador As Double, ByVal Id_Un_Transformer As Double) As Boolean
        Return False
    End Function
    Public Sub Set_Dmv_Requisicao_Almoxarifado(ByVal Form As Form, ByVal Id As Double, ByVal Sequencia_Os As Double, ByVal Protocolo As Double, ByVal Sub_Protocolo As Integer, ByVal Flag As Boolean, ByVal Text As String)
    End Sub
    Public Function Join_Segment_Medium_Voltage(ByVal Id_Segment_2 As Double, ByVal Id_Pnt_2_1 As Double, ByVal F_Nox_1_1 As Double, ByVal F_Noy_1_1 As Double, ByVal Id_Pnt_1_2 As Double, ByVal S_Nox_2_1 As Double, ByVal S_Noy_2_1 As Double, ByVal Id_Segment_1 As Double, ByVal Vl_Comprimento As Double, ByVal Vl_Total_Comprimento As Double, ByVal Vl_Comprimento_Extra As Double, ByVal Vl_Total_Kg_Fase As Double, ByVal Vl_Total_Kg_Neutro As Double) As Boolean
        Return False
    End Function
    Public Function Join_Segment_Lower_Voltage(ByVal Id_Segment_2 As Double, ByVal Id_Pnt_2_1 As Double, ByVal F_Nox_1_1 As Double, ByVal F_Noy_1_1 As Double, ByVal Id_Pnt_1_2 As Double, ByVal S_Nox_2_1 As Double, ByVal S_Noy_2_1 As Double, ByVal Id_Segment_1 As Double, ByVal Vl_Comprimento As Double, ByVal Vl_Total_Comprimento As Double, ByVal Vl_Comprimento_Extra As Double, ByVal Vl_Total_Kg_Fase As Double, ByVal Vl_Total_Kg_Neutro As Double) As Boolean
        Return False
    End Function
    Public Function Divide_Segmento_Media_Tensao(ByVal Id_Segment As Double, ByVal Id_Notable_Point As Double) As Boolean
        Return False
    End Function
    Public Function Divide_Segmento_Baixa_Tensao(ByVal Id_Segment As Double, ByVal Id_Notable_Point As Double) As Boolean
        Return False
    End Function
End Module
