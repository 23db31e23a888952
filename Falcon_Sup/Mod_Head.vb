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
    ''' letras e o "_" e passa para minúsculas (Dwg_Ponto_Iluminacao -> ponto_iluminacao).
    ''' </summary>
    Public Function Normalize_Table_Name(ByVal Name As String) As String
        Return Mid(Name, InStr(Name, "_") + 1).ToLower
    End Function
    ''' <summary>
    ''' Como Normalize_Table_Name, para o nome do formulário dono: tira também a palavra de
    ''' cadastro ou de lista que venha logo após o prefixo (Frm_Cadastro_Segmento_Media_Tensao
    ''' e Frm_Segmento_Media_Tensao -> segmento_media_tensao).
    ''' </summary>
    Public Function Normalize_Table_Name_Special(ByVal Name As String) As String
        Return System.Text.RegularExpressions.Regex.Replace(Name, "^[A-Za-z]{3}_((Cadastro|List)_)?", "").ToLower
    End Function
    Public Sub Progress_Bars(ByVal Bar As ToolStripProgressBar, ByVal Percentage As ToolStripStatusLabel, ByVal Information As ToolStripStatusLabel, Optional ByVal Mode As Integer = 0, Optional ByVal Maximum As Integer = 0)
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
