' Edits one configuration parameter in a dialog. The constructor only stores the parameter's
' fields and the name of a method on the owner form. On Load, the type string picks which pair of
' value/default panels is shown, and those fields are filled. The same panel visibility later
' decides how the edited values are gathered. Saving hands a six-element string array to the
' owner's method, called late-bound by name. Fields are set up only when the form has an Owner, so
' it must be shown with one.
Imports Falcon_Sup
Imports Falcon_Sup.Mod_Head
Imports Falcon_Dic

Public Class Frm_Settings_Parameters_Edit

#Region "|---- Variáveis locais ----|"
    Private istr_Parameter_Name As String = String.Empty
    Private istr_Parameter_Type As String = String.Empty
    Private istr_Parameter_Value As String = String.Empty
    Private istr_Parameter_Default As String = String.Empty
    Private istr_Parameter_Description As String = String.Empty
    Private istr_Parameter_Access_Level As String = String.Empty
    ''' <summary>
    ''' Name of a method on Owner that receives the edited values on save; a blank or
    ''' whitespace-only name makes Save do nothing.
    ''' </summary>
    Private istr_Method_Owner As String = String.Empty

#End Region '|==== Variáveis locais ====|

#Region "|---- Construtor ----|"
    ''' <summary>
    ''' Values are only stored here; controls are filled in Load, because the visible panels depend
    ''' on the type and on the current user.
    ''' </summary>
    Public Sub New(Method_Owner As String, Parameter_Name As String, Parameter_Type As String, Parameter_Value As String, Parameter_Default As String,
                   Parameter_Description As String, Parameter_Access_Level As String)

        ' Chamada necessária para o designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        istr_Parameter_Name = Parameter_Name
        istr_Parameter_Type = Parameter_Type
        istr_Parameter_Value = Parameter_Value
        istr_Parameter_Default = Parameter_Default
        istr_Parameter_Description = Parameter_Description
        istr_Parameter_Access_Level = Parameter_Access_Level
        istr_Method_Owner = Method_Owner

    End Sub '|==== Construtor ====|
#End Region

