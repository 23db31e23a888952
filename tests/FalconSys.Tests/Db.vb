Imports Microsoft.Win32

''' <summary>The test database: the server of FALCON_DB_PORT, reached as the program's account.</summary>
Public Module Db

    Public ReadOnly Property Port As String
        Get
            ' Falls back to port 3306 when FALCON_DB_PORT is not set in the environment.
            Return If(Environment.GetEnvironmentVariable("FALCON_DB_PORT"), "3306")
        End Get
    End Property

    ''' <summary>
    ''' One connection is shared by every Exec and Scalar call. It is opened on first use by
    ''' Connection and then kept open.
    ''' </summary>
    Private icnn As MySqlConnector.MySqlConnection

    ''' <summary>A side connection of the test's own, to arrange rows and read results.</summary>
    Public Function Connection() As MySqlConnector.MySqlConnection
        If icnn Is Nothing Then
            icnn = New MySqlConnector.MySqlConnection("Server=127.0.0.1;Port=" & Port & ";User ID=falcon;Password=falcon;Character Set=utf8mb4;Allow User Variables=true")
            icnn.Open()
        End If
        Return icnn
    End Function

    ''' <summary>
    ''' Each value becomes an unnamed parameter, in order. MySqlConnector binds unnamed parameters
    ''' to the ? placeholders positionally, so the first value fills the first ?.
    ''' </summary>
    Public Sub Exec(ByVal Sql As String, ParamArray Values As Object())
        Using lcmd As New MySqlConnector.MySqlCommand(Sql, Connection())
            For Each lobj In Values
                lcmd.Parameters.Add(New MySqlConnector.MySqlParameter With {.Value = lobj})
            Next
            lcmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Parameters are bound the same way as in Exec. ExecuteScalar returns the first column of the
    ''' first row, Nothing when no row comes back, and DBNull for an SQL NULL.
    ''' </summary>
    Public Function Scalar(ByVal Sql As String, ParamArray Values As Object()) As Object
        Using lcmd As New MySqlConnector.MySqlCommand(Sql, Connection())
            For Each lobj In Values
                lcmd.Parameters.Add(New MySqlConnector.MySqlParameter With {.Value = lobj})
            Next
            Return lcmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>The active connection profile the program reads at its start, pointing at the test server.</summary>
    Public Sub Set_Active_Profile()
        Dim lstr_Key As String = "HKEY_CURRENT_USER\Software\CalvaBex\" & Falcon_Sup.Clas_Main.System_Name & "\"
        Registry.SetValue(lstr_Key, "MySqlPerfil", "Teste")
        Registry.SetValue(lstr_Key, "MySqlHostName", "127.0.0.1")
        Registry.SetValue(lstr_Key, "MySqlPort", Port)
        Registry.SetValue(lstr_Key, "MySqlUserName", Falcon_Sup.Clas_MySQL.Mysql_User_Default)
        Registry.SetValue(lstr_Key, "MySqlPassWord", Falcon_Sup.Clas_Main.Crypt(Falcon_Sup.Clas_MySQL.Mysql_PassWord_Default))
    End Sub

End Module
