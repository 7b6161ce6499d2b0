' Stand-in for System.Data.SqlServerCe (SQL Server Compact is Windows-only native code and can't be
' had here). The .sdf files are SQLite databases; the work is handed to Mono.Data.Sqlite. Only the
' members the program calls are here.
Imports System.Data
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.SqlServerCe

    Public Class SqlCeConnection
        Friend ReadOnly Inner As New SqliteConnection()
        Private ReadOnly X_Source As String

        ''' <summary>
        ''' "Data Source=|DataDirectory|\Name.sdf;Password=...". The password is accepted and not checked.
        ''' </summary>
        Public Sub New(ByVal connectionString As String)
            X_Source = Regex.Match(connectionString, "Data Source\s*=\s*([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value.Trim()
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        ''' <summary>
        ''' |DataDirectory| is the AppDomain's "DataDirectory" value when the connection opens, else the
        ''' exe's folder. As SQL CE does, a missing file is an error, not a new empty database.
        ''' </summary>
        Public Sub Open()
            Dim X_Dir As String = If(TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String), AppDomain.CurrentDomain.BaseDirectory)
            Inner.ConnectionString = "Data Source=" & X_Source.Replace("|DataDirectory|", X_Dir.TrimEnd("/"c, "\"c) & "\").Replace("\"c, Path.DirectorySeparatorChar) & ";FailIfMissing=True"
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub
    End Class

    Public Class SqlCeCommand
        Friend ReadOnly Inner As SqliteCommand

        Public Sub New(ByVal commandText As String, ByVal connection As SqlCeConnection)
            ' SQL CE takes "DELETE table WHERE ..."; SQLite wants "DELETE FROM table".
            Inner = New SqliteCommand(Regex.Replace(commandText, "^\s*DELETE\s+(?!FROM\b)", "DELETE FROM ", RegexOptions.IgnoreCase), connection.Inner)
            Parameters = New SqlCeParameterCollection(Inner)
        End Sub

        Public ReadOnly Property Parameters As SqlCeParameterCollection

        Public Function ExecuteReader() As SqlCeDataReader
            Return New SqlCeDataReader(Inner.ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return Inner.ExecuteNonQuery()
        End Function
    End Class

    Public Class SqlCeParameterCollection
        Private ReadOnly X_Cmd As SqliteCommand

        Friend Sub New(ByVal command As SqliteCommand)
            X_Cmd = command
        End Sub

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            X_Cmd.Parameters.AddWithValue(parameterName, value)
        End Sub
    End Class

    Public Class SqlCeDataReader
        Private ReadOnly Inner As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            Inner = reader
        End Sub

        Public Function Read() As Boolean
            Return Inner.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Inner(name)
            End Get
        End Property

        Public Sub Close()
            Inner.Close()
        End Sub
    End Class

    Public Class SqlCeDataAdapter
        Private ReadOnly Inner As SqliteDataAdapter

        Public Sub New(ByVal selectCommand As SqlCeCommand)
            Inner = New SqliteDataAdapter(selectCommand.Inner)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Inner.Fill(dataSet, srcTable)
        End Function
    End Class

End Namespace
