' Stand-in for System.Data.OleDb and the Jet engine, which Mono lacks: the calls the program makes
' run on an SQLite file through Mono.Data.Sqlite. The connection string's Data Source file is
' opened as that SQLite file; Provider and password are ignored. A missing file is made from the
' .sql file of the same name beside it, when there is one. Values bind by position, as in OLE DB.
Imports System.Data.Common
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend Class OleDbConnection
        Friend Inner As New SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal ConnectionString As String)
            Me.ConnectionString = ConnectionString
        End Sub

        Private File As String

        Public Property ConnectionString() As String
            Get
                Return Inner.ConnectionString
            End Get
            Set(ByVal value As String)
                Dim Builder As New DbConnectionStringBuilder With {.ConnectionString = value}
                File = CStr(Builder("Data Source")).Replace("\", "/")
                Inner.ConnectionString = "Data Source=" & File
            End Set
        End Property

        Public Sub Open()
            Dim Script As String = Path.ChangeExtension(File, ".sql")
            Dim Create As Boolean = Not IO.File.Exists(File) And IO.File.Exists(Script)
            Inner.Open()
            If Create Then
                Using Command As New SqliteCommand(IO.File.ReadAllText(Script), Inner)
                    Command.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub
    End Class

    Friend Class OleDbCommand
        Friend Inner As New SqliteCommand

        Public Sub New()
        End Sub

        Public Sub New(ByVal CommandText As String, ByVal Connection As OleDbConnection)
            Me.CommandText = CommandText
            Me.Connection = Connection
        End Sub

        Public Property CommandText() As String
            Get
                Return Inner.CommandText
            End Get
            Set(ByVal value As String)
                Inner.CommandText = value
            End Set
        End Property

        Private Owner As OleDbConnection

        Public Property Connection() As OleDbConnection
            Get
                Return Owner
            End Get
            Set(ByVal value As OleDbConnection)
                Owner = value
                Inner.Connection = value.Inner
            End Set
        End Property

        Public ReadOnly Property Parameters() As SqliteParameterCollection
            Get
                Return Inner.Parameters
            End Get
        End Property

        ''' <summary>
        ''' Names the n-th value added after the n-th placeholder in the text, whatever its own name.
        ''' </summary>
        Friend Function Bound() As SqliteCommand
            Dim Marks As MatchCollection = Regex.Matches(CommandText, "@\w+")
            For i As Integer = 0 To Math.Min(Marks.Count, Inner.Parameters.Count) - 1
                Inner.Parameters(i).ParameterName = Marks(i).Value
            Next
            Return Inner
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return Bound().ExecuteNonQuery()
        End Function
    End Class

    Friend Class OleDbDataAdapter
        Private Inner As New SqliteDataAdapter
        Private Command As OleDbCommand

        Public Property SelectCommand() As OleDbCommand
            Get
                Return Command
            End Get
            Set(ByVal value As OleDbCommand)
                Command = value
                Inner.SelectCommand = value.Inner
            End Set
        End Property

        Public Function Fill(ByVal DataSet As DataSet) As Integer
            Command.Bound()
            Return Inner.Fill(DataSet)
        End Function

        Public Function Fill(ByVal DataTable As DataTable) As Integer
            Command.Bound()
            Return Inner.Fill(DataTable)
        End Function
    End Class
End Namespace
