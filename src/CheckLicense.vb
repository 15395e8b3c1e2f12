''' <summary>
''' Validates and binds license keys against a SQL Server table, eamprolicense, with one local check
''' alongside. Rows are found by license key in amalgatekey, and column ordinal 1 holds the
''' machine's unique key, or DBNull while the key is unbound. returnlicensekey claims an unbound key
''' for a machine, and checklicensevalidity only compares the stored value with the caller's.
''' unregisterlicense resets a row so that another machine can claim the key. Each server function
''' opens and disposes its own connection.
''' </summary>
Module CheckLicense
    ''' <summary>
    ''' Local check with no server call. Any exception from reading the setting or from
    ''' Crypto.Decrypt counts as unlicensed.
    ''' </summary>
    Public Function Checklicense() As Boolean
        Try
            Return Crypto.Decrypt(My.Settings.FullVersion, "extractorpro")
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Returns True if the key's row is unbound (it then stores uniquekey) or already holds
    ''' uniquekey. It returns False for an unknown key, a different machine, or any exception,
    ''' including a failed connection.
    ''' </summary>
    Public Function returnlicensekey(ByVal licensekey As String, ByVal uniquekey As String) As Boolean
        Try
            Dim processkey As String = String.Empty
            Dim connectionstr As String = "Data Source=licenseserver.example;Initial Catalog=LicenseDb;User Id=license_user;Password=YOUR_PASSWORD"
            Dim myconnection As New SqlClient.SqlConnection(connectionstr)
            myconnection.Open()
            Dim mycommand As String = "SELECT * FROM eamprolicense WHERE amalgatekey=@licensekey"
            Dim ourcommand As New SqlClient.SqlCommand(mycommand, myconnection)
            ourcommand.Parameters.AddWithValue("@licensekey", licensekey)
            ' CloseConnection makes closing the reader also close the connection.
            Dim ourdatareader As SqlClient.SqlDataReader = ourcommand.ExecuteReader(CommandBehavior.CloseConnection)
            If ourdatareader.HasRows Then
                ' Only the first row for the key is examined.
                ourdatareader.Read()
                ' Ordinal 1 of SELECT * is read by position. DBNull here means no machine has
                ' claimed the key yet.
                If IsDBNull(ourdatareader(1)) = False Then
                    processkey = ourdatareader(1)
                    If uniquekey = processkey Then
                        returnlicensekey = True
                    Else
                        returnlicensekey = False
                    End If
                Else
                    ' The reader must be closed before the connection can run another command, so
                    ' the connection is closed and reopened for the UPDATE.
                    ourdatareader.Close()
                    myconnection.Close()
                    mycommand = "UPDATE eamprolicense SET processkey=@uniquekey WHERE amalgatekey=@licensekey"
                    myconnection.Open()
                    Dim commandtwo As New SqlClient.SqlCommand(mycommand, myconnection)
                    commandtwo.Parameters.AddWithValue("@uniquekey", uniquekey)
                    commandtwo.Parameters.AddWithValue("@licensekey", licensekey)
                    Dim rowsaffected As Integer = commandtwo.ExecuteNonQuery
                    ' The first caller to present an unbound key claims it. For example,
                    ' returnlicensekey("K","M1") binds M1, and a later call with ("K","M2")
                    ' returns False.
                    returnlicensekey = True
                End If
            Else
                returnlicensekey = False
            End If
            ourdatareader.Close()
            myconnection.Close()
            myconnection.Dispose()
            myconnection = Nothing
        Catch ex As Exception
            returnlicensekey = False
        End Try
    End Function
    ''' <summary>
    ''' Does the same lookup without writing. An unbound key is reported invalid rather than
    ''' claimed.
    ''' </summary>
    Public Function checklicensevalidity(ByVal licensekey As String, ByVal uniquekey As String) As Boolean
        Dim processkey As String = String.Empty
        Dim connectionstr As String = "Data Source=licenseserver.example;Initial Catalog=LicenseDb;User Id=license_user;Password=YOUR_PASSWORD"
        Dim myconnection As New SqlClient.SqlConnection(connectionstr)
        Try
            myconnection.Open()
        Catch ex As Exception
            ' End terminates the whole application, so the caller never receives a result when the
            ' server is unreachable.
            MsgBox("Error connecting with license server. Please check your internet connection and try again.")
            End
        End Try

        Dim mycommand As String = "SELECT * FROM eamprolicense WHERE amalgatekey=@licensekey"
        Dim ourcommand As New SqlClient.SqlCommand(mycommand, myconnection)
        ourcommand.Parameters.AddWithValue("@licensekey", licensekey)
        Dim ourdatareader As SqlClient.SqlDataReader = Nothing
        Try
            ourdatareader = ourcommand.ExecuteReader(CommandBehavior.CloseConnection)
        Catch ex As Exception
            ' A failed query also ends the application, after showing the provider's message.
            MsgBox("Error connecting with license server. Please check your internet connection and try again. Original Message" + vbNewLine + ex.Message)
            End
        End Try

        If ourdatareader.HasRows Then
            ourdatareader.Read()
            If IsDBNull(ourdatareader(1)) = False Then
                processkey = ourdatareader(1)
                If uniquekey = processkey Then
                    checklicensevalidity = True
                Else
                    checklicensevalidity = False
                End If
            Else
                ' An unbound key is not valid here; returnlicensekey must bind it first.
                checklicensevalidity = False
            End If
        Else
            checklicensevalidity = False
        End If
        ourdatareader.Close()
        myconnection.Close()
        myconnection.Dispose()
        myconnection = Nothing
    End Function
    ''' <summary>
    ''' Releases a binding by deleting the key's row and inserting a fresh one containing only
    ''' amalgatekey, which leaves processkey unset. For example, after unregistering "K" bound to
    ''' M1, returnlicensekey("K","M2") binds M2 and returns True. Any exception returns False.
    ''' </summary>
    Public Function unregisterlicense(ByVal licensekey As String) As Boolean
        Try
            Dim connectionstr As String = "Data Source=licenseserver.example;Initial Catalog=LicenseDb;User Id=license_user;Password=YOUR_PASSWORD"
            Dim myconnection As New SqlClient.SqlConnection(connectionstr)
            myconnection.Open()
            Dim mycommand As String = "DELETE FROM eamprolicense WHERE amalgatekey=@licensekey"
            Dim ourcommand As New SqlClient.SqlCommand(mycommand, myconnection)
            ourcommand.Parameters.AddWithValue("@licensekey", licensekey)
            Dim rowaffected As Integer = ourcommand.ExecuteNonQuery()
            myconnection.Close()
            mycommand = "INSERT INTO eamprolicense (amalgatekey) VALUES (@licensekey)"
            myconnection.Open()
            Dim ourcommandtwo As New SqlClient.SqlCommand(mycommand, myconnection)
            ourcommandtwo.Parameters.AddWithValue("@licensekey", licensekey)
            rowaffected = ourcommandtwo.ExecuteNonQuery()
            myconnection.Close()
            myconnection.Dispose()
            myconnection = Nothing
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Module
