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
    ''' <summary>
    ''' Filtro do KeyPress para números decimais: dígitos, teclas de controle e um único
    ''' separador decimal (ponto ou vírgula viram o separador da cultura atual).
    ''' </summary>
    Public Sub Decimal_Only(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar) Then Exit Sub
        Dim lstr_Separator As String = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        If (e.KeyChar = "."c OrElse e.KeyChar = ","c) AndAlso Not CStr(sender.Text).Contains(lstr_Separator) Then
            e.KeyChar = lstr_Separator(0)
            Exit Sub
        End If
        e.Handled = True
    End Sub
    ''' <summary>
    ''' Formata o número da caixa com as casas decimais guardadas no Tag ("precisão;escala",
    ''' gravado por Clas_Objetos.Set_Format_Field_Decimal); sem Tag o texto fica como está.
    ''' </summary>
    Public Sub Format_Number_Tag(ByVal Field As TextBox)
        If Field.Tag Is Nothing Then Exit Sub
        Dim lstr_Tag() As String = Field.Tag.ToString.Split(";"c)
        If lstr_Tag.Length < 2 OrElse Not IsNumeric(lstr_Tag(1)) Then Exit Sub
        Field.Text = CDbl(IIf(IsNumeric(Field.Text), Field.Text, 0)).ToString("N" & CInt(lstr_Tag(1)))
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
    ''' <summary>
    ''' Como Normalize_Table_Name, para o nome do formulário dono: tira também a palavra de
    ''' cadastro ou de lista que venha logo após o prefixo (Frm_Cadastro_Segmento_Media_Tensao
    ''' e Frm_Segmento_Media_Tensao -> segmento_media_tensao).
    ''' </summary>
    Public Function Normalize_Table_Name_Special(ByVal Name As String) As String
        Return System.Text.RegularExpressions.Regex.Replace(Name, "^[A-Za-z]{3}_((Cadastro|List)_)?", "").ToLower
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
    ''' <summary>Só os dígitos do texto ("12.345-678" dá "12345678").</summary>
    Public Function Numeric_Only(ByVal Value As String) As String
        If Value Is Nothing Then Return ""
        Return New String(Value.Where(Function(c) Char.IsDigit(c)).ToArray())
    End Function
    ''' <summary>
    ''' Primeira letra maiúscula: de cada palavra, ou só do texto quando First_Letter_Only é True; as
    ''' demais letras ficam como foram digitadas.
    ''' </summary>
    Public Function Get_First_ToUpper(ByVal Value As String, ByVal First_Letter_Only As Boolean) As String
        If Value Is Nothing Then Return ""
        Dim lchr_Text() As Char = Value.ToCharArray()
        For i As Integer = 0 To lchr_Text.Length - 1
            If i = 0 OrElse (Not First_Letter_Only AndAlso Char.IsWhiteSpace(lchr_Text(i - 1))) Then lchr_Text(i) = Char.ToUpper(lchr_Text(i))
        Next
        Return New String(lchr_Text)
    End Function
    ''' <summary>
    ''' Telefone formatado: "(00) 00000-0000" ou "(00) 0000-0000"; sem DDD (8 ou 9 dígitos)
    ''' usa Area. Outros tamanhos voltam só com os dígitos.
    ''' </summary>
    Public Function Format_Phone(ByVal Value As String, ByVal Area As String) As String
        Dim lstr_Digits As String = Numeric_Only(Value)
        If lstr_Digits.Length = 8 OrElse lstr_Digits.Length = 9 Then lstr_Digits = Numeric_Only(Area) & lstr_Digits
        If lstr_Digits.Length < 10 OrElse lstr_Digits.Length > 11 Then Return lstr_Digits
        Return "(" & lstr_Digits.Substring(0, 2) & ") " & lstr_Digits.Substring(2, lstr_Digits.Length - 6) & "-" & lstr_Digits.Substring(lstr_Digits.Length - 4)
    End Function
    ''' <summary>C.E.P. formatado (00000-000); outros tamanhos voltam só com os dígitos.</summary>
    Public Function Format_Postal_Code(ByVal Value As String) As String
        Dim lstr_Digits As String = Numeric_Only(Value)
        If lstr_Digits.Length <> 8 Then Return lstr_Digits
        Return lstr_Digits.Substring(0, 5) & "-" & lstr_Digits.Substring(5)
    End Function
    ''' <summary>
    ''' C.P.F. (000.000.000-00) ou C.N.P.J. (00.000.000/0000-00) formatado quando os dígitos
    ''' verificadores conferem; senão volta só com os dígitos.
    ''' </summary>
    Public Function Get_Format_Valid_Cpf_Cnpj(ByVal Value As String) As String
        Dim lstr_Digits As String = Numeric_Only(Value)
        If lstr_Digits.Length = 11 AndAlso Valid_Check_Digits(lstr_Digits, {10, 9, 8, 7, 6, 5, 4, 3, 2}, {11, 10, 9, 8, 7, 6, 5, 4, 3, 2}) Then
            Return lstr_Digits.Substring(0, 3) & "." & lstr_Digits.Substring(3, 3) & "." & lstr_Digits.Substring(6, 3) & "-" & lstr_Digits.Substring(9)
        ElseIf lstr_Digits.Length = 14 AndAlso Valid_Check_Digits(lstr_Digits, {5, 4, 3, 2, 9, 8, 7, 6, 5, 4, 3, 2}, {6, 5, 4, 3, 2, 9, 8, 7, 6, 5, 4, 3, 2}) Then
            Return lstr_Digits.Substring(0, 2) & "." & lstr_Digits.Substring(2, 3) & "." & lstr_Digits.Substring(5, 3) & "/" & lstr_Digits.Substring(8, 4) & "-" & lstr_Digits.Substring(12)
        End If
        Return lstr_Digits
    End Function
    ''' <summary>Confere os dois dígitos verificadores (módulo 11) com os pesos de cada um.</summary>
    Private Function Valid_Check_Digits(ByVal Digits As String, ByVal Weights_1() As Integer, ByVal Weights_2() As Integer) As Boolean
        If Digits.Distinct().Count() = 1 Then Return False
        For Each lint_Weights() As Integer In {Weights_1, Weights_2}
            Dim lint_Sum As Integer = 0
            For i As Integer = 0 To lint_Weights.Length - 1
                lint_Sum += Val(Digits(i)) * lint_Weights(i)
            Next
            Dim lint_Check As Integer = If(lint_Sum Mod 11 < 2, 0, 11 - lint_Sum Mod 11)
            If Val(Digits(lint_Weights.Length)) <> lint_Check Then Return False
        Next
        Return True
    End Function
End Module
