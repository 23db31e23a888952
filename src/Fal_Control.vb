''' <summary>
''' Controle geral do sistema. Backoffice guarda o resultado da última consulta de apoio
''' (Frm_Erros_Detalhes).
''' </summary>
Public Module Fal_Control
    Public Backoffice As Boolean
End Module
