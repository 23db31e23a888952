Option Explicit On

Imports ADODB
Imports Falcon_Dic
Imports Falcon_Sup
Imports Falcon_Sup.Clas_Main
Imports Falcon_Sup.Clas_MySQL

''' <summary>
''' Error log viewer that lists the erro table by date range and form, exports the list to .xls and
''' opens details for a row.
''' </summary>
Public Class Frm_Erros

#Region "Variables"

    ''' <summary>
    ''' Armazena o nome do objeto
    ''' </summary>
    ''' <remarks></remarks>
    Private istr_Criterion_Owner As String = String.Empty

    ''' <summary>
    ''' Armazena o identificador da classe Clas_Controle_Ids
    ''' </summary>
    ''' <remarks></remarks>
    Private idbl_Ctrl_Ids As Double = 0

    ''' <summary>
    ''' Armazena o nome do método responsável por desabilitar o identificador deste formulário
    ''' </summary>
    ''' <remarks></remarks>
    Private istr_Method_Exclude_Form_List As String = String.Empty

#End Region

#Region "Constructor"

    ''' <summary>
    ''' Construtor da classe
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New( _
           Optional ByVal Method_Exclude_Form_List As String = "", _
           Optional ByVal Id As Double = 0, _
           Optional ByVal Criterion_Owner As String = "")

        ' Esta chamada é exigida pelo designer.
        InitializeComponent()

        ' Adicione quaisquer inicializações após a chamada InitializeComponent().
        istr_Method_Exclude_Form_List = Method_Exclude_Form_List
        istr_Criterion_Owner = Criterion_Owner

        ' Verifica se foi passado o identificador do formulário
        If Id > 0 Then
            ' An id of zero or less leaves the stored identifier at 0.
            idbl_Ctrl_Ids = Id
        End If
    End Sub

#End Region

#Region "Form events"

    ''' <summary>
    ''' Manipula as ações necessárias para a inicializado do formulário
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Frm_Erros_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Verifica se o proprietario do formulário não é nulo
        If Me.Owner IsNot Nothing Then

            ' Atribui o ícone do formulário ao ícone do proprietário
            Me.Icon = Me.Owner.Icon

            ' Verifica se a chamada partiu de um List.
            If Me.Owner.Name.Contains(Clas_Objetos.CO_Form_List_Prefix) Then
                ' Forms opened from a list are centred on the owner, then moved 30 pixels down.
                Center_Form_By_Owner(Me, Me.Owner)
                Me.Top = Me.Top + 30
            End If

        End If

        ' Carrega as datas padrão da tela
        Me.Dtp_Filter_Start.Value = Get_Date_Hour_MySQL()
        Get_Period_Between_DateTimePicker(Me.Dtp_Filter_Start, Me.Dtp_Filter_Finish, 0)

    End Sub

    ''' <summary>
    ''' Manipula as açãos necessárias quando o formulário é fechado
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Frm_Erros_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

        ' Verifica se o proprietario do formulário nao e nulo
        If Me.Owner IsNot Nothing Then
            ' Traz o formulário ao foco
            Me.Owner.BringToFront()
        End If

        ' The instance is disposed on close, so each opening needs a new Frm_Erros.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Manipula as ações necessárias quando o formulário é fechado
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Frm_Erros_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        ' Verifica se o proprietario do formulário nao e nulo
        If Me.Owner IsNot Nothing Then

            ' Verifica se o método está preenchido
            If Me.istr_Method_Exclude_Form_List.Trim.Length > 0 Then
                ' The owner must expose a public method with this exact name taking one argument.
                ' It is bound at run time, so a wrong name fails only when the form closes. This
                ' runs in FormClosing, before the Dispose in FormClosed.
                CallByName(Me.Owner, Me.istr_Method_Exclude_Form_List, CallType.Method, Me)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Manipula as açoes necessárias quando o formulário apresentar a tecla pressionada
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Frm_Erros_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        ' KeyPreview is on, so these shortcuts work whatever control has focus: Ctrl+E exports,
        ' Ctrl+F closes and Ctrl+P searches.
        If e.Control = True Then

            Select Case e.KeyCode

                Case Keys.E ' E
                    ' Previne o envio do caracter
                    e.SuppressKeyPress = True
                    Me.Tsp_Tools_Bars_Tsb_Export.PerformClick()

                Case Keys.F ' F
                    ' Previne o envio do caracter
                    e.SuppressKeyPress = True
                    Me.Tsp_Tools_Bars_Tsb_Close.PerformClick()

                Case Keys.P ' P
                    ' Previne o envio do caracter
                    e.SuppressKeyPress = True
                    Me.Tsp_Tools_Bars_Tsb_Search.PerformClick()
            End Select
        Else
            Select Case e.KeyCode

                ' Esc goes through the Close button, so closing always takes the same path.
                Case Keys.Escape ' Esc
                    ' Previne o envio do caracter
                    e.SuppressKeyPress = True
                    Me.Tsp_Tools_Bars_Tsb_Close.PerformClick()

                Case Keys.Enter ' Enter
                    ' Previne o envio do caracter
                    e.SuppressKeyPress = True
                    ' Enter moves forward through tab stops, including nested controls, without
                    ' wrapping past the last one.
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, False)

            End Select
        End If

    End Sub

