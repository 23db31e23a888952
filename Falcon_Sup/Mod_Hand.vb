Imports Microsoft.Win32

Public Module Mod_Hand

    ''' <summary>Código deste sistema (Get_Id_System(Tables_Prefix & "_")), guardado no login.</summary>
    Public Id_System As Integer

    ''' <summary>Quantidade de registros da tabela que atendem ao critério (Schema vazio = banco da empresa).</summary>
    Public Function Get_Count_Registry_Table(ByVal Table As String, ByVal Criterion As String, ByVal Schema As String) As Long
        Dim lrst As New ADODB.Recordset
        If Schema.Replace("`", "").Trim.Length = 0 Then Schema = Integracao.BD_Falcon
        If Query_Consult("SELECT COUNT(*) AS `qtde` FROM `" & Schema.Replace("`", "") & "`.`" & Table.Replace("`", "") & "`" & IIf(Criterion.Trim.Length > 0, " WHERE " & Criterion, ""), lrst, True, True) Then
            Return CLng(lrst.Fields("qtde").Value)
        End If
        Return 0
    End Function

    Public Function Get_Value_Field_Table(ByVal Field As String, ByVal Table As String, ByVal Criterion As String, ByVal Default_Value As Object, ByVal Schema As String, ByVal Flag1 As Boolean, ByVal Flag2 As Boolean) As Object
        Return Nothing
    End Function

    Public Function Valid_Registry_Table(ByVal Field As String, ByVal Table As String, ByVal Criterion As String, ByVal Schema As String) As Boolean
        Return False
    End Function

    Public Function Get_Last_Insert_ID(ByVal Table As String, ByVal Schema As String) As Double
        Return 0
    End Function

#Region "Proxy"

    ''' <summary>As configurações de proxy ficam no registro, junto das conexões do sistema.</summary>
    Private Function Proxy_Key() As RegistryKey
        Return Registry.CurrentUser.CreateSubKey("Software\CalvaBex\" & System_Name & "\Proxy")
    End Function

    Private Function Get_Proxy_Value(ByVal Name As String) As String
        Using lkey As RegistryKey = Proxy_Key()
            Return CStr(lkey.GetValue(Name, ""))
        End Using
    End Function

    Private Sub Set_Proxy_Value(ByVal Name As String, ByVal Value As String)
        Using lkey As RegistryKey = Proxy_Key()
            lkey.SetValue(Name, Value)
        End Using
    End Sub

    Public Function Get_Proxy_Status() As Boolean
        Return Get_Proxy_Value("ProxyStatus") = "1"
    End Function

    Public Function Get_Proxy_Host_Name() As String
        Return Get_Proxy_Value("ProxyHostName")
    End Function

    Public Function Get_Proxy_Port_Number() As String
        Return Get_Proxy_Value("ProxyPortNumber")
    End Function

    Public Function Get_Proxy_User_Name() As String
        Return Get_Proxy_Value("ProxyUserName")
    End Function

    ''' <summary>A senha é guardada cifrada (Crypt).</summary>
    Public Function Get_Proxy_Password() As String
        Return Crypt(Get_Proxy_Value("ProxyPassWord"))
    End Function

    Public Sub Set_Proxy_Status(ByVal Value As Boolean)
        Set_Proxy_Value("ProxyStatus", If(Value, "1", "0"))
    End Sub

    Public Sub Set_Proxy_Host_Name(ByVal Value As String)
        Set_Proxy_Value("ProxyHostName", Value)
    End Sub

    Public Sub Set_Proxy_Port_Number(ByVal Value As String)
        Set_Proxy_Value("ProxyPortNumber", Value)
    End Sub

    Public Sub Set_Proxy_User_Name(ByVal Value As String)
        Set_Proxy_Value("ProxyUserName", Value)
    End Sub

    Public Sub Set_Proxy_Password(ByVal Value As String)
        Set_Proxy_Value("ProxyPassWord", Crypt(Value))
    End Sub

#End Region

    Public Function IsValid_Job_Runnnig(ByVal Name_Job As String, ByVal Schema As String) As Boolean
        Return False
    End Function

End Module
