Imports Microsoft.Win32
Imports Falcon_Sys

Public Class StartTests

    ''' <summary>
    ''' Root of the program's settings in the current user's hive, in the full form
    ''' Registry.GetValue takes. The active connection values (MySqlPerfil, MySqlPort,
    ''' MySqlPassWord) sit directly under it, and saved profiles sit under conexoes\detalhes.
    ''' </summary>
    Private Const Key_Value As String = "HKEY_CURRENT_USER\Software\CalvaBex\Falcon_Sys\"

    ''' <summary>
    ''' Reads one saved profile value, named as the profile name, a semicolon and the field, e.g.
    ''' "Servidor A;Port". Registry.GetValue gives Nothing both when the value is absent and when
    ''' the subkey does not exist, and the rename and delete checks rely on that.
    ''' </summary>
    Private Shared Function Profile_Value(ByVal Name As String) As Object
        Return Registry.GetValue(Key_Value & "conexoes\detalhes", Name, Nothing)
    End Function

    ''' <summary>
    ''' Opens Conexão on the login and runs Script on the profiles dialog; once it is closed the
    ''' pointer moves over where it stood, so paint and mouse events reach what is left there.
    ''' </summary>
    Private Shared Sub With_Profiles(ByVal Script As Action(Of Frm_BD_Config))
        Dim lfrm_Login As Frm_Login = Program.Open_Login()
        ' Filled in by the dialog handler before Script runs. If the dialog never opens it stays
        ' empty, and the pointer sweep below stays at the screen origin.
        Dim lrct As Rectangle
        ' Registered before the click so the watcher finds the handler waiting when the dialog
        ' appears. The bounds are taken before Script, so they are known even if Script fails and
        ' the dialog is closed for it.
        UI.When(Of Frm_BD_Config)(Sub(f)
                                      lrct = f.Bounds
                                      Script(f)
                                  End Sub)
        ' The click shows the profiles dialog. The UI watcher runs the handler outside its tick,
        ' so the dialogs and message boxes that Script opens are answered too.
        UI.Control(Of Button)(lfrm_Login, "Btn_Connection").PerformClick()
        ' Returns once no Frm_BD_Config is open, or after 20 seconds; the sweep below runs either
        ' way.
        UI.Wait_Closed(Of Frm_BD_Config)()
        ' Eleven points along the diagonal of where the dialog stood, from top-left (li = 0) to
        ' bottom-right (li = 10). With Left 100 and Width 400, li = 5 gives x = 100 + 400 * 5 \ 10
        ' = 300, because * binds tighter than the integer division \.
        For li As Integer = 0 To 10
            Cursor.Position = New Point(lrct.Left + lrct.Width * li \ 10, lrct.Top + lrct.Height * li \ 10)
            UI.Pump(50)
        Next
        ' The login must still be shown once the profiles dialog is gone, whether it was confirmed
        ' or cancelled.
        Assert.True(lfrm_Login.Visible)
    End Sub

    ''' <summary>Answers the profile name dialog; a refused name leaves it open, so it is then cancelled.</summary>
    Private Shared Sub Name_Profile(ByVal Name As String)
        ' Must be queued before the toolbar click that opens the name dialog. Each call answers
        ' one dialog only, because the watcher removes the handler once it runs.
        UI.When(Of Frm_BD_Config_Edit)(Sub(d)
                                           UI.Control(Of TextBox)(d, "Txt_Profile_Name").Text = Name
                                           UI.Control(Of Button)(d, "Btn_Confirm").PerformClick()
                                           If Not d.IsDisposed Then UI.Control(Of Button)(d, "Btn_Cancel").PerformClick()
                                       End Sub)
    End Sub

    <Fact>
    Public Sub Connection_Profile_Is_Created_Saved_Renamed_Deleted_And_Activated()
        UI.Run(Sub()
                   ' Removes every saved profile so the dialog starts with none; the False
                   ' argument makes a missing key no error.
                   Registry.CurrentUser.DeleteSubKeyTree("Software\CalvaBex\Falcon_Sys\conexoes", False)
                   With_Profiles(Sub(f)
                                     ' Queued before New, so the name dialog that New opens is
                                     ' answered with this name.
                                     Name_Profile("Servidor A")
                                     UI.Click(f, "Tsp_Tools_Bars_Tsb_New")
                                     Assert.Equal("Servidor A", UI.Control(Of ComboBox)(f, "Cmb_Profile").Text)
                                     ' The port of the test database, so the connection checked
                                     ' below can open.
                                     UI.Control(Of TextBox)(f, "Txt_Port").Text = Db.Port
                                     UI.Click(f, "Tsp_Tools_Bars_Tsb_Save")
                                     Assert.Equal(Db.Port, Profile_Value("Servidor A;Port"))
                                     ' Saving with the login as owner reconnected through Initialize_Connection.
                                     Assert.Equal("open", If(Falcon_Sup.Clas_MySQL.Adodb_Connection.State = 1, "open", "closed"))

                                     ' Rename asks for the new name the same way; the port then
                                     ' moves from the old name's value to the new one.
                                     Name_Profile("Servidor B")
                                     UI.Click(f, "Tsp_Tools_Bars_Tsb_Rename")
                                     Assert.Null(Profile_Value("Servidor A;Port"))
                                     Assert.Equal(Db.Port, Profile_Value("Servidor B;Port"))

                                     ' A name already in use gives the duplicate-name box and the
                                     ' name dialog is cancelled, so no profile is added.
                                     Name_Profile("Servidor B")
                                     UI.Click(f, "Tsp_Tools_Bars_Tsb_New")
                                     Name_Profile("Descartar")
                                     UI.Click(f, "Tsp_Tools_Bars_Tsb_New")
                                     ' The watcher takes this queued Yes for the delete
                                     ' confirmation box.
                                     UI.Answers.Enqueue(DialogResult.Yes)
                                     UI.Click(f, "Tsp_Tools_Bars_Tsb_Delete")
                                     ' The deleted profile must leave no value behind under its
                                     ' name.
                                     Assert.Null(Profile_Value("Descartar;Host"))

                                     ' With no profile selected after the delete, confirming is
                                     ' refused with a message and the dialog stays open.
                                     UI.Click(f, "Tsp_Tools_Bars_Aux_Tsb_Confirm")
                                     Assert.Equal("Selecione um perfil!", UI.Messages.Last)

                                     Dim lcmb As ComboBox = UI.Control(Of ComboBox)(f, "Cmb_Profile")
                                     ' FindStringExact matches the whole item text, so a prefix
                                     ' cannot pick another profile; confirming this one ends the
                                     ' dialog.
                                     lcmb.SelectedIndex = lcmb.FindStringExact("Servidor B")
                                     UI.Click(f, "Tsp_Tools_Bars_Aux_Tsb_Confirm")
                                 End Sub)
                   ' Exactly these three boxes, in this order, means create, save, rename and the
                   ' final confirm showed none.
                   Assert.Equal({"Já existe um perfil com este nome!", "Deseja excluir o perfil selecionado?", "Selecione um perfil!"}, UI.Messages.ToArray)
                   ' Confirming copies the chosen profile into the root values the program
                   ' connects with.
                   Assert.Equal("Servidor B", Registry.GetValue(Key_Value, "MySqlPerfil", ""))
                   Assert.Equal(Db.Port, Registry.GetValue(Key_Value, "MySqlPort", ""))
                   ' The stored password is not plain text; passing it through Clas_Main.Crypt
                   ' must give back the test password.
                   Assert.Equal("falcon", Falcon_Sup.Clas_Main.Crypt(Registry.GetValue(Key_Value, "MySqlPassWord", "")))
               End Sub)
    End Sub

    <Fact>
    Public Sub Connection_Profiles_Cancelled_Return_To_The_Login_As_It_Was()
        UI.Run(Sub()
                   With_Profiles(Sub(f) UI.Click(f, "Tsp_Tools_Bars_Aux_Tsb_Cancel"))
                   ' Cancelling keeps the port and the open connection the login had before the
                   ' dialog.
                   Assert.Equal(Db.Port, Falcon_Sup.Clas_MySQL.MySql_Port_Number)
                   Assert.Equal(1, Falcon_Sup.Clas_MySQL.Adodb_Connection.State)
               End Sub)
    End Sub

    <Fact>
    Public Sub Login_Opens_The_Company_And_The_Main_Form()
        UI.Run(Sub()
                   Dim lfrm_Main As Frm_Principal = Program.Login()
                   Assert.NotNull(lfrm_Main)
                   Assert.True(lfrm_Main.Visible)
                   Assert.Equal("falcon_demo", Falcon_Sup.Clas_MySQL.MySql_Schema_Name)
                   ' Checks the schema the program's own connection has selected, not only the
                   ' name it keeps.
                   Assert.Equal("falcon_demo", Db_Current_Schema())
                   Assert.Equal("demo", Falcon_Sup.Clas_Main.Name_Company)
                   Assert.Equal(1, Falcon_Sup.Clas_Main.Usuario.Id)
                   ' Signing in records a last access time for the user.
                   Assert.NotNull(Db.Scalar("SELECT `ultimo_acesso` FROM `selteza`.`usuarios` WHERE `login` = 'admin'"))
               End Sub)
    End Sub

    Private Shared Function Db_Current_Schema() As String
        ' Runs on the program's ADODB connection rather than on the Db helper, so the answer shows
        ' the program session's current schema.
        Dim lrst As ADODB.Recordset = Falcon_Sup.Clas_MySQL.Adodb_Connection.Execute("SELECT DATABASE() AS `bd`")
        Return lrst.Fields("bd").Value.ToString
    End Function

    ''' <summary>
    ''' Runs once per row: a known login with a wrong password, then an unknown login. Both must
    ''' give the same single message and no main form.
    ''' </summary>
    <Theory>
    <InlineData("admin", "errada")>
    <InlineData("ninguem", "admin")>
    Public Sub Wrong_Password_Or_Unknown_Login_Is_Refused(ByVal User As String, ByVal PassWord As String)
        UI.Run(Sub()
                   Assert.Null(Program.Login(User, PassWord))
                   Assert.Equal({"Usuário ou senha inválidos!"}, UI.Messages.ToArray)
                   Assert.Empty(Application.OpenForms.OfType(Of Frm_Principal))
               End Sub)
    End Sub

    <Fact>
    Public Sub Company_Choice_Lists_Companies_And_Refuses_One_Without_Permission()
        UI.Run(Sub()
                   ' A second company schema puts NORTE in the company choice. IF NOT EXISTS lets
                   ' a leftover from an earlier failed run pass.
                   Db.Exec("CREATE DATABASE IF NOT EXISTS `falcon_norte`")
                   Try
                       Dim lfrm_Login As Frm_Login = Program.Open_Login()
                       ' Answers the company dialog shown during the login below.
                       UI.When(Of Frm_Seleciona_Regional)(
                           Sub(f)
                               Dim llsv As ListView = UI.Control(Of ListView)(f, "Lsv_Company")
                               Assert.Equal({"DEMO", "NORTE"}, llsv.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray)
                               ' Clearing the other item first leaves exactly one selected,
                               ' whatever the list selected on opening.
                               llsv.Items(0).Selected = False
                               llsv.Items(1).Selected = True
                               ' admin has no permission on NORTE, so this is refused and the
                               ' dialog stays open for the second choice.
                               UI.Click(f, "Tsp_Tools_Bars_Tsb_Select")
                               Assert.Equal({"Você não tem permissão para acessar a empresa selecionada!"}, UI.Messages.ToArray)
                               llsv.Items(1).Selected = False
                               llsv.Items(0).Selected = True
                               UI.Click(f, "Tsp_Tools_Bars_Tsb_Select")
                           End Sub)
                       UI.Control(Of TextBox)(lfrm_Login, "Txt_User").Text = "admin"
                       UI.Control(Of TextBox)(lfrm_Login, "Txt_Password").Text = "admin"
                       UI.Control(Of Button)(lfrm_Login, "Btn_Enter").PerformClick()
                       ' Lets the company answer and the main form's opening finish before the
                       ' checks.
                       UI.Pump()
                       Assert.True(lfrm_Login.Ifrm_Main.Visible)
                       Assert.Equal("falcon_demo", Db_Current_Schema())
                   Finally
                       ' Runs even when an assertion fails, so the extra schema never reaches
                       ' other tests.
                       Db.Exec("DROP DATABASE IF EXISTS `falcon_norte`")
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub Proxy_Settings_Are_Saved_And_Shown_Again()
        UI.Run(Sub()
                   Dim lfrm_Main As Frm_Principal = Program.Login()
                   Dim lfrm As Frm_Config_Proxy = Program.Open_Menu(Of Frm_Config_Proxy)(lfrm_Main, "Mnu_Config_Proxy")
                   UI.Control(Of CheckBox)(lfrm, "Chk_Activate_Proxy").Checked = True
                   ' An active proxy with no host is refused. A host with no port is refused next.
                   ' Only the third save, with every field filled, succeeds.
                   UI.Control(Of TextBox)(lfrm, "Txt_Host_Name").Text = ""
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Save")
                   UI.Control(Of TextBox)(lfrm, "Txt_Host_Name").Text = "proxy.local"
                   UI.Control(Of TextBox)(lfrm, "Txt_Port").Text = ""
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Save")
                   UI.Control(Of TextBox)(lfrm, "Txt_Port").Text = "8080"
                   UI.Control(Of TextBox)(lfrm, "Txt_User_Name").Text = "joao"
                   UI.Control(Of TextBox)(lfrm, "Txt_Password").Text = "s3nha"
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Save")
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Close")
                   Assert.Equal({"Por favor, digite o endereço do proxy!", "Por favor, digite a porta de conexão ao proxy!", "Dados gravados com sucesso!"}, UI.Messages.ToArray)

                   ' A fresh instance reads the values back, showing they were stored and not only
                   ' kept in the closed form.
                   lfrm = Program.Open_Menu(Of Frm_Config_Proxy)(lfrm_Main, "Mnu_Config_Proxy")
                   Assert.True(UI.Control(Of CheckBox)(lfrm, "Chk_Activate_Proxy").Checked)
                   Assert.Equal({"proxy.local", "8080", "joao", "s3nha"}, {"Txt_Host_Name", "Txt_Port", "Txt_User_Name", "Txt_Password"}.Select(Function(n) UI.Control(Of TextBox)(lfrm, n).Text).ToArray)

                   ' With the proxy off only the status changes.
                   UI.Control(Of CheckBox)(lfrm, "Chk_Activate_Proxy").Checked = False
                   ' The host is changed too, to show that a save with the proxy off does not
                   ' store it.
                   UI.Control(Of TextBox)(lfrm, "Txt_Host_Name").Text = "outro"
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Save")
                   UI.Click(lfrm, "Tsp_Tools_Bars_Tsb_Close")
                   lfrm = Program.Open_Menu(Of Frm_Config_Proxy)(lfrm_Main, "Mnu_Config_Proxy")
                   Assert.False(UI.Control(Of CheckBox)(lfrm, "Chk_Activate_Proxy").Checked)
                   ' The host saved earlier comes back, not "outro".
                   Assert.Equal("proxy.local", UI.Control(Of TextBox)(lfrm, "Txt_Host_Name").Text)
               End Sub)
    End Sub

End Class
