Imports System.Windows.Forms
Imports Falcon_Sup.Clas_Main
Imports Falcon_Sup.Mod_Head
Imports Falcon_Sup.Mod_Hand
Imports Falcon_Dic.Mod_Business_Rules
Imports Falcon_Dic.Mod_Query
Imports Falcon_Dic.Clas_Objetos
Imports Falcon_Dic.Clas_Pesquisa
''' <summary>
''' Confirms and runs an irreversible split of the owner's conductor segment at a chosen notable
''' point.
''' </summary>
Public Class Frm_Divide_Segment_Notable_Point

    ''' <summary>
    ''' Código do registro
    ''' </summary>
    ''' <remarks></remarks>
    Private idbl_Id As Double = 0

    ''' <summary>
    ''' Without an owner there is no segment id to split, so the form cancels itself; otherwise the
    ''' owner's id field gives the segment passed to the split.
    ''' </summary>
    Private Sub Frm_Divide_Segment_Notable_Point_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        'Possuindo uma janela paterna
        If Me.Owner IsNot Nothing Then

            'Defini o icone
            Me.Icon = Me.Owner.Icon

            'Centraliza o Form em relação ao Form Pai
            Center_Form_by_Owner(Me, Me.Owner)

            'Desloca o Form para baixo
            Me.Top += 100

            'Recupera o Id da tabela
            idbl_Id = get_Value_Field_Id(Owner, CO_TextBox_Id)

        Else
            'Obteve problema na definição do Form Pai
            Btn_Cancel.PerformClick()

        End If

    End Sub

    ''' <summary>
    ''' The form disposes itself on close, so callers must not touch the instance after it closes.
    ''' </summary>
    Private Sub Frm_Divide_Segment_Notable_Point_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'Possui a chamada de um parente
        If Me.Owner IsNot Nothing Then

            'Traz o parente a frente
            Me.Owner.BringToFront()
        End If

        'Esvazia 
        Me.Dispose()

    End Sub

    Private Sub Frm_Divide_Segment_Notable_Point_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        'Foi pressionada uma tecla de apoio
        If e.Control Then
            'Qual foi a tecla
            Select Case e.KeyCode
                'Teclas com CTRL
                Case Keys.O
                    'O
                    e.SuppressKeyPress = True
                    ' Ctrl+O, Ctrl+L and Ctrl+C match the mnemonic letters of the button texts;
                    ' KeyPreview lets the form see them before the focused control does.
                    Btn_Accept.PerformClick()
                Case Keys.L
                    'L
                    e.SuppressKeyPress = True
                    Btn_Search.PerformClick()
                Case Keys.C
                    'C
                    e.SuppressKeyPress = True
                    Btn_Cancel.PerformClick()
            End Select
        Else
            'Qual foi a tecla
            Select Case e.KeyCode
                'Teclas normais
                Case Keys.Escape
                    'Esc
                    e.SuppressKeyPress = True
                    Btn_Cancel.PerformClick()
                Case Keys.Enter
                    'Enter
                    e.SuppressKeyPress = True
                    ' Enter moves focus instead of pressing a button; leaving the id box this way
                    ' runs the lookup in its LostFocus.
                    SelectNextControl(ActiveControl, True, True, True, False)
            End Select
        End If

    End Sub

    Private Sub Btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancel.Click
        'Aciona a rotina de fechamento do Form
        Me.Close()
    End Sub

    Private Sub Btn_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Search.Click

        'Está localizando um registro
        Search_Table_Dinamic(Me, CO_Method_Search_Default, CO_View_Ponto_Notavel, "", "", Nothing, "", 0, False, False, False, "")

    End Sub

    ''' <summary>
    ''' The form closes once a split was attempted; a refused or missing point leaves it open.
    ''' </summary>
    Private Sub Btn_Accept_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Accept.Click

        ' rsc is only set in the two table branches; an owner that is neither segment table gets
        ' no split and no message.
        Dim rsc As Boolean

        'Possuindo uma janela paterna
        If Me.Owner IsNot Nothing Then
            ' A non-numeric entry, such as an empty box, falls back to 0 so CDbl cannot throw, and
            ' any id of 0 or less is rejected with the message below.
            If CDbl(IIf(IsNumeric(Txt_Id_Ponto_Notavel.Text), Txt_Id_Ponto_Notavel.Text, 0)) > 0 Then
                'Pede confirmação inicial
                Select Case MessageBox.Show("Confirma a divisão do segmento de rede?", Default_MessageBox_System, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                    'Está confirmando
                    Case Windows.Forms.DialogResult.Yes

                        'É uma tabela de segmento
                        If Normalize_Table_Name_Special(Me.Owner.Name).ToLower = CO_Table_Segmento_Media_Tensao Then

                            'Efetua a validação da regra de negócio
                            If Not IsValid_Notable_Point_Not_Segment_Medium_Voltage(CDbl(Txt_Id_Ponto_Notavel.Text), "") Then

                                MessageBox.Show(Message_Notable_Point_Not_Segment_Medium_Voltage, Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                ' The split is skipped when the point fails the business rule
                                ' check.
                                Exit Sub
                            End If

                            'Efetua a divisão
                            rsc = Divide_Segmento_Media_Tensao(idbl_Id, Convert.ToDouble(Txt_Id_Ponto_Notavel.Text))

                            If rsc Then
                                MessageBox.Show("Divisão de segmento condutor realizada com sucesso.", Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Else
                                MessageBox.Show("Ocorreu um problema na divisão de segmento condutor contate a DDS.", Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                            End If

                        ElseIf Normalize_Table_Name_Special(Me.Owner.Name).ToLower = CO_Table_Segmento_Baixa_Tensao Then

                            'Efetua a validação da regra de negócio
                            If Not IsValid_Notable_Point_Not_Segment_Low_Voltage(CDbl(Txt_Id_Ponto_Notavel.Text), "") Then

                                MessageBox.Show(Message_Notable_Point_Not_Segment_Low_Voltage, Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Exit Sub
                            End If

                            'Efetua a divisão
                            rsc = Divide_Segmento_Baixa_Tensao(idbl_Id, Convert.ToDouble(Txt_Id_Ponto_Notavel.Text))

                            If rsc Then
                                MessageBox.Show("Divisão de segmento condutor realizada com sucesso.", Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Else
                                MessageBox.Show("Ocorreu um problema na divisão de segmento condutor contate a DDS.", Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                            End If
                        End If
                        Me.Close()

                    ' Answering No closes the whole dialog instead of returning to it.
                    Case Else
                        'Efetua o cancelamento
                        Btn_Cancel.PerformClick()
                End Select

            Else
                MessageBox.Show("Você precisa informar um ponto notável válido!", Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Hand)
            End If
        End If

    End Sub

    ''' <summary>
    ''' sender is late bound; this works because only the id TextBox raises this event.
    ''' </summary>
    Private Sub Txt_Id_Ponto_Notavel_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Id_Ponto_Notavel.GotFocus
        'Seleciona o conteudo do campo
        sender.SelectAll()
    End Sub

    Private Sub Txt_Id_Ponto_Notavel_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Id_Ponto_Notavel.LostFocus
        'Localiza o ponto notável informado
        Localizar(CDbl(IIf(IsNumeric(Txt_Id_Ponto_Notavel.Text), Txt_Id_Ponto_Notavel.Text, 0)))
    End Sub

    Private Sub Txt_Id_Ponto_Notavel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Id_Ponto_Notavel.KeyPress
        Integer_Only(e.KeyChar, ChrW(0))
    End Sub

    Private Sub Txt_Id_Ponto_Notavel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Id_Ponto_Notavel.KeyDown

        Select Case e.KeyCode

            ' F3 offers the same search as Ctrl+L while the id box has focus.
            Case Keys.F3
                e.SuppressKeyPress = True

                'Pesquisar
                Me.Btn_Search.PerformClick()

        End Select

    End Sub

    ''' <summary>
    ''' Fills the code and description of the point with the given id from the notable point table.
    ''' </summary>
    Public Sub Localizar(ByVal Id As Double, Optional ByVal Navigate_Type As String = "")

        ' Writing the id back turns a non-numeric entry into "0", so code, description and id
        ' always show the same point.
        Txt_Id_Ponto_Notavel.Text = Id

        'Recupera a sigla e a descrição do ponto notável
        Txt_Sg_Ponto_Notavel.Text = Get_Value_Field_Table("sigla", CO_Table_Ponto_Notavel, "id=" & Id, "", Integracao.BD_Falcon, False, False)
        Txt_Ds_Ponto_Notavel.Text = Get_Value_Field_Table("descricao", CO_Table_Ponto_Notavel, "id=" & Id, "", Integracao.BD_Falcon, False, False)

    End Sub

    Public Sub Localizar_Sub_Tabelas(ByVal Id As Double, ByVal Table_Name As String)

        ' Backticks are stripped from the table name only when gathering the form's fields; the
        ' search itself gets the name as passed.
        Search_Sub_Table_Default(Id, Table_Name, Get_Control_Fields_Sub_Tables(Me, Table_Name.Replace("`", ""), True, "", True, True, False, False, ""), "", CO_Navigate_Broad, "", "", Nothing)

    End Sub


End Class
