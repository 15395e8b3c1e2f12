' Stand-in for the Jet OLE DB provider (System.Data.OleDb with Provider=Microsoft.Jet.OLEDB.4.0),
' which exists on Windows only; Mono's System.Data.OleDb is not implemented. The files of src/ reach
' it as OleDb.X through the project import "OleDb = JetOleDb". Only the members that src/ uses.
' The account store is an SQLite file, handed to Mono.Data.Sqlite: the connection string's
' Data Source names it, with |DataDirectory| the AppDomain's DataDirectory data if set, else the
' program's folder. The given SQL stays as written: "?" parameters are bound by position (names
' given to AddWithValue are not matched), and Jet's "SELECT TOP n ..." is sent as SQLite's
' "SELECT ... LIMIT n". Errors from SQLite come out as OleDbException.
' Names from System.Data, System.IO and Mono.Data.Sqlite are written in full (no project-wide
' imports for them).


Namespace JetOleDb

    ''' <summary>
    ''' An error from the account store, e.g. a duplicate key, with a readable Message.
    ''' </summary>
    Public Class OleDbException
        Inherits System.Data.Common.DbException

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(ByVal message As String, ByVal innerException As Exception)
            MyBase.New(message, innerException)
        End Sub

        ''' <summary>
        ''' SQLite's message ("Constraint" on one line, the detail on the next) made one line; a
        ''' key violation gets a sentence in front, e.g. "The value is already in the account store
        ''' and may be there only once (UNIQUE constraint failed: Table2.MailboxName)."
        ''' </summary>
        Friend Shared Function FromSqlite(ByVal ex As Mono.Data.Sqlite.SqliteException) As OleDbException
            Dim lines As New List(Of String)
            For Each line As String In ex.Message.Split(New Char() {ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                If line.Trim <> "" Then
                    lines.Add(line.Trim)
                End If
            Next
            Dim detail As String = String.Join(": ", lines.ToArray)
            If ex.ErrorCode = Mono.Data.Sqlite.SQLiteErrorCode.Constraint AndAlso lines.Count > 1 Then
                detail = lines(lines.Count - 1)
                If detail.IndexOf("UNIQUE", StringComparison.OrdinalIgnoreCase) >= 0 OrElse detail.IndexOf("PRIMARY KEY", StringComparison.OrdinalIgnoreCase) >= 0 Then
                    Return New OleDbException("The value is already in the account store and may be there only once (" & detail & ").", ex)
                End If
            End If
            Return New OleDbException("Account store error: " & detail, ex)
        End Function
    End Class

    ''' <summary>
    ''' A connection to the SQLite file that the connection string's Data Source names. Open fails
    ''' with OleDbException when the file is missing, as Jet does, instead of creating an empty one.
    ''' </summary>
    Public Class OleDbConnection
        Implements IDisposable

        Private connString As String = ""
        Friend Inner As Mono.Data.Sqlite.SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Me.connString = connectionString
        End Sub

        Public Property ConnectionString() As String
            Get
                Return Me.connString
            End Get
            Set(ByVal value As String)
                Me.connString = value
            End Set
        End Property

        Friend ReadOnly Property IsOpen() As Boolean
            Get
                Return Me.Inner IsNot Nothing AndAlso Me.Inner.State = System.Data.ConnectionState.Open
            End Get
        End Property

        Public Sub Open()
            If Me.IsOpen Then
                Throw New InvalidOperationException("The connection is already open.")
            End If
            Dim path As String = DataSourcePath(Me.connString)
            If Not System.IO.File.Exists(path) Then
                Throw New OleDbException("Could not find file '" & path & "'.")
            End If
            Me.Inner = New Mono.Data.Sqlite.SqliteConnection("Data Source=" & path & ";Version=3")
            Try
                Me.Inner.Open()
            Catch ex As Mono.Data.Sqlite.SqliteException
                Me.Inner.Dispose()
                Me.Inner = Nothing
                Throw OleDbException.FromSqlite(ex)
            End Try
        End Sub

        ''' <summary>
        ''' Closing twice, or closing a connection never opened, does nothing.
        ''' </summary>
        Public Sub Close()
            If Me.Inner IsNot Nothing Then
                Me.Inner.Close()
                Me.Inner.Dispose()
                Me.Inner = Nothing
            End If
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Me.Close()
        End Sub

        ''' <summary>
        ''' The file that "Data Source=..." names, e.g. "|DataDirectory|\AccountStore.mdb" gives
        ''' "/path/of/program/AccountStore.mdb". Backslashes become "/".
        ''' </summary>
        Friend Shared Function DataSourcePath(ByVal connectionString As String) As String
            Dim source As String = Nothing
            For Each part As String In If(connectionString, "").Split(";"c)
                Dim eq As Integer = part.IndexOf("="c)
                If eq > 0 AndAlso String.Equals(part.Substring(0, eq).Trim, "Data Source", StringComparison.OrdinalIgnoreCase) Then
                    source = part.Substring(eq + 1).Trim.Trim(""""c)
                End If
            Next
            If String.IsNullOrEmpty(source) Then
                Throw New ArgumentException("The connection string names no Data Source.")
            End If
            Const dataDirectory As String = "|DataDirectory|"
            If source.StartsWith(dataDirectory, StringComparison.OrdinalIgnoreCase) Then
                Dim folder As String = TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String)
                If String.IsNullOrEmpty(folder) Then
                    folder = AppDomain.CurrentDomain.BaseDirectory
                End If
                source = folder.TrimEnd("/"c, "\"c) & "/" & source.Substring(dataDirectory.Length).TrimStart("/"c, "\"c)
            End If
            Return source.Replace("\"c, "/"c)
        End Function
    End Class

    Public Class OleDbParameter
        Public Property ParameterName() As String
        Public Property Value() As Object
    End Class

    ''' <summary>
    ''' The command's parameters in the order added, which is the order of the "?" marks.
    ''' </summary>
    Public Class OleDbParameterCollection
        Friend ReadOnly Items As New List(Of OleDbParameter)

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Dim p As New OleDbParameter
            p.ParameterName = parameterName
            p.Value = value
            Me.Items.Add(p)
            Return p
        End Function

    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Private ReadOnly params As New OleDbParameterCollection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            Me.CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Property CommandText() As String

        Public Property Connection() As OleDbConnection

        Public ReadOnly Property Parameters() As OleDbParameterCollection
            Get
                Return Me.params
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Using cmd As Mono.Data.Sqlite.SqliteCommand = Me.Build()
                Try
                    Return cmd.ExecuteNonQuery()
                Catch ex As Mono.Data.Sqlite.SqliteException
                    Throw OleDbException.FromSqlite(ex)
                End Try
            End Using
        End Function

        ''' <summary>
        ''' With CommandBehavior.CloseConnection, closing the reader closes this command's
        ''' connection.
        ''' </summary>
        Public Function ExecuteReader(ByVal behavior As System.Data.CommandBehavior) As OleDbDataReader
            Dim cmd As Mono.Data.Sqlite.SqliteCommand = Me.Build()
            Try
                Dim reader As Mono.Data.Sqlite.SqliteDataReader = cmd.ExecuteReader(behavior And Not System.Data.CommandBehavior.CloseConnection)
                Dim toClose As OleDbConnection = Nothing
                If (behavior And System.Data.CommandBehavior.CloseConnection) = System.Data.CommandBehavior.CloseConnection Then
                    toClose = Me.Connection
                End If
                Return New OleDbDataReader(reader, cmd, toClose)
            Catch ex As Mono.Data.Sqlite.SqliteException
                cmd.Dispose()
                Throw OleDbException.FromSqlite(ex)
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        ''' <summary>
        ''' An SQLite command on the open connection, with the text turned into SQLite's form and
        ''' the parameters added without names, so they fill the "?" marks by position.
        ''' </summary>
        Friend Function Build() As Mono.Data.Sqlite.SqliteCommand
            If Me.Connection Is Nothing OrElse Not Me.Connection.IsOpen Then
                Throw New InvalidOperationException("The command needs an open connection.")
            End If
            Dim cmd As New Mono.Data.Sqlite.SqliteCommand(ToSqlite(Me.CommandText), Me.Connection.Inner)
            For Each p As OleDbParameter In Me.params.Items
                Dim sp As New Mono.Data.Sqlite.SqliteParameter
                sp.Value = If(p.Value, DBNull.Value)
                cmd.Parameters.Add(sp)
            Next
            Return cmd
        End Function

        ''' <summary>
        ''' Jet's "SELECT [DISTINCT] TOP n rest" becomes "SELECT [DISTINCT] rest LIMIT n"; any other
        ''' text is sent unchanged.
        ''' </summary>
        Friend Shared Function ToSqlite(ByVal sql As String) As String
            Dim topForm As New System.Text.RegularExpressions.Regex("^(\s*SELECT\s+)(DISTINCT\s+)?TOP\s+(\d+)\s+(.*?)\s*;?\s*$", System.Text.RegularExpressions.RegexOptions.IgnoreCase Or System.Text.RegularExpressions.RegexOptions.Singleline)
            Dim m As System.Text.RegularExpressions.Match = topForm.Match(If(sql, ""))
            If Not m.Success Then
                Return sql
            End If
            Return m.Groups(1).Value & m.Groups(2).Value & m.Groups(4).Value & " LIMIT " & m.Groups(3).Value
        End Function
    End Class

    Public Class OleDbDataReader
        Implements IDisposable

        Private ReadOnly reader As Mono.Data.Sqlite.SqliteDataReader
        Private ReadOnly command As Mono.Data.Sqlite.SqliteCommand
        Private ReadOnly connectionToClose As OleDbConnection

        Friend Sub New(ByVal reader As Mono.Data.Sqlite.SqliteDataReader, ByVal command As Mono.Data.Sqlite.SqliteCommand, ByVal connectionToClose As OleDbConnection)
            Me.reader = reader
            Me.command = command
            Me.connectionToClose = connectionToClose
        End Sub

        Public Function Read() As Boolean
            Try
                Return Me.reader.Read()
            Catch ex As Mono.Data.Sqlite.SqliteException
                Throw OleDbException.FromSqlite(ex)
            End Try
        End Function

        Public ReadOnly Property HasRows() As Boolean
            Get
                Return Me.reader.HasRows
            End Get
        End Property

        ''' <summary>
        ''' The value of the current row's column at index i; DBNull.Value for a null.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal i As Integer) As Object
            Get
                Return Me.reader(i)
            End Get
        End Property

        Public Sub Close()
            If Not Me.reader.IsClosed Then
                Me.reader.Close()
                Me.command.Dispose()
            End If
            If Me.connectionToClose IsNot Nothing Then
                Me.connectionToClose.Close()
            End If
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Me.Close()
        End Sub
    End Class

    ''' <summary>
    ''' Fills a DataTable from its SelectCommand, opening the connection for the fill and closing
    ''' it again when it found it closed.
    ''' </summary>
    Public Class OleDbDataAdapter
        Implements IDisposable

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Property SelectCommand() As OleDbCommand

        Public Function Fill(ByVal dataTable As System.Data.DataTable) As Integer
            Dim conn As OleDbConnection = Me.SelectCommand.Connection
            Dim opened As Boolean = False
            If conn IsNot Nothing AndAlso Not conn.IsOpen Then
                conn.Open()
                opened = True
            End If
            Try
                Using cmd As Mono.Data.Sqlite.SqliteCommand = Me.SelectCommand.Build()
                    Using adapter As New Mono.Data.Sqlite.SqliteDataAdapter(cmd)
                        Return adapter.Fill(dataTable)
                    End Using
                End Using
            Catch ex As Mono.Data.Sqlite.SqliteException
                Throw OleDbException.FromSqlite(ex)
            Finally
                If opened Then
                    conn.Close()
                End If
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
