Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json
Imports Sales = CALDERIX.Fishbowl.Client.Import.Sales
Imports SDK = CALDERIX.Fishbowl.Client.Models.XML

Partial Public Class frmImport
    Inherits Form

    ''' <summary>
    ''' Imports the PelleNia sales in the Get_JobStatusID status as Fishbowl sales orders. A customer
    ''' not in Fishbowl yet is added first. An imported sale gets the Fishbowl order's id
    ''' (Remote_Code) and number (Custom_Text_1) back and moves to Set_JobStatusID; a sale that
    ''' fails is logged, and mailed to EmailAddress when set, and the next one goes on.
    ''' </summary>
    Private Sub DownloadJobs()
        ' DownloadJobs runs first in a run, before customers or items are synced, so a sale is
        ' placed against whatever customers and items PelleNia and Fishbowl hold at that moment.
        BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.StatusLabel, "Downloading sales from PelleNia"))
        Dim orders As ws.Order() = MyWebService.PelleNia.GetOrdersByOrderStatusID(My.Settings.Get_JobStatusID, False, False)
        MyWebService.Reload()
        ' The customer list is read once and shared by every ImportSale call in the loop below, so
        ' customers added during this loop are not in it.
        Dim customers As New List(Of ws.Customer)(MyWebService.PelleNia.GetCustomersWithAddresses())
        MyWebService.Reload()
        MyWebService.PelleNia.InsertLog("DownloadJobs", orders.Length & " PelleNia sales to import", My.Computer.Name, MyWebService.UserID)
        MyWebService.Reload()

        ' The bar's maximum is the number of sales, and each pass reports i + 1, so the bar fills
        ' exactly when the last sale is done. With no sales the loop does not run.
        BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.ProgressBarMax, orders.Length))
        Dim imported As Integer = 0
        For i As Integer = 0 To orders.Length - 1
            BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.StatusLabel, "Importing sales " & i + 1 & " of " & orders.Length))
            Dim msg As String
            ' An exception from one sale becomes that sale's error text, so the loop goes on to
            ' the next sale instead of ending DownloadJobs.
            Try
                msg = ImportSale(orders(i), customers)
            Catch ex As Exception
                msg = ex.Message
            End Try

            ' ImportSale returns an empty string on success and the reason otherwise. That is why
            ' only a zero length counts as imported.
            If msg.Length = 0 Then
                imported += 1
            Else
                msg = "Could not import sale #" & orders(i).ID & " into Fishbowl - " & msg
                BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.AppendLogText, msg))
                MyWebService.PelleNia.InsertLog("DownloadJobs", msg, My.Computer.Name, MyWebService.UserID)
                MyWebService.Reload()
                ' One alert email is sent for each failed sale, and only when an address is set.
                If My.Settings.EmailAddress.Length > 0 Then SendAlertEmail("Alert: Could not import a sale into Fishbowl", msg)
            End If
            BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.ProgressBarValue, i + 1))
        Next

        BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.AppendLogText, "Sales imported: " & imported))
        MyWebService.PelleNia.InsertLog("DownloadJobs", "Imported: " & imported, My.Computer.Name, MyWebService.UserID)
        MyWebService.Reload()
    End Sub

    ''' <summary>
    ''' An alert from the integration to EmailAddress, sent through the web service.
    ''' </summary>
    Private Sub SendAlertEmail(ByVal subject As String, ByVal body As String)
        ' The email is queued through the web service rather than sent directly, and its Modified
        ' time is in UTC.
        Dim email As New ws.Email
        email.CompanyID = MyWebService.CompanyID
        email.From_JSUserID = MyWebService.UserID
        email.Body = body
        email.Name = "PelleNia Integration"
        email.Status = ws.Status.Active
        email.Subject = subject
        email.To_Email_Address = My.Settings.EmailAddress
        email.Modified = Now.ToUniversalTime
        MyWebService.PelleNia.InsertEmail(email)
        MyWebService.Reload()
    End Sub

    ''' <summary>
    ''' One sale as a Fishbowl sales order: "" on success, else the error.
    ''' </summary>
    Private Function ImportSale(ByVal order As ws.Order, ByVal customers As List(Of ws.Customer)) As String
        ' The sale's customer is found by PelleNia ID in the list DownloadJobs passed in. A
        ' missing customer stops the import before anything is sent to Fishbowl.
        Dim customer As ws.Customer = customers.FirstOrDefault(Function(c) c.ID = order.CustomerID)
        If customer Is Nothing Then Return "its customer is not in PelleNia."
        ' A customer with no Remote_Code has no Fishbowl customer yet. Any error from
        ' ExportNewCustomer becomes this sale's error.
        If String.IsNullOrEmpty(customer.Remote_Code) Then
            Dim exportError As String = ExportNewCustomer(customer, order)
            If exportError.Length > 0 Then Return exportError
        End If

        Dim so As New Sales.SalesOrderSingleCurrency
        Dim header As Sales.SalesOrderHeaderSingleCurrency = so.Header

        ' The Fishbowl customer's own name and default shipping terms.
        Dim fishbowlCustomer As Dictionary(Of String, Object) = MyFishbowl.ReadRows("SELECT name, defaultShipTermsId FROM customer WHERE id = @p0", CInt(customer.Remote_Code)).FirstOrDefault()
        If fishbowlCustomer Is Nothing Then Return "customer " & customer.Remote_Code & " is not in Fishbowl."
        header.CustomerName = fishbowlCustomer("name")
        ' Shipping terms are set only when the Fishbowl customer has default terms. Otherwise the
        ' header keeps what the new SalesOrderSingleCurrency gave it.
        If fishbowlCustomer("defaultShipTermsId") IsNot Nothing Then header.ShippingTerms = GetShipTermsName(fishbowlCustomer("defaultShipTermsId"))

        header.Status = My.Settings.FishbowlSalesOrderStatus
        ' With the prefix "PN-" and a sale that has ID 57 and no Number, the order number is
        ' "PN-57". When InvoiceNumbering is 0 the number is left unset.
        If My.Settings.InvoiceNumbering <> 0 Then header.SONum = My.Settings.PelleNiaPrefix & If(String.IsNullOrEmpty(order.Number), CStr(order.ID), order.Number)
        ' Trim removes the joining space when a part is missing, so a first name of "" and a last
        ' name of "Smith" give "Smith".
        header.CustomerContact = Trim(order.Customer_First_Name & " " & order.Customer_Last_Name)
        header.BillToName = order.Customer_Billing_Name
        header.BillToAddress = order.Customer_Billing_Address_Line_1
        header.BillToCity = order.Customer_Billing_Suburb
        header.BillToState = order.Customer_Billing_State
        header.BillToZip = order.Customer_Billing_Postcode
        header.BillToCountry = order.Customer_Billing_Country
        header.ShipToName = order.Customer_Delivery_Name
        header.ShipToAddress = order.Customer_Delivery_Address_Line_1
        header.ShipToCity = order.Customer_Delivery_Suburb
        header.ShipToState = order.Customer_Delivery_State
        header.ShipToZip = order.Customer_Delivery_Postcode
        header.ShipToCountry = order.Customer_Delivery_Country
        header.PONum = order.Purchase_Order_No
        ' InsertOrder finds the new order again by this, so it is the sale's own id.
        header.VendorPONum = CStr(order.ID)
        header.PaymentTerms = order.PaymentTerms_Name
        header.Date = Format(order.Date_Created, "yyyy-MM-dd")
        ' The scheduled date is the creation date or the delivery date, depending on the setting.
        ' When the chosen date has no value, OrderDateScheduled is left unset.
        Dim scheduled As Date? = If(My.Settings.UseSaleCreatedDate, order.Date_Created, order.Delivery_Date)
        If scheduled.HasValue Then header.OrderDateScheduled = Format(scheduled.Value, "yyyy-MM-dd")
        If My.Settings.IncludeJobComments Then header.Note = order.Comments
        ' Any other setting value, 0 included, leaves the order's email unset.
        Select Case My.Settings.SalesOrderDefaultEmail
            Case 1
                header.Email = customer.Email
            Case 2
                header.Email = order.Customer_Billing_Email
            Case 3
                header.Email = order.Customer_Delivery_Email
        End Select
        ' A Nothing or empty mapping skips custom fields entirely, so
        ' createCustomFieldInfoForImport is only called when there is something to map.
        If My.Settings.SalesCustomFieldMapping IsNot Nothing AndAlso My.Settings.SalesCustomFieldMapping.Count > 0 Then
            header.CustomFields = createCustomFieldInfoForImport(order)
        End If

        ' A sale with no OrderItems becomes an order with no product lines, and the forced item
        ' below may still be added.
        Dim lines As ws.OrderItem() = If(order.OrderItems, New ws.OrderItem() {})
        Dim total As Double = 0
        For Each line As ws.OrderItem In lines
            ' A missing price counts as 0 before the line's discount is applied. The total is the
            ' sum of discounted price times quantity.
            Dim price As Double = GetItemPrice(If(line.Price, 0), line.Discount_Type, line.Discount_Value)
            total += price * line.Quantity
            ' Every sale item is sent as item type "10". Line comments are attached only when
            ' AppendJobItemComments is on.
            so.Detail.Add(New Sales.SalesOrderItem With {.SOItemTypeID = "10", .ProductNumber = line.Item_Code, .ProductDescription = line.Name,
                          .ProductQuantity = line.Quantity, .UOM = line.Item_Unit_Of_Sale, .ProductPrice = price,
                          .Note = If(My.Settings.AppendJobItemComments, line.Comments, Nothing)})
        Next
        ' Fishbowl ships the order from the location of the sale's first item.
        If lines.Length > 0 Then header.LocationGroupName = GetItemByID(lines(0).ItemID)?.ItemLocationName

        ' The forced item is added only when it is set, the sale does not already contain it, and
        ' the total is under ForceItemPriceUnder (0 means no limit). For example, with a limit of
        ' 50, a total of 40 adds it and a total of 60 does not.
        If My.Settings.ForceItemID <> 0 AndAlso Not lines.Any(Function(l) l.ItemID = My.Settings.ForceItemID) AndAlso
            (My.Settings.ForceItemPriceUnder = 0 OrElse total < My.Settings.ForceItemPriceUnder) Then
            Dim forced As ws.Item = GetItemByID(My.Settings.ForceItemID)
            ' The forced line uses the configured quantity and price, not the item's own price,
            ' and is not counted in the total above.
            so.Detail.Add(New Sales.SalesOrderItem With {.SOItemTypeID = "10", .ProductNumber = forced.Code, .ProductDescription = forced.Name,
                          .ProductQuantity = My.Settings.ForceItemQty, .UOM = forced.Unit_Of_Sale, .ProductPrice = My.Settings.ForceItemPrice})
        End If

        Dim soID As Integer = 0
        Dim soNum As String = ""
        ' InsertOrder fills soID and soNum through its ByRef arguments. Both are needed to link
        ' the sale back to the new Fishbowl order.
        Dim result As String = MyFishbowl.InsertOrder(so, order.Date_Closed.HasValue, soID, soNum)
        ' On failure the sale is not updated and keeps its status, so it is read again whenever
        ' sales in Get_JobStatusID are next downloaded.
        If result.Length > 0 Then Return result

        ' Writing the Fishbowl id and number back, and moving the sale to Set_JobStatusID, is what
        ' stops the next run from importing it again.
        order.Remote_Code = soID
        order.Custom_Text_1 = soNum
        order.JobStatusID = My.Settings.Set_JobStatusID
        MyWebService.PelleNia.UpdateOrder(order)
        MyWebService.Reload()
        BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.AppendLogText, "Sale #" & order.ID & " added to Fishbowl as sales order " & soNum))
        Return ""
    End Function

    ''' <summary>
    ''' Fishbowl customers become PelleNia customers keyed by Remote_Code = the Fishbowl customer id,
    ''' after the payment terms: inserted when new, updated when changed, only those in the groups
    ''' of CustomerAccountGroupIDs when it is set. With DeleteLanriViaCustomersNoRemoteCode, PelleNia
    ''' customers that no Fishbowl customer matches are set to status 1.
    ''' </summary>
    Private Sub UploadCustomers()
        BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.StatusLabel, "Synchronising payment terms"))
        ' Payment terms are synced first so that the Fishbowl-to-PelleNia id map exists when each
        ' customer's default terms are set below.
        Dim paymentTermIDs As Dictionary(Of String, Integer) = UploadPaymentTerms()

        BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.StatusLabel, "Downloading existing customer list from PelleNia"))
        Dim customers As New List(Of ws.Customer)(MyWebService.PelleNia.GetCustomersWithAddresses())
        MyWebService.Reload()
        Dim users As List(Of ws.User) = GetUserList()
        Dim cfList As New List(Of ws.CustomFields)(MyWebService.PelleNia.GetCustomFieldsForSync(Nothing, New Date(2000, 1, 1)))
        MyWebService.Reload()
        ' A Nothing mapping is treated as empty, and the Fishbowl field info is then not read at
        ' all. Both of its uses below first check mapping.Count.
        Dim mapping As Specialized.StringCollection = If(My.Settings.CustomerCustomFieldMapping, New Specialized.StringCollection)
        Dim fishbowlFields As Dictionary(Of String, CustomFieldInfo) = If(mapping.Count > 0, getFBCustomFieldInfo(frmCustomFields.PelleNiaCFTable.Customer), Nothing)

        BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.StatusLabel, "Reading customers from Fishbowl"))
        ' A customer in several groups is taken once, with its first group.
        Dim allRows As List(Of Dictionary(Of String, Object)) = MyFishbowl.ReadRows(
            "SELECT customer.id, customer.accountId, customer.name, customer.number, customer.parentId, customer.statusId, customer.activeFlag, " &
            "customer.taxExempt, customer.defaultPaymentTermsId, customer.note, customer.customFields, sysuser.firstName, sysuser.lastName, " &
            "accountgroup.id AS groupId, accountgroup.name AS groupName FROM customer " &
            "LEFT JOIN sysuser ON sysuser.id = customer.defaultSalesmanId " &
            "LEFT JOIN accountgrouprelation ON accountgrouprelation.accountId = customer.accountId " &
            "LEFT JOIN accountgroup ON accountgroup.id = accountgrouprelation.groupId ORDER BY customer.id, accountgroup.id").
            GroupBy(Function(r) CStr(r("id"))).Select(Function(g) g.First()).ToList()
        ' With CustomerAccountGroupIDs "3,7", a customer is kept when its first group is 3 or 7.
        ' Because only the first group survives the grouping above, a customer whose lowest group
        ' id is not listed is left out even when a later group is listed.
        Dim groupIDs As String() = Split(My.Settings.CustomerAccountGroupIDs, ",")
        ' When no group ids are set, every Fishbowl customer is kept. Otherwise a customer with no
        ' group is dropped.
        Dim rows As List(Of Dictionary(Of String, Object)) = allRows.Where(Function(r) My.Settings.CustomerAccountGroupIDs.Length = 0 OrElse
            (r("groupId") IsNot Nothing AndAlso groupIDs.Contains(CStr(r("groupId"))))).ToList()

        BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.ProgressBarMax, rows.Count))
        Dim added, updated, removed As Integer
        For i As Integer = 0 To rows.Count - 1
            Dim row As Dictionary(Of String, Object) = rows(i)
            BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.StatusLabel, "Uploading customers " & i + 1 & " of " & rows.Count))
            ' Matching is by Remote_Code, the Fishbowl customer id as a string, so the first
            ' PelleNia customer with that code is the one updated.
            Dim existing As ws.Customer = GetCustomerByRemoteCode(customers, CStr(row("id")))
            ' A deep clone is edited so that existing keeps the old values for the JSON comparison
            ' that decides whether an update is sent.
            Dim customer As ws.Customer = If(existing Is Nothing, New ws.Customer, DeepCloneHelper.DeepClone(existing))
            customer.Remote_Code = CStr(row("id"))
            customer.Name = row("name")
            customer.Code = row("number")
            customer.Comments = row("note")
            customer.Status = If(CBool(row("activeFlag")), ws.Status.Active, ws.Status.Inactive)
            customer.Default_Tax_Payable = Not CBool(row("taxExempt"))
            customer.Discount_Group = row("groupName")
            ' Default terms are set only when the Fishbowl id is in the map UploadPaymentTerms
            ' returned. Otherwise the customer keeps its current terms.
            If row("defaultPaymentTermsId") IsNot Nothing AndAlso paymentTermIDs.ContainsKey(CStr(row("defaultPaymentTermsId"))) Then
                customer.Default_PaymentTermsID = paymentTermIDs(CStr(row("defaultPaymentTermsId")))
            End If
            ' Fishbowl's "Hold Sales" status; CreditHold 2 leaves both flags alone.
            Dim holdSales As Boolean = CInt(row("statusId")) = 30
            ' CreditHold picks which PelleNia flag mirrors the hold status: 0 sets Hold_Freeze and
            ' 1 sets Hold_Credit, each True only for status 30.
            If My.Settings.CreditHold = 0 Then customer.Hold_Freeze = holdSales
            If My.Settings.CreditHold = 1 Then customer.Hold_Credit = holdSales
            If My.Settings.CustomerJSUsers = 1 Then
                ' The salesman is matched to PelleNia users by first and last name. Only exactly
                ' one match sets JSUserID; none or several clear it.
                Dim reps As List(Of ws.User) = users.Where(Function(u) u.First = CStr(row("firstName")) AndAlso u.Last = CStr(row("lastName"))).ToList()
                customer.JSUserID = If(reps.Count = 1, {reps(0).ID}, Nothing)
            End If

            ' The default contacts give the person's name, phones and e-mail.
            Dim contactName As String = ""
            ' Default contacts are read in id order. The first non-empty contact name wins, and
            ' for each phone, fax or email type a later contact overwrites an earlier one.
            For Each contact As Dictionary(Of String, Object) In MyFishbowl.ReadRows("SELECT contactName, datus, typeId FROM contact WHERE accountId = @p0 AND defaultFlag = 1 ORDER BY id", row("accountId"))
                If contactName.Length = 0 Then contactName = If(contact("contactName"), "")
                Select Case CInt(contact("typeId"))
                    Case 10 : customer.Home_Phone = contact("datus")
                    Case 20 : customer.Business_Phone = contact("datus")
                    Case 30 : customer.Mobile_Phone = contact("datus")
                    Case 40 : customer.Fax = contact("datus")
                    Case 50 : customer.Email = contact("datus")
                End Select
            Next
            ' The properties are passed ByRef, so Visual Basic writes the split first and last
            ' names back into the customer when the call returns.
            GetFirstAndLastName(contactName, customer.First_Name, customer.Last_Name)

            If mapping.Count > 0 AndAlso row("customFields") IsNot Nothing Then
                Dim values As Linq.JObject = Linq.JObject.Parse(row("customFields"))
                ' Fishbowl custom values are looked up by field name through fishbowlFields. An id
                ' it does not know yields Nothing, and SetMappedCustomFields then clears that
                ' PelleNia field.
                SetMappedCustomFields(customer, mapping, cfList, Function(id) If(fishbowlFields.ContainsKey(id), values(fishbowlFields(id).Name), Nothing))
            End If

            ' The parent customer's addresses when UseCustomerParentAddress and there is a parent.
            Dim parent As Dictionary(Of String, Object) = If(My.Settings.UseCustomerParentAddress AndAlso row("parentId") IsNot Nothing,
                allRows.FirstOrDefault(Function(r) CStr(r("id")) = CStr(row("parentId"))), Nothing)
            ' The addresses come from the parent's account when there is one. Otherwise they come
            ' from the customer's own account.
            Dim addresses As List(Of Dictionary(Of String, Object)) = GetFishbowlAddresses(If(parent, row)("accountId"))
            If addresses.Count > 0 Then
                Dim lines() As String = Split(If(addresses(0)("address"), ""), vbLf)
                customer.Address_Line_1 = lines(0)
                customer.Address_Line_2 = If(lines.Length > 1, String.Join(" ", lines.Skip(1)), Nothing)
                customer.Suburb = addresses(0)("city")
                customer.State = addresses(0)("stateCode")
                customer.Postcode = addresses(0)("zip")
                customer.Country = addresses(0)("countryName")
            End If

            ' Modified is set only after the comparison, so an unchanged customer serialises the
            ' same as existing and no update is sent.
            If existing Is Nothing Then
                customer.Modified = Now.ToUniversalTime
                ' The new ID is kept on the customer because the address inserts below need it as
                ' their CustomerID.
                customer.ID = MyWebService.PelleNia.InsertCustomer(customer)
                added += 1
            ElseIf JsonConvert.SerializeObject(customer) <> JsonConvert.SerializeObject(existing) Then
                customer.Modified = Now.ToUniversalTime
                MyWebService.PelleNia.UpdateCustomer(customer)
                updated += 1
            End If
            MyWebService.Reload()

            For Each fishbowlAddress As Dictionary(Of String, Object) In addresses
                ' A new customer has no addresses, so all of its Fishbowl addresses are inserted.
                ' Existing ones are matched by the Fishbowl address id in Remote_Code.
                Dim old As ws.Address = If(existing?.Addresses, New ws.Address() {}).FirstOrDefault(Function(a) a.Remote_Code = CStr(fishbowlAddress("id")))
                Dim address As ws.Address = If(old Is Nothing, New ws.Address, DeepCloneHelper.DeepClone(old))
                Dim lines() As String = Split(If(fishbowlAddress("address"), ""), vbLf)
                address.Remote_Code = CStr(fishbowlAddress("id"))
                address.CustomerID = customer.ID
                address.Name = fishbowlAddress("name")
                address.Address_Line_1 = lines(0)
                address.Address_Line_2 = If(lines.Length > 1, String.Join(" ", lines.Skip(1)), Nothing)
                address.Suburb = fishbowlAddress("city")
                address.State = fishbowlAddress("stateCode")
                address.Postcode = fishbowlAddress("zip")
                address.Country = fishbowlAddress("countryName")
                ' Fishbowl type 10 becomes a delivery address. Types 20 and 50, the only other
                ' types GetFishbowlAddresses returns, become billing addresses.
                address.Address_Type = If(CInt(fishbowlAddress("typeID")) = 10, ws.Address_Type.Delivery, ws.Address_Type.Billing)
                ' Every synced address is marked default and active, which is what
                ' GetDefaultCustomerAddress looks for.
                address.IsDefault = True
                address.Status = ws.Status.Active
                If old Is Nothing Then
                    address.Modified = Now.ToUniversalTime
                    MyWebService.PelleNia.InsertAddress(address)
                ElseIf JsonConvert.SerializeObject(address) <> JsonConvert.SerializeObject(old) Then
                    address.Modified = Now.ToUniversalTime
                    MyWebService.PelleNia.UpdateAddress(address)
                End If
                MyWebService.Reload()
            Next
            BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.ProgressBarValue, i + 1))
        Next

        ' The check uses allRows, so PelleNia customers whose Fishbowl customer was only filtered
        ' out by group stay active. Customers with no Remote_Code never match and are made
        ' inactive.
        If My.Settings.DeleteLanriViaCustomersNoRemoteCode Then
            Dim fishbowlIDs As List(Of String) = allRows.Select(Function(r) CStr(r("id"))).ToList()
            For Each customer As ws.Customer In customers
                ' Only active customers are counted, so a customer already inactive is not updated
                ' or counted again on later runs.
                If customer.Status = ws.Status.Active AndAlso Not fishbowlIDs.Contains(If(customer.Remote_Code, "")) Then
                    customer.Status = ws.Status.Inactive
                    customer.Modified = Now.ToUniversalTime
                    MyWebService.PelleNia.UpdateCustomer(customer)
                    MyWebService.Reload()
                    removed += 1
                End If
            Next
        End If

        Dim summary As String = "Customers added: " & added & ", updated: " & updated & ", removed: " & removed
        BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.AppendLogText, summary))
        MyWebService.PelleNia.InsertLog("UploadCustomers", summary, My.Computer.Name, MyWebService.UserID)
        MyWebService.Reload()
    End Sub

    ''' <summary>
    ''' Fishbowl's payment terms as PelleNia payment terms keyed by Remote_Code = the Fishbowl id;
    ''' returns the PelleNia ID for each Fishbowl id. The web service can only add terms, so a term
    ''' that changed is added again and the newest one is used.
    ''' </summary>
    Private Function UploadPaymentTerms() As Dictionary(Of String, Integer)
        ' The existing terms are read once. Terms added in this loop are not put into this list.
        Dim existing As New List(Of ws.PaymentTerms)(MyWebService.PelleNia.GetPaymentTerms())
        MyWebService.Reload()
        Dim ids As New Dictionary(Of String, Integer)
        For Each row As Dictionary(Of String, Object) In MyFishbowl.ReadRows("SELECT id, name, netDays, nextMonth, activeFlag FROM paymentterms")
            ' Each Fishbowl row becomes a candidate PelleNia term, which is compared with the
            ' latest one already stored for the same Fishbowl id.
            Dim terms As New ws.PaymentTerms With {.Remote_Code = CStr(row("id")), .Name = row("name"), .Days = row("netDays"),
                .End_Of_Month = CBool(row("nextMonth")), .Status = If(CBool(row("activeFlag")), ws.Status.Active, ws.Status.Inactive)}
            ' LastOrDefault takes the last term with this Remote_Code. Since changed terms are
            ' added again rather than updated, that is the one expected to be current.
            Dim current As ws.PaymentTerms = existing.LastOrDefault(Function(t) t.Remote_Code = terms.Remote_Code)
            If current Is Nothing OrElse HasPaymentTermsChanged(terms, current) Then
                current = terms
                ' current and terms are the same object here, so the ID from the insert is what
                ' goes into the returned map.
                current.ID = MyWebService.PelleNia.InsertPaymentTerms(terms)
                MyWebService.Reload()
            End If
            ids(terms.Remote_Code) = current.ID
        Next
        Return ids
    End Function

    ''' <summary>
    ''' A Fishbowl account's default main-office, billing and shipping addresses, in that order, less
    ''' those that RemoveDuplicateAddresses finds repeated.
    ''' </summary>
    Private Function GetFishbowlAddresses(ByVal accountId As Object) As List(Of Dictionary(Of String, Object))
        ' ORDER BY typeID DESC lists type 50 first, then 20, then 10. UploadCustomers relies on
        ' this order when it copies the first address onto the customer.
        Dim rows As List(Of Dictionary(Of String, Object)) = MyFishbowl.ReadRows(
            "SELECT address.id, address.name, address.address, address.city, address.zip, stateconst.code AS stateCode, countryconst.name AS countryName, address.typeID " &
            "FROM address LEFT JOIN stateconst ON stateconst.id = address.stateId LEFT JOIN countryconst ON countryconst.id = address.countryId " &
            "WHERE address.accountId = @p0 AND address.defaultFlag = 1 AND address.activeFlag = 1 AND address.typeID IN (10, 20, 50) ORDER BY address.typeID DESC", accountId)
        ' Each row is turned into an SDK.Address only so that RemoveDuplicateAddresses can compare
        ' them. The rows themselves are what is returned.
        Dim built As List(Of SDK.Address) = rows.Select(Function(r) New SDK.Address With {.Name = r("name"), .Street = r("address"), .City = r("city"), .Zip = r("zip"),
            .State = New SDK.State With {.Code = r("stateCode")}, .Country = New SDK.Country With {.Name = r("countryName")}}).ToList()
        Dim kept As New List(Of SDK.Address)(built)
        RemoveDuplicateAddresses(kept)
        ' built has the same order as rows, so index i links each row to its address. A row is
        ' returned only if its address is still in kept.
        Return rows.Where(Function(r, i) kept.Contains(built(i))).ToList()
    End Function

    ''' <summary>
    ''' Sets the fields of a PelleNia record that a mapping ("PelleNia field ID,Fishbowl field id")
    ''' names, with the value valueOf gives for the Fishbowl field id (none clears the field).
    ''' </summary>
    Private Sub SetMappedCustomFields(ByVal record As Object, ByVal mapping As Specialized.StringCollection, ByVal cfList As List(Of ws.CustomFields), ByVal valueOf As Func(Of String, Linq.JToken))
        For Each entry As String In mapping
            ' An entry "12,Colour" gives PelleNia field ID "12" and Fishbowl key "Colour". An
            ' entry without a comma has a single part and is skipped below.
            Dim pair() As String = Split(entry, ",")
            Dim field As ws.CustomFields = cfList.FirstOrDefault(Function(x) CStr(x.ID) = pair(0))
            ' A field ID that no custom field has is skipped, as is an entry with only one part.
            If field Is Nothing OrElse pair.Length < 2 Then Continue For
            Dim value As Linq.JToken = valueOf(pair(1))
            ' The PelleNia property is found by the custom field's name on the record's own type,
            ' so one method serves customers and items.
            Dim target As Reflection.PropertyInfo = record.GetType().GetProperty(field.Name)
            If value Is Nothing OrElse value.Type = Linq.JTokenType.Null Then
                ' A missing or JSON null value sets the property to Nothing, which clears the
                ' field.
                target.SetValue(record, Nothing)
            ElseIf field.Data_Type = ws.Data_Types.List Then
                ' List fields take a Data_List holding the value's text.
                target.SetValue(record, New ws.Data_List With {.Text = value.ToString()})
            Else
                ' Other values are converted to the property type, with nullable types unwrapped
                ' first. A property of type Decimal? receives the token 12.5 as 12.5.
                target.SetValue(record, value.ToObject(If(Nullable.GetUnderlyingType(target.PropertyType), target.PropertyType)))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fishbowl's product tree becomes PelleNia item categories keyed by Remote_Code = the tree node
    ''' id, parents before children (ParentID is the parent's PelleNia ID, 0 at the top); categories
    ''' whose node is gone are set to status 1.
    ''' </summary>
    Private Sub UploadItemCategories()
        BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.StatusLabel, "Uploading item categories"))
        Dim categories As New List(Of ws.ItemCategory)(MyWebService.PelleNia.GetItemCategories())
        MyWebService.Reload()
        ' Nodes are read in id order and then placed by the passes below, so a parent need not
        ' come before its child in this list.
        Dim pending As List(Of Dictionary(Of String, Object)) = MyFishbowl.ReadRows("SELECT id, name, description, parentId FROM producttree ORDER BY id")
        Dim ids As New Dictionary(Of String, Integer)
        Dim added, updated, removed As Integer
        ' Each pass takes the nodes at the top or whose parent is done; a node whose parent never
        ' comes is left out.
        Do
            ' For A at the top, B under A and C under B, the first pass places A, the second B,
            ' the third C, and the fourth finds nothing and ends the loop.
            Dim ready As List(Of Dictionary(Of String, Object)) = pending.Where(Function(n) n("parentId") Is Nothing OrElse ids.ContainsKey(CStr(n("parentId")))).ToList()
            If ready.Count = 0 Then Exit Do
            For Each node As Dictionary(Of String, Object) In ready
                ' Removing from pending is allowed here because the loop runs over ready, a
                ' separate list.
                pending.Remove(node)
                Dim existing As ws.ItemCategory = categories.FirstOrDefault(Function(c) c.Remote_Code = CStr(node("id")))
                ' The clone is edited so that HasItemCategoryChanged can compare the old and new
                ' category.
                Dim category As ws.ItemCategory = If(existing Is Nothing, New ws.ItemCategory, DeepCloneHelper.DeepClone(existing))
                category.Remote_Code = CStr(node("id"))
                category.Name = node("name")
                category.Description = node("description")
                ' The parent's PelleNia ID is already in ids, because a node is only ready once
                ' its parent has been placed.
                category.ParentID = If(node("parentId") Is Nothing, 0, ids(CStr(node("parentId"))))
                category.Status = ws.Status.Active
                If existing Is Nothing Then
                    category.Modified = Now.ToUniversalTime
                    category.ID = MyWebService.PelleNia.InsertItemCategory(category)
                    added += 1
                ElseIf HasItemCategoryChanged(existing, category) Then
                    category.Modified = Now.ToUniversalTime
                    MyWebService.PelleNia.UpdateItemCategory(category)
                    updated += 1
                End If
                MyWebService.Reload()
                ' Unchanged categories are recorded too, so their children can be placed in a
                ' later pass, and the deactivation below skips them.
                ids(category.Remote_Code) = category.ID
            Next
        Loop

        For Each category As ws.ItemCategory In categories
            ' categories still holds the category objects as they were read, and the edits above
            ' went to clones. Categories without a Remote_Code are ignored. Those whose node is
            ' gone, or whose node was never placed because its parent never came, are made
            ' inactive.
            If category.Status = ws.Status.Active AndAlso Not String.IsNullOrEmpty(category.Remote_Code) AndAlso Not ids.ContainsKey(category.Remote_Code) Then
                category.Status = ws.Status.Inactive
                category.Modified = Now.ToUniversalTime
                MyWebService.PelleNia.UpdateItemCategory(category)
                MyWebService.Reload()
                removed += 1
            End If
        Next

        Dim summary As String = "Item categories added: " & added & ", updated: " & updated & ", removed: " & removed
        BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.AppendLogText, summary))
        MyWebService.PelleNia.InsertLog("UploadItemCategories", summary, My.Computer.Name, MyWebService.UserID)
        MyWebService.Reload()
    End Sub

    ''' <summary>
    ''' The PelleNia IDs of the active item categories that came from Fishbowl, by Remote_Code (the
    ''' tree node id).
    ''' </summary>
    Private Function GetPelleNiaCategoryIDs() As Dictionary(Of String, Integer)
        ' ToDictionary throws if two active categories share a Remote_Code.
        Dim ids As Dictionary(Of String, Integer) = MyWebService.PelleNia.GetItemCategories().
            Where(Function(c) c.Status = ws.Status.Active AndAlso Not String.IsNullOrEmpty(c.Remote_Code)).ToDictionary(Function(c) c.Remote_Code, Function(c) c.ID)
        MyWebService.Reload()
        Return ids
    End Function

    ''' <summary>
    ''' Fishbowl products become PelleNia items, one per product and PelleNia location, read a page
    ''' at a time by GetFishbowlProductsAsync; then the new items are inserted, the changed ones
    ''' updated with their stock change recorded, the items of inactive products and of removed
    ''' locations set to status 1, and the images uploaded unless SkipItemImages.
    ''' </summary>
    Private Sub GetProducts()
        BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.StatusLabel, "Downloading existing item list from PelleNia"))
        Dim PelleNiaProducts As New Dictionary(Of String, ws.Item)
        For Each item As ws.Item In MyWebService.PelleNia.GetItems()
            ' The key is the Remote_Code and the location ID, joined the same way
            ' CheckFishbowlProductsAgainstPelleNia builds its lookup key. Only the first item for
            ' a key is kept.
            Dim key As String = item.Remote_Code & "," & item.ItemLocationID
            If Not PelleNiaProducts.ContainsKey(key) Then PelleNiaProducts.Add(key, item)
        Next
        MyWebService.Reload()
        ' Keyed by the Fishbowl location group id and category node id, which are their Remote_Codes.
        Dim PelleNiaLocations As Dictionary(Of String, Integer) = MyWebService.PelleNia.GetItemLocations().
            Where(Function(l) l.Status = ws.Status.Active AndAlso Not String.IsNullOrEmpty(l.Remote_Code)).ToDictionary(Function(l) l.Remote_Code, Function(l) l.ID)
        MyWebService.Reload()
        Dim PelleNiaCategories As Dictionary(Of String, Integer) = GetPelleNiaCategoryIDs()
        ' Only custom fields of the Item table are passed on to the item mapping.
        Dim CustomFields As List(Of ws.CustomFields) = MyWebService.PelleNia.GetCustomFieldsForSync(Nothing, New Date(2000, 1, 1)).Where(Function(f) f.Table_Name = "Item").ToList()
        MyWebService.Reload()

        ' Each Fishbowl tax rate gets the PelleNia tax code with its id as Remote_Code, else the
        ' code for no tax (a 0 rate) or for Fishbowl's default rate.
        Dim taxCodes As New List(Of ws.TaxCode)(MyWebService.PelleNia.GetTaxCodes())
        MyWebService.Reload()
        Dim defaultTaxCode As ws.TaxCode = GetFishbowlDefaultTaxRate(taxCodes)
        Dim pelleNiaAndFbTaxCodeDict As New Dictionary(Of Integer, Integer)
        Dim productCount As Integer
        ' A connection of its own is opened because DoWork closes MyFishbowl before GetProducts.
        ' The Finally block closes it even if a query throws.
        Dim fishbowl As New FishbowlAPI
        fishbowl.LoadAllCredentialsFromSettings()
        fishbowl.OpenConnection()
        Try
            For Each rate As Dictionary(Of String, Object) In fishbowl.ReadRows("SELECT id, rate FROM taxrate")
                Dim code As ws.TaxCode = GetTaxCodeByRemoteCode(taxCodes, CStr(rate("id")))
                ' An unmapped rate of 0 gets the no-tax code, and any other unmapped rate gets
                ' Fishbowl's default rate's code. Later rates of 0 reuse the no-tax code
                ' GetNoneTaxCode added.
                If code Is Nothing Then code = If(CDbl(rate("rate")) = 0, GetNoneTaxCode(taxCodes), defaultTaxCode)
                pelleNiaAndFbTaxCodeDict(CInt(rate("id"))) = code.ID
            Next
            ' The count uses the same kitFlag = 0 filter as the page query, so the offsets below
            ' cover every page.
            productCount = CInt(fishbowl.ReadRows("SELECT COUNT(*) AS products FROM product WHERE kitFlag = 0")(0)("products"))
        Finally
            fishbowl.CloseConnection()
        End Try

        Const Limit As Integer = 100
        Dim PelleNiaUploadList As New List(Of PelleNiaProductUpload)
        ' This rounds up. With 250 products and a Limit of 100, (250 + 99) \ 100 gives 3 pages,
        ' with offsets 0, 100 and 200, and the last status reads 201 to 250 of 250.
        BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.ProgressBarMax, (productCount + Limit - 1) \ Limit))
        For Offset As Integer = 0 To productCount - 1 Step Limit
            BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.StatusLabel, "Checking Fishbowl products " & Offset + 1 & " to " & Math.Min(Offset + Limit, productCount) & " of " & productCount))
            ' Each page is waited on before the next offset, so pages run one after another and
            ' all add to the same PelleNiaUploadList. A failing page is logged inside
            ' GetFishbowlProductsAsync and the loop goes on.
            GetFishbowlProductsAsync(PelleNiaUploadList, Offset, Limit, pelleNiaAndFbTaxCodeDict, PelleNiaProducts, PelleNiaLocations, PelleNiaCategories, CustomFields).GetAwaiter().GetResult()
            BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.ProgressBarValue, Offset \ Limit + 1))
        Next

        ' The bar is reset to count queued uploads, after counting pages above.
        BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.ProgressBarMax, PelleNiaUploadList.Count))
        Dim added, updated, removed As Integer
        For i As Integer = 0 To PelleNiaUploadList.Count - 1
            Dim upload As PelleNiaProductUpload = PelleNiaUploadList(i)
            BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.StatusLabel, "Uploading items " & i + 1 & " of " & PelleNiaUploadList.Count))
            upload.Product.Modified = Date.UtcNow
            upload.Product.ModifiedUserID = MyWebService.UserID
            ' Inserts return the new item ID, which is stored so that the stock history below is
            ' recorded against it. Updates and deletions already carry the existing ID.
            If upload.UploadType = "Insert" Then
                upload.PelleNiaProductId = MyWebService.PelleNia.InsertItem(upload.Product)
                added += 1
            Else
                MyWebService.PelleNia.UpdateItem(upload.Product)
                If upload.UploadType = "Delete" Then removed += 1 Else updated += 1
            End If
            MyWebService.Reload()
            ' Deletions never carry stock history. Inserts and updates carry it only when the
            ' stock changed.
            If upload.StockHistory IsNot Nothing Then InsertItemStockHistory(upload.PelleNiaProductId, upload.StockHistory.Quantity)
            BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.ProgressBarValue, i + 1))
        Next
        ' This runs only after every queued upload has been sent.
        DeleteItemInRemovedLocations()

        Dim summary As String = "Items added: " & added & ", updated: " & updated & ", removed: " & removed
        BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.AppendLogText, summary))
        MyWebService.PelleNia.InsertLog("GetProducts", summary, My.Computer.Name, MyWebService.UserID)
        MyWebService.Reload()

        If Not My.Settings.SkipItemImages Then
            ' Deleted items are left out of the image upload.
            UpdateProductImageFromDatabase(PelleNiaUploadList.Where(Function(u) u.UploadType <> "Delete").ToList())
        End If
    End Sub

    ''' <summary>
    ''' The PelleNia tax code for no tax: the first active one at 0 %, added as "None" when there is
    ''' none.
    ''' </summary>
    Private Function GetNoneTaxCode(ByRef JTaxCodes As List(Of ws.TaxCode)) As ws.TaxCode
        ' Any active 0 % code is used, whatever its name.
        Dim none As ws.TaxCode = JTaxCodes.FirstOrDefault(Function(t) t.Percentage = 0 AndAlso t.Status = ws.Status.Active)
        If none Is Nothing Then
            none = New ws.TaxCode With {.Name = "None", .Percentage = 0, .Status = ws.Status.Active, .Modified = Now.ToUniversalTime}
            none.ID = MyWebService.PelleNia.InsertTaxCode(none)
            MyWebService.Reload()
            ' The new code is added to the caller's list, which is passed ByRef, so later 0 %
            ' rates reuse it instead of inserting another "None".
            JTaxCodes.Add(none)
        End If
        Return none
    End Function

    ''' <summary>
    ''' Linear scan that returns the first tax code with this code, like GetCustomerByRemoteCode.
    ''' </summary>
    Private Function GetTaxCodeByRemoteCode(ByRef JTaxCodes As List(Of ws.TaxCode), ByVal remote_code As String) As ws.TaxCode
        Return JTaxCodes.FirstOrDefault(Function(t) t.Remote_Code = remote_code)
    End Function

    ''' <summary>
    ''' The image scaled down to fit within maxWidth by maxHeight, keeping its proportions; a
    ''' smaller image is returned as it is.
    ''' </summary>
    Private Function ResizeImage(ByVal img As Image, ByVal maxWidth As Integer, ByVal maxHeight As Integer) As Image
        ' For a 1000 by 500 image with limits of 400 by 400, the scale is Min(0.4, 0.8), 0.4,
        ' which gives 400 by 200.
        Dim scale As Double = Math.Min(maxWidth / img.Width, maxHeight / img.Height)
        ' A scale of 1 or more returns the same Image object, not a copy.
        If scale >= 1 Then Return img
        Return New Bitmap(img, CInt(img.Width * scale), CInt(img.Height * scale))
    End Function

    Private Function ImageToBytesJPG(ByVal img As Image) As Byte()
        Using stream As New IO.MemoryStream
            img.Save(stream, Imaging.ImageFormat.Jpeg)
            ' The bytes are copied out before Using disposes the stream.
            Return stream.ToArray()
        End Using
    End Function

    ''' <summary>
    ''' The part's standard cost of each product, batched like GetAverageCostForProductAsync and
    ''' converted to the product unit as GetStandardCostForProduct does.
    ''' </summary>
    Private Async Function GetStandardCostForProductsAsync(ByVal ProductIds As List(Of Integer)) As Task(Of Dictionary(Of Integer, Double))
        ' No extra join is needed, because STDCOST is read from the part table that the shared
        ' query already joins.
        Return Await GetCostForProductsAsync("STDCOST", "", ProductIds)
    End Function

    ''' <summary>
    ''' The cost from the vendor part bought from last for each product, batched like
    ''' GetDefaultVendorCostForProductAsync and converted as GetLastCostForProduct does.
    ''' </summary>
    Private Async Function GetLastCostForProductsAsync(ByVal ProductIds As List(Of Integer)) As Task(Of Dictionary(Of Integer, Double))
        ' The join keeps one vendor part per product, the one with the latest lastdate, so
        ' LASTCOST is the cost from the most recent purchase.
        Return Await GetCostForProductsAsync("LASTCOST", "left join vendorparts on vendorparts.id = (select id from vendorparts where partid = product.partid order by lastdate desc limit 1)", ProductIds)
    End Function

    ''' <summary>
    ''' One cost column per product, converted from the part unit to the product unit; what was read
    ''' before an error is returned and the error logged.
    ''' </summary>
    Private Async Function GetCostForProductsAsync(ByVal costColumn As String, ByVal costJoin As String, ByVal ProductIds As List(Of Integer)) As Task(Of Dictionary(Of Integer, Double))
        ' With no part row, part.uomid is NULL, the CASE test is not true and the Else branch
        ' runs. The missing conversion then makes the cost NULL, which ifnull turns into 0.
        Dim Query As String = $"SELECT Product.Id as ProductId,
                                CASE When (part.uomid = product.uomid) Then
                                    ROUND(ifnull({costColumn},0),4)
                                Else
                                    ifnull(ROUND({costColumn} / (multiplier.multiply / multiplier.factor),4),0)
                                End As Cost
                                FROM product
                                {costJoin}
                                left join part on part.id = product.partid
                                Left Join uomconversion multiplier on multiplier.id = (Select id from uomconversion where fromuomid = part.uomid And touomid = product.uomid)
                                where product.id in ({String.Join(",", ProductIds)})"
        Dim Costs As New Dictionary(Of Integer, Double)
        ' Using closes the connection both after a normal read and after a caught error.
        Using MyConnection As New MySqlConnection(MyConnectionString)
            Try
                Await MyConnection.OpenAsync()
                Using reader As MySqlDataReader = New MySqlCommand(Query, MyConnection).ExecuteReader()
                    While Await reader.ReadAsync()
                        ' A second row for the same product makes Add throw. The Catch logs it and
                        ' the method returns the costs read so far.
                        Costs.Add(reader(0), CDbl(reader(1)))
                    End While
                End Using
            Catch ex As Exception
                ' The log title carries the column name, such as "Error - GetSTDCOST", so the two
                ' callers can be told apart.
                MyWebService.PelleNia.InsertLog("Error - Get" & costColumn, ex.Message & " || " & ex.StackTrace, My.Computer.Name, MyWebService.UserID)
                MyWebService.Reload()
            End Try
        End Using
        Return Costs
    End Function

    ''' <summary>
    ''' The PelleNia category for products outside the product tree, added when it is missing.
    ''' </summary>
    Private Function GetUncategorisedItemCategoryID() As Integer
        ' The category is looked up by name each time, once for every page of products, and is
        ' added only when none exists.
        Dim category As ws.ItemCategory = MyWebService.PelleNia.GetItemCategoryByName("Uncategorised")
        MyWebService.Reload()
        If category IsNot Nothing Then Return category.ID
        Dim id As Integer = MyWebService.PelleNia.InsertItemCategory(New ws.ItemCategory With {.Name = "Uncategorised", .Status = ws.Status.Active, .Modified = Now.ToUniversalTime})
        MyWebService.Reload()
        Return id
    End Function

    ''' <summary>
    ''' Queues the active PelleNia items of inactive Fishbowl products, in every location, to be set
    ''' to status 1.
    ''' </summary>
    Private Sub AddDeletedItemsToList(ByVal InactiveProductIds As List(Of Integer), ByVal PelleNiaUploadList As List(Of PelleNiaProductUpload))
        ' Returning early avoids downloading the full item list when the page has no inactive
        ' products.
        If InactiveProductIds.Count = 0 Then Exit Sub
        Dim codes As List(Of String) = InactiveProductIds.Select(Function(id) CStr(id)).ToList()
        ' Every item is read again here, so deletions for all locations of a product are found,
        ' even for items that are not in PelleNiaProducts.
        For Each item As ws.Item In MyWebService.PelleNia.GetItems()
            ' Items that are already inactive are not queued, so later runs do not send the same
            ' deletion again.
            If item.Status = ws.Status.Active AndAlso codes.Contains(item.Remote_Code) Then
                item.Status = ws.Status.Inactive
                PelleNiaUploadList.Add(New PelleNiaProductUpload With {.Product = item, .ProductRemoteCode = item.Remote_Code, .PelleNiaLocation = item.ItemLocationID, .PelleNiaProductId = item.ID, .UploadType = "Delete"})
            End If
        Next
        MyWebService.Reload()
    End Sub

    ''' <summary>
    ''' Queues an item for each active product in each PelleNia location: new ones to insert and
    ''' those HasItemChanged finds changed to update, with the stock change as stock history. The
    ''' cost is the first of the average, default vendor, last and standard costs that is set.
    ''' </summary>
    Private Sub CheckFishbowlProductsAgainstPelleNia(ByVal PelleNiaUploadList As List(Of PelleNiaProductUpload), ByVal ProductIds As List(Of Integer), ByVal ProductInformation As Dictionary(Of Integer, FishbowlProductInfo), ByVal AverageCostOfProducts As Dictionary(Of Integer, Double), ByVal DefaultVendorCosts As Dictionary(Of Integer, Double), ByVal LastCosts As Dictionary(Of Integer, Double), ByVal StandardCosts As Dictionary(Of Integer, Double), ByVal FishbowlInventoryInLocations As Dictionary(Of String, FishbowlProductInLocation), ByVal PelleNiaProducts As Dictionary(Of String, ws.Item), ByVal PelleNiaLocations As Dictionary(Of String, Integer), ByVal PelleNiaCategories As Dictionary(Of String, Integer), ByVal pelleNiaAndFbTaxCodeDict As Dictionary(Of Integer, Integer), ByVal CustomFields As List(Of ws.CustomFields), ByVal UncategorisedID As Integer)
        Dim taxPercentages As New Dictionary(Of Integer, Double)
        If My.Settings.UseTaxInclusivePricing Then
            ' Tax percentages are read only for tax-inclusive pricing, keyed by the PelleNia tax
            ' code ID.
            taxPercentages = MyWebService.PelleNia.GetTaxCodes().ToDictionary(Function(t) t.ID, Function(t) t.Percentage)
            MyWebService.Reload()
        End If
        ' A Nothing mapping becomes empty, and SetMappedCustomFields then changes nothing.
        Dim mapping As Specialized.StringCollection = If(My.Settings.CustomFieldMapping, New Specialized.StringCollection)

        For Each productId As Integer In ProductIds
            ' Every id in ProductIds is in ProductInformation, because GetFishbowlProductsAsync
            ' fills both from the same rows.
            Dim info As FishbowlProductInfo = ProductInformation(productId)
            ' An empty custom fields value becomes an empty object, so every lookup gives Nothing
            ' and any mapped fields are cleared.
            Dim customValues As Linq.JObject = If(String.IsNullOrEmpty(info.CustomFields), New Linq.JObject, Linq.JObject.Parse(info.CustomFields))
            ' The cost is the first non-zero one, in the order average, default vendor, last,
            ' standard. With average 0, no default vendor cost and a last cost of 3.5, the cost is
            ' 3.5. When all are missing or 0, FirstOrDefault gives 0.
            Dim cost As Double = {AverageCostOfProducts, DefaultVendorCosts, LastCosts, StandardCosts}.
                Select(Function(costs) If(costs.ContainsKey(productId), costs(productId), 0)).FirstOrDefault(Function(c) c <> 0)
            ' An unknown Fishbowl tax id gives tax code 0, and in that case no tax is added to the
            ' price below.
            Dim taxCodeID As Integer = If(pelleNiaAndFbTaxCodeDict.ContainsKey(info.TaxId), pelleNiaAndFbTaxCodeDict(info.TaxId), 0)
            Dim price As Decimal = info.ProductPrice
            If My.Settings.UseTaxInclusivePricing AndAlso taxPercentages.ContainsKey(taxCodeID) Then
                ' A price of 10 with a 10 % code becomes 10 × 1.1, which is 11.0000 after rounding
                ' to 4 places.
                price = Math.Round(price * CDec(1 + taxPercentages(taxCodeID) / 100), 4)
            End If

            ' The part id is looked up only when location filtering is on. Otherwise 0 is kept and
            ' never used.
            Dim partId As Integer = If(My.Settings.SkipItemsNotInLocations, GetPartID(productId), 0)
            For Each location As KeyValuePair(Of String, Integer) In PelleNiaLocations
                If My.Settings.SkipItemsNotInLocations AndAlso Not IsPartInLocationGroup(partId, location.Key) Then Continue For
                Dim key As String = productId & "," & location.Value
                Dim stock As FishbowlProductInLocation = Nothing
                ' A product with no stock in a location has no entry. stock then stays Nothing and
                ' In_Stock is set to 0.
                FishbowlInventoryInLocations.TryGetValue(key, stock)
                Dim existing As ws.Item = Nothing
                PelleNiaProducts.TryGetValue(key, existing)

                Dim item As ws.Item = If(existing Is Nothing, New ws.Item, DeepCloneHelper.DeepClone(existing))
                item.Remote_Code = CStr(productId)
                item.Code = info.ProductNumber
                item.Name = info.Description
                item.Description = info.Details
                item.WatchoutNotes = info.AlertNote
                item.Barcode = info.Barcode
                item.Unit_Of_Sale = info.UoMCode
                ' Sales_Units is reset to 1 for new items, and for existing ones only when
                ' OverwritePelleNiaBaseUnitQTy is set, so otherwise a PelleNia edit is kept.
                If existing Is Nothing OrElse My.Settings.OverwritePelleNiaBaseUnitQTy Then item.Sales_Units = 1
                item.Sales_Unit_Price = price
                item.TaxCodeID = taxCodeID
                ' A product outside the tree has category 0 from the page query. Unless 0 is a
                ' synced Remote_Code, it goes to the Uncategorised category.
                item.ItemCategoryID = If(PelleNiaCategories.ContainsKey(CStr(info.ProductCategoryId)), PelleNiaCategories(CStr(info.ProductCategoryId)), UncategorisedID)
                item.ItemLocationID = location.Value
                item.Status = ws.Status.Active
                item.Cost = CDec(cost)
                ' InStock 1 uses the available quantity, and any other value uses the quantity on
                ' hand.
                item.In_Stock = If(stock Is Nothing, 0D, If(My.Settings.InStock = 1, stock.QtyAvailable, stock.QtyOnHand))
                ' Fishbowl custom values are keyed by field id, each with a "value". A missing id
                ' gives Nothing through the ?( ) lookup.
                SetMappedCustomFields(item, mapping, CustomFields, Function(id) customValues(id)?("value"))

                ' With 5 in stock before and 8 now, the history records +3. A new item records its
                ' whole stock, because the old value counts as 0.
                Dim difference As Decimal = item.In_Stock.Value - If(existing?.In_Stock, 0D)
                Dim history As ws.ItemStockHistory = If(difference <> 0, New ws.ItemStockHistory With {.Quantity = difference}, Nothing)
                ' A new item is always queued. An existing one is queued only when HasItemChanged
                ' finds a difference, so unchanged items send nothing.
                If existing Is Nothing Then
                    PelleNiaUploadList.Add(New PelleNiaProductUpload With {.Product = item, .ProductRemoteCode = item.Remote_Code, .PelleNiaLocation = location.Value, .StockHistory = history, .UploadType = "Insert"})
                ElseIf HasItemChanged(existing, item) Then
                    PelleNiaUploadList.Add(New PelleNiaProductUpload With {.Product = item, .ProductRemoteCode = item.Remote_Code, .PelleNiaLocation = location.Value, .StockHistory = history, .UploadType = "Update", .PelleNiaProductId = existing.ID})
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Fishbowl pricing rules that price one product become PelleNia discounts keyed by Remote_Code =
    ''' the rule id, with a price-change line for the product's PelleNia item and each of its copies
    ''' in other locations.
    ''' </summary>
    Private Sub UploadItemPrices()
        BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.StatusLabel, "Uploading item prices"))
        Dim saved As Integer
        ' Only rules for one product (include type 2) with adjustment type 10, 20 or 30 are used
        ' here. Rules on categories or on all products are left to UploadDiscounts.
        For Each rule As Dictionary(Of String, Object) In ReadPricingRules().Where(Function(r) CInt(r("productInclTypeId")) = 2 AndAlso {10, 20, 30}.Contains(CInt(r("paTypeId"))))
            ' A product that has no PelleNia item is skipped, and no discount is made for its
            ' rule.
            Dim item As ws.Item = MyWebService.PelleNia.GetItemByRemote_Code(CStr(rule("productInclId")))
            MyWebService.Reload()
            If item Is Nothing Then Continue For
            Dim price As Double
            Select Case CInt(rule("paTypeId"))
                ' The rule's paPercent is multiplied by 100 before it is passed, so 0.15 goes in
                ' as 15.
                Case 10 : price = GetItemPrice(item.Sales_Unit_Price, ws.Discount_Type.ByPercentage, CDbl(rule("paPercent")) * 100)
                Case 20 : price = GetItemPrice(item.Sales_Unit_Price, ws.Discount_Type.ByAmount, CDbl(rule("paAmount")))
                Case 30 : price = GetItemPrice(item.Sales_Unit_Price, ws.Discount_Type.ByPriceChange, CDbl(rule("paAmount")))
            End Select

            Dim existing As ws.Discount = Nothing
            Dim discount As ws.Discount = GetRuleDiscount(rule, existing)
            ' The base item comes first, and a Nothing list of related items is treated as empty.
            For Each itemID As Integer In {item.ID}.Concat(If(GetRelatedItemIds(item.ID), New Integer() {}))
                ' The line for an item is reused when the discount already has one, so repeated
                ' runs update it instead of adding another.
                Dim line As ws.DiscountItem = If(discount.DiscountItems.FirstOrDefault(Function(l) l.ItemID = itemID), New ws.DiscountItem)
                SetDiscountItemValues(discount, line, itemID, price)
                SetDiscountScope(line, rule)
            Next
            ' saved counts only discounts that were inserted or actually changed.
            If SaveDiscount(existing, discount) Then saved += 1
        Next

        BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.AppendLogText, "Item prices added or updated: " & saved))
        MyWebService.PelleNia.InsertLog("UploadItemPrices", "Added or updated: " & saved, My.Computer.Name, MyWebService.UserID)
        MyWebService.Reload()
    End Sub

    ''' <summary>
    ''' Fishbowl pricing rules on a product-tree node (the rules GetFishbowlGroupId looks for) or on
    ''' all products, by percentage or amount, become PelleNia discounts with one line on the node's
    ''' category (category 0 for all products); then the discounts whose rule is gone are set to
    ''' status 1.
    ''' </summary>
    Private Sub UploadDiscounts()
        BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.StatusLabel, "Uploading discounts"))
        ' All rules are read here, including those this method does not turn into discounts,
        ' because the cleanup below needs their ids.
        Dim rules As List(Of Dictionary(Of String, Object)) = ReadPricingRules()
        Dim categories As Dictionary(Of String, Integer) = GetPelleNiaCategoryIDs()

        Dim saved, removed As Integer
        ' Only rules on all products (include type 1) or on a tree node (type 3), by percentage
        ' (10) or amount (20), are turned into discounts here.
        For Each rule As Dictionary(Of String, Object) In rules.Where(Function(r) {1, 3}.Contains(CInt(r("productInclTypeId"))) AndAlso {10, 20}.Contains(CInt(r("paTypeId"))))
            Dim categoryID As Integer = 0
            ' Rules on all products keep category 0. A tree-node rule whose node has no active
            ' PelleNia category is skipped, but its id still counts as live in the cleanup below.
            If CInt(rule("productInclTypeId")) = 3 AndAlso Not categories.TryGetValue(CStr(rule("productInclId")), categoryID) Then Continue For
            Dim existing As ws.Discount = Nothing
            Dim discount As ws.Discount = GetRuleDiscount(rule, existing)
            ' Only the first line of the discount is used. A discount with no lines gets a single
            ' new one.
            Dim line As ws.DiscountItem = discount.DiscountItems.FirstOrDefault()
            If line Is Nothing Then
                line = New ws.DiscountItem
                discount.DiscountItems = {line}
            End If
            line.ItemCategoryID = categoryID
            line.ItemID = 0
            line.Use_Related_Items = False
            line.Status = ws.Status.Active
            If CInt(rule("paTypeId")) = 10 Then
                line.Discount_Type = ws.Discount_Type.ByPercentage
                ' As in UploadItemPrices, the fraction is multiplied by 100, so a paPercent of 0.1
                ' becomes 10.
                line.Discount_Value = CDec(rule("paPercent")) * 100
            Else
                line.Discount_Type = ws.Discount_Type.ByAmount
                line.Discount_Value = CDec(rule("paAmount"))
            End If
            SetDiscountScope(line, rule)
            If SaveDiscount(existing, discount) Then saved += 1
        Next

        ' ruleIDs has every rule ReadPricingRules returned, so discounts for rules it dropped,
        ' such as those whose customer is not in PelleNia, are made inactive.
        Dim ruleIDs As List(Of String) = rules.Select(Function(r) CStr(r("id"))).ToList()
        For Each discount As ws.Discount In MyWebService.PelleNia.GetDiscounts(True)
            ' Discounts without a Remote_Code did not come from a rule and are never changed.
            If discount.Status = ws.Status.Active AndAlso Not String.IsNullOrEmpty(discount.Remote_Code) AndAlso Not ruleIDs.Contains(discount.Remote_Code) Then
                discount.Status = ws.Status.Inactive
                MyWebService.PelleNia.UpdateDiscount(discount)
                removed += 1
            End If
        Next
        MyWebService.Reload()

        Dim summary As String = "Discounts added or updated: " & saved & ", removed: " & removed
        BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.AppendLogText, summary))
        MyWebService.PelleNia.InsertLog("UploadDiscounts", summary, My.Computer.Name, MyWebService.UserID)
        MyWebService.Reload()
    End Sub

    ''' <summary>
    ''' Fishbowl's pricing rules that are active, applied and within their dates, with the name of a
    ''' rule's customer group and the PelleNia ID of its customer ("customerID"). A rule for a group
    ''' outside CustomerAccountGroupIDs (when it is set), or for a customer not in PelleNia, is left
    ''' out.
    ''' </summary>
    Private Function ReadPricingRules() As List(Of Dictionary(Of String, Object))
        ' A connection of its own is used, because MyFishbowl is closed by this stage of the run.
        ' The Finally block closes it even if the query throws.
        Dim fishbowl As New FishbowlAPI
        fishbowl.LoadAllCredentialsFromSettings()
        fishbowl.OpenConnection()
        Dim rules As List(Of Dictionary(Of String, Object))
        Try
            rules = fishbowl.ReadRows(
                "SELECT pricingrule.*, accountgroup.name AS groupName FROM pricingrule " &
                "LEFT JOIN accountgroup ON accountgroup.id = pricingrule.customerInclId AND pricingrule.customerInclTypeId = 3 " &
                "WHERE pricingrule.isActive = 1 AND pricingrule.paApplies = 1 AND (pricingrule.dateApplies = 0 OR CURRENT_TIMESTAMP BETWEEN pricingrule.dateBegin AND pricingrule.dateEnd)")
        Finally
            fishbowl.CloseConnection()
        End Try

        Dim groupIDs As String() = Split(My.Settings.CustomerAccountGroupIDs, ",")
        ' For a customer rule, the filter also stores the PelleNia customer ID in the rule row.
        ' SetDiscountScope reads this "customerID" later.
        Return rules.Where(Function(rule)
                               If CInt(rule("customerInclTypeId")) = 2 Then
                                   Dim customer As ws.Customer = MyWebService.PelleNia.GetCustomerByRemote_Code(CStr(rule("customerInclId")))
                                   MyWebService.Reload()
                                   rule("customerID") = If(customer Is Nothing, 0, customer.ID)
                                   Return customer IsNot Nothing
                               End If
                               ' Rules that are not type 2 or 3 are always kept. Group rules are
                               ' filtered the same way as customers in UploadCustomers.
                               Return CInt(rule("customerInclTypeId")) <> 3 OrElse My.Settings.CustomerAccountGroupIDs.Length = 0 OrElse groupIDs.Contains(CStr(rule("customerInclId")))
                           End Function).ToList()
    End Function

    ''' <summary>
    ''' The rule's discount (a copy, to compare with existing), or a new one.
    ''' </summary>
    Private Function GetRuleDiscount(ByVal rule As Dictionary(Of String, Object), ByRef existing As ws.Discount) As ws.Discount
        ' existing is returned through the ByRef parameter so that SaveDiscount can decide between
        ' insert, update or nothing.
        existing = MyWebService.PelleNia.GetDiscountByRemote_Code(CStr(rule("id")))
        MyWebService.Reload()
        ' The clone is what gets edited, so existing keeps the stored values for the JSON
        ' comparison.
        Dim discount As ws.Discount = If(existing Is Nothing, New ws.Discount With {.Remote_Code = CStr(rule("id"))}, DeepCloneHelper.DeepClone(existing))
        discount.Status = ws.Status.Active
        ' An empty array lets callers use FirstOrDefault on the lines without checking for
        ' Nothing.
        If discount.DiscountItems Is Nothing Then discount.DiscountItems = New ws.DiscountItem() {}
        Return discount
    End Function

    ''' <summary>
    ''' Limits a discount line to the rule's customers (one customer, one customer group by name, or
    ''' all) and, when the rule has them, its quantities.
    ''' </summary>
    Private Sub SetDiscountScope(ByVal line As ws.DiscountItem, ByVal rule As Dictionary(Of String, Object))
        ' Only a customer rule sets a customer, using the ID ReadPricingRules stored, and only a
        ' group rule sets a group. The other field is cleared.
        line.CustomerID = If(CInt(rule("customerInclTypeId")) = 2, rule("customerID"), 0)
        line.Customer_Discount_Group = If(CInt(rule("customerInclTypeId")) = 3, rule("groupName"), Nothing)
        ' When quantities do not apply, or a limit is missing, both limits become 0.
        line.Quantity = If(CBool(rule("qtyApplies")), If(rule("qtyMin"), 0D), 0D)
        line.Max_Quantity = If(CBool(rule("qtyApplies")), If(rule("qtyMax"), 0D), 0D)
    End Sub

    ''' <summary>
    ''' Inserts a new discount, or updates one that differs from what the web service has; True when
    ''' something was sent.
    ''' </summary>
    Private Function SaveDiscount(ByVal existing As ws.Discount, ByVal discount As ws.Discount) As Boolean
        If existing Is Nothing Then
            MyWebService.PelleNia.InsertDiscount(discount)
        ElseIf JsonConvert.SerializeObject(discount) <> JsonConvert.SerializeObject(existing) Then
            MyWebService.PelleNia.UpdateDiscount(discount)
        Else
            Return False
        End If
        MyWebService.Reload()
        Return True
    End Function

    ''' <summary>
    ''' The web service's users, read afresh.
    ''' </summary>
    Private Function GetUserList() As List(Of ws.User)
        Dim users As New List(Of ws.User)(MyWebService.PelleNia.GetUsers())
        MyWebService.Reload()
        Return users
    End Function

    ''' <summary>
    ''' Linear scan that returns the first item with this code, like GetCustomerByRemoteCode.
    ''' </summary>
    Private Function GetItemByRemoteCode(ByRef items As List(Of ws.Item), ByVal remote_code As String) As ws.Item
        For Each item As ws.Item In items
            ' The comparison is ordinal string equality, so "12" does not match "012".
            If item.Remote_Code = remote_code Then
                Return item
            End If
        Next

        Return Nothing
    End Function

End Class
