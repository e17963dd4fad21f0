' Stand-in for the Jet OLE DB provider (a Windows DLL; Mono's System.Data.OleDb only throws).
' These classes take the place of System.Data.OleDb's and hand the SQL to SQLite through
' Microsoft.Data.Sqlite: the database file named by the Jet connection string is an SQLite file.
Imports System.Data.Common
Imports Microsoft.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Inherits SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ' "Provider=...;Data Source=C:\...\Geb.mdb" becomes "Data Source=C:/.../Geb.mdb": native
        ' SQLite gets the path as it stands, so backslashes are turned round. Like Jet, a missing
        ' file is an error and is not created.
        Public Overrides Property ConnectionString As String
            Get
                Return MyBase.ConnectionString
            End Get
            Set(ByVal value As String)
                Dim jet As New DbConnectionStringBuilder With {.ConnectionString = value}
                Dim Datei As Object = Nothing
                If jet.TryGetValue("Data Source", Datei) Then value = "Mode=ReadWrite;Data Source=" & CStr(Datei).Replace("\", "/")
                MyBase.ConnectionString = value
            End Set
        End Property
    End Class

    Public Class OleDbCommand
        Inherits SqliteCommand

        Public Sub New()
        End Sub

        Public Sub New(ByVal commandText As String, ByVal connection As OleDbConnection)
            MyBase.New(commandText, connection)
        End Sub

        ' OleDb binds its ? placeholders by position, SQLite by name: each ? and the parameter at
        ' the same position get the name @p1, @p2, ...
        Public Overloads Overrides Function ExecuteReader(ByVal behavior As CommandBehavior) As SqliteDataReader
            Dim teile() As String = CommandText.Split("?"c)
            If teile.Length > 1 Then
                Dim sql As New Text.StringBuilder(teile(0))
                For i As Integer = 1 To teile.Length - 1
                    sql.Append("@p" & i).Append(teile(i))
                Next
                CommandText = sql.ToString()
                For i As Integer = 0 To Parameters.Count - 1
                    Parameters(i).ParameterName = "@p" & (i + 1)
                Next
            End If
            Return MyBase.ExecuteReader(behavior)
        End Function
    End Class

    Public Class OleDbParameter
        Inherits SqliteParameter
    End Class

    Public Class OleDbDataAdapter
        Inherits DbDataAdapter
    End Class

    Public MustInherit Class OleDbDataReader
        Inherits DbDataReader
    End Class

End Namespace
