' Loads four coordinate text boxes from the owner form, lets the user shift all four by one step
' value up or down, and on confirm writes them back to the owner as numbers before closing. Each
' read and write passes the owner and the local text box's Name, so the owner is matched by
' control name. Without an owner, load and confirm leave the boxes and owner untouched, but
' confirm still closes.
Imports Falcon_Sup.Mod_Head
Imports Falcon_Dic.Clas_Objetos

Public Class Frm_Displacement_Segment
    Private Sub Frm_Displacement_Segment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Owner IsNot Nothing Then
            Me.Icon = Owner.Icon
            Txt_F_Nox.Text = Get_Value_Field(Owner, Txt_F_Nox.Name)
            Txt_F_Noy.Text = Get_Value_Field(Owner, Txt_F_Noy.Name)
            Txt_S_Nox.Text = Get_Value_Field(Owner, Txt_S_Nox.Name)
            Txt_S_Noy.Text = Get_Value_Field(Owner, Txt_S_Noy.Name)
        End If
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Closed_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Closed.Click
        Me.Close()
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Confirm_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Confirm.Click
        If Owner IsNot Nothing Then
            ' Text that is not numeric is written to the owner as 0, so "abc" becomes 0.
            Set_Value_Field_Value_Decimal(Owner, Txt_F_Nox.Name, CDbl(IIf(IsNumeric(Txt_F_Nox.Text), Txt_F_Nox.Text, 0)))
            Set_Value_Field_Value_Decimal(Owner, Txt_F_Noy.Name, CDbl(IIf(IsNumeric(Txt_F_Noy.Text), Txt_F_Noy.Text, 0)))
            Set_Value_Field_Value_Decimal(Owner, Txt_S_Nox.Name, CDbl(IIf(IsNumeric(Txt_S_Nox.Text), Txt_S_Nox.Text, 0)))
            Set_Value_Field_Value_Decimal(Owner, Txt_S_Noy.Name, CDbl(IIf(IsNumeric(Txt_S_Noy.Text), Txt_S_Noy.Text, 0)))
        End If
        ' Clicking the close button in code sends confirm through the same closing handler.
        Me.Tsp_Tools_Bars_Tsb_Closed.PerformClick()
    End Sub

    Private Sub Btn_Add_Click(sender As Object, e As EventArgs) Handles Btn_Add.Click
        ' Each box is read as a number, with non-numeric text taken as 0, then the step is added
        ' and the box is reformatted; "2.5" with a step of 1 gives 3.5.
        Txt_F_Nox.Text = (CDbl(IIf(IsNumeric(Txt_F_Nox.Text), Txt_F_Nox.Text, 0)) + Nud_Value.Value)
        Format_Number_Tag(Txt_F_Nox)
        Txt_F_Noy.Text = (CDbl(IIf(IsNumeric(Txt_F_Noy.Text), Txt_F_Noy.Text, 0)) + Nud_Value.Value)
        Format_Number_Tag(Txt_F_Noy)
        Txt_S_Nox.Text = (CDbl(IIf(IsNumeric(Txt_S_Nox.Text), Txt_S_Nox.Text, 0)) + Nud_Value.Value)
        Format_Number_Tag(Txt_S_Nox)
        Txt_S_Noy.Text = (CDbl(IIf(IsNumeric(Txt_S_Noy.Text), Txt_S_Noy.Text, 0)) + Nud_Value.Value)
        Format_Number_Tag(Txt_S_Noy)
    End Sub

    Private Sub Btn_Sub_Click(sender As Object, e As EventArgs) Handles Btn_Sub.Click
        ' Mirrors the add handler but subtracts the step, so "abc" with a step of 2 becomes -2.
        Txt_F_Nox.Text = (CDbl(IIf(IsNumeric(Txt_F_Nox.Text), Txt_F_Nox.Text, 0)) - Nud_Value.Value)
        Format_Number_Tag(Txt_F_Nox)
        Txt_F_Noy.Text = (CDbl(IIf(IsNumeric(Txt_F_Noy.Text), Txt_F_Noy.Text, 0)) - Nud_Value.Value)
        Format_Number_Tag(Txt_F_Noy)
        Txt_S_Nox.Text = (CDbl(IIf(IsNumeric(Txt_S_Nox.Text), Txt_S_Nox.Text, 0)) - Nud_Value.Value)
        Format_Number_Tag(Txt_S_Nox)
        Txt_S_Noy.Text = (CDbl(IIf(IsNumeric(Txt_S_Noy.Text), Txt_S_Noy.Text, 0)) - Nud_Value.Value)
        Format_Number_Tag(Txt_S_Noy)
    End Sub
End Class