#End Region

#Region "Buttons area"

    ''' <summary>
    ''' Manipula as ações necessárias para fechar o formulário
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Tsp_Tools_Bars_Tsb_Close_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Close.Click
        ' Fecha o formulário
        Me.Close()
    End Sub

    ''' <summary>
    ''' Manipula as ações necessárias para exportar os dados de erro
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Tsp_Tools_Bars_Tsb_Export_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Export.Click
        Dim Linha As Double = 0
        Dim strNomeArquivo As String = ""

        ' Mostra a janela com as opções para localizar a pasta
        If Me.fbd.ShowDialog(Me) <> DialogResult.OK Then
            ' Cancelling the folder dialog writes no file.
            Exit Sub
        End If

        ' Monta o caminho para salvar o arquivo na pasta selecionada
        strNomeArquivo = Me.fbd.SelectedPath.ToString() & "\Erros " & Format(Now, "yyyyMMdd") & Format(Now, "HHmmss") & ".xls"

        ' Cria o objeto responsável para gerar o arquivo
        Dim ef As New GemBox.Spreadsheet.ExcelFile()

        ' adiciona uma planilha
        ef.Worksheets.Add("Plan1")

        ' Cria um cabeçalho
        ef.Worksheets("Plan1").Cells(Linha, 0).Value = "Data"
        ' Header columns follow the list subitem order. "Registro" is column 6, the record id.
        ef.Worksheets("Plan1").Cells(Linha, 1).Value = "Descrição"
        ef.Worksheets("Plan1").Cells(Linha, 2).Value = "SQL"
        ef.Worksheets("Plan1").Cells(Linha, 3).Value = "Form"
        ef.Worksheets("Plan1").Cells(Linha, 4).Value = "Usuário"
        ef.Worksheets("Plan1").Cells(Linha, 5).Value = "Nome Usuário"
        ef.Worksheets("Plan1").Cells(Linha, 6).Value = "Registro"
        ef.Worksheets("Plan1").Cells(Linha, 7).Value = "Nome Computador"
        ef.Worksheets("Plan1").Cells(Linha, 8).Value = "MAC-ADDRESS"
        ef.Worksheets("Plan1").Cells(Linha, 9).Value = "Versão"

        ' Loop para transferir os itens para o Excel
        For Each item As ListViewItem In Me.Lvs_Erro.Items
            ' Row 0 is the header, so data rows start at 1.
            Linha += 1
            ef.Worksheets("Plan1").Cells(Linha, 0).Value = item.SubItems(0).Text
            ef.Worksheets("Plan1").Cells(Linha, 1).Value = item.SubItems(1).Text
            ef.Worksheets("Plan1").Cells(Linha, 2).Value = item.SubItems(2).Text
            ef.Worksheets("Plan1").Cells(Linha, 3).Value = item.SubItems(3).Text
            ef.Worksheets("Plan1").Cells(Linha, 4).Value = item.SubItems(4).Text
            ef.Worksheets("Plan1").Cells(Linha, 5).Value = item.SubItems(5).Text
            ef.Worksheets("Plan1").Cells(Linha, 6).Value = item.SubItems(6).Text
            ef.Worksheets("Plan1").Cells(Linha, 7).Value = item.SubItems(7).Text
            ef.Worksheets("Plan1").Cells(Linha, 8).Value = item.SubItems(8).Text
            ef.Worksheets("Plan1").Cells(Linha, 9).Value = item.SubItems(9).Text
        Next

        ' Grava o arquivo e salva com o nome do arquivo
        ef.SaveXls(strNomeArquivo)

        ' Mostra uma mensagem ao usuário
        MsgBox("Arquivo " & strNomeArquivo & " gerado com sucesso.", vbInformation, "Arquivo gerado")
    End Sub

    ''' <summary>
    ''' Manipula as ações necessárias para efetuar a pesquisa
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Tsp_Tools_Bars_Tsb_Search_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Search.Click
        Call Search()
    End Sub

