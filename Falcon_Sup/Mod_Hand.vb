Imports Microsoft.Win32

Public Module Mod_Hand

    ''' <summary>Código deste sistema (Get_Id_System(Tables_Prefix & "_")), guardado no login.</summary>
    Public Id_System As Integer

    ''' <summary>
    ''' Quantidade de registros de `Schema`.`Table` que atendem o critério (sem critério, todos).
    ''' </summary>
    Public Function Get_Count_Registry_Table(ByVal Table As String, ByVal Criterion As String, ByVal Schema As String) As Long
        Dim lrst_Count As New ADODB.Recordset
        Dim lstr_Query As String = "SELECT COUNT(*) AS `qtde` FROM `" & Schema.Replace("`", "") & "`.`" & Table.Replace("`", "") & "`" & IIf(Criterion.Trim.Length > 0, " WHERE " & Criterion, "")
        If Query_Consult(lstr_Query, lrst_Count, True, True) Then
            If lrst_Count.RecordCount > 0 Then Return CLng(lrst_Count.Fields("qtde").Value)
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Valor do campo Field no primeiro registro de `Schema`.`Table` que atende o critério; sem
    ''' registro (ou com o campo nulo) devolve Default_Value. Show_Message e Log_Error vão para
    ''' Query_Consult. O campo pode vir com ou sem crases.
    ''' </summary>
    Public Function Get_Value_Field_Table(ByVal Field As String, ByVal Table As String, ByVal Criterion As String, ByVal Default_Value As Object, ByVal Schema As String, ByVal Show_Message As Boolean, ByVal Log_Error As Boolean) As Object
        Dim lrst_Value As New ADODB.Recordset
        Dim lstr_Query As String = "SELECT `" & Field.Replace("`", "") & "` FROM `" & Schema.Replace("`", "") & "`.`" & Table.Replace("`", "") & "`" & IIf(Criterion.Trim.Length > 0, " WHERE " & Criterion, "") & " LIMIT 1"
        If Query_Consult(lstr_Query, lrst_Value, Show_Message, Log_Error) Then
            If lrst_Value.RecordCount > 0 Then
                If Not IsDBNull(lrst_Value.Fields(0).Value) Then Return lrst_Value.Fields(0).Value
            End If
        End If
        Return Default_Value
    End Function

    ''' <summary>
    ''' True quando existe ao menos um registro em `Schema`.Table que atende ao Criterion (quem
    ''' chama decide assim entre UPDATE e INSERT). Field e Table chegam com ou sem crases.
    ''' </summary>
    Public Function Valid_Registry_Table(ByVal Field As String, ByVal Table As String, ByVal Criterion As String, ByVal Schema As String) As Boolean
        Return Get_Count_Registry_Table(Table, Criterion, Schema) > 0
    End Function

    ''' <summary>
    ''' Código gerado pelo último INSERT desta sessão (LAST_INSERT_ID() da conexão do sistema),
    ''' que é o registro recém-incluído em Table; 0 quando não há.
    ''' </summary>
    Public Function Get_Last_Insert_ID(ByVal Table As String, ByVal Schema As String) As Double
        Dim lrst As New ADODB.Recordset
        If Query_Consult("SELECT LAST_INSERT_ID() AS `id`", lrst, True, True) Then
            If lrst.RecordCount > 0 Then Return CDbl(lrst.Fields("id").Value)
        End If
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

    ''' <summary>
    ''' Verdadeiro enquanto o evento (job) Name_Job existir no banco Schema. O evento de uma só
    ''' execução, sem ON COMPLETION PRESERVE, é apagado pelo servidor depois de executado.
    ''' </summary>
    Public Function IsValid_Job_Runnnig(ByVal Name_Job As String, ByVal Schema As String) As Boolean
        If Name_Job.Trim.Length = 0 Then Return False
        Dim lcmd_Job As New ADODB.Command With {.ActiveConnection = Adodb_Connection, .CommandText = "SELECT COUNT(*) AS `qtde` FROM `information_schema`.`EVENTS` WHERE `EVENT_SCHEMA` = ? AND `EVENT_NAME` = ?"}
        lcmd_Job.Parameters.Add(lcmd_Job.CreateParameter("schema", ADODB.DataTypeEnum.adVarChar, , , Schema.Replace("`", "")))
        lcmd_Job.Parameters.Add(lcmd_Job.CreateParameter("job", ADODB.DataTypeEnum.adVarChar, , , Name_Job))
        Return CLng(lcmd_Job.Execute().Fields("qtde").Value) > 0
    End Function

End Module
