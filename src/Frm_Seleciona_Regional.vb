' Lets the user choose a company, where each company is a MySQL schema named with Tables_Prefix,
' an underscore, then the company name. On load, the form lists the matching schemas with their
' logos and preselects the first one. Selecting a company switches the connection to that schema
' with USE and sets MySql_Schema_Name and Name_Company. For user ids from 1 to 998, it also
' requires a positive permission in usuarios_empresas before returning OK. Shortcut keys,
' double-click and Enter all go through the select and close toolbar buttons via PerformClick.
Option Explicit On
Option Strict On

Imports Falcon_Sup

Imports ADODB

Imports System.Windows.Forms.ListView
Imports System.Data.OleDb
Imports System.Drawing.Color

Public Class Frm_Seleciona_Regional

#Region "Propriedades"

#End Region

#Region "Procedimentos / Funções"

    Private Sub Frm_Seleciona_Regional_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form borrows the owner's icon; without an owner it shows no icon.
        If Not (Owner Is Nothing) Then
            Me.Icon = Owner.Icon
            Me.ShowIcon = True
        Else
            Me.ShowIcon = False
        End If
        Load_ListView_Company()
    End Sub

    Private Sub Frm_Seleciona_Regional_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        If Not (Owner Is Nothing) Then
            Owner.BringToFront()
        End If

        'Libera o uso da classe.
        Me.Dispose()

    End Sub

    Private Sub Frm_Seleciona_Regional_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Ctrl+S selects and Ctrl+F closes; Escape without Ctrl also closes. SuppressKeyPress
        ' stops the key from also reaching the focused control.
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.S 'Selecionar
                    e.SuppressKeyPress = True
                    Tsp_Tools_Bars_Tsb_Select.PerformClick()

                Case Keys.F 'Fechar
                    e.SuppressKeyPress = True
                    Tsp_Tools_Bars_Tsb_Close.PerformClick()

            End Select
        Else
            Select Case e.KeyCode
                Case Keys.Escape 'Fechar
                    e.SuppressKeyPress = True
                    Tsp_Tools_Bars_Tsb_Close.PerformClick()

            End Select
        End If
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsp_Tools_Bars_Tsb_Select.Click

        Const _CALL_OWNER_SHOW As Boolean = True

        Dim bool_Call_Owner_Show As Boolean = _CALL_OWNER_SHOW
        Dim Id_Permission As Integer = 0

        Dim sql_Execute As String = ""
        Dim rs_Permission As New ADODB.Recordset

        ' With nothing selected, the schema and the connection are left unchanged.
        If Lsv_Company.SelectedIndices.Count = 0 Then
            Exit Sub
        End If

        ' Items are shown in upper case, so LCase turns the text back into the schema suffix. For
        ' example, "NORTE" with prefix "abc" gives "abc_norte".
        MySql_Schema_Name = Tables_Prefix & "_" & LCase(Lsv_Company.Items(Lsv_Company.SelectedIndices(0)).Text)
        Execute("USE " & MySql_Schema_Name, True, True, 0)


        Name_Company = LCase(Lsv_Company.Items(Lsv_Company.SelectedIndices(0)).Text)
        ' Only ids 1 to 998 are checked against usuarios_empresas; any other id, including 0, is
        ' accepted at once with OK.
        If Usuario.Id > 0 And Usuario.Id < 999 Then

            sql_Execute = "SELECT `empresa`, `id_permissao` FROM " & _
                          "`" & Integracao.BD_Dominio.Replace("`", "") & "`.`usuarios_empresas` " & _
                          "WHERE `id_usuario` = " & Usuario.Id & " " & _
                              "AND `empresa` = '" & Name_Company.Replace("\", "\\").Replace("'", "''") & "' " & _
                              "AND `id_sistema` = " & Get_Id_System(Tables_Prefix & "_") & " "

            If Query_Consult(sql_Execute, rs_Permission, True, True) Then
                With rs_Permission
                    If .State = ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            ' A missing row or a NULL id_permissao leaves Id_Permission at 0,
                            ' which is handled as a denial below.
                            Id_Permission = CType(IIf(IsDBNull(.Fields("id_permissao").Value), 0, .Fields("id_permissao").Value), Integer)
                        End If
                        .Close()
                    End If
                End With
            End If

            If Id_Permission > 0 Then
                If Not Owner Is Nothing Then
                    Owner.Show()
                    Owner.BringToFront()
                End If

                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Dispose()
            Else
                MessageBox.Show("Você não tem permissão para acessar a empresa selecionada!", Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' After a denial, Select stays disabled until the list selection changes and
                ' SelectedIndexChanged enables it again.
                Tsp_Tools_Bars_Tsb_Select.Enabled = False
            End If
            
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Dispose()
        End If

        
    End Sub

    Private Sub Tsp_Tools_Bars_Tsb_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsp_Tools_Bars_Tsb_Close.Click

        ' Closing through this button reports Cancel, so the caller can tell it apart from a
        ' successful selection.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub Lsv_Company_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lsv_Company.DoubleClick
        ' Double-click and Enter act only when exactly one item is selected, which matches the
        ' rule that enables the Select button.
        If Lsv_Company.SelectedItems.Count = 1 Then
            Tsp_Tools_Bars_Tsb_Select.PerformClick()
        End If
    End Sub

    Private Sub Lsv_Company_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Lsv_Company.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            If Lsv_Company.SelectedItems.Count = 1 Then
                Tsp_Tools_Bars_Tsb_Select.PerformClick()
            End If
        End If
    End Sub

    Private Sub Lsv_Company_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lsv_Company.SelectedIndexChanged
        Tsp_Tools_Bars_Tsb_Select.Enabled = (Lsv_Company.SelectedItems.Count = 1)
    End Sub

    Private Sub Load_ListView_Company()

        Dim Schema_name As String = ""

        Dim sql_execute As String
        Dim rs_Company As New ADODB.Recordset

        Lsv_Company.Items.Clear()

        ' LEFT takes the prefix length plus one, so it compares the prefix together with its
        ' underscore. For example, prefix "abc" compares LEFT(name, 4) with 'abc_'. Schemas ending
        ' in _audit are excluded.
        sql_execute = "SELECT SCHEMA_NAME FROM " & MySql_Information_Schema.ToLower & "." & _
                      MySql_Schema_Schemata.ToUpper & " WHERE LEFT(`SCHEMA_NAME`, " & CStr(Len(Tables_Prefix) + 1) & ") = '" & Tables_Prefix & "_' " & _
                      "   AND SCHEMA_NAME NOT LIKE '%_audit' " & _
                      " ORDER BY `SCHEMA_NAME` ASC"

        If Query_Consult(sql_execute, rs_Company, True, True) Then

            With rs_Company
                If .State = ObjectStateEnum.adStateOpen Then
                    If .RecordCount > 0 Then
                        While Not .EOF

                            Schema_name = CStr(IIf(IsDBNull(.Fields("schema_name").Value), "", .Fields("schema_name").Value))

                            ' Schemas ending in "_teste" are listed only for user id 0; every
                            ' other schema is listed for everyone.
                            If (Strings.Right(Schema_name, 6) = "_teste" And Usuario.Id = 0) Or Strings.Right(Schema_name, 6) <> "_teste" Then
                                ' Mid from position Len(prefix)+2 removes the prefix and its
                                ' underscore. The image key is the upper-cased name, and the item
                                ' uses index Count-1 to point at the image just added.
                                imgListEmpresa.Images.Add(UCase(Mid(Schema_name, Len(Tables_Prefix) + 2)), Get_Logo_Company_ListView(Mid(Schema_name, Len(Tables_Prefix) + 2)))
                                Lsv_Company.Items.Add(UCase(Mid(Schema_name, Len(Tables_Prefix) + 2)), imgListEmpresa.Images.Count - 1)
                            End If

                            .MoveNext()
                        End While
                    End If
                    .Close()
                End If
            End With
        End If

        ' Selecting the first item raises SelectedIndexChanged, which enables the Select button.
        If Lsv_Company.Items.Count > 0 Then
            Lsv_Company.Items(0).Selected = True
        End If

        ' When only one company exists, it is chosen automatically. The Select click then rebuilds
        ' MySql_Schema_Name in lower case and runs the permission check.
        If Lsv_Company.Items.Count = 1 And Lsv_Company.SelectedItems.Count = 1 Then
            MySql_Schema_Name = Tables_Prefix & "_" & Lsv_Company.SelectedItems(0).Text
            Tsp_Tools_Bars_Tsb_Select.PerformClick()
        End If

    End Sub

#End Region

End Class
