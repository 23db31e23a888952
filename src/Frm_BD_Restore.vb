' Restores a MySQL database from a chosen .sql file by running mysql.exe from the application
' folder, with the host, port, user, password and schema read from Clas_MySQL. The Explorer button
' fills the path box and turns Restore on or off. Restore then checks the path and the executable,
' starts mysql with the file passed to its source command, and waits for it to finish. Keyboard
' shortcuts press the same toolbar buttons, so every action goes through the Click handlers.
Imports Falcon_Sup
Public Class Frm_BD_Restore

#Region "Render Form"

    Private Sub Frm_BD_Restore_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A form shown without an owner keeps its own icon.
        If Me.Owner IsNot Nothing Then Me.Icon = Me.Owner.Icon
    End Sub
    Private Sub Frm_BD_Restore_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        If Me.Owner IsNot Nothing Then Me.Owner.BringToFront()
        ' Disposing here frees the form right after it closes, so a new instance is needed to show
        ' it again.
        MyBase.Dispose()
    End Sub

#End Region

#Region "Shortcuts Form"

    Private Sub Frm_BD_Restore_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Ctrl+B restores, Ctrl+E browses and Ctrl+F closes. SuppressKeyPress stops the key from
        ' also reaching the focused control.
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.B
                    e.SuppressKeyPress = True
                    Me.Tsp_Tools_Bars_Tsb_Restore.PerformClick()
                Case Keys.E
                    e.SuppressKeyPress = True
                    Me.Tsp_Tools_Bars_Tsb_Explorer.PerformClick()
                Case Keys.F
                    e.SuppressKeyPress = True
                    Me.Tsp_Tools_Bars_Tsb_Close.PerformClick()
            End Select
        Else
            Select Case e.KeyCode
                Case Keys.Escape
                    e.SuppressKeyPress = True
                    Me.Tsp_Tools_Bars_Tsb_Close.PerformClick()
            End Select
        End If
    End Sub

#End Region

#Region "Toolstrip"

    Private Sub Tsp_Tools_Bars_Tsb_Close_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Close.Click
        Me.Close()
    End Sub
    Private Sub Tsp_Tools_Bars_Tsb_Restore_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Restore.Click
        Dim _CommandLine As String, _Date_Hour_MySql As Date = Clas_MySQL.Get_Date_Hour_MySQL
        Dim _Date As Long = Format(_Date_Hour_MySql, "yyyyMMdd")
        Dim _Hour As Long = Format(_Date_Hour_MySql, "HHmmss")
        ' Each argument goes through Quote_Argument, so spaces or quotes in the settings or the
        ' path stay inside one argument. The command line is built before the path is checked but
        ' used only after the checks pass.
        _CommandLine = Quote_Argument("--host=" & Clas_MySQL.MySql_Host_Name) & " " & Quote_Argument("--port=" & Clas_MySQL.MySql_Port_Number) & " " & Quote_Argument("--user=" & Clas_MySQL.MySql_User_Name) & " " & Quote_Argument("--password=" & Clas_MySQL.MySql_PassWord) & " --named-commands=TRUE " & Quote_Argument("--database=" & Clas_MySQL.MySql_Schema_Name) & " " & Quote_Argument("--execute=source " & Tsp_Tools_Bars_Tst_Path.Text)
        If Tsp_Tools_Bars_Tst_Path.Text.Trim <> "" Then
            If IO.File.Exists(Tsp_Tools_Bars_Tst_Path.Text) Then
                If IO.File.Exists(My.Application.Info.DirectoryPath & "\mysql.exe") Then
                    ' The wait form is modeless, and it is moved 75 pixels up from where it first
                    ' appears.
                    Dim _F_Frm_Aguarde As New Falcon_Sup.Frm_Aguarde() : _F_Frm_Aguarde.Show(Me) : _F_Frm_Aguarde.Top -= 75
                    Dim _Start_Info As New System.Diagnostics.ProcessStartInfo(My.Application.Info.DirectoryPath & "\mysql.exe", _CommandLine)
                    ' CreateNoWindow only takes effect when UseShellExecute is False.
                    _Start_Info.UseShellExecute = False
                    _Start_Info.CreateNoWindow = True
                    Using _Process As System.Diagnostics.Process = System.Diagnostics.Process.Start(_Start_Info)
                        ' This blocks the UI thread until mysql exits, so the wait form stays open
                        ' for the whole restore.
                        _Process.WaitForExit()
                    End Using
                    _F_Frm_Aguarde.Close()
                    MessageBox.Show("Back-Up restaurado com sucesso!", Falcon_Sup.Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else
                    MessageBox.Show("O arquivo " & Chr(34) & "mysql.exe" & Chr(34) & " não foi encontrado na pasta do sistema!" & vbCrLf & vbCrLf & "Sem esse arquivo é impossível realizar a restauração do banco de dados.", Falcon_Sup.Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            Else
                MessageBox.Show("O arquivo selecionado para restauração não existe!" & vbCrLf & vbCrLf & "Por favor, selecione um arquivo válido.", Falcon_Sup.Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Else
            MessageBox.Show("Por favor, selecione o arquivo de backup a ser restaurado!", Falcon_Sup.Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub
    Private Sub Tsp_Tools_Bars_Tsb_Explorer_Click(sender As Object, e As EventArgs) Handles Tsp_Tools_Bars_Tsb_Explorer.Click
        With Me.Ofd_Path_File
            ' The last folder used is read from the per-user registry, with an empty default.
            .InitialDirectory = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\New Service System\" & Falcon_Sup.Clas_Main.System_Name, "sistema.backUp.ultimoCaminhoUtilizado", "")
            .Filter = "Structured Query Language Data|*.sql"
            .DefaultExt = "sql"
            .ShowDialog(Me)
            Me.Tsp_Tools_Bars_Tst_Path.Text = .FileName
        End With
        ' If the dialog is cancelled, FileName keeps its earlier value, so Restore follows
        ' whatever the path box holds.
        Me.Tsp_Tools_Bars_Tsb_Restore.Enabled = (Me.Tsp_Tools_Bars_Tst_Path.Text.Trim.Length > 0)
    End Sub
    ''' <summary>
    ''' Wraps a value in double quotes using the Windows argument-parsing rules. Backslashes are
    ''' counted and then written as-is before ordinary characters. Before a quote they are doubled
    ''' plus one, and before the closing quote they are doubled. For example, a\"b becomes "a\\\"b",
    ''' and C:\dir\ becomes "C:\dir\\".
    ''' </summary>
    Private Shared Function Quote_Argument(ByVal _Value As String) As String
        Dim _Builder As New System.Text.StringBuilder()
        Dim _Backslashes As Integer = 0
        _Builder.Append(Chr(34))
        For Each _Char As Char In _Value
            If _Char = "\"c Then
                _Backslashes += 1
            ElseIf _Char = Chr(34) Then
                _Builder.Append("\"c, _Backslashes * 2 + 1)
                _Builder.Append(_Char)
                _Backslashes = 0
            Else
                _Builder.Append("\"c, _Backslashes)
                _Builder.Append(_Char)
                _Backslashes = 0
            End If
        Next
        _Builder.Append("\"c, _Backslashes * 2)
        _Builder.Append(Chr(34))
        Return _Builder.ToString()
    End Function

#End Region

End Class
