' Stand-in for System.Data.SqlServerCe (SQL Server Compact is Windows-only and no registry serves it):
' only the members the program calls, handing the work on to SQLite through Mono.Data.Sqlite.
Imports System.Data
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace System.Data.SqlServerCe

    Public Class SqlCeConnection
        Friend ReadOnly Inner As SqliteConnection

        ''' <summary>Takes SQL Compact's <c>Data Source='path'</c>; a Windows path is turned into this machine's.</summary>
        Public Sub New(ByVal connectionString As String)
            Dim builder As New DbConnectionStringBuilder()
            builder.ConnectionString = connectionString
            Dim path As String = CStr(builder("Data Source")).Replace("\"c, IO.Path.DirectorySeparatorChar)
            Inner = New SqliteConnection("Data Source=" & path)
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub
    End Class

    Public Class SqlCeCommand
        Friend ReadOnly Inner As SqliteCommand

        Public Sub New(ByVal commandText As String, ByVal connection As SqlCeConnection)
            Inner = New SqliteCommand(ToSqlite(commandText), connection.Inner)
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Return Inner.ExecuteNonQuery()
        End Function

        ''' <summary>
        ''' SQL Compact reads N'text' as a Unicode literal; SQLite knows no such prefix, and its
        ''' text is Unicode already. The N in front of a literal is dropped, text inside literals
        ''' is left as it is.
        ''' </summary>
        Friend Shared Function ToSqlite(ByVal sql As String) As String
            If sql Is Nothing Then Return Nothing
            Dim result As New Text.StringBuilder(sql.Length)
            Dim inLiteral As Boolean = False
            For i As Integer = 0 To sql.Length - 1
                Dim c As Char = sql(i)
                If c = "'"c Then
                    inLiteral = Not inLiteral
                ElseIf Not inLiteral AndAlso (c = "N"c OrElse c = "n"c) AndAlso i + 1 < sql.Length AndAlso sql(i + 1) = "'"c _
                    AndAlso (i = 0 OrElse Not (Char.IsLetterOrDigit(sql(i - 1)) OrElse sql(i - 1) = "_"c)) Then
                    Continue For
                End If
                result.Append(c)
            Next
            Return result.ToString()
        End Function
    End Class

    Public Class SqlCeDataAdapter
        Private ReadOnly Adapter As SqliteDataAdapter

        Public Sub New(ByVal selectCommand As SqlCeCommand)
            Adapter = New SqliteDataAdapter(selectCommand.Inner)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Adapter.Fill(dataSet, srcTable)
        End Function
    End Class

End Namespace
