' Lets the user pick a warehouse outflow requisition for a given protocol, subprotocol and
' service-order sequence, or mark that there is none, and writes the choice back into the owner
' form. The constructor stores the context and any preselected id and description. Load copies
' them into the text boxes and runs a lookup if an id is set. A lookup also runs when the id box
' loses focus, guarded by a flag that Load clears while it fills the boxes. Accept copies the id
' and description into the owner's matching text boxes and closes with OK.
Imports System.Windows
Imports System.Windows.Forms
Imports Falcon_Sup
Imports Falcon_Dic

Public Class Frm_Seleciona_Saida_Almox

    '################################################
    '##  DECLARATION OF COMMON VARIABLES           ##
    '################################################

    Private idbl_protocol As Double = 0
    ''' <summary>
    ''' Context values are only passed through, unchanged, to the requisition query.
    ''' </summary>
    Private iint_subprotocol As Integer = 0
    Private idbl_sequenceos As Double = 0

    ''' <summary>
    ''' Preselected requisition. The id is also what the box gets back when the "no outflow" check
    ''' box is cleared.
    ''' </summary>
    Private idbl_id_saida_almox As Double = 0
    Private istr_ds_saida_almox As String = String.Empty

    ''' <summary>
    ''' When False, leaving the id box does not start a lookup. Load turns it off while it fills the
    ''' boxes, so that lookup does not run twice.
    ''' </summary>
    Private ibln_control_search As Boolean = True


    '###############################################
    '  CONSTRUCT CLASS                            ##
    '###############################################
    Sub New(Optional ByVal Protocol As Double = 0,
            Optional ByVal SubProtocol As Integer = 0,
            Optional ByVal SequenceOS As Double = 0,
            Optional ByVal Id_Saida_Almox As Double = 0,
            Optional ByVal Ds_Saida_Almox As String = "")

        InitializeComponent()

        idbl_protocol = Protocol
        iint_subprotocol = SubProtocol
        idbl_sequenceos = SequenceOS

        idbl_id_saida_almox = Id_Saida_Almox
        istr_ds_saida_almox = Ds_Saida_Almox

    End Sub


    '###############################################
    '  EVENTS FORM                                ##
    '###############################################
    Private Sub Frm_Seleciona_Saida_Almox_Load(sender As Object, e As EventArgs) Handles Me.Load

        '-- Inicializações do Form...
        If Me.Owner IsNot Nothing Then
            Me.Icon = Me.Owner.Icon
        End If

        '-- Desabilita controle de pesquisa ao perder o foco...
        ibln_control_search = False

        ' The Double is converted implicitly to text, so a default of 0 shows as "0".
        Txt_Id_Saida_Almox.Text = idbl_id_saida_almox
        Txt_Ds_Saida_Almox.Text = istr_ds_saida_almox

        ' The lookup runs only for a positive id. With 0 the detail grid is left untouched.
        If idbl_id_saida_almox > 0 Then Localizar_Requisicao_Almoxarifado()

        '-- Habilita controle de pesquisa ao perder o foco...
        ibln_control_search = True

    End Sub


    Private Sub Frm_Seleciona_Saida_Almox_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        '-- Verifica se foi definido um dono ao objeto do formulário...
        If Me.Owner IsNot Nothing Then
            ' Brings the owner to the front so it regains focus once this dialog is gone.
            Me.Owner.BringToFront()
        End If
        Me.Dispose()
    End Sub


    Private Sub Frm_Seleciona_Saida_Almox_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        '-- Process KeyDown with CONTROL...
        If e.Control Then
            ' Ctrl+O accepts and Ctrl+C cancels. SuppressKeyPress keeps the key from also reaching
            ' the focused control.
            Select Case e.KeyCode
                Case Keys.O
                    e.SuppressKeyPress = True
                    Btn_Accept.PerformClick()

                Case Keys.C
                    e.SuppressKeyPress = True
                    Btn_Cancel.PerformClick()

            End Select

            '-- Process Keydown Without CONTROL...
        Else
            Select Case e.KeyCode
                Case Keys.Escape
                    e.SuppressKeyPress = True
                    Btn_Cancel.PerformClick()

                Case Keys.Enter
                    e.SuppressKeyPress = True
                    ' Enter moves forward through tab-stop controls, including nested ones, and
                    ' wraps to the first after the last.
                    SelectNextControl(ActiveControl, True, True, True, True)

            End Select
        End If

    End Sub

    '###############################################
    '  CONTROLS EVENTS                            ##
    '###############################################
    Private Sub Btn_Accept_Click(sender As Object, e As EventArgs) Handles Btn_Accept.Click

        ' With no owner nothing is written back, but the dialog still returns OK.
        If Me.Owner IsNot Nothing Then

            If Not Chk_Sem_Saida.Checked Then

                ' Non-numeric text counts as 0. For example, "abc" gives 0 and shows the warning,
                ' while "15" writes 15 to the owner.
                If CDbl(IIf(IsNumeric(Txt_Id_Saida_Almox.Text), Txt_Id_Saida_Almox.Text, 0)) > 0 Then
                    Clas_Objetos.Set_Value_Field_Id(Me.Owner, "Txt_Id_Saida_Almox", CDbl(IIf(IsNumeric(Txt_Id_Saida_Almox.Text), Txt_Id_Saida_Almox.Text, 0)))
                    ' The description is cut to its first 255 characters before being stored in
                    ' the owner.
                    Clas_Objetos.Set_Value_Field_Value_String(Me.Owner, "Txt_Ds_Saida_Almox", Microsoft.VisualBasic.Left(Txt_Ds_Saida_Almox.Text, 255))
                Else
                    MessageBox.Show("Voxê precisa informar uma requisição do almoxarifado!", Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Txt_Id_Saida_Almox.Select()
                    Exit Sub
                End If

            Else

                ' "No outflow" clears the owner's fields to id 0 and an empty description.
                Clas_Objetos.Set_Value_Field_Id(Me.Owner, "Txt_Id_Saida_Almox", 0)
                Clas_Objetos.Set_Value_Field_Value_String(Me.Owner, "Txt_Ds_Saida_Almox", "")

            End If

        End If

        ' On a modal dialog, setting DialogResult also closes the form.
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub


    Private Sub Btn_Cancel_Click(sender As Object, e As EventArgs) Handles Btn_Cancel.Click

        '-- Fecha o form...
        Me.Close()

    End Sub

    Private Sub Txt_Id_Saida_Almox_LostFocus(sender As Object, e As EventArgs) Handles Txt_Id_Saida_Almox.LostFocus
        If ibln_control_search Then
            ' The sender is late-bound, so Text is resolved at run time. Blank or zero ids skip
            ' the lookup.
            If Convert.ToDouble(IIf(IsNumeric(sender.Text), sender.Text, 0)) > 0 Then
                Localizar_Requisicao_Almoxarifado()
            End If
        End If
    End Sub

    Private Sub Txt_Id_GotFocus(sender As Object, e As EventArgs) Handles Txt_Id_Saida_Almox.GotFocus
        ' Selecting all text on focus lets a typed value replace the old id.
        sender.SelectAll()
    End Sub

    Private Sub Txt_Id_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Id_Saida_Almox.KeyPress
        Integer_Only(e.KeyChar)
    End Sub

    Private Sub Chk_Sem_Saida_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_Sem_Saida.CheckedChanged
        ' Checking shows "0". Unchecking restores the constructor's id, not any value typed in
        ' between.
        Txt_Id_Saida_Almox.Text = IIf(sender.Checked, "0", idbl_id_saida_almox)
    End Sub

    '########################################################################################
    '  SYS FUNCTIONS REQUISITION SEARCH                                                   ####
    '########################################################################################
    Private Sub Localizar_Requisicao_Almoxarifado()

        '-- Recupera a requisição do almoxarifado de acordo com o código informado...
        Mod_Query.Set_Dmv_Requisicao_Almoxarifado(Me, IIf(IsNumeric(Txt_Id_Saida_Almox.Text), Txt_Id_Saida_Almox.Text, 0),
                                                  idbl_sequenceos, idbl_protocol, iint_subprotocol, False, "")

        '-- Verify if it found a record... And Load Sub-Table of Out Details...
        If CDbl(IIf(IsNumeric(Txt_Id_Saida_Almox.Text), Txt_Id_Saida_Almox.Text, 0)) > 0 Then
            ' Fills Dwg_Saida_Det_Almox with the out-detail rows matched by the criterion built
            ' from the current id, reading from the warehouse integration database.
            Mod_DataGrid.Load_Sub_Tables_DataGridView(Clas_Objetos.CO_Table_Out_Details_Warehouse, New DataGridView() {Dwg_Saida_Det_Almox},
                                                      Mod_Business_Rules.Get_Criterion_Out_Details_Warehouse(Txt_Id_Saida_Almox.Text), "", False, Nothing, Clas_Main.Integracao.BD_Almox, False, -1, False)
        End If

    End Sub

End Class
