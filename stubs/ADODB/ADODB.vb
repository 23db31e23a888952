' Stand-in for Microsoft's ADO COM library (ADODB), which is not to be had here (no COM).
' Only the members that Falcon_Sys, Falcon_Sup and Falcon_Dic call, handing on to the
' NuGet package MySqlConnector: one Connection holds one MySqlConnection, so USE, session
' temporary tables and START TRANSACTION/COMMIT all run on the same session.
Imports MySqlConnector

Public Enum ObjectStateEnum
    adStateClosed = 0
    adStateOpen = 1
End Enum

''' <summary>One column of the current row of a Recordset.</summary>
Public Class Field
    Private ReadOnly irst_Owner As Recordset
    Private ReadOnly iint_Index As Integer

    Friend Sub New(ByVal Owner As Recordset, ByVal Index As Integer)
        irst_Owner = Owner
        iint_Index = Index
    End Sub

    Public ReadOnly Property Name As String
        Get
            Return irst_Owner.Column_Name(iint_Index)
        End Get
    End Property

    ''' <summary>NULL comes back as DBNull.Value; DATETIME as Date.</summary>
    Public ReadOnly Property Value As Object
        Get
            Return irst_Owner.Current_Value(iint_Index)
        End Get
    End Property
End Class

Public Class Fields
    Private ReadOnly irst_Owner As Recordset

    Friend Sub New(ByVal Owner As Recordset)
        irst_Owner = Owner
    End Sub

    Public ReadOnly Property Count As Integer
        Get
            Return irst_Owner.Column_Count
        End Get
    End Property

    ''' <summary>By position or by name; names match case-insensitively.</summary>
    Default Public ReadOnly Property Item(ByVal Index As Object) As Field
        Get
            If TypeOf Index Is String Then
                Dim lint_Index As Integer = irst_Owner.Column_Index(CStr(Index))
                ' A missing name throws IndexOutOfRangeException here, where ADO raises a COM
                ' error carrying this same text.
                If lint_Index < 0 Then Throw New IndexOutOfRangeException("Item cannot be found in the collection corresponding to the requested name or ordinal: " & CStr(Index))
                Return New Field(irst_Owner, lint_Index)
            End If
            Return New Field(irst_Owner, CInt(Index))
        End Get
    End Property
End Class

Public Enum DataTypeEnum
    adInteger = 3
    adDouble = 5
    adDate = 7
    adBoolean = 11
    adVarChar = 200
    adLongVarBinary = 205
End Enum

Public Enum ParameterDirectionEnum
    adParamInput = 1
End Enum

''' <summary>A value handed to a Command's "?" placeholder.</summary>
Public Class Parameter
    Public Property Name As String
    Public Property Type As Integer
    Public Property Value As Object
End Class

