''' <summary>
''' Opens a non-modal search window over a company-database table or view and builds its columns
''' from information_schema. Column name, comment and data type are read in table order and filtered
''' by Columns. They are then turned into a caption-and-alignment array and a filter array. These
''' arrays and the call parameters are set on the form's numbered properties before it is shown.
''' </summary>
Public Class Clas_Pesquisa
    ''' <summary>
    ''' Pesquisa dinâmica: abre Falcon_Sup.Frm_Pesquisa_Simples (dono Form) sobre a tabela ou view
    ''' Table do banco da empresa, com as colunas lidas do banco (nome, comentário como cabeçalho
    ''' e tipo), e o registro escolhido volta por CallByName(Form, Method, valor da coluna
    ''' Return_Column[, Second_Parameter]). Sem Order_By a ordem é `id`; Columns (String()) limita
    ''' as colunas, Nothing = todas; F3 não muda a pesquisa.
    ''' </summary>
    Public Shared Sub Search_Table_Dinamic(ByVal Form As Form, ByVal Method As String, ByVal Table As String, ByVal Criterion As String, ByVal Order_By As String, ByVal Columns As Object, ByVal Group_By As String, ByVal Return_Column As Integer, ByVal Prefix As Boolean, ByVal Completed_Query As Boolean, ByVal F3 As Boolean, ByVal Second_Parameter As String)
        ' These three lists stay parallel: index i in each one describes the same column, and the
        ' array-filling loop below depends on that.
        Dim llst_Columns As New List(Of String)
        Dim llst_Captions As New List(Of String)
        Dim llst_Types As New List(Of String)
        ' Schema and table go in as parameter values, not identifiers, so backticks are stripped.
        ' ORDINAL_POSITION keeps the search columns in the table's own order.
        Dim lcmd_Columns As New ADODB.Command With {.ActiveConnection = Falcon_Sup.Clas_MySQL.Adodb_Connection, .CommandText = "SELECT `COLUMN_NAME`, `COLUMN_COMMENT`, `DATA_TYPE` FROM `information_schema`.`COLUMNS` WHERE `TABLE_SCHEMA` = ? AND `TABLE_NAME` = ? ORDER BY `ORDINAL_POSITION`"}
        lcmd_Columns.Parameters.Add(lcmd_Columns.CreateParameter("schema", ADODB.DataTypeEnum.adVarChar, , , Falcon_Sup.Clas_Main.Integracao.BD_Falcon.Replace("`", "")))
        lcmd_Columns.Parameters.Add(lcmd_Columns.CreateParameter("table", ADODB.DataTypeEnum.adVarChar, , , Table.Replace("`", "")))
        Dim lrst_Columns As ADODB.Recordset = lcmd_Columns.Execute()
        While Not lrst_Columns.EOF
            ' The Contains match on the String() array is case-sensitive against the stored column
            ' name.
            If Columns Is Nothing OrElse CType(Columns, String()).Contains(lrst_Columns.Fields("COLUMN_NAME").Value.ToString) Then
                llst_Columns.Add(lrst_Columns.Fields("COLUMN_NAME").Value.ToString)
                ' A comment that is empty or only spaces falls back to the column name. For
                ' example, `sigla` with no comment gets the caption "sigla".
                llst_Captions.Add(IIf(lrst_Columns.Fields("COLUMN_COMMENT").Value.ToString.Trim.Length > 0, lrst_Columns.Fields("COLUMN_COMMENT").Value.ToString, lrst_Columns.Fields("COLUMN_NAME").Value.ToString))
                llst_Types.Add(lrst_Columns.Fields("DATA_TYPE").Value.ToString.ToLower)
            End If
            lrst_Columns.MoveNext()
        End While

        ' Cabeçalho e alinhamento (D = direita para números, C = centro para datas, E = esquerda) e filtros por coluna.
        Dim larr_Captions(llst_Columns.Count - 1, 1) As String
        ' Each filter row holds column name, caption and lowercase type. When no column matches,
        ' both arrays have zero rows.
        Dim larr_Filters(llst_Columns.Count - 1, 2) As String
        For lint_Index As Integer = 0 To llst_Columns.Count - 1
            larr_Captions(lint_Index, 0) = llst_Captions(lint_Index)
            ' The types were lowercased when read. For example, "decimal" gives "D", "datetime"
            ' gives "C" and "varchar" gives "E".
            Select Case llst_Types(lint_Index)
                Case "int", "bigint", "smallint", "tinyint", "mediumint", "decimal", "double", "float"
                    larr_Captions(lint_Index, 1) = "D"
                Case "date", "datetime", "timestamp", "time"
                    larr_Captions(lint_Index, 1) = "C"
                Case Else
                    larr_Captions(lint_Index, 1) = "E"
            End Select
            larr_Filters(lint_Index, 0) = llst_Columns(lint_Index)
            larr_Filters(lint_Index, 1) = llst_Captions(lint_Index)
            larr_Filters(lint_Index, 2) = llst_Types(lint_Index)
        Next

        Dim lfrm_Search As New Falcon_Sup.Frm_Pesquisa_Simples
        lfrm_Search.P0_Search_Window_Title = "Pesquisa - " & Table.Replace("`", "")
        lfrm_Search.P1_Origin_Method = Method
        lfrm_Search.P2_Table_Name = Table.Replace("`", "")
        lfrm_Search.P3_Optional_Criterion = Criterion
        ' An Order_By that is blank or only spaces sorts by `id`.
        lfrm_Search.P4_Order_By = IIf(Order_By.Trim.Length > 0, Order_By, "`id`")
        lfrm_Search.P5_Columns_Friend_Alignment = larr_Captions
        lfrm_Search.P6_Columns_Name = llst_Columns.ToArray
        ' The filter list reuses the displayed column array, so every shown column can be
        ' filtered.
        lfrm_Search.P7_Columns_Filter = lfrm_Search.P6_Columns_Name
        lfrm_Search.P8_Return_Result = True
        lfrm_Search.P9_Group_By = Group_By
        lfrm_Search.P10_Return_Columns_Deal = Return_Column
        lfrm_Search.P11_Return_Second_Parameter = Second_Parameter
        lfrm_Search.P12_Completed_Query = Completed_Query
        lfrm_Search.P13_Filters_ComboBox = larr_Filters
        lfrm_Search.P14_Schema_Name = Falcon_Sup.Clas_Main.Integracao.BD_Falcon
        lfrm_Search.P15_Prefix = Prefix
        lfrm_Search.P16_Return_Third_Parameter = ""
        ' Show with an owner does not wait, so this Sub returns before a row is chosen. The chosen
        ' record reaches Form later through Method.
        lfrm_Search.Show(Form)
    End Sub
End Class
