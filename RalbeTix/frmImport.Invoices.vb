' Copies posted Fishbowl sales orders into PelleNia as closed orders of the invoice type.
' UploadInvoices downloads PelleNia customers, items and lookup lists through MyWebService and
' resolves the "closed" status and "invoice" order type IDs. It then reads POSTSO rows newer than
' the UploadInvoices setting and builds one Order per row, calling AddItemsToInvoice with the
' row's id and the downloaded item list to read that invoice's lines over a second connection.
' Customers and items are matched to PelleNia records by remote code, and the Fishbowl row id
' becomes the order's Remote_Code so later runs can recognise it. Progress is reported through
' BackgroundWorker1 throughout.
Imports FirebirdSql.Data.FirebirdClient
Imports RalbeTix.ws
Imports CALDERIX.Fishbowl
Imports WebServices
Imports System.ComponentModel
Imports RalbeTix.frmImport.ServiceAttributes

Partial Public Class frmImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Plain data holder for a custom field: its id, its type name and type id, a name, and a
    ''' listId that is Nullable so a field with no list can be represented.
    ''' </summary>
    Private Class CFTypeAndInfo
        Public Property Id As Integer
        Public Property CustomFieldtype As String
        Public Property CustomFieldtypeId As Integer
        Public Property listId As Integer?
        Public Property Name As String
    End Class

    ''' <summary>
    ''' Uploads inventory invoices posted after the UploadInvoices setting date. Each one becomes a
    ''' closed PelleNia order of the invoice type, but only if its customer exists in PelleNia and its
    ''' remote code is not already there.
    ''' </summary>
    Private Sub UploadInvoices()
        BackgroundWorker1.ReportProgress(Nothing, New ProgressUpdate(ProgressType.AppendLogText, "Looking for Fishbowl invoices to upload.."))
        BackgroundWorker1.ReportProgress(Nothing, New ProgressUpdate(ProgressType.ProgressBarValue, 0))
        BackgroundWorker1.ReportProgress(Nothing, New ProgressUpdate(ProgressType.StatusLabel, "Downloading existing customer list from PelleNia"))
        ' Downloaded once and then searched in memory by GetCustomerByRemoteCode for every invoice
        ' row, instead of asking the service per invoice.
        Dim customers As New List(Of Customer)
        customers.AddRange(MyWebService.PelleNia.GetCustomersWithAddresses)
        MyWebService.PelleNia.InsertLog("UploadInvoices", customers.Count & " PelleNia customers retrieved", My.Computer.Name, MyWebService.UserID)
        MyWebService.Reload()

        BackgroundWorker1.ReportProgress(Nothing, New ProgressUpdate(ProgressType.StatusLabel, "Downloading existing item list from PelleNia"))
        Dim Items As New List(Of Item)
        ' The same item list is handed to AddItemsToInvoice for every new order.
        Items.AddRange(MyWebService.PelleNia.GetItems)
        MyWebService.Reload()

        MyWebService.PelleNia.InsertLog("UploadInvoices", Items.Count & " PelleNia items retrieved", My.Computer.Name, MyWebService.UserID)
        MyWebService.Reload()

        Dim TaxCodes As New List(Of TaxCode)
        TaxCodes.AddRange(MyWebService.PelleNia.GetTaxCodes)
        MyWebService.Reload()

        Dim UserList As New List(Of User)
        UserList.AddRange(MyWebService.PelleNia.GetUsers)

        Dim paymentTerms As New List(Of PaymentTerms)
        paymentTerms.AddRange(MyWebService.PelleNia.GetPaymentTerms)

        ' Both loops compare names in lower case, so "Closed" or "CLOSED" also match; if several
        ' entries match, the last one wins, and with no match the ID stays 0.
        Dim JobStatusID As Integer
        Dim jobstatuses = MyWebService.PelleNia.GetOrderStatuses
        Dim OrderTypeID As Integer
        For statuses = 0 To jobstatuses.Length - 1
            If jobstatuses(statuses).Name.ToLower = "closed" Then
                JobStatusID = jobstatuses(statuses).ID
            End If
        Next
        Dim OrderTypes = MyWebService.PelleNia.GetOrderTypes
        For ordertypeIndex = 0 To OrderTypes.Length - 1
            If OrderTypes(ordertypeIndex).Name.ToLower = "invoice" Then
                OrderTypeID = OrderTypes(ordertypeIndex).ID
            End If
        Next
        ' Only the invoice order type is required; without it the method stops before any Fishbowl
        ' connection is opened.
        If OrderTypeID = 0 Then
            MyWebService.PelleNia.InsertLog("UploadInvoices", "Cannot locate Invoice sale type; Aborted.", My.Computer.Name, MyWebService.UserID)
            MyWebService.Reload()
            Exit Sub
        End If

        BackgroundWorker1.ReportProgress(Nothing, New ProgressUpdate(ProgressType.StatusLabel, "Preparing list of invoices in Fishbowl"))
        Dim FishConnection As New MySql.Data.MySqlClient.MySqlConnection
        Dim command As MySql.Data.MySqlClient.MySqlCommand
        Dim MyReader As MySql.Data.MySqlClient.MySqlDataReader

        FishConnection.ConnectionString = MyConnectionString
        FishConnection.Open()

        Dim q As String
        ' This count only sizes the progress bar, using the same strictly-greater-than date filter
        ' as the main query.
        q = "SELECT Count(*) FROM POSTSO WHERE datecreated > '" & Format(My.Settings.UploadInvoices, "yyyy-MM-dd") & "'"
        Dim RecordCount As Integer
        command = New MySql.Data.MySqlClient.MySqlCommand(q, FishConnection)
        ' ExecuteScalar returns an Object, which is converted implicitly to Integer here.
        RecordCount = command.ExecuteScalar
        command.Dispose()

        BackgroundWorker1.ReportProgress(Nothing, New ProgressUpdate(ProgressType.ProgressBarMax, RecordCount))
        Dim CreateOnJSCount As Integer = 0
        Dim CurrentRecordCount As Integer = 0

        Dim sb = New System.Text.StringBuilder
        sb.AppendLine("select ")
        sb.AppendLine("postso.id as UniqueID,")
        ' COALESCE falls back to so.num only when EXTREFNUMBER is NULL; an empty EXTREFNUMBER
        ' passes through, which is why the blank check further down is also needed.
        sb.AppendLine("COALESCE(postso.EXTREFNUMBER,so.num) as InvoiceNumber,")
        sb.AppendLine("so.num as SalesOrderNumber,")
        sb.AppendLine("customer.NUMBER as customernumber,")
        sb.AppendLine("customer.id as customerid,")
        sb.AppendLine("customer.NAME as customername,")
        sb.AppendLine("so.CUSTOMERPO,")
        sb.AppendLine("sysuser.FIRSTNAME as salespersonFirstName,")
        sb.AppendLine("sysuser.LASTNAME as salespersonLastName,")
        sb.AppendLine("postso.DATECREATED,")
        sb.AppendLine("postso.POSTDATE,")
        sb.AppendLine("so.note as comments,")
        sb.AppendLine("so.shiptoname, ")
        sb.AppendLine("so.shiptoaddress, ")
        sb.AppendLine("so.shiptocity, ")
        sb.AppendLine("so.shiptozip, ")
        sb.AppendLine("shipstate.code AS shiptostate, ")
        sb.AppendLine("shipcountry.name AS shiptocountry,")
        sb.AppendLine("so.customercontact as shiptocontact,")
        sb.AppendLine("so.billtoname AS billToName, ")
        sb.AppendLine("so.billtoaddress, ")
        sb.AppendLine("so.billtocity, ")
        sb.AppendLine("so.billtozip,")
        sb.AppendLine("billstate.code AS billtostate, ")
        sb.AppendLine("billcountry.name AS billtocountry")
        sb.AppendLine("from POSTSO")
        ' The inner joins drop any posted row whose sales order or customer is missing.
        sb.AppendLine("join so on so.id = postso.SOID")
        sb.AppendLine("join customer on customer.id = so.customerid")

        ' LEFT JOINs keep invoices with no state, country or matching sysuser; those columns then
        ' come back as DBNull.
        sb.AppendLine("LEFT JOIN countryconst billcountry ON billcountry.id = so.billtocountryid")
        sb.AppendLine("LEFT JOIN countryconst shipcountry ON shipcountry.id = so.shiptocountryid")
        sb.AppendLine("LEFT JOIN stateconst shipState ON so.shiptostateid = shipState.id")
        sb.AppendLine("LEFT JOIN stateconst billState ON so.billtostateid = billState.id")
        sb.AppendLine("LEFT JOIN sysuser ON so.SALESMAN = sysuser.username")

        ' The date literal's format depends on the connection type; a MySQL connection gets
        ' yyyy-MM-dd.
        If MyFishbowl.FishbowlConnectionType = MyFishbowl.FishbowlConnection.MySQL Then
            ' ORDER BY postso.id makes rows arrive in ascending id order, so UploadInvoicesLastID
            ' ends on the highest id inserted in this run.
            sb.AppendLine("WHERE postso.datecreated > '" & Format(My.Settings.UploadInvoices, "yyyy-MM-dd") & "' ORDER BY postso.id ")
        Else
            sb.AppendLine("WHERE postso.datecreated > '" & Format(My.Settings.UploadInvoices, "MM-dd-yyyy") & "' ORDER BY postso.id ")
        End If

        q = sb.ToString
        command = New MySql.Data.MySqlClient.MySqlCommand(q, FishConnection)
        MyReader = command.ExecuteReader
        ' The reader stays open for the whole loop while web calls run, and AddItemsToInvoice
        ' opens its own connection because a MySQL connection can serve only one open reader at a
        ' time.
        Do While MyReader.Read
            ' customerid is Fishbowl's customer.id, matched against the remote codes of the
            ' downloaded PelleNia customers.
            Dim JCustomer As Customer = GetCustomerByRemoteCode(customers, MyReader.Item("customerid"))

            ' Invoices whose customer is not in the downloaded PelleNia list are skipped, but they
            ' still advance the progress count below.
            If Not JCustomer Is Nothing Then
                Dim JOrder = MyWebService.PelleNia.GetOrderByRemote_Code(MyReader.Item("UniqueID"))

                ' An order whose Remote_Code already exists in PelleNia is skipped, so running
                ' again does not create duplicates.
                If JOrder Is Nothing Then
                    JOrder = New Order
                    JOrder.CustomerID = JCustomer.ID
                    ' Tax payable comes from the customer's default, not from the Fishbowl invoice
                    ' lines.
                    JOrder.Tax_Payable = JCustomer.Default_Tax_Payable
                    JOrder.Remote_Code = MyReader.Item("UniqueID")
                    JOrder.Date_Created = MyReader.Item("datecreated")
                    JOrder.Purchase_Order_No = MyReader.Item("CUSTOMERPO").ToString

                    Dim JSUsers = GetUserList()
                    Dim JSUser = JSUsers.Where(Function(d) d.First = MyReader.Item("salespersonFirstName").ToString AndAlso d.Last = MyReader.Item("salespersonLastName").ToString)
                    ' A missing salesman gives DBNull names, which ToString turns into empty
                    ' strings, so it matches only a user whose first and last names are both
                    ' empty.
                    Dim JSUser_ID = UserList.Where(Function(d) d.First = MyReader.Item("salespersonFirstName").ToString AndAlso d.Last = MyReader.Item("salespersonLastName").ToString)
                    ' A salesperson is set only when exactly one PelleNia user has the same first
                    ' and last name. No match or several matches leave JSUserID unset.
                    If JSUser_ID.Count = 1 Then
                        JOrder.JSUserID = JSUser_ID(0).ID
                    End If

                    JOrder.OrderTypeID = OrderTypeID
                    JOrder.JobStatusID = JobStatusID
                    ' Date_Closed is the moment of upload, not the Fishbowl POSTDATE.
                    JOrder.Date_Closed = Now

                    ' Uses the external reference or sales order number picked by the query, and
                    ' falls back to the sales order number when that value is blank or whitespace.
                    If Not IsDBNull(MyReader.Item("InvoiceNumber")) AndAlso Not String.IsNullOrWhiteSpace(MyReader.Item("InvoiceNumber")) Then
                        JOrder.Custom_Text_1 = MyReader.Item("InvoiceNumber")
                    Else
                        JOrder.Custom_Text_1 = MyReader.Item("SalesOrderNumber")
                    End If

                    JOrder.OrderItems = AddItemsToInvoice(MyReader.Item("uniqueID"), Items).ToArray
                    ' The order returned by InsertOrder replaces JOrder, so the ID in the log
                    ' messages below is the one assigned by PelleNia.
                    JOrder = MyWebService.PelleNia.InsertOrder(JOrder)
                    CreateOnJSCount += 1
                    MyWebService.Reload()

                    ' Only rows that were actually inserted update this setting; skipped rows
                    ' leave it unchanged.
                    My.Settings.UploadInvoicesLastID = MyReader.Item("uniqueid")

                    MyWebService.PelleNia.InsertLog("UploadInvoices", "Added Fishbowl invoice to PelleNia as Invoice #" & JOrder.ID, My.Computer.Name, MyWebService.UserID)
                    BackgroundWorker1.ReportProgress(Nothing, New ProgressUpdate(ProgressType.AppendLogText, "Added Fishbowl invoice to PelleNia as Invoice #" & JOrder.ID))
                    MyWebService.Reload()
                End If
            End If

            ' Runs for every row, skipped or not, so the bar reaches RecordCount when both queries
            ' see the same rows.
            CurrentRecordCount += 1
            BackgroundWorker1.ReportProgress(Nothing, New ProgressUpdate(ProgressType.ProgressBarValue, CurrentRecordCount))
            BackgroundWorker1.ReportProgress(Nothing, New ProgressUpdate(ProgressType.StatusLabel, "Uploading invoices " & CurrentRecordCount & " of " & RecordCount))
            MyWebService.Reload()
        Loop
        MyReader.Close()
        MyReader.Dispose()
        FishConnection.Close()

        ' Counts only newly created orders; rows skipped for a missing customer or an existing
        ' Remote_Code are not included.
        BackgroundWorker1.ReportProgress(Nothing, New ProgressUpdate(ProgressType.AppendLogText, "Invoices added: " & CreateOnJSCount))
        MyWebService.PelleNia.InsertLog("UploadInvoices", "Added: " & CreateOnJSCount, My.Computer.Name, MyWebService.UserID)
        MyWebService.Reload()


    End Sub

    ''' <summary>
    ''' Builds PelleNia order items for one posted invoice. Only lines whose product maps to a
    ''' PelleNia item are included. The result is empty if none do.
    ''' </summary>
    Private Function AddItemsToInvoice(ByVal fishbowlPostID As Integer, ByVal JItems As List(Of Item)) As List(Of OrderItem)
        Dim orderitems As New List(Of OrderItem)
        Dim sb = New System.Text.StringBuilder
        sb.AppendLine("SELECT")
        sb.AppendLine("soitemtype.NAME as linetype,")
        sb.AppendLine("soitem.PRODUCTID,")
        sb.AppendLine("soitem.PRODUCTNUM,")
        sb.AppendLine("soitem.DESCRIPTION,")
        sb.AppendLine("postsoitem.QTY,")
        sb.AppendLine("postsoitem.TOTALPRICE,")
        sb.AppendLine("soitem.TAXABLEFLAG,")
        ' Lines with no tax rate row get the code 'non' instead of NULL.
        sb.AppendLine("COALESCE(TAXRATE.CODE,'non') as taxcode")
        sb.AppendLine("from POSTSOITEM")
        sb.AppendLine("join soitem on soitem.id = postsoitem.SOITEMID")
        sb.AppendLine("join SOITEMTYPE on SOITEMTYPE.id = soitem.TYPEID")
        sb.AppendLine("left join taxrate on soitem.TAXID = TAXRATE.ID")
        ' fishbowlPostID is an Integer, so only digits are placed in the query text.
        sb.AppendLine("where postsoitem.postsoid = " & fishbowlPostID)

        ' A separate connection is opened because the caller's reader still holds the first one.
        Dim FishConnection As New MySql.Data.MySqlClient.MySqlConnection
        Dim command As MySql.Data.MySqlClient.MySqlCommand
        Dim MyReader As MySql.Data.MySqlClient.MySqlDataReader

        FishConnection.ConnectionString = MyConnectionString
        FishConnection.Open()

        Dim q As String = sb.ToString
        command = New MySql.Data.MySqlClient.MySqlCommand(q, FishConnection)
        MyReader = command.ExecuteReader
        Do While MyReader.Read
            Dim orderitem As New OrderItem

            ' Lines without a product, such as notes or misc lines, are dropped. So are products
            ' with no matching PelleNia item.
            If Not IsDBNull(MyReader.Item("productID")) Then
                ' productID is Fishbowl's product id, looked up among the remote codes of the
                ' PelleNia items passed in.
                Dim JItem = GetItemByRemoteCode(JItems, MyReader.Item("productID"))
                If Not JItem Is Nothing Then
                    orderitem.ItemID = JItem.ID
                    orderitem.Quantity = MyReader.Item("QTY")
                    ' A nonzero quantity converts to True, and the line total is then divided into
                    ' a unit price: TOTALPRICE 30 with QTY 4 gives 7.5. A zero quantity stores the
                    ' total as the price and avoids dividing by zero.
                    If orderitem.Quantity Then
                        orderitem.Price = CDec(MyReader.Item("TOTALPRICE")) / orderitem.Quantity
                    Else
                        orderitem.Price = MyReader.Item("TOTALPRICE")
                    End If

                    orderitems.Add(orderitem)
                End If
            End If
        Loop
        ' The reader is closed before the connection, and the items are returned only after every
        ' line has been read.
        MyReader.Close()
        command.Dispose()
        FishConnection.Close()

        Return orderitems
    End Function

End Class