''' <summary>A statement with "?" placeholders, filled by its Parameters in order.</summary>
Public Class Command
    Public Property ActiveConnection As Connection
    Public Property CommandText As String = ""
    Public ReadOnly Property Parameters As New List(Of Parameter)

    Public Function CreateParameter(Optional ByVal Name As String = "", Optional ByVal Type As Integer = DataTypeEnum.adVarChar, Optional ByVal Direction As Integer = ParameterDirectionEnum.adParamInput, Optional ByVal Size As Integer = 0, Optional ByVal Value As Object = Nothing) As Parameter
        Return New Parameter With {.Name = Name, .Type = Type, .Value = If(Value, DBNull.Value)}
    End Function

    Public Function Execute(Optional ByRef RecordsAffected As Object = Nothing) As Recordset
        Return ActiveConnection.Execute(CommandText, RecordsAffected, -1, Parameters)
    End Function
End Class

Public Class [Error]
    Public Property Description As String
    Public Property Number As Integer
End Class

Public Class Errors
    Private ReadOnly ilst_Errors As New List(Of [Error])

    Public ReadOnly Property Count As Integer
        Get
            Return ilst_Errors.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal Index As Object) As [Error]
        Get
            Return ilst_Errors(CInt(Index))
        End Get
    End Property

    Public Sub Clear()
        ilst_Errors.Clear()
    End Sub

    Friend Sub Add(ByVal Number As Integer, ByVal Description As String)
        ilst_Errors.Add(New [Error] With {.Number = Number, .Description = Description})
    End Sub
End Class

''' <summary>Rows are buffered when the recordset opens, so RecordCount is always true.</summary>
Public Class Recordset
    Private ilst_Names As New List(Of String)
    Private ilst_Rows As New List(Of Object())
    Private iint_Position As Integer
    Private iint_State As Integer = ObjectStateEnum.adStateClosed

    Public ReadOnly Property State As Integer
        Get
            Return iint_State
        End Get
    End Property

    ''' <summary>
    ''' This is always the buffered row count here, unlike ADO, which gives -1 for a forward-only
    ''' cursor.
    ''' </summary>
    Public ReadOnly Property RecordCount As Integer
        Get
            Return ilst_Rows.Count
        End Get
    End Property

    Public ReadOnly Property EOF As Boolean
        Get
            Return iint_Position >= ilst_Rows.Count
        End Get
    End Property

    Public ReadOnly Property BOF As Boolean
        Get
            Return ilst_Rows.Count = 0 OrElse iint_Position < 0
        End Get
    End Property

    Public ReadOnly Property Fields As Fields
        Get
            Return New Fields(Me)
        End Get
    End Property

    ''' <summary>Runs Source on the connection and buffers its rows.</summary>
    Public Sub Open(ByVal Source As String, ByVal ActiveConnection As Connection, Optional ByVal CursorType As Integer = -1, Optional ByVal LockType As Integer = -1, Optional ByVal Options As Integer = -1)
        ' CursorType, LockType and Options are ignored here, unlike ADO, where they choose the
        ' cursor and lock type.
        Dim lrst As Recordset = ActiveConnection.Execute(Source)
        ilst_Names = lrst.ilst_Names
        ilst_Rows = lrst.ilst_Rows
        iint_Position = 0
        iint_State = ObjectStateEnum.adStateOpen
    End Sub

    Public Sub MoveNext()
        ' At EOF this does nothing, unlike ADO, which raises an error when MoveNext is called with
        ' EOF already true.
        If iint_Position < ilst_Rows.Count Then iint_Position += 1
    End Sub

    Public Sub Close()
        ilst_Names = New List(Of String)
        ilst_Rows = New List(Of Object())
        iint_Position = 0
        iint_State = ObjectStateEnum.adStateClosed
    End Sub

    Friend Sub Load(ByVal Reader As MySqlDataReader)
        For i As Integer = 0 To Reader.FieldCount - 1
            ilst_Names.Add(Reader.GetName(i))
        Next
        While Reader.Read()
            Dim lobj_Row(Reader.FieldCount - 1) As Object
            For i As Integer = 0 To Reader.FieldCount - 1
                Try
                    lobj_Row(i) = Reader.GetValue(i)
                Catch ex As MySqlConversionException
                    ' A zero date has no Date value: it is read as NULL.
                    lobj_Row(i) = DBNull.Value
                End Try
                If TypeOf lobj_Row(i) Is DateTimeOffset Then lobj_Row(i) = CType(lobj_Row(i), DateTimeOffset).DateTime
            Next
            ilst_Rows.Add(lobj_Row)
        End While
        iint_State = If(Reader.FieldCount > 0, ObjectStateEnum.adStateOpen, ObjectStateEnum.adStateClosed)
    End Sub

    Friend ReadOnly Property Column_Count As Integer
        Get
            Return ilst_Names.Count
        End Get
    End Property

    Friend Function Column_Name(ByVal Index As Integer) As String
        Return ilst_Names(Index)
    End Function

    Friend Function Column_Index(ByVal Name As String) As Integer
        Return ilst_Names.FindIndex(Function(n) String.Equals(n, Name, StringComparison.OrdinalIgnoreCase))
    End Function

    Friend Function Current_Value(ByVal Index As Integer) As Object
        If EOF Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
        Return ilst_Rows(iint_Position)(Index)
    End Function
End Class

Public Class RecordsetClass
    Inherits Recordset
End Class

''' <summary>One open session with the server.</summary>
Public Class Connection
    Private icnn_MySql As MySqlConnection
    Private ReadOnly ierr_Errors As New Errors

    Public Property ConnectionString As String = ""

    Public ReadOnly Property Errors As Errors
        Get
            Return ierr_Errors
        End Get
    End Property

    Public ReadOnly Property State As Integer
        Get
            If icnn_MySql IsNot Nothing AndAlso icnn_MySql.State = Data.ConnectionState.Open Then Return ObjectStateEnum.adStateOpen
            Return ObjectStateEnum.adStateClosed
        End Get
    End Property

    ''' <summary>Opens the session; a failure is kept in Errors and thrown.</summary>
    Public Sub Open(Optional ByVal ConnectionString As String = "", Optional ByVal UserID As String = "", Optional ByVal Password As String = "", Optional ByVal Options As Integer = -1)
        If ConnectionString <> "" Then Me.ConnectionString = ConnectionString
        ierr_Errors.Clear()
        Close()
        Dim lcsb As New MySqlConnectionStringBuilder(Me.ConnectionString)
        If UserID <> "" Then lcsb.UserID = UserID
        If Password <> "" Then lcsb.Password = Password
        lcsb.AllowUserVariables = True
        lcsb.AllowZeroDateTime = False
        lcsb.ConvertZeroDateTime = True
        lcsb.Pooling = False
        icnn_MySql = New MySqlConnection(lcsb.ConnectionString)
        Try
            icnn_MySql.Open()
        Catch ex As MySqlException
            ierr_Errors.Add(ex.Number, ex.Message)
            icnn_MySql = Nothing
            Throw
        End Try
    End Sub

    Public Sub Close()
        If icnn_MySql IsNot Nothing Then
            icnn_MySql.Dispose()
            icnn_MySql = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Runs one statement on the session. A statement with a result set gives an open
    ''' Recordset, any other a closed one; RecordsAffected gets the count. A failure clears
    ''' and fills Errors with the server's message and is thrown, as ADO does.
    ''' </summary>
    Public Function Execute(ByVal CommandText As String, Optional ByRef RecordsAffected As Object = Nothing, Optional ByVal Options As Integer = -1) As Recordset
        Return Execute(CommandText, RecordsAffected, Options, Nothing)
    End Function

    Friend Function Execute(ByVal CommandText As String, ByRef RecordsAffected As Object, ByVal Options As Integer, ByVal Parameters As List(Of Parameter)) As Recordset
        ierr_Errors.Clear()
        If icnn_MySql Is Nothing Then
            ierr_Errors.Add(0, "Operation is not allowed when the object is closed.")
            Throw New InvalidOperationException("Operation is not allowed when the object is closed.")
        End If
        Dim lrst As New Recordset
        Try
            Using lcmd As New MySqlCommand(CommandText, icnn_MySql)
                ' There is no time limit here, unlike ADO, whose CommandTimeout defaults to 30
                ' seconds.
                lcmd.CommandTimeout = 0
                If Parameters IsNot Nothing Then
                    For Each lprm As Parameter In Parameters
                        ' Only the value is bound, by position. The Parameter's Type, and the
                        ' Direction and Size given to CreateParameter, are not used, unlike ADO,
                        ' which sends the value as the declared type.
                        lcmd.Parameters.Add(New MySqlParameter With {.Value = lprm.Value})
                    Next
                End If
                Using lrdr As MySqlDataReader = lcmd.ExecuteReader()
                    lrst.Load(lrdr)
                    ' Later result sets are skipped and lost here. ADO keeps them for
                    ' NextRecordset, which this stub lacks.
                    While lrdr.NextResult()
                    End While
                    RecordsAffected = lrdr.RecordsAffected
                End Using
            End Using
        Catch ex As MySqlException
            ierr_Errors.Add(ex.Number, ex.Message)
            Throw
        End Try
        Return lrst
    End Function
End Class
