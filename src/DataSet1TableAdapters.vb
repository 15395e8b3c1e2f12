Namespace DataSet1TableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    ''' <remarks>
    ''' Fills DataSet1.Table1, the accounts and the shipped provider settings, from the account
    ''' store that My.Settings.AccountStoreConnectionString names.
    ''' </remarks>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class Table1TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        ''' <summary>
        ''' True: Fill empties the table first, so the table shows the store as it is now.
        ''' </summary>
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads every row of Table1 and returns the number of rows read.
        ''' </summary>
        Public Overridable Function Fill(ByVal dataTable As DataSet1.Table1DataTable) As Integer
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim connection As New OleDb.OleDbConnection(My.Settings.AccountStoreConnectionString)
            Dim command As New OleDb.OleDbCommand("SELECT AccName, AccPass, Popserver, Popport, EnableSSL, Custom1, Custom2, Custom3, IsSystem FROM Table1", connection)
            Dim adapter As New OleDb.OleDbDataAdapter(command)
            Try 
                Return adapter.Fill(dataTable)
            Finally
                connection.Close
                connection.Dispose
            End Try
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    ''' <remarks>
    ''' Fills DataSet1.Table2, the mailbox names, and adds or removes one name at a time.
    ''' </remarks>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class Table2TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        ''' <summary>
        ''' True: Fill empties the table first, so a refill after an insert or delete shows the
        ''' store as it is now instead of appending to the list.
        ''' </summary>
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads the mailbox names in the order they were added, so the twelve standard names that
        ''' the store ships with come first (the lists never delete their first twelve entries).
        ''' </summary>
        Public Overridable Function Fill(ByVal dataTable As DataSet1.Table2DataTable) As Integer
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim connection As New OleDb.OleDbConnection(My.Settings.AccountStoreConnectionString)
            Dim command As New OleDb.OleDbCommand("SELECT MailboxName FROM Table2 ORDER BY rowid", connection)
            Dim adapter As New OleDb.OleDbDataAdapter(command)
            Try 
                Return adapter.Fill(dataTable)
            Finally
                connection.Close
                connection.Dispose
            End Try
        End Function
        
        ''' <summary>
        ''' Adds a mailbox name; a name already there raises OleDbException.
        ''' </summary>
        Public Overridable Function InsertQuery(ByVal MailboxName As String) As Integer
            Return Me.Execute("INSERT INTO Table2 (MailboxName) VALUES (?)", MailboxName)
        End Function
        
        ''' <summary>
        ''' Removes a mailbox name; a name not there removes nothing and returns 0.
        ''' </summary>
        Public Overridable Function DeleteQuery(ByVal MailboxName As String) As Integer
            Return Me.Execute("DELETE FROM Table2 WHERE MailboxName = ?", MailboxName)
        End Function
        
        ''' <summary>
        ''' Runs one statement with the mailbox name as its only parameter and returns the number
        ''' of rows it changed.
        ''' </summary>
        Private Function Execute(ByVal sql As String, ByVal MailboxName As String) As Integer
            If (MailboxName Is Nothing) Then
                Throw New Global.System.ArgumentNullException("MailboxName")
            End If
            Dim connection As New OleDb.OleDbConnection(My.Settings.AccountStoreConnectionString)
            Dim command As New OleDb.OleDbCommand(sql, connection)
            command.Parameters.AddWithValue("MailboxName", MailboxName)
            connection.Open
            Try 
                Return command.ExecuteNonQuery
            Finally
                connection.Close
                connection.Dispose
                command.Dispose
            End Try
        End Function
    End Class
End Namespace
