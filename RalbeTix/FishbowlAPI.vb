' Connects the program to an inventory system through two channels: a direct database connection,
' which is Firebird or MySQL depending on whether a MySQL server name is set, and a JSON API
' client session. The usual order is LoadAllCredentialsFromSettings, then OpenConnection for the
' database and OpenAPIConnection for the client, then the insert and query methods, and finally
' CloseConnection, which releases both. InsertOrder and InsertCustomer send imports through the
' client and then read the new record's id back from the database. ReadRows runs parameterized
' queries on this instance's connection. The id lookups and SelectFirstRow go through MyFishbowl
' rather than Me, so MyFishbowl must hold the open database connection when they run.
Imports FirebirdSql.Data.FirebirdClient
Imports MySql.Data.MySqlClient

Public Class FishbowlAPI
    Private m_FirebirdConnection As FbConnection
    Private m_FirebirdConnectionString As String
    ''' <summary>
    ''' The API session shared by OpenAPIConnection, InsertOrder, InsertCustomer and
    ''' CloseConnection; the inserts need it logged in first.
    ''' </summary>
    Private WithEvents m_Fishbowl As CALDERIX.Fishbowl.Client.Clients.FishbowlJSONClient
    Private m_Username As String
    Private m_Password As String
    Private m_Port As Integer
    Private m_FirebirdServer As String
    Private m_FirebirdDatabase As String
    Private m_Timeout As Integer
    Private m_key As String
    ''' <summary>
    ''' Opened by OpenConnection only when the MySQL branch is chosen; the Firebird field plays the
    ''' same role otherwise.
    ''' </summary>
    Private m_MySQLConnection As MySqlConnection
    Private m_MySQLDatabase As String
    Private m_MySQLServer As String
    Private m_MySQLPort As String
    ''' <summary>
    ''' These starting values hold until LoadAllCredentialsFromSettings or the MySQLUser and
    ''' MySQLPass setters replace them.
    ''' </summary>
    Private m_MySQLUser As String = "DB_USER_PLACEHOLDER"
    Private m_MySQLPass As String = "DB_PASSWORD_PLACEHOLDER"

    Public Property Username As String
        Get
            Return m_Username
        End Get
        Set(value As String)
            m_Username = value
        End Set
    End Property

    Public Property Password As String
        Get
            Return m_Password
        End Get
        Set(value As String)
            m_Password = value
        End Set
    End Property

    Public Property FirebirdServer As String
        Get
            Return m_FirebirdServer
        End Get
        Set(value As String)
            m_FirebirdServer = value
        End Set
    End Property

    Public Property FirebirdDatabase As String
        Get
            Return m_FirebirdDatabase
        End Get
        Set(value As String)
            m_FirebirdDatabase = value
        End Set
    End Property

    Public Property Port As Integer
        Get
            Return m_Port
        End Get
        Set(value As Integer)
            m_Port = value
        End Set
    End Property

    Public Property Timeout As Integer
        Get
            Return m_Timeout
        End Get
        Set(value As Integer)
            m_Timeout = value
        End Set
    End Property

    Public Property MySQLDatabase As String
        Get
            Return m_MySQLDatabase
        End Get
        Set(value As String)
            m_MySQLDatabase = value
        End Set
    End Property

    Public Property MySQLServer As String
        Get
            Return m_MySQLServer
        End Get
        Set(value As String)
            m_MySQLServer = value
        End Set
    End Property

    ''' <summary>
    ''' The backing field is a String, so the getter and setter convert between String and Integer,
    ''' and a non-numeric stored value fails on read.
    ''' </summary>
    Public Property MySQLPort As Integer
        Get
            Return m_MySQLPort
        End Get
        Set(value As Integer)
            m_MySQLPort = value
        End Set
    End Property

    Public Property MySQLUser As String
        Get
            Return m_MySQLUser
        End Get
        Set(value As String)
            m_MySQLUser = value
        End Set
    End Property

    Public Property MySQLPass As String
        Get
            Return m_MySQLPass
        End Get
        Set(value As String)
            m_MySQLPass = value
        End Set
    End Property

    Public ReadOnly Property Connection As IDbConnection
        Get
            ' A non-empty MySQLServer selects MySQL, and anything else falls back to Firebird,
            ' including Nothing and "". For example, MySQLServer = "" returns the Firebird
            ' connection. The result is Nothing until OpenConnection has built one.
            If MySQLServer IsNot Nothing AndAlso MySQLServer.Length > 0 Then
                Return m_MySQLConnection
            Else
                Return m_FirebirdConnection
            End If
        End Get
    End Property

    Public ReadOnly Property FishbowlConnectionType As FishbowlConnection
        Get
            ' This uses the same test as Connection, so the two properties always agree on the
            ' backend.
            If MySQLServer IsNot Nothing AndAlso MySQLServer.Length > 0 Then
                Return FishbowlConnection.MySql
            Else
                Return FishbowlConnection.Firebird
            End If
        End Get
    End Property

    Public Enum FishbowlConnection
        Firebird = 0
        MySql = 1
    End Enum

    Public Enum AddressType
        Billing
        Delivery
        MainOffice
    End Enum

    ''' <summary>
    ''' The Username and Password loaded here are the API login used by OpenAPIConnection;
    ''' OpenConnection's Firebird branch does not use them and sets its own user and password. Both
    ''' stored passwords pass through decryptString before use.
    ''' </summary>
    Public Sub LoadAllCredentialsFromSettings()
        m_FirebirdServer = My.Settings.FishbowlServer
        m_FirebirdDatabase = My.Settings.FishbowlDatabase
        m_Username = My.Settings.FishbowlUser
        m_Password = decryptString(My.Settings.FishbowlPass)
        m_Port = My.Settings.FishbowlPort
        m_Timeout = My.Settings.FishbowlTimeout

        m_MySQLDatabase = My.Settings.MySQLDatabaseName
        m_MySQLServer = My.Settings.MySQLServer
        m_MySQLPort = My.Settings.MySQLPort
        m_MySQLUser = My.Settings.MySQLUser
        m_MySQLPass = decryptString(My.Settings.MySQLPw)

    End Sub

    Public Function OpenConnection() As Boolean

        ' The branch follows FishbowlConnectionType, so MySQLServer must already be set, usually
        ' by LoadAllCredentialsFromSettings, before this is called.
        If Me.FishbowlConnectionType = FishbowlConnection.Firebird Then
            Dim connectionStringBuilder As New FbConnectionStringBuilder()
            connectionStringBuilder.DataSource = m_FirebirdServer
            connectionStringBuilder.Database = m_FirebirdDatabase
            connectionStringBuilder.UserID = "DB_USER_PLACEHOLDER"
            connectionStringBuilder.Password = "DB_PASSWORD_PLACEHOLDER"
            connectionStringBuilder.Charset = "NONE"
            ' With pooling off, each Open makes its own physical connection, and Close in
            ' CloseConnection ends it rather than returning it to a pool.
            connectionStringBuilder.Pooling = False
            connectionStringBuilder.ServerType = FbServerType.Default

            ' The field is replaced on every call, so a connection opened by an earlier call stays
            ' referenced nowhere unless CloseConnection ran first.
            m_FirebirdConnection = New FbConnection(connectionStringBuilder.ToString)

            Try
                m_FirebirdConnection.Open()
            Catch ex As Exception
                ' Failures are reported only as False; the exception text is dropped, and the
                ' field keeps the unopened connection object.
                Return False
            End Try

            Return True
        ElseIf Me.FishbowlConnectionType = FishbowlConnection.MySql Then
            Dim connectionstringBuilder As New MySqlConnectionStringBuilder
            connectionstringBuilder.Database = m_MySQLDatabase
            connectionstringBuilder.Server = m_MySQLServer
            connectionstringBuilder.Port = m_MySQLPort
            connectionstringBuilder.UserID = m_MySQLUser
            connectionstringBuilder.Password = m_MySQLPass

            m_MySQLConnection = New MySqlConnection(connectionstringBuilder.ToString())
            Try
                m_MySQLConnection.Open()
                Dim command As MySqlCommand = m_MySQLConnection.CreateCommand
                ' This raises the server's per-session write timeout so that long result sets are
                ' less likely to be cut off during slow reads.
                command.CommandText = "set net_write_timeout=999999"
                command.ExecuteNonQuery()
                command.Dispose()
            Catch ex As Exception
                Return False
            End Try

            Return True
        End If

        ' FishbowlConnectionType yields only the two values handled above, so this return is a
        ' fallback.
        Return False
    End Function

    Public Function TestFirebirdConnection(server As String, database As String) As Boolean
        Dim connectionStringBuilder As New FbConnectionStringBuilder()
        connectionStringBuilder.DataSource = server
        connectionStringBuilder.Database = database
        connectionStringBuilder.UserID = "DB_USER_PLACEHOLDER"
        connectionStringBuilder.Password = "DB_PASSWORD_PLACEHOLDER"
        connectionStringBuilder.Charset = "NONE"
        connectionStringBuilder.Pooling = False
        connectionStringBuilder.ServerType = FbServerType.Default

        ' This local shadows the class field of the same name, so testing never replaces or closes
        ' the connection used by the rest of the class.
        Dim m_FirebirdConnection As New FbConnection(connectionStringBuilder.ToString)

        Try
            m_FirebirdConnection.Open()
        Catch ex As Exception
            Return False
        End Try


        Try
            ' Errors while closing are ignored, because a successful Open already answered the
            ' test.
            m_FirebirdConnection.Close()
        Catch ex As Exception

        End Try

        Return True
    End Function

    Public Function TestMySQLConnection(server As String, port As Integer, database As String, Optional userID As String = "DB_USER_PLACEHOLDER", Optional pwd As String = "DB_PASSWORD_PLACEHOLDER") As Boolean
        Dim connectionstringBuilder As New MySqlConnectionStringBuilder
        connectionstringBuilder.Database = database
        connectionstringBuilder.Server = server
        connectionstringBuilder.Port = port
        connectionstringBuilder.UserID = userID
        connectionstringBuilder.Password = pwd

        ' This local shadows the class field, as in TestFirebirdConnection.
        Dim m_MySQLConnection As MySqlConnection = New MySqlConnection(connectionstringBuilder.ToString())
        Try
            m_MySQLConnection.Open()
        Catch ex As Exception
            Try
                ' If the given credentials fail, a second attempt uses the saved settings
                ' credentials. The first failure is silent; only a failure of this retry shows a
                ' message box and returns False.
                connectionstringBuilder.UserID = My.Settings.MySQLUser
                connectionstringBuilder.Password = decryptString(My.Settings.MySQLPw)
                m_MySQLConnection = New MySqlConnection(connectionstringBuilder.ToString)
                m_MySQLConnection.Open()
            Catch ex1 As Exception
                MsgBox(ex1.Message)
                Return False
            End Try

        End Try


        Try
            m_MySQLConnection.Close()
        Catch ex As Exception

        End Try

        Return True
    End Function

    Public Sub CloseConnection()
        If Me.FishbowlConnectionType = FishbowlConnection.Firebird Then
            Try
                If m_FirebirdConnection IsNot Nothing Then m_FirebirdConnection.Close()
                m_FirebirdConnection.Dispose()
            Catch ex As Exception

            End Try
        Else
            Try
                If m_MySQLConnection IsNot Nothing Then m_MySQLConnection.Close()
                m_MySQLConnection.Dispose()
            Catch ex As Exception

            End Try
        End If

        Try
            If m_Fishbowl IsNot Nothing Then
                m_Fishbowl.Logout()
                m_Fishbowl.Dispose()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The result is a message, with "" meaning the login worked. The Return False lines give the
    ''' Boolean converted to text, so a refused login or a non-1000 login status returns the string
    ''' "False" rather than "".
    ''' </summary>
    Public Function TestAPIConnection(username As String, password As String, server As String, port As String, timeout As Integer, Optional usePlainTextPassword As Boolean = False) As String
        Dim msg As String = ""
        Try
            Dim client As New CALDERIX.Fishbowl.Client.Clients.FishbowlJSONClient(server, port, "999", "PelleNia Integration", "Integration between Fishbowl and PelleNia")
            ' The client is created locally, logged out and disposed here, so testing never
            ' touches the m_Fishbowl session.
            If client.Login(username, password, usePlainTextPassword) Then
                client.Logout()
                client.Dispose()
                If Not client.login_data.statusCode = "1000" Then
                    Return False
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            ' Errors are sorted by the status codes found in the exception text. For example, a
            ' message containing 1111 gives the permission hint.
            If ex.Message.Contains("1110") OrElse ex.Message.Contains("1111") OrElse ex.Message.Contains("1112") Then
                msg = "Please check that PelleNia has been given permission to access the Fishbowl data (Fishbowl Company Settings, Integrated Apps)"
            ElseIf ex.Message.Contains("1120") And
                        usePlainTextPassword Then
                msg = "The username and/or password is incorrect."
            ElseIf ex.Message.Contains("1120") And
                        Not usePlainTextPassword Then
                ' A 1120 on a hashed-password attempt retries once with the plain-text flag; the
                ' nested call's own 1120 then stops with the credentials message, so recursion
                ' goes at most one level deep.
                msg = TestAPIConnection(username, password, server, port, timeout, True)
            ElseIf ex.Message.Contains("1162") Then
                msg = "The login limit has been reached for the server's key"
            Else
                msg = ex.Message
            End If
        End Try

        Return msg
    End Function

    Public Function OpenAPIConnection(ByRef errorMsg As String, Optional usePlainTextPassword As Boolean = False) As Boolean
        ' The API host is always the FirebirdServer setting and Port is the API port, even when
        ' MySQL is the database backend.
        ' Disposing the previous client logs its session out.
        If m_Fishbowl IsNot Nothing Then
            Try
                m_Fishbowl.Dispose()
            Catch ex As Exception

            End Try
        End If
        ' The client is built from FirebirdServer and Port on both backends.
        m_Fishbowl = New CALDERIX.Fishbowl.Client.Clients.FishbowlJSONClient(m_FirebirdServer, m_Port, "999", "PelleNia Integration", "Integration between Fishbowl and PelleNia")
        Try
            ' On success the login result is returned directly and errorMsg is left as the caller
            ' passed it.
            Return m_Fishbowl.Login(Me.Username, Me.Password, usePlainTextPassword)
        Catch ex As Exception
            If ex.Message.Contains("1110") OrElse ex.Message.Contains("1111") OrElse ex.Message.Contains("1112") Then
                errorMsg = "Please check that PelleNia has been given permission to access the Fishbowl data (Fishbowl Company Settings, Integrated Apps)"
            ElseIf ex.Message.Contains("1162") Then
                errorMsg = "The login limit has been reached for the server's key"
            ElseIf ex.Message.Contains("1120") And
                        usePlainTextPassword Then
                errorMsg = "Invalid username/password"
            ElseIf ex.Message.Contains("1120") And
                        Not usePlainTextPassword Then
                ' This retries once in plain-text mode, as in TestAPIConnection; the retry
                ' disposes the client made by this attempt before building a new one.
                Return OpenAPIConnection(errorMsg, True)
            Else
                errorMsg = ex.Message
            End If
        End Try
        Return False
    End Function

    ''' <summary>
    ''' "SELECT * " and rest, limited to the first row in the dialect of MyFishbowl's database:
    ''' FIRST 1 on Firebird, LIMIT 1 on MySQL.
    ''' </summary>
    Private Function SelectFirstRow(ByVal rest As String) As String
        ' The dialect is taken from MyFishbowl, not from Me. For example, the rest "FROM SO WHERE
        ' VendorPO = @vendorPO order by id desc" becomes "SELECT FIRST 1 * FROM SO ..." on
        ' Firebird and the same query ending in "... order by id desc LIMIT 1" on MySQL.
        If MyFishbowl.FishbowlConnectionType = FishbowlConnection.Firebird Then Return "SELECT FIRST 1 * " & rest
        Return "SELECT * " & rest & " LIMIT 1"
    End Function

    ''' <summary>
    ''' This returns "" on success and otherwise an error text. salesOrderID and invoiceNumber are
    ''' set only when the lookup finds a row; otherwise they keep the caller's values.
    ''' </summary>
    Public Function InsertOrder(ByVal salesOrder As CALDERIX.Fishbowl.Client.Import.Sales.SalesOrderSingleCurrency, ByVal isFulfilledOrder As Boolean, ByRef salesOrderID As Integer, ByRef invoiceNumber As String) As String
        Dim msg As String = ""
        Dim orders As New CALDERIX.Fishbowl.Client.Import.Sales.SalesOrderSingleCurrency
        Try
            Dim ImportResp As CALDERIX.Fishbowl.Client.Models.JSON.Responses.ImportRs = m_Fishbowl.SendRequest(Of CALDERIX.Fishbowl.Client.Models.JSON.Responses.ImportRs)(salesOrder.ToImport())
            ' Only status "1000" counts as a successful import; any other status skips the lookup
            ' and the quick-ship step.
            If ImportResp.statusCode.Equals("1000") Then
                Dim command As IDbCommand = MyFishbowl.Connection.CreateCommand()
                ' The new order is found by its VendorPO. If several orders share that value,
                ' ordering by id descending picks the one with the highest id.
                command.CommandText = SelectFirstRow("FROM SO WHERE VendorPO = @vendorPO order by id desc")
                Dim vendorPOParam As IDbDataParameter = command.CreateParameter()
                vendorPOParam.ParameterName = "@vendorPO"
                ' A missing VendorPONum is sent as "", so the parameter value is never Nothing.
                vendorPOParam.Value = If(salesOrder.Header.VendorPONum, "")
                command.Parameters.Add(vendorPOParam)
                Dim dr As IDataReader = command.ExecuteReader()

                If dr.Read() Then
                    salesOrderID = dr("id")
                    ' The num column becomes invoiceNumber and is also the SONumber sent in the
                    ' quick-ship request below.
                    invoiceNumber = dr("num")
                End If
                dr.Close()
                dr.Dispose()
                command.Dispose()

                If isFulfilledOrder = True Then
                    ' If the lookup found no row, invoiceNumber is still the caller's value when
                    ' this request is built.
                    Dim qsrq = New CALDERIX.Fishbowl.Client.Models.XML.QuickShipRqType() With {.SONumber = invoiceNumber}
                    m_Fishbowl.SendRequest(Of CALDERIX.Fishbowl.Client.Models.XML.QuickShipRqType)(qsrq)
                End If
            Else
                ' When the server gives no statusMessage, the text is built from the status code
                ' instead.
                msg = If(ImportResp.statusMessage, "Error importing sales order, status " & ImportResp.statusCode)
                Return msg
            End If
        Catch ex As Exception

            ' An exception whose message contains "Success!" is treated as a completed import. The
            ' ids are read back the same way as above, but this path never sends the quick-ship
            ' request, even when isFulfilledOrder is True.
            If ex.Message.Contains("Success!") Then
                Dim command As IDbCommand = MyFishbowl.Connection.CreateCommand()
                command.CommandText = SelectFirstRow("FROM SO WHERE VendorPO = @vendorPO order by id desc")
                Dim vendorPOParam As IDbDataParameter = command.CreateParameter()
                vendorPOParam.ParameterName = "@vendorPO"
                vendorPOParam.Value = If(salesOrder.Header.VendorPONum, "")
                command.Parameters.Add(vendorPOParam)
                Dim dr As IDataReader = command.ExecuteReader()

                If dr.Read() Then
                    salesOrderID = dr("id")
                    invoiceNumber = dr("num")
                End If
                dr.Close()
                dr.Dispose()
                command.Dispose()
                Return msg
            End If
            msg = ex.Message
        End Try
        Return msg
    End Function

    ''' <summary>
    ''' This returns "" on success and otherwise an error text. customerID is ByRef, so a lookup
    ''' that finds no row leaves the caller's value in place.
    ''' </summary>
    Public Function InsertCustomer(customerName As String, customerImport As CALDERIX.Fishbowl.Client.Models.JSON.Requests.ImportRq, ByRef customerID As Integer) As String
        Try
            Dim ImportResp As CALDERIX.Fishbowl.Client.Models.JSON.Responses.ImportRs = m_Fishbowl.SendRequest(Of CALDERIX.Fishbowl.Client.Models.JSON.Responses.ImportRs)(customerImport)
            If ImportResp.statusCode.Equals("1000") Then
                Dim command As IDbCommand = MyFishbowl.Connection.CreateCommand()
                ' The new customer is found by name. If several customers share that name, the one
                ' with the highest ID wins.
                command.CommandText = SelectFirstRow("FROM Customer WHERE Name = @customerName ORDER BY ID DESC")
                Dim nameParam As IDbDataParameter = command.CreateParameter()
                nameParam.ParameterName = "@customerName"
                nameParam.Value = If(customerName, "")
                command.Parameters.Add(nameParam)
                Dim dr As IDataReader = command.ExecuteReader()

                If dr.Read() Then
                    customerID = dr("ID")
                End If
                dr.Close()
                dr.Dispose()
                command.Dispose()

                ' For an Integer, Nothing compares as 0. So if the caller passes customerID = 0
                ' and no row matches, the method reports an error; if the caller passes 42, it
                ' reports success with 42 unchanged.
                If customerID = Nothing Then
                    Return "Error adding customer with name " & customerName
                End If
            Else
                Return "Error Inserting customer " & customerName & ", " & ImportResp.statusCode & ": " & ImportResp.statusMessage
            End If
        Catch ex As Exception
            ' Two exception texts are treated as possible success: "Success!" and the not-found
            ' message for this exact name. In both cases the database lookup decides whether an ID
            ' exists.
            If ex.Message.Contains("Success!") OrElse ex.Message.Contains("Customer " & customerName & " not found") Then
                Dim command As IDbCommand = MyFishbowl.Connection.CreateCommand()
                command.CommandText = SelectFirstRow("FROM Customer WHERE Name = @customerName ORDER BY ID DESC")
                Dim nameParam As IDbDataParameter = command.CreateParameter()
                nameParam.ParameterName = "@customerName"
                nameParam.Value = If(customerName, "")
                command.Parameters.Add(nameParam)
                Dim dr As IDataReader = command.ExecuteReader()

                If dr.Read() Then
                    customerID = dr("ID")
                End If
                dr.Close()
                dr.Dispose()
                command.Dispose()

                If customerID = Nothing Then
                    Return ex.Message
                End If
                Return ""
            End If
            ' Any other exception resets customerID to 0 before returning the message.
            customerID = Nothing
            Return ex.Message
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' The rows of a query on the open database connection, each by column name in any case,
    ''' with NULL as Nothing; values are passed as the parameters @p0, @p1, ...
    ''' </summary>
    Public Function ReadRows(ByVal sql As String, ByVal ParamArray values() As Object) As List(Of Dictionary(Of String, Object))
        Dim rows As New List(Of Dictionary(Of String, Object))
        Using command As IDbCommand = Connection.CreateCommand()
            command.CommandText = sql
            ' Parameters are named by position: values(0) becomes @p0, values(1) becomes @p1, and
            ' so on, so the SQL must use those names. A value of Nothing is passed through as it
            ' is.
            For i As Integer = 0 To values.Length - 1
                Dim parameter As IDbDataParameter = command.CreateParameter()
                parameter.ParameterName = "@p" & i
                parameter.Value = values(i)
                command.Parameters.Add(parameter)
            Next
            Using reader As IDataReader = command.ExecuteReader()
                While reader.Read()
                    ' Keys ignore case. If a result has two columns whose names differ only in
                    ' case, such as "ID" and "id", the later column overwrites the earlier one in
                    ' the row.
                    Dim row As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                    For i As Integer = 0 To reader.FieldCount - 1
                        row(reader.GetName(i)) = If(reader.IsDBNull(i), Nothing, reader.GetValue(i))
                    Next
                    rows.Add(row)
                End While
            End Using
        End Using
        ' A query that returns no rows gives an empty list, not Nothing.
        Return rows
    End Function
End Class
