Imports System.Data.Common

''' <summary>
''' The dictionary database behind theDBConnection: SQL Server through SqlClient with
''' prefConnectionString, or for "access" an OleDb connection to the prefDatabase file.
''' query() leaves its rows in reader until the next query or disconnect().
''' </summary>
Public Class DBConnect

    Private dbType As String
    Private conn As DbConnection
    Public reader As DbDataReader

    Public Sub setDataBase(ByVal dbType As String)
        Me.dbType = LCase(dbType)
        conn = Nothing
    End Sub

    ''' <summary>Opens the connection; it is made on first use, for the type setDataBase chose.</summary>
    Public Sub connect()
        If conn Is Nothing Then
            If dbType = "sqlserver" Then
                conn = New SqlClient.SqlConnection(prefConnectionString)
            Else
                conn = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & prefDatabase)
            End If
        End If
        If conn.State <> ConnectionState.Open Then conn.Open()
    End Sub

    Public Sub query(ByVal sql As String)
        If reader IsNot Nothing Then reader.Close()
        Dim cmd As DbCommand = conn.CreateCommand()
        cmd.CommandText = sql
        reader = cmd.ExecuteReader()
    End Sub

    ''' <summary>Runs sql; values go in as the parameters @p0, @p1, ... in their order.</summary>
    Public Function execute(ByVal sql As String, ByVal ParamArray values() As Object) As Integer
        If reader IsNot Nothing Then reader.Close()
        Dim cmd As DbCommand = conn.CreateCommand()
        cmd.CommandText = sql
        For i As Integer = 0 To values.Length - 1
            Dim p As DbParameter = cmd.CreateParameter()
            p.ParameterName = "@p" & i
            p.Value = values(i)
            cmd.Parameters.Add(p)
        Next
        Return cmd.ExecuteNonQuery()
    End Function

    Public Sub disconnect()
        If reader IsNot Nothing Then reader.Close()
        reader = Nothing
        If conn IsNot Nothing Then conn.Close()
    End Sub

End Class
