Imports Falcon_Sys

Public Class StartTests

    <Fact>
    Public Sub Login_Opens_The_Company_And_The_Main_Form()
        UI.Run(Sub()
                   Dim lfrm_Main As Frm_Principal = Program.Login()
                   Assert.NotNull(lfrm_Main)
                   Assert.True(lfrm_Main.Visible)
                   Assert.Equal("falcon_demo", Falcon_Sup.Clas_MySQL.MySql_Schema_Name)
                   Assert.Equal("demo", Falcon_Sup.Clas_Main.Name_Company)
                   Assert.Equal(1, Falcon_Sup.Clas_Main.Usuario.Id)
                   Assert.NotNull(Db.Scalar("SELECT `ultimo_acesso` FROM `selteza`.`usuarios` WHERE `login` = 'admin'"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Wrong_Password_Is_Refused()
        UI.Run(Sub()
                   Dim lfrm_Main As Frm_Principal = Program.Login("admin", "errada")
                   Assert.Null(lfrm_Main)
                   Assert.Equal({"Usuário ou senha inválidos!"}, UI.Messages.ToArray)
               End Sub)
    End Sub

End Class
