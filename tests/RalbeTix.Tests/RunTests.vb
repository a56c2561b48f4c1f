Imports MySql.Data.MySqlClient
Imports RalbeTix
Imports Xunit

''' <summary>
''' A run through frmImport's own menu, scheduler and steps, against the stand-ins: sales become
''' Fishbowl sales orders, posted Fishbowl orders become PelleNia invoices.
''' </summary>
Public Class RunTests
    Inherits ProgramTests

    ''' <summary>
    ''' Saves the working settings, then changes more in memory only; the program reads the same
    ''' shared default settings object, so it sees these values without another Save. Sales are
    ''' fetched at job status 1, the status NewSale gives them, and set to 3 once imported, which
    ''' the download test checks. The schedule is switched off so that only the calls a test makes
    ''' start a run.
    ''' </summary>
    Private Function StartProgram() As frmImport
        UseWorkingSettings()
        Settings.LastRun = Now
        Settings.ScheduleEnabled = False
        Settings.Get_JobStatusID = 1
        Settings.Set_JobStatusID = 3
        Dim main As frmImport = Nothing
        ' ClosingDialogs records every modal dialog it has to cancel, so an empty list means the
        ' form started without a message box or the settings dialog.
        Assert.Empty(ClosingDialogs(Sub() main = New frmImport()))
        Return main
    End Function

    ''' <summary>
    ''' The tray icon is disposed before the form, the same order every test that builds frmImport
    ''' follows.
    ''' </summary>
    Private Shared Sub Close(main As frmImport)
        main.NotifyIcon1.Dispose()
        main.Dispose()
    End Sub

    ''' <summary>
    ''' Lets the program's run (its background worker and the completion on this thread) finish.
    ''' </summary>
    Private Shared Sub WaitForRun(main As frmImport)
        ' The two-minute deadline bounds the wait; only the final assertion reports a run that was
        ' still busy when time ran out.
        Dim deadline = Now.AddMinutes(2)
        Do
            ' Pumping messages lets the background worker's completion, which is raised on this
            ' thread, run and reset the header text; without it the loop would only end at the
            ' deadline.
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop Until (Not main.BackgroundWorker1.IsBusy AndAlso main.lblHeader.Text = "Not currently running.") OrElse Now > deadline
        Assert.False(main.BackgroundWorker1.IsBusy)
    End Sub

    Private Shared Function Query(main As frmImport, sql As String, ParamArray values As Object()) As List(Of Object())
        Dim rows As New List(Of Object())
        Using connection As New MySqlConnection(main.MyConnectionString), command As New MySqlCommand(sql, connection)
            For i = 0 To values.Length - 1
                command.Parameters.AddWithValue("@p" & i, values(i))
            Next
            connection.Open()
            Using reader = command.ExecuteReader()
                While reader.Read()
                    Dim row(reader.FieldCount - 1) As Object
                    reader.GetValues(row)
                    rows.Add(row)
                End While
            End Using
        End Using
        Return rows
    End Function

    ''' <summary>
    ''' Adds a sale through the web service with one line for the given product code, at job status
    ''' 1 so that the next download picks it up. The order the service returns is passed back, and
    ''' callers use its ID.
    ''' </summary>
    Private Shared Function NewSale(customerID As Integer, code As String, quantity As Double, price As Decimal, Optional comments As String = "Ring first") As ws.Order
        Return MyWebService.PelleNia.InsertOrder(New ws.Order With {.CustomerID = customerID, .JobStatusID = 1, .Date_Created = Now, .Comments = comments,
            .OrderItems = {New ws.OrderItem With {.ItemID = 1, .Item_Code = code, .Name = code, .Quantity = quantity, .Price = price, .Item_Unit_Of_Sale = "ea"}}})
    End Function

    <Fact>
    Public Sub DownloadOrdersOnlyTurnsOpenSalesIntoFishbowlSalesOrders()
        Dim main = StartProgram()
        ' Status 20 and the "PN" prefix come back below as each sales order's statusId and number,
        ' for example order ID 42 gives number "PN42". IncludeJobComments carries the sale's
        ' comments into the order note.
        Settings.FishbowlSalesOrderStatus = 20
        Settings.InvoiceNumbering = 1
        Settings.PelleNiaPrefix = "PN"
        Settings.IncludeJobComments = True
        Try
            ' The ticks keep the name unique on every run. The comma is there on purpose, because
            ' Fishbowl is expected to hold the name with commas turned into spaces.
            Dim name = "Corner Kiosk, Perth " & Now.Ticks
            Dim newCustomer = MyWebService.PelleNia.InsertCustomer(New ws.Customer With {.Name = name, .Address_Line_1 = "3 Side St", .Suburb = "Perth", .Status = 0})
            Dim known = MyWebService.PelleNia.GetCustomerByRemote_Code("1")
            ' The first sale needs a new customer, the NOSUCH sale names a product Fishbowl lacks,
            ' and the last sale has a two-line comment; the last three sales belong to the
            ' existing customer whose Remote_Code is "1".
            Dim sale = NewSale(newCustomer, "CUP90", 3, 4.95D)
            Dim failing = NewSale(known.ID, "NOSUCH", 1, 1D)
            Dim later = NewSale(known.ID, "TAMP58", 2, 25D)
            Dim twoLines = NewSale(known.ID, "TAMP58", 1, 25D, "Ring first" & vbLf & "Side door")

            ' Clicking the menu item starts the same background run as the program's own menu
            ' does, and WaitForRun lets it finish.
            main.DownloadOrdersOnlyToolStripMenuItem.PerformClick()
            WaitForRun(main)

            ' After the run, the new customer's Remote_Code holds its Fishbowl customer id, which
            ' is the key the next query uses.
            Dim customerCode = MyWebService.PelleNia.GetCustomerByID(newCustomer).Remote_Code
            Assert.Equal({CObj(name.Replace(",", " "))}, Query(main, "SELECT name FROM customer WHERE id = @p0", customerCode).Single())
            For Each imported In {sale, later}
                Dim order = MyWebService.PelleNia.GetOrderByID(imported.ID)
                Assert.Equal(3, order.JobStatusID)
                ' Single checks that exactly one sales order has the web order's Remote_Code as
                ' its id and the web order's ID as its vendor PO, so the sale was not imported
                ' twice.
                Dim so = Query(main, "SELECT num, statusId, customerId, note FROM so WHERE id = @p0 AND vendorPO = @p1", order.Remote_Code, CStr(order.ID)).Single()
                ' so(0) appears twice so that the number is compared both with the prefix plus the
                ' ID and with Custom_Text_1, which shows that the sale's Custom_Text_1 holds the
                ' Fishbowl order number.
                Assert.Equal({"PN" & order.ID, order.Custom_Text_1, 20, If(imported Is sale, customerCode, "1"), "Ring first"}, {so(0), so(0), so(1), CStr(so(2)), so(3)})
            Next
            ' The line feed survives, so a comment of more than one line reaches the note
            ' unchanged.
            Assert.Equal({CObj("Ring first" & vbLf & "Side door")}, Query(main, "SELECT note FROM so WHERE vendorPO = @p0", CStr(twoLines.ID)).Single())
            Dim items = Query(main, "SELECT productNum, qtyOrdered, unitPrice FROM soitem JOIN so ON so.id = soitem.soId WHERE so.vendorPO = @p0", CStr(sale.ID))
            ' Numeric columns are turned into Decimal and strings are left alone, so quantity 3
            ' and price 4.95 compare with Decimal literals whatever numeric type the reader
            ' returns.
            Assert.Equal({"CUP90", 3D, 4.95D}, items.Single().Select(Function(v) CObj(If(TypeOf v Is String, v, CDec(v)))).ToArray())

            ' The failed sale keeps status 1 and gets no Remote_Code, so the next run tries it
            ' again. The other sales from the same run were still imported, and the error text
            ' goes to the log.
            Dim notImported = MyWebService.PelleNia.GetOrderByID(failing.ID)
            Assert.Equal(1, notImported.JobStatusID)
            Assert.True(String.IsNullOrEmpty(notImported.Remote_Code))
            Assert.Contains("Could not import sale #" & failing.ID & " into Fishbowl - ", main.txtLog.Text)
        Finally
            Close(main)
        End Try
    End Sub

    ''' <summary>
    ''' On the Firebird database the imported order and customer are read back with its own row limit.
    ''' The API stand-in imports into MariaDB; the Firebird seed holds the same order and customer.
    ''' </summary>
    <Fact>
    Public Sub OnFirebirdTheImportedOrderAndCustomerAreReadBack()
        ' An empty MySQL server together with an .fdb path switches the program to Firebird. These
        ' changes stay in memory, and LoadAllCredentialsFromSettings copies them into MyFishbowl
        ' before both connections are opened.
        UseWorkingSettings()
        Settings.MySQLServer = ""
        Settings.FishbowlDatabase = FirebirdDatabase
        MyFishbowl.LoadAllCredentialsFromSettings()
        Assert.True(MyFishbowl.OpenAPIConnection(""))
        Assert.True(MyFishbowl.OpenConnection())
        Try
            Dim so As New CALDERIX.Fishbowl.Client.Import.Sales.SalesOrderSingleCurrency
            so.Header.CustomerName = "Acme Cafe Pty Ltd"
            so.Header.VendorPONum = "PN-5001"
            so.Detail.Add(New CALDERIX.Fishbowl.Client.Import.Sales.SalesOrderItem With {.SOItemTypeID = "10", .ProductNumber = "CUP90", .ProductQuantity = "1", .UOM = "ea", .ProductPrice = "4.95"})
            Dim soID As Integer = 0
            Dim soNum As String = ""
            ' An empty string means success, and the new order's id and number are written back
            ' through the two ByRef arguments.
            Assert.Equal("", MyFishbowl.InsertOrder(so, False, soID, soNum))
            Assert.Equal({"1", "10001"}, {CStr(soID), soNum})

            Dim customerID As Integer = 0
            Dim customer As New CALDERIX.Fishbowl.Client.Import.Sales.CustomerImport With {.Name = "Outback Outfitters"}
            Assert.Equal("", MyFishbowl.InsertCustomer(customer.Name, customer.ToImport(), customerID))
            Assert.Equal(3, customerID)
        Finally
            ' The connection is closed in Finally, so a failed assertion does not leave it open
            ' for the next test.
            MyFishbowl.CloseConnection()
        End Try
    End Sub

    <Fact>
    Public Sub UploadInvoicesSendsPostedOrdersAfterTheDateOnce()
        Dim main = StartProgram()
        Settings.UploadInvoices = Now.AddDays(-30)
        Try
            ' UploadInvoices is private, so it is called through reflection. Calling it twice
            ' checks that the second pass adds nothing.
            Dim upload = GetType(frmImport).GetMethod("UploadInvoices", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            upload.Invoke(main, Nothing)
            upload.Invoke(main, Nothing)

            ' Single fails if the second call added a second invoice for the Fishbowl order whose
            ' Remote_Code is "1".
            Dim invoice = MyWebService.PelleNia.GetOrdersByRemote_Code("1").Single()
            Assert.Equal("INV-10001", invoice.Custom_Text_1)
            Assert.Equal(MyWebService.PelleNia.GetCustomerByRemote_Code("1").ID, invoice.CustomerID)
            Assert.Equal(4.95D, invoice.OrderItems.Single().Price)
            ' No invoice is made for the order whose Remote_Code is "2".
            Assert.Empty(MyWebService.PelleNia.GetOrdersByRemote_Code("2"))
        Finally
            Close(main)
        End Try
    End Sub

    <Fact>
    Public Sub SchedulerStartsADueRunAndMovesTheDailyTimeOn()
        Dim main = StartProgram()
        ' Only the download schedule is made due: its interval is 5 and the last download-only run
        ' was an hour ago.
        Settings.ScheduleFullInterval = 0
        Settings.ScheduleFullIntervalDateTime = Date.MinValue
        Settings.ScheduleDownloadsInterval = 5
        Settings.LastRunDownloadOnly = Now.AddHours(-1)
        Dim tick = GetType(frmImport).GetMethod("Timer1_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Try
            Dim started = Now
            ' Timer1_Tick is invoked directly with no sender. The worker is busy right after the
            ' call returns, so the tick itself starts the run.
            tick.Invoke(main, {Nothing, EventArgs.Empty})
            Assert.True(main.BackgroundWorker1.IsBusy)
            WaitForRun(main)
            ' One second of slack is allowed when comparing the stored time of the last run with
            ' the start time of the test.
            Assert.True(Settings.LastRunDownloadOnly >= started.AddSeconds(-1))

            ' The run has just finished, so a second tick inside the interval starts nothing.
            tick.Invoke(main, {Nothing, EventArgs.Empty})
            Assert.False(main.BackgroundWorker1.IsBusy)

            ' With interval 0 the daily time applies. A time one minute ago is due, and starting
            ' the run moves it to the same time tomorrow; for example 09:14:30 today becomes
            ' 09:14:30 on the next day. The "s" format leaves out fractions of a second when the
            ' two are compared.
            Settings.ScheduleDownloadsInterval = 0
            Dim daily = Now.AddMinutes(-1)
            Settings.ScheduleDownloadsIntervalDateTime = daily
            tick.Invoke(main, {Nothing, EventArgs.Empty})
            Assert.True(main.BackgroundWorker1.IsBusy)
            Assert.Equal(Now.Date.AddDays(1).Add(daily.TimeOfDay).ToString("s"), Settings.ScheduleDownloadsIntervalDateTime.ToString("s"))
            ' The daily run is allowed to finish before the form is disposed.
            WaitForRun(main)
        Finally
            Close(main)
        End Try
    End Sub

    ''' <summary>
    ''' Calls a private step directly, outside a full run, so the Fishbowl connection is opened
    ''' around it and closed even if the step throws. A misspelt name makes GetMethod return Nothing
    ''' and the call fail.
    ''' </summary>
    Private Shared Sub RunStep(main As frmImport, name As String)
        MyFishbowl.OpenConnection()
        Try
            GetType(frmImport).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main, Nothing)
        Finally
            MyFishbowl.CloseConnection()
        End Try
    End Sub

    <Fact>
    Public Sub CustomerStepPutsFishbowlCustomersIntoPelleNiaAndUpdatesOnlyChanges()
        Dim main = StartProgram()
        ' Group "1" limits the upload to customers in that account group, so the retail customer
        ' put into group 2 below is left out until the filter is cleared. Customers on the service
        ' without a Remote_Code are retired, and customer 5 takes its parent's addresses.
        Settings.CustomerAccountGroupIDs = "1"
        Settings.UseCustomerParentAddress = True
        Settings.DeleteLanriViaCustomersNoRemoteCode = True
        Settings.CreditHold = 1
        Settings.CustomerJSUsers = 0
        Try
            Dim stray = MyWebService.PelleNia.InsertCustomer(New ws.Customer With {.Name = "Walk-in " & Now.Ticks, .Status = 0})
            ' Adds a customer with statusId 30 in its own account and puts it in group 2.
            ' LAST_INSERT_ID links each insert to the one before it, and the final SELECT returns
            ' the new id, held as a string because Remote_Code values are strings.
            Dim retail = CStr(Query(main, "INSERT INTO account (typeId) VALUES (10); " &
                "INSERT INTO customer (accountId, name, number, statusId) VALUES (LAST_INSERT_ID(), @p0, 'C9', 30); " &
                "INSERT INTO accountgrouprelation (accountId, groupId) SELECT accountId, 2 FROM customer WHERE id = LAST_INSERT_ID(); " &
                "SELECT id FROM customer WHERE name = @p0", "Outback Annex " & Now.Ticks).Single()(0))
            RunStep(main, "UploadCustomers")

            Dim acme = MyWebService.PelleNia.GetCustomerByRemote_Code("1")
            ' The payment term is found by its Remote_Code "2", and the last one listed is used;
            ' it must end up as the customer's default term.
            Dim netThirty = MyWebService.PelleNia.GetPaymentTerms().Last(Function(t) t.Remote_Code = "2")
            Assert.Equal({"Acme Cafe Pty Ltd", "C1001", "Wholesale", "Sam", "Lee", "sam@acmecafe.example", "1 Bean Lane"},
                         {acme.Name, acme.Code, acme.Discount_Group, acme.First_Name, acme.Last_Name, acme.Email, acme.Address_Line_1})
            Assert.Equal(netThirty.ID, acme.Default_PaymentTermsID)
            ' Each address is formatted as code, type, first line, "/", second line, for example
            ' "5 Delivery X/Y". The list is sorted so the comparison does not depend on the order
            ' the service returns.
            Dim addresses = Function(c As ws.Customer) MyWebService.PelleNia.GetCustomersWithAddresses().Single(Function(x) x.ID = c.ID).Addresses.
                Select(Function(a) a.Remote_Code & " " & a.Address_Type.ToString() & " " & a.Address_Line_1 & "/" & a.Address_Line_2).OrderBy(Function(a) a).ToArray()
            Assert.Equal({"3 Billing 1 Bean Lane/", "4 Billing PO Box 100/", "5 Delivery 1 Bean Lane/Rear entrance"}, addresses(acme))
            Dim kiosk = MyWebService.PelleNia.GetCustomerByRemote_Code("5")
            ' Customer 5 has the same addresses as its parent because UseCustomerParentAddress is
            ' on.
            Assert.Equal(addresses(acme), addresses(kiosk))
            Assert.Equal({"Kim", "Nguyen"}, {kiosk.First_Name, kiosk.Last_Name})
            Assert.Equal({"6 Billing 88 Wharf Street/"}, addresses(MyWebService.PelleNia.GetCustomerByRemote_Code("2")))
            Assert.Null(MyWebService.PelleNia.GetCustomerByRemote_Code(retail))
            ' Status 1 shows that the customer added without a Remote_Code was retired, not
            ' deleted.
            Assert.Equal(1, MyWebService.PelleNia.GetCustomerByID(stray).Status)

            ' Only customer 2 changes in Fishbowl. On the second pass the unchanged customers keep
            ' their Modified stamp, so they were not rewritten. With the group filter cleared, the
            ' retail customer now arrives with Hold_Credit set.
            Query(main, "UPDATE customer SET name = 'Harbour Hardware Pty Ltd' WHERE id = 2")
            Settings.CustomerAccountGroupIDs = ""
            RunStep(main, "UploadCustomers")
            Assert.Equal(acme.Modified, MyWebService.PelleNia.GetCustomerByRemote_Code("1").Modified)
            Assert.Equal(kiosk.Modified, MyWebService.PelleNia.GetCustomerByRemote_Code("5").Modified)
            Assert.Equal("Harbour Hardware Pty Ltd", MyWebService.PelleNia.GetCustomerByRemote_Code("2").Name)
            Assert.True(MyWebService.PelleNia.GetCustomerByRemote_Code(retail).Hold_Credit)
        Finally
            Close(main)
        End Try
    End Sub

    <Fact>
    Public Sub CategoryStepBuildsTheTreeUpdatesRenamedAndRetiresRemovedNodes()
        Dim main = StartProgram()
        Dim byCode = Function(code As String) MyWebService.PelleNia.GetItemCategoryByRemote_Code(code)
        Try
            ' A new node with id 10 is added under node 3, giving three levels: the root has
            ' ParentID 0, node 3 sits under the root, and node 10 sits under node 3.
            Query(main, "INSERT INTO producttree (id, name, description, parentId) VALUES (10, 'Seasonal', 'Limited lines', 3)")
            RunStep(main, "UploadItemCategories")
            Dim root = byCode("1"), coffee = byCode("3"), seasonal = byCode("10")
            Assert.Equal({0, root.ID, coffee.ID}, {root.ParentID, coffee.ParentID, seasonal.ParentID})

            ' After the rename only node 10 changes; node 3 keeps its Modified stamp, so unchanged
            ' categories are not rewritten.
            Query(main, "UPDATE producttree SET name = 'Seasonal Lines' WHERE id = 10")
            RunStep(main, "UploadItemCategories")
            Assert.Equal("Seasonal Lines", byCode("10").Name)
            Assert.Equal(coffee.Modified, byCode("3").Modified)

            ' A node removed from Fishbowl is retired with Status 1; its category stays on the
            ' service.
            Query(main, "DELETE FROM producttree WHERE id = 10")
            RunStep(main, "UploadItemCategories")
            Assert.Equal(1, byCode("10").Status)
        Finally
            Close(main)
        End Try
    End Sub

    <Fact>
    Public Sub ProductStepMakesAnItemPerProductAndLocationAndUpdatesOnlyChanges()
        Dim main = StartProgram()
        ' Location "2" is created on the service if it is missing, because an item is made for
        ' each pair of product and location.
        Settings.InStock = 0
        Settings.SkipItemsNotInLocations = True
        Settings.SkipItemImages = False
        Settings.UseTaxInclusivePricing = False
        Settings.CustomFieldMapping = New Specialized.StringCollection From {"1,1"}
        Try
            If MyWebService.PelleNia.GetItemLocationByRemote_Code("2") Is Nothing Then
                MyWebService.PelleNia.InsertItemLocation(New ws.ItemLocation With {.Name = "Showroom", .Remote_Code = "2", .Status = 0})
            End If
            Dim warehouse = MyWebService.PelleNia.GetItemLocationByRemote_Code("1").ID
            Dim showroom = MyWebService.PelleNia.GetItemLocationByRemote_Code("2").ID
            Dim item = Function(product As String, location As Integer) MyWebService.PelleNia.GetItemByRemote_CodeAndItemLocationID(product, location)
            ' Product 2 loses its size and weight units, and it is still imported, as the beans
            ' item below shows.
            Query(main, "UPDATE product SET sizeUomId = NULL, weightUomId = NULL WHERE id = 2")
            ' Categories go up first because each item refers to its category's service ID.
            RunStep(main, "UploadItemCategories")
            RunStep(main, "GetProducts")

            Dim cup = item("1", warehouse)
            Assert.Equal({"Espresso Cup 90ml", "White"}, {cup.Name, cup.Custom_Text_9})
            Assert.Equal({4.95D, 120D, 2.45D}, {cup.Sales_Unit_Price, cup.In_Stock.Value, cup.Cost.Value})
            Assert.Equal(MyWebService.PelleNia.GetItemCategoryByRemote_Code("2").ID, cup.ItemCategoryID)
            Assert.Equal(MyWebService.PelleNia.GetTaxCodeByRemote_Code("1").ID, cup.TaxCodeID)
            ' The same product holds a separate stock figure for each location: 120 in the
            ' warehouse and 24 in the showroom.
            Assert.Equal(24D, item("1", showroom).In_Stock.Value)
            Assert.Single(MyWebService.PelleNia.GetItemImagesByItemID(cup.ID, False))
            ' Product 5 is only in the showroom, and without a matching category it falls back to
            ' "Uncategorised". Product 4 is retired in the warehouse, and product 6 gets no item.
            Assert.Null(item("5", warehouse))
            Assert.Equal(MyWebService.PelleNia.GetItemCategoryByName("Uncategorised").ID, item("5", showroom).ItemCategoryID)
            Assert.Equal(1, item("4", warehouse).Status)
            Assert.Null(item("6", warehouse))

            Dim beans = item("2", warehouse)
            Assert.Equal("House Blend Coffee Beans", beans.Name)
            ' The stock history query takes a UTC time; one second is taken off so that the change
            ' made next is included.
            Dim started = Now.ToUniversalTime().AddSeconds(-1)
            Query(main, "UPDATE product SET price = 5.25 WHERE id = 1")
            ' On-hand stock goes from 120 to 110, so the second pass must record a stock history
            ' of 110 - 120 = -10 for the cup. The beans keep their Modified stamp because nothing
            ' about them changed.
            Query(main, "UPDATE qtyinventorytotals SET qtyOnHand = 110 WHERE partId = 1 AND locationGroupId = 1")
            RunStep(main, "GetProducts")
            Assert.Equal({5.25D, 110D}, {item("1", warehouse).Sales_Unit_Price, item("1", warehouse).In_Stock.Value})
            Assert.Equal(beans.Modified, item("2", warehouse).Modified)
            Assert.Equal(-10.0, MyWebService.PelleNia.GetItemStockHistoriesForSync(started).Single(Function(h) h.ItemID = cup.ID).Quantity)

            ' InStock 1 makes the step use a different quantity, and the warehouse stock of the
            ' cup becomes 98 instead of 110.
            Settings.InStock = 1
            RunStep(main, "GetProducts")
            Assert.Equal(98D, item("1", warehouse).In_Stock.Value)
        Finally
            Close(main)
        End Try
    End Sub

    <Fact>
    Public Sub PricingStepsTurnRulesIntoDiscountsAndAFullRunHonoursSkipItemDiscounts()
        Dim main = StartProgram()
        Settings.CustomerAccountGroupIDs = ""
        Settings.SkipItemDiscounts = False
        Dim lines = Function(rule As String) MyWebService.PelleNia.GetDiscountByRemote_Code(rule).DiscountItems
        Try
            ' The order matters: discounts refer to items and categories that the earlier steps
            ' create.
            For Each stepName In {"UploadItemCategories", "GetProducts", "UploadItemPrices", "UploadDiscounts"}
                RunStep(main, stepName)
            Next
            Dim price = lines("2").Single()
            ' Rule 2 becomes a price change on item 2 at 29, from quantity 5. Rule 1 becomes a 10
            ' percent discount on category 2 for the Wholesale group. Rule 4 becomes an amount of
            ' 1 for Retail with category 0, and rule 3 gets no discount.
            Assert.Equal({CObj(MyWebService.PelleNia.GetItemByRemote_Code("2").ID), ws.Discount_Type.ByPriceChange, 29D, 5D}, {price.ItemID, price.Discount_Type, price.Discount_Value, price.Quantity})
            Dim cups = lines("1").Single()
            Assert.Equal({CObj(MyWebService.PelleNia.GetItemCategoryByRemote_Code("2").ID), ws.Discount_Type.ByPercentage, 10D, "Wholesale"}, {cups.ItemCategoryID, cups.Discount_Type, cups.Discount_Value, cups.Customer_Discount_Group})
            Dim retail = lines("4").Single()
            Assert.Equal({CObj(0), ws.Discount_Type.ByAmount, 1D, "Retail"}, {retail.ItemCategoryID, retail.Discount_Type, retail.Discount_Value, retail.Customer_Discount_Group})
            Assert.Null(MyWebService.PelleNia.GetDiscountByRemote_Code("3"))

            ' Running both steps again with nothing changed must report zero in the last two lines
            ' of the log, so unchanged prices and discounts are not sent again.
            RunStep(main, "UploadItemPrices")
            RunStep(main, "UploadDiscounts")
            Dim log = main.txtLog.Lines.Where(Function(l) l.Length > 0).ToList()
            Assert.Equal({"Item prices added or updated: 0", "Discounts added or updated: 0, removed: 0"}, log.Skip(log.Count - 2))

            ' Rule 4 is switched off and rule 1 goes to 0.2. With SkipItemDiscounts on, a full run
            ' leaves the discount at 10 and rule 4 at status 0. Once it is off, 0.2 becomes a
            ' Discount_Value of 20 and rule 4 is retired.
            Query(main, "UPDATE pricingrule SET isActive = 0 WHERE id = 4")
            Query(main, "UPDATE pricingrule SET paPercent = 0.2 WHERE id = 1")
            Settings.SkipItemDiscounts = True
            main.RunFullIntegrationToolStripMenuItem.PerformClick()
            WaitForRun(main)
            ' Status is turned into Decimal so that both values fit in one Decimal array.
            Assert.Equal({10D, 0D}, {lines("1").Single().Discount_Value, CDec(MyWebService.PelleNia.GetDiscountByRemote_Code("4").Status)})

            Settings.SkipItemDiscounts = False
            main.RunFullIntegrationToolStripMenuItem.PerformClick()
            WaitForRun(main)
            Assert.Equal({20D, 1D}, {lines("1").Single().Discount_Value, CDec(MyWebService.PelleNia.GetDiscountByRemote_Code("4").Status)})
        Finally
            Close(main)
        End Try
    End Sub
End Class
