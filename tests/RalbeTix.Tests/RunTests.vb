Imports MySql.Data.MySqlClient
Imports RalbeTix
Imports Xunit

''' <summary>
''' A run through frmImport's own menu, scheduler and steps, against the stand-ins: sales become
''' Fishbowl sales orders, posted Fishbowl orders become PelleNia invoices.
''' </summary>
Public Class RunTests
    Inherits ProgramTests

    Private Function StartProgram() As frmImport
        UseWorkingSettings()
        Settings.LastRun = Now
        Settings.ScheduleEnabled = False
        Settings.Get_JobStatusID = 1
        Settings.Set_JobStatusID = 3
        Dim main As frmImport = Nothing
        Assert.Empty(ClosingDialogs(Sub() main = New frmImport()))
        Return main
    End Function

    Private Shared Sub Close(main As frmImport)
        main.NotifyIcon1.Dispose()
        main.Dispose()
    End Sub

    ''' <summary>
    ''' Lets the program's run (its background worker and the completion on this thread) finish.
    ''' </summary>
    Private Shared Sub WaitForRun(main As frmImport)
        Dim deadline = Now.AddMinutes(2)
        Do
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

    Private Shared Function NewSale(customerID As Integer, code As String, quantity As Double, price As Decimal) As ws.Order
        Return MyWebService.PelleNia.InsertOrder(New ws.Order With {.CustomerID = customerID, .JobStatusID = 1, .Date_Created = Now, .Comments = "Ring first",
            .OrderItems = {New ws.OrderItem With {.ItemID = 1, .Item_Code = code, .Name = code, .Quantity = quantity, .Price = price, .Item_Unit_Of_Sale = "ea"}}})
    End Function

    <Fact>
    Public Sub DownloadOrdersOnlyTurnsOpenSalesIntoFishbowlSalesOrders()
        Dim main = StartProgram()
        Settings.FishbowlSalesOrderStatus = 20
        Settings.InvoiceNumbering = 1
        Settings.PelleNiaPrefix = "PN"
        Settings.IncludeJobComments = True
        Try
            Dim name = "Corner Kiosk " & Now.Ticks
            Dim newCustomer = MyWebService.PelleNia.InsertCustomer(New ws.Customer With {.Name = name, .Address_Line_1 = "3 Side St", .Suburb = "Perth", .Status = 0})
            Dim known = MyWebService.PelleNia.GetCustomerByRemote_Code("1")
            Dim sale = NewSale(newCustomer, "CUP90", 3, 4.95D)
            Dim failing = NewSale(known.ID, "NOSUCH", 1, 1D)
            Dim later = NewSale(known.ID, "TAMP58", 2, 25D)

            main.DownloadOrdersOnlyToolStripMenuItem.PerformClick()
            WaitForRun(main)

            Dim customerCode = MyWebService.PelleNia.GetCustomerByID(newCustomer).Remote_Code
            Assert.Equal({CObj(name)}, Query(main, "SELECT name FROM customer WHERE id = @p0", customerCode).Single())
            For Each imported In {sale, later}
                Dim order = MyWebService.PelleNia.GetOrderByID(imported.ID)
                Assert.Equal(3, order.JobStatusID)
                Dim so = Query(main, "SELECT num, statusId, customerId, note FROM so WHERE id = @p0 AND vendorPO = @p1", order.Remote_Code, CStr(order.ID)).Single()
                Assert.Equal({"PN" & order.ID, order.Custom_Text_1, 20, If(imported Is sale, customerCode, "1"), "Ring first"}, {so(0), so(0), so(1), CStr(so(2)), so(3)})
            Next
            Dim items = Query(main, "SELECT productNum, qtyOrdered, unitPrice FROM soitem JOIN so ON so.id = soitem.soId WHERE so.vendorPO = @p0", CStr(sale.ID))
            Assert.Equal({"CUP90", 3D, 4.95D}, items.Single().Select(Function(v) CObj(If(TypeOf v Is String, v, CDec(v)))).ToArray())

            Dim notImported = MyWebService.PelleNia.GetOrderByID(failing.ID)
            Assert.Equal(1, notImported.JobStatusID)
            Assert.True(String.IsNullOrEmpty(notImported.Remote_Code))
            Assert.Contains("Could not import sale #" & failing.ID & " into Fishbowl - ", main.txtLog.Text)
        Finally
            Close(main)
        End Try
    End Sub

    <Fact>
    Public Sub UploadInvoicesSendsPostedOrdersAfterTheDateOnce()
        Dim main = StartProgram()
        Settings.UploadInvoices = Now.AddDays(-30)
        Try
            Dim upload = GetType(frmImport).GetMethod("UploadInvoices", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            upload.Invoke(main, Nothing)
            upload.Invoke(main, Nothing)

            Dim invoice = MyWebService.PelleNia.GetOrdersByRemote_Code("1").Single()
            Assert.Equal("INV-10001", invoice.Custom_Text_1)
            Assert.Equal(MyWebService.PelleNia.GetCustomerByRemote_Code("1").ID, invoice.CustomerID)
            Assert.Equal(4.95D, invoice.OrderItems.Single().Price)
            Assert.Empty(MyWebService.PelleNia.GetOrdersByRemote_Code("2"))
        Finally
            Close(main)
        End Try
    End Sub

    <Fact>
    Public Sub SchedulerStartsADueRunAndMovesTheDailyTimeOn()
        Dim main = StartProgram()
        Settings.ScheduleFullInterval = 0
        Settings.ScheduleFullIntervalDateTime = Date.MinValue
        Settings.ScheduleDownloadsInterval = 5
        Settings.LastRunDownloadOnly = Now.AddHours(-1)
        Dim tick = GetType(frmImport).GetMethod("Timer1_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Try
            Dim started = Now
            tick.Invoke(main, {Nothing, EventArgs.Empty})
            Assert.True(main.BackgroundWorker1.IsBusy)
            WaitForRun(main)
            Assert.True(Settings.LastRunDownloadOnly >= started.AddSeconds(-1))

            tick.Invoke(main, {Nothing, EventArgs.Empty})
            Assert.False(main.BackgroundWorker1.IsBusy)

            Settings.ScheduleDownloadsInterval = 0
            Dim daily = Now.AddMinutes(-1)
            Settings.ScheduleDownloadsIntervalDateTime = daily
            tick.Invoke(main, {Nothing, EventArgs.Empty})
            Assert.True(main.BackgroundWorker1.IsBusy)
            Assert.Equal(Now.Date.AddDays(1).Add(daily.TimeOfDay).ToString("s"), Settings.ScheduleDownloadsIntervalDateTime.ToString("s"))
            WaitForRun(main)
        Finally
            Close(main)
        End Try
    End Sub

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
        Settings.CustomerAccountGroupIDs = "1"
        Settings.UseCustomerParentAddress = True
        Settings.DeleteLanriViaCustomersNoRemoteCode = True
        Settings.CreditHold = 1
        Settings.CustomerJSUsers = 0
        Try
            Dim stray = MyWebService.PelleNia.InsertCustomer(New ws.Customer With {.Name = "Walk-in " & Now.Ticks, .Status = 0})
            RunStep(main, "UploadCustomers")

            Dim acme = MyWebService.PelleNia.GetCustomerByRemote_Code("1")
            Dim netThirty = MyWebService.PelleNia.GetPaymentTerms().Last(Function(t) t.Remote_Code = "2")
            Assert.Equal({"Acme Cafe Pty Ltd", "C1001", "Wholesale", "Sam", "Lee", "sam@acmecafe.example", "1 Bean Lane"},
                         {acme.Name, acme.Code, acme.Discount_Group, acme.First_Name, acme.Last_Name, acme.Email, acme.Address_Line_1})
            Assert.Equal(netThirty.ID, acme.Default_PaymentTermsID)
            Dim addresses = Function(c As ws.Customer) MyWebService.PelleNia.GetCustomersWithAddresses().Single(Function(x) x.ID = c.ID).Addresses.
                Select(Function(a) a.Remote_Code & " " & a.Address_Type.ToString() & " " & a.Address_Line_1 & "/" & a.Address_Line_2).OrderBy(Function(a) a).ToArray()
            Assert.Equal({"3 Billing 1 Bean Lane/", "4 Billing PO Box 100/", "5 Delivery 1 Bean Lane/Rear entrance"}, addresses(acme))
            Dim kiosk = MyWebService.PelleNia.GetCustomerByRemote_Code("5")
            Assert.Equal(addresses(acme), addresses(kiosk))
            Assert.Equal({"Kim", "Nguyen"}, {kiosk.First_Name, kiosk.Last_Name})
            Assert.Equal({"6 Billing 88 Wharf Street/"}, addresses(MyWebService.PelleNia.GetCustomerByRemote_Code("2")))
            Assert.Null(MyWebService.PelleNia.GetCustomerByRemote_Code("3"))
            Assert.Equal(1, MyWebService.PelleNia.GetCustomerByID(stray).Status)

            Query(main, "UPDATE customer SET name = 'Harbour Hardware Pty Ltd' WHERE id = 2")
            Settings.CustomerAccountGroupIDs = ""
            RunStep(main, "UploadCustomers")
            Assert.Equal(acme.Modified, MyWebService.PelleNia.GetCustomerByRemote_Code("1").Modified)
            Assert.Equal(kiosk.Modified, MyWebService.PelleNia.GetCustomerByRemote_Code("5").Modified)
            Assert.Equal("Harbour Hardware Pty Ltd", MyWebService.PelleNia.GetCustomerByRemote_Code("2").Name)
            Assert.True(MyWebService.PelleNia.GetCustomerByRemote_Code("3").Hold_Credit)
        Finally
            Close(main)
        End Try
    End Sub
End Class
