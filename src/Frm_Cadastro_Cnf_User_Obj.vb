''' <summary>
''' Controls, tabs and layout are built in this class's designer partial.
''' </summary>
Public Class Frm_Cadastro_Cnf_User_Obj

End Class
