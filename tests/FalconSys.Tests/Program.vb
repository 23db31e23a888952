Imports Falcon_Sys

''' <summary>Starts the program as its start does: the login form, then a user and a company.</summary>
Public Module Program

    ''' <summary>Shows Frm_Login on the active profile of the test server.</summary>
    Public Function Open_Login() As Frm_Login
        Db.Set_Active_Profile()
        Dim lfrm As New Frm_Login
        lfrm.Show()
        UI.Pump()
        Return lfrm
    End Function

    ''' <summary>Logs in and returns the main form, shown once the single company was chosen.</summary>
    Public Function Login(Optional ByVal User As String = "admin", Optional ByVal PassWord As String = "admin") As Frm_Principal
        Dim lfrm As Frm_Login = Open_Login()
        UI.Control(Of TextBox)(lfrm, "Txt_User").Text = User
        UI.Control(Of TextBox)(lfrm, "Txt_Password").Text = PassWord
        UI.Control(Of Button)(lfrm, "Btn_Enter").PerformClick()
        UI.Pump()
        Return lfrm.Ifrm_Main
    End Function

    ''' <summary>Clicks a menu item of the main form by its Name and returns the screen it opened.</summary>
    Public Function Open_Menu(Of T As Form)(ByVal Main As Frm_Principal, ByVal Item_Name As String) As T
        CType(Menu_Item(Main.MainMenuStrip.Items, Item_Name), ToolStripMenuItem).PerformClick()
        UI.Pump()
        Return UI.Find(Of T)()
    End Function

    ''' <summary>A menu item by Name at any depth (Mono's Items.Find(key, True) does not look into sub-menus).</summary>
    Public Function Menu_Item(ByVal Items As ToolStripItemCollection, ByVal Item_Name As String) As ToolStripItem
        For Each litem As ToolStripItem In Items
            If litem.Name = Item_Name Then Return litem
            If TypeOf litem Is ToolStripDropDownItem Then
                Dim lobj_Found As ToolStripItem = Menu_Item(CType(litem, ToolStripDropDownItem).DropDownItems, Item_Name)
                If lobj_Found IsNot Nothing Then Return lobj_Found
            End If
        Next
        Return Nothing
    End Function

End Module
