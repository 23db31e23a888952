Public Module Mod_Head
    ''' <summary>
    ''' Filtro do KeyPress: deixa passar dígitos, teclas de controle (Backspace, Enter) e o
    ''' caractere Extra, quando informado; qualquer outro vira ChrW(0) e é descartado.
    ''' </summary>
    Public Sub Integer_Only(ByRef KeyChar As Char, Optional ByVal Extra As Char = ChrW(0))
        If Char.IsDigit(KeyChar) OrElse Char.IsControl(KeyChar) Then Exit Sub
        If Extra <> ChrW(0) AndAlso KeyChar = Extra Then Exit Sub
        KeyChar = ChrW(0)
    End Sub
    Public Sub Decimal_Only(ByVal sender As Object, ByVal e As KeyPressEventArgs)
    End Sub
    Public Sub Format_Number_Tag(ByVal Field As TextBox)
    End Sub
    ''' <summary>
    ''' Nome da tabela a partir do nome de um controle ou formulário: tira o prefixo de três
    ''' letras e o "_" (Dwg_Ponto_Iluminacao -> ponto_iluminacao) e passa para minúsculas.
    ''' </summary>
    Public Function Normalize_Table_Name(ByVal Name As String) As String
        Dim lstr_Name As String = Name.Replace("`", "").Trim
        If lstr_Name.Length > 4 AndAlso lstr_Name.IndexOf("_") = 3 Then lstr_Name = lstr_Name.Substring(4)
        Return lstr_Name.ToLower
    End Function
    Public Function Normalize_Table_Name_Special(ByVal Name As String) As String
        Return Name
    End Function
    ''' <summary>
    ''' Barra de progresso da barra de status: Mode 0 recomeça do zero com o máximo informado;
    ''' Mode 1 avança um passo (sem passar do máximo). Os rótulos mostram o percentual e "n de m".
    ''' </summary>
    Public Sub Progress_Bars(ByVal Bar As ToolStripProgressBar, ByVal Percentage As ToolStripStatusLabel, ByVal Information As ToolStripStatusLabel, Optional ByVal Mode As Integer = 0, Optional ByVal Maximum As Integer = 0)
        If Mode = 0 Then
            Bar.Minimum = 0
            Bar.Maximum = Math.Max(Maximum, 0)
            Bar.Value = 0
        ElseIf Bar.Value < Bar.Maximum Then
            Bar.Value += 1
        End If
        Percentage.Text = Math.Floor(Bar.Value * 100 / Math.Max(Bar.Maximum, 1)) & "%"
        Information.Text = Bar.Value & " de " & Bar.Maximum
        If Bar.GetCurrentParent IsNot Nothing Then Bar.GetCurrentParent.Refresh()
    End Sub
    Public Function Numeric_Only(ByVal Value As String) As String
        Return Value
    End Function
    Public Function Get_First_ToUpper(ByVal Value As String, ByVal Flag As Boolean) As String
        Return Value
    End Function
    Public Function Format_Phone(ByVal Value As String, ByVal Area As String) As String
        Return Value
    End Function
    Public Function Format_Postal_Code(ByVal Value As String) As String
        Return Value
    End Function
    Public Function Get_Format_Valid_Cpf_Cnpj(ByVal Value As String) As String
        Return Value
    End Function
End Module