#Region "|---- Métodos locais ----|"
    Private Sub Initialize_Control()
        Dim Ls_Objeto_Corrente As Control = Me

        Clas_Objetos.Set_Format_Field_Decimal(Ls_Objeto_Corrente, Clas_Objetos.CO_Table_Configuracoes)

    End Sub

    ''' <summary>
    ''' Rule_Fields_Visible runs first because Set_Fields_Values picks its branch from the panel
    ''' visibility it sets.
    ''' </summary>
    Private Sub Frm_Settings_Parameters_Edit_Load(sender As Object, e As EventArgs) Handles Me.Load

        If Me.Owner IsNot Nothing Then

            Me.Icon = Owner.Icon

            Rule_Fields_Visible()

            Set_Fields_Values()

        End If

    End Sub

    Private Sub Frm_Settings_Parameters_Edit_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        If Me.Owner IsNot Nothing Then Owner.BringToFront()

        ' The caller disposes the form once ShowDialog returns: under Mono a dialog that disposes
        ' itself here keeps ShowDialog waiting.

    End Sub

    ''' <summary>
    ''' Ctrl+S saves and Ctrl+F closes. Escape closes, and Enter moves focus to the next tab-stop
    ''' control.
    ''' </summary>
    Private Sub Frm_Settings_Parameters_Edit_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.Control Then

            Select Case e.KeyCode

                Case Keys.S

                    e.SuppressKeyPress = True

                    Tsp_Barra_Opcoes_Tsb_Salvar.PerformClick()

                Case Keys.F

                    e.SuppressKeyPress = True

                    Tsp_Barra_Opcoes_Tsb_Fechar.PerformClick()

            End Select

        Else

            Select Case e.KeyCode

                Case Keys.Escape

                    e.SuppressKeyPress = True

                    Tsp_Barra_Opcoes_Tsb_Fechar.PerformClick()

                Case Keys.Enter

                    e.SuppressKeyPress = True

                    ' Wrap is False, so Enter on the last control in tab order leaves focus where
                    ' it is.
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, False)

            End Select

        End If

    End Sub

    Private Sub Tsp_Barra_Opcoes_Tsb_Fechar_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Fechar.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Saving does not close the form. Owner must expose a method with this exact name that accepts
    ''' a String array, or CallByName raises at run time.
    ''' </summary>
    Private Sub Tsp_Barra_Opcoes_Tsb_Salvar_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Salvar.Click

        If istr_Method_Owner.Trim.Length > 0 Then

            CallByName(Me.Owner, istr_Method_Owner, CallType.Method, New Object() {Get_Paramter_Fields_Values})

        End If

    End Sub

    Private Sub Txt_Fields_GotFocus(sender As Object, e As EventArgs) Handles Txt_Parameter_Name.GotFocus, Txt_Description.GotFocus, Txt_Value_Integer.GotFocus, Txt_Default_Integer.GotFocus, Txt_Default_String.GotFocus, Txt_Value_String.GotFocus

        ' sender is Object, so SelectAll is resolved late-bound on whichever text box raised the
        ' event.
        sender.SelectAll()

    End Sub

    Private Sub Txt_Fields_Integer_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Value_Integer.KeyPress, Txt_Default_Integer.KeyPress

        Integer_Only(e.KeyChar)

    End Sub

    Private Sub Other_Fields_Numeric_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Value_Decimal.KeyPress, Txt_Default_Decimal.KeyPress

        Decimal_Only(sender, e)

    End Sub

    Private Sub Other_Fields_Numeric_LostFocus(sender As Object, e As EventArgs) Handles Txt_Value_Decimal.LostFocus, Txt_Default_Decimal.LostFocus

        Format_Number_Tag(sender)

    End Sub

    Private Sub Other_Fields_Numeric_GotFocus(sender As Object, e As EventArgs) Handles Txt_Value_Decimal.GotFocus, Txt_Default_Decimal.GotFocus

        ' Non-numeric text becomes 0, and numeric text is rewritten as a plain Double string, so
        ' editing starts from a bare number.
        sender.Text = CDbl(IIf(IsNumeric(sender.Text), sender.Text, 0))

        sender.SelectAll()

    End Sub

    Private Sub Rule_Fields_Visible()

        ' Only users whose access type is "administrador", in any letter case, see the checkbox.
        ' Its state is still set and returned when it is hidden.
        Chk_Access_Level.Visible = IIf(Clas_Main.Usuario.Acess_Type.ToLower = "administrador", True, False)

        ' Matching is case-sensitive. Any other type, including "String", empty or "integer",
        ' falls to the string panels. Each value panel copies its default panel's visibility, so
        ' the two always appear together.
        Select Case istr_Parameter_Type

            Case "Integer"

                Pnl_Default_Integer.Visible = True

                Pnl_Value_Integer.Visible = Pnl_Default_Integer.Visible

            Case "Decimal"

                Pnl_Default_Decimal.Visible = True

                Pnl_Value_Decimal.Visible = Pnl_Default_Decimal.Visible

            Case "Date"

                Pnl_Default_Date.Visible = True

                Pnl_Value_Date.Visible = Pnl_Default_Date.Visible

            Case "Boolean"

                Pnl_Default_Boolean.Visible = True

                Pnl_Value_Boolean.Visible = Pnl_Default_Boolean.Visible

            Case Else

                Pnl_Default_String.Visible = True

                Pnl_Value_String.Visible = Pnl_Default_String.Visible

        End Select

    End Sub

    Private Sub Set_Fields_Values()

        Txt_Parameter_Name.Text = istr_Parameter_Name

        Txt_Description.Text = istr_Parameter_Description

        If Pnl_Value_Integer.Visible Then

            ' Non-numeric input becomes 0. CInt rounds to even, so "2.5" gives 2.
            Txt_Value_Integer.Text = CInt(IIf(IsNumeric(istr_Parameter_Value), istr_Parameter_Value, 0))

            Txt_Default_Integer.Text = CInt(IIf(IsNumeric(istr_Parameter_Default), istr_Parameter_Default, 0))

        ElseIf Pnl_Value_Decimal.Visible Then

            ' Val reads "." as the decimal point and stops at the first character it cannot parse,
            ' so "12.5" gives 12.5 but "3,5" gives 3.
            Txt_Value_Decimal.Text = Val(IIf(IsNumeric(istr_Parameter_Value), istr_Parameter_Value, 0))

            Txt_Default_Decimal.Text = Val(IIf(IsNumeric(istr_Parameter_Default), istr_Parameter_Default, 0))

        ElseIf Pnl_Value_Date.Visible Then

            ' IIf evaluates both branches. An unparsable date falls back to the current date and
            ' time.
            Dtp_Value_Date.Value = IIf(IsDate(istr_Parameter_Value), istr_Parameter_Value, Now)

            Dtp_Default_Date.Value = IIf(IsDate(istr_Parameter_Default), istr_Parameter_Default, Now)

        ElseIf Pnl_Value_Boolean.Visible Then

            ' Only "true", after trimming and in any letter case, selects True; anything else,
            ' including empty, selects False.
            Rbt_Value_True.Checked = IIf(istr_Parameter_Value.Trim.ToLower = "true", True, False)

            Rbt_Value_False.Checked = Not Rbt_Value_True.Checked

            Rbt_Default_True.Checked = IIf(istr_Parameter_Default.Trim.ToLower = "true", True, False)

            Rbt_Default_False.Checked = Not Rbt_Default_True.Checked

        Else

            Txt_Value_String.Text = istr_Parameter_Value

            Txt_Default_String.Text = istr_Parameter_Default

        End If

        ' The box is checked only when the stored level is numeric and equals 1. For example, "1"
        ' checks it, while "2" or "abc" leave it unchecked.
        Chk_Access_Level.Checked = IIf(IsNumeric(istr_Parameter_Access_Level), istr_Parameter_Access_Level, 0) = 1


    End Sub

    ''' <summary>
    ''' Builds the array passed to the owner's method: 0 name, 1 type, 2 value, 3 default, 4
    ''' description, 5 access flag. The type written back is always one of the five canonical names,
    ''' so an unrecognised input type comes back as "String".
    ''' </summary>
    Private Function Get_Paramter_Fields_Values() As String()

        Dim lstr_Data(5) As String

        lstr_Data(0) = Txt_Parameter_Name.Text

        If Pnl_Value_Integer.Visible Then

            lstr_Data(1) = "Integer"

            lstr_Data(2) = Txt_Value_Integer.Text

            lstr_Data(3) = Txt_Default_Integer.Text

        ElseIf Pnl_Value_Decimal.Visible Then

            lstr_Data(1) = "Decimal"

            ' The text goes through CDbl under the current culture before Set_Double_MySql, so the
            ' box must hold convertible text at save time.
            lstr_Data(2) = Clas_Main.Set_Double_MySql(CDbl(Txt_Value_Decimal.Text))

            lstr_Data(3) = Clas_Main.Set_Double_MySql(CDbl(Txt_Default_Decimal.Text))

        ElseIf Pnl_Value_Date.Visible Then

            lstr_Data(1) = "Date"

            lstr_Data(2) = Clas_Main.Set_Date_MySql(Dtp_Value_Date.Value, False)

            lstr_Data(3) = Clas_Main.Set_Date_MySql(Dtp_Default_Date.Value, False)

        ElseIf Pnl_Value_Boolean.Visible Then

            lstr_Data(1) = "Boolean"

            lstr_Data(2) = IIf(Rbt_Value_True.Checked, "True", "False")

            lstr_Data(3) = IIf(Rbt_Default_True.Checked, "True", "False")

        Else

            lstr_Data(1) = "String"

            lstr_Data(2) = Txt_Value_String.Text

            lstr_Data(3) = Txt_Default_String.Text

        End If

        lstr_Data(4) = Txt_Description.Text

        ' The Integer from IIf is stored in a String slot, so the flag arrives as "1" or "0".
        lstr_Data(5) = IIf(Chk_Access_Level.Checked, 1, 0)

        Return lstr_Data

    End Function

#End Region '|==== Métodos locais ====|

End Class