#End Region

#Region "Combobox (Cmb_Form) events"

    ''' <summary>
    ''' Manipula as ações necessárias quando o item selecionado e alterado
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Cmb_Form_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_Form.SelectedIndexChanged

        If sender.SelectedIndex > 0 Then
            Call Search(sender.Text)
        ElseIf sender.SelectedIndex = 0 Then
            Call Search()
        End If

    End Sub

#End Region

#Region "ListView (Lvs_Erro) events"

    ''' <summary>
    ''' Manipula as ações necessárias ao duplo-clique sobre o ListView
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Lvs_Erro_DoubleClick(sender As Object, e As EventArgs) Handles Lvs_Erro.DoubleClick
        ' Subitem 6 holds the record id from the zero-width "id" column, so it stays hidden in the
        ' grid but still carries the key for the details form. Search must keep adding it in that
        ' position.
        Dim form_erro As New Frm_Erros_Detalhes(CDbl(Me.Lvs_Erro.SelectedItems(0).SubItems(6).Text))
        form_erro.Show(Me)
    End Sub

#End Region

#Region "Search"

    ''' <summary>
    ''' Métodos para pesquisa
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Search(Optional ByVal Filter_Form As String = "")

        Dim SQL As String = String.Empty

        Dim rst_Erros As New ADODB.Recordset
        Dim ltItem As New ListViewItem

        Try
            Me.Lvs_Erro.Items.Clear()

            ' Backticks are stripped from the schema name so it cannot end the quoted identifier.
            ' The form name has backslashes doubled for MySQL string literals and single quotes
            ' doubled. BETWEEN includes both dates, and the highest id comes first.
            SQL = "SELECT * FROM `" & MySql_Schema_Name.Replace("`", "") _
                & "`.`erro` WHERE `data` BETWEEN '" & Set_Date_MySql(Me.Dtp_Filter_Start.Value, False) & "' AND '" & Set_Date_MySql(Me.Dtp_Filter_Finish.Value, False) & "'" _
                & IIf(Filter_Form.Trim.Length > 0, " AND `form` = '" & Filter_Form.Replace("\", "\\").Replace("'", "''") & "'", "") _
                & " ORDER BY `id` DESC, `data` DESC"

            If Query_Consult(SQL, rst_Erros, True, True) Then

                With rst_Erros

                    If Not .State = ADODB.ObjectStateEnum.adStateClosed Then
                        If .RecordCount > 0 Then
                            While Not .EOF

                                ' The order of these adds fixes the subitem indexes 0 to 9 that
                                ' the export loop and the double-click handler read. A null id
                                ' becomes 0 rather than an empty string.
                                ltItem = Me.Lvs_Erro.Items.Add(Format(.Fields("data").Value, "dd/MM/yyyy HH:mm:ss"), 0) ' Data
                                ltItem.SubItems.Add(IIf(IsDBNull(.Fields("descricao").Value), "", .Fields("descricao").Value)) 'Descrição
                                ltItem.SubItems.Add(IIf(IsDBNull(.Fields("sql").Value), "", .Fields("sql").Value)) 'SQL
                                ltItem.SubItems.Add(IIf(IsDBNull(.Fields("form").Value), "", .Fields("form").Value)) 'Form
                                ltItem.SubItems.Add(IIf(IsDBNull(.Fields("cod_usuario").Value), "", .Fields("cod_usuario").Value)) 'Código do usuário
                                ltItem.SubItems.Add(IIf(IsDBNull(.Fields("login_usuario").Value), "", .Fields("login_usuario").Value)) ' Login do usuário
                                ltItem.SubItems.Add(IIf(IsDBNull(.Fields("id").Value), 0, .Fields("id").Value)) ' Registro
                                ltItem.SubItems.Add(IIf(IsDBNull(.Fields("nome_computador").Value), "", .Fields("nome_computador").Value)) ' Nome Computador
                                ltItem.SubItems.Add(IIf(IsDBNull(.Fields("mac_address").Value), "", .Fields("mac_address").Value)) ' Mac-Address
                                ltItem.SubItems.Add(IIf(IsDBNull(.Fields("versao").Value), "", .Fields("versao").Value)) ' Versão

                                .MoveNext()
                            End While
                        End If

                        ' The count is written after every search, including when no rows were returned.
                        Me.Sts_Status_Bars_Tssl_Status.Text = .RecordCount & " Objeto(s)"

                        ' The recordset is closed before Load_Form reloads the filter. Load_Form
                        ' runs only when the query opened a recordset.
                        .Close()

                        ' Carrega a lista de forms
                        Load_Form()

                    End If
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Erro")
        Finally
            If rst_Erros IsNot Nothing AndAlso rst_Erros.State <> ADODB.ObjectStateEnum.adStateClosed Then rst_Erros.Close()
            rst_Erros = Nothing

        End Try
    End Sub

    ''' <summary>
    ''' carrega os forms do filtro
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Load_Form()
        Dim SQL As String = String.Empty
        Dim rst_Erros As New ADODB.Recordset

        Try
            ' Clearing and refilling leaves the combo with no selected item. The form list is
            ' rebuilt from the current date range after every search.
            Me.Cmb_Form.Items.Clear()
            Me.Cmb_Form.Items.Add("<Todos>")

            ' Both DISTINCT and GROUP BY give one row per form. There is no form filter, so every
            ' form logged in the period is offered.
            SQL = "SELECT DISTINCT `form` FROM `" & MySql_Schema_Name.Replace("`", "") _
                & "`.`erro` WHERE `data` BETWEEN '" & Set_Date_MySql(Me.Dtp_Filter_Start.Value, False) & "' AND '" & Set_Date_MySql(Me.Dtp_Filter_Finish.Value, False) & "' GROUP BY `form`"

            If Query_Consult(SQL, rst_Erros, True, True) Then

                With rst_Erros

                    If .RecordCount > 0 Then
                        While Not .EOF
                            ' Adiciona o form
                            Me.Cmb_Form.Items.Add(IIf(IsDBNull(.Fields("form").Value), "", .Fields("form").Value))
                            .MoveNext()

                        End While
                    End If

                    .Close()

                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Erro")
        Finally
            rst_Erros = Nothing

        End Try
    End Sub

#End Region

End Class
