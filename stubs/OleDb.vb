' Stand-in for System.Data.OleDb and the Jet OLE DB provider, which Mono does not have: only the
' members that the program calls, handing the work on to SQLite through Mono.Data.Sqlite. The
' file named by Data Source is opened as an SQLite database.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Inner As New SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ' Only Data Source is read; a backslash in it is taken as the path separator.
        Public Property ConnectionString As String
            Get
                ' Returns the SQLite string built from Data Source, with backslashes replaced, not
                ' the string as set, which the real OleDbConnection returns.
                Return Inner.ConnectionString
            End Get
            Set(ByVal value As String)
                For Each part As String In value.Split(";"c)
                    Dim pair() As String = part.Split(New Char() {"="c}, 2)
                    If pair.Length = 2 AndAlso pair(0).Trim().ToLowerInvariant() = "data source" Then
                        Inner.ConnectionString = "Data Source=" & pair(1).Trim().Replace("\"c, IO.Path.DirectorySeparatorChar)
                    End If
                Next
            End Set
        End Property

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Friend ReadOnly Inner As New SqliteCommand
        Private _connection As OleDbConnection

        Public Sub New()
            Parameters = New OleDbParameterCollection(Inner)
        End Sub

        Public Property Connection As OleDbConnection
            Get
                Return _connection
            End Get
            Set(ByVal value As OleDbConnection)
                _connection = value
                ' Setting Nothing throws here through value.Inner, while the real OleDbCommand
                ' accepts Nothing.
                Inner.Connection = value.Inner
            End Set
        End Property

        Public Property CommandText As String
            Get
                Return Inner.CommandText
            End Get
            Set(ByVal value As String)
                Inner.CommandText = value
            End Set
        End Property

        Public ReadOnly Property Parameters As OleDbParameterCollection

        Public Function ExecuteNonQuery() As Integer
            Return Inner.ExecuteNonQuery()
        End Function
    End Class

    ' Parameters are positional, as the ? marks of Jet's SQL are.
    Public Class OleDbParameter
        Friend ReadOnly Inner As New SqliteParameter

        Public Property SourceColumn As String
            Get
                Return Inner.SourceColumn
            End Get
            Set(ByVal value As String)
                Inner.SourceColumn = value
            End Set
        End Property

        Public Property SourceVersion As DataRowVersion
            Get
                Return Inner.SourceVersion
            End Get
            Set(ByVal value As DataRowVersion)
                Inner.SourceVersion = value
            End Set
        End Property
    End Class

    Public Class OleDbParameterCollection
        Private ReadOnly _command As SqliteCommand

        Friend Sub New(ByVal command As SqliteCommand)
            _command = command
        End Sub

        Public Function Add(ByVal value As OleDbParameter) As OleDbParameter
            _command.Parameters.Add(value.Inner)
            Return value
        End Function
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly _inner As New SqliteDataAdapter

        Public Property SelectCommand As OleDbCommand
        Public Property InsertCommand As OleDbCommand
        Public Property UpdateCommand As OleDbCommand
        Public Property DeleteCommand As OleDbCommand

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            _inner.SelectCommand = SelectCommand.Inner
            Return _inner.Fill(dataTable)
        End Function

        Public Function Update(ByVal dataTable As DataTable) As Integer
            ' This stub needs all three commands set even when no changed row needs one; the real
            ' adapter requires only the commands that the changed rows use.
            _inner.InsertCommand = InsertCommand.Inner
            _inner.UpdateCommand = UpdateCommand.Inner
            _inner.DeleteCommand = DeleteCommand.Inner
            Return _inner.Update(dataTable)
        End Function
    End Class

End Namespace
