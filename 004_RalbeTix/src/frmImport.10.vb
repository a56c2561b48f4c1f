Imports Sales = CALDERIX.Fishbowl.Client.Import.Sales

Partial Public Class frmImport
    Inherits Form

#Region "Integration steps written by later issues"

    Private Sub UploadCustomers()
        Throw New NotImplementedException("UploadCustomers is written in issue 6/8.")
    End Sub

    Private Sub UploadItemCategories()
        Throw New NotImplementedException("UploadItemCategories is written in issue 7/8.")
    End Sub

    Private Sub GetProducts()
        Throw New NotImplementedException("GetProducts is written in issue 7/8.")
    End Sub

    Private Sub UploadItemPrices()
        Throw New NotImplementedException("UploadItemPrices is written in issue 8/8.")
    End Sub

    Private Sub UploadDiscounts()
        Throw New NotImplementedException("UploadDiscounts is written in issue 8/8.")
    End Sub

    Private Function GetNoneTaxCode(ByRef JTaxCodes As List(Of ws.TaxCode)) As ws.TaxCode
        Throw New NotImplementedException("GetNoneTaxCode is written with GetProducts in issue 7/8.")
    End Function

    Private Function GetTaxCodeByRemoteCode(ByRef JTaxCodes As List(Of ws.TaxCode), ByVal remote_code As String) As ws.TaxCode
        Throw New NotImplementedException("GetTaxCodeByRemoteCode is written with GetProducts in issue 7/8.")
    End Function

    Private Function ResizeImage(ByVal img As Image, ByVal maxWidth As Integer, ByVal maxHeight As Integer) As Image
        Throw New NotImplementedException("ResizeImage is written with GetProducts in issue 7/8.")
    End Function

    Private Function ImageToBytesJPG(ByVal img As Image) As Byte()
        Throw New NotImplementedException("ImageToBytesJPG is written with GetProducts in issue 7/8.")
    End Function

    Private Function GetStandardCostForProductsAsync(ByVal ProductIds As List(Of Integer)) As Task(Of Dictionary(Of Integer, Double))
        Throw New NotImplementedException("GetStandardCostForProductsAsync is written with GetProducts in issue 7/8.")
    End Function

    Private Function GetLastCostForProductsAsync(ByVal ProductIds As List(Of Integer)) As Task(Of Dictionary(Of Integer, Double))
        Throw New NotImplementedException("GetLastCostForProductsAsync is written with GetProducts in issue 7/8.")
    End Function

    Private Function GetUncategorisedItemCategoryID() As Integer
        Throw New NotImplementedException("GetUncategorisedItemCategoryID is written with GetProducts in issue 7/8.")
    End Function

    Private Sub AddDeletedItemsToList(ByVal InactiveProductIds As List(Of Integer), ByVal PelleNiaUploadList As List(Of PelleNiaProductUpload))
        Throw New NotImplementedException("AddDeletedItemsToList is written with GetProducts in issue 7/8.")
    End Sub

    Private Sub CheckFishbowlProductsAgainstPelleNia(ByVal PelleNiaUploadList As List(Of PelleNiaProductUpload), ByVal ProductIds As List(Of Integer), ByVal ProductInformation As Dictionary(Of Integer, FishbowlProductInfo), ByVal AverageCostOfProducts As Dictionary(Of Integer, Double), ByVal DefaultVendorCosts As Dictionary(Of Integer, Double), ByVal LastCosts As Dictionary(Of Integer, Double), ByVal StandardCosts As Dictionary(Of Integer, Double), ByVal FishbowlInventoryInLocations As Dictionary(Of String, FishbowlProductInLocation), ByVal PelleNiaProducts As Dictionary(Of String, ws.Item), ByVal PelleNiaLocations As Dictionary(Of String, Integer), ByVal PelleNiaCategories As Dictionary(Of String, Integer), ByVal pelleNiaAndFbTaxCodeDict As Dictionary(Of Integer, Integer), ByVal CustomFields As List(Of ws.CustomFields), ByVal UncategorisedID As Integer)
        Throw New NotImplementedException("CheckFishbowlProductsAgainstPelleNia is written with GetProducts in issue 7/8.")
    End Sub
#End Region

    ''' <summary>
    ''' Imports the PelleNia sales in the Get_JobStatusID status as Fishbowl sales orders. A customer
    ''' not in Fishbowl yet is added first. An imported sale gets the Fishbowl order's id
    ''' (Remote_Code) and number (Custom_Text_1) back and moves to Set_JobStatusID; a sale that
    ''' fails is logged, and mailed to EmailAddress when set, and the next one goes on.
    ''' </summary>
    Private Sub DownloadJobs()
        BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.StatusLabel, "Downloading sales from PelleNia"))
        Dim orders As ws.Order() = MyWebService.PelleNia.GetOrdersByOrderStatusID(My.Settings.Get_JobStatusID, False, False)
        MyWebService.Reload()
        Dim customers As New List(Of ws.Customer)(MyWebService.PelleNia.GetCustomersWithAddresses())
        MyWebService.Reload()
        MyWebService.PelleNia.InsertLog("DownloadJobs", orders.Length & " PelleNia sales to import", My.Computer.Name, MyWebService.UserID)
        MyWebService.Reload()

        BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.ProgressBarMax, orders.Length))
        Dim imported As Integer = 0
        For i As Integer = 0 To orders.Length - 1
            BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.StatusLabel, "Importing sales " & i + 1 & " of " & orders.Length))
            Dim msg As String
            Try
                msg = ImportSale(orders(i), customers)
            Catch ex As Exception
                msg = ex.Message
            End Try

            If msg.Length = 0 Then
                imported += 1
            Else
                msg = "Could not import sale #" & orders(i).ID & " into Fishbowl - " & msg
                BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.AppendLogText, msg))
                MyWebService.PelleNia.InsertLog("DownloadJobs", msg, My.Computer.Name, MyWebService.UserID)
                MyWebService.Reload()
                If My.Settings.EmailAddress.Length > 0 Then
                    Dim email As New ws.Email
                    email.CompanyID = MyWebService.CompanyID
                    email.From_JSUserID = MyWebService.UserID
                    email.Body = msg
                    email.Name = "PelleNia Integration"
                    email.Status = 0
                    email.Subject = "Alert: Could not import a sale into Fishbowl"
                    email.To_Email_Address = My.Settings.EmailAddress
                    email.Modified = Now.ToUniversalTime
                    MyWebService.PelleNia.InsertEmail(email)
                    MyWebService.Reload()
                End If
            End If
            BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.ProgressBarValue, i + 1))
        Next

        BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.AppendLogText, "Sales imported: " & imported))
        MyWebService.PelleNia.InsertLog("DownloadJobs", "Imported: " & imported, My.Computer.Name, MyWebService.UserID)
        MyWebService.Reload()
    End Sub

    ''' <summary>
    ''' One sale as a Fishbowl sales order: "" on success, else the error.
    ''' </summary>
    Private Function ImportSale(ByVal order As ws.Order, ByVal customers As List(Of ws.Customer)) As String
        Dim customer As ws.Customer = customers.FirstOrDefault(Function(c) c.ID = order.CustomerID)
        If customer Is Nothing Then Return "its customer is not in PelleNia."
        If String.IsNullOrEmpty(customer.Remote_Code) Then
            Dim exportError As String = ExportNewCustomer(customer, order)
            If exportError.Length > 0 Then Return exportError
        End If

        Dim so As New Sales.SalesOrderSingleCurrency
        Dim header As Sales.SalesOrderHeaderSingleCurrency = so.Header

        ' The Fishbowl customer's own name and default shipping terms.
        Dim command As IDbCommand = MyFishbowl.Connection.CreateCommand()
        command.CommandText = "SELECT name, defaultShipTermsId FROM customer WHERE id = @id"
        Dim idParam As IDbDataParameter = command.CreateParameter()
        idParam.ParameterName = "@id"
        idParam.Value = CInt(customer.Remote_Code)
        command.Parameters.Add(idParam)
        Dim reader As IDataReader = command.ExecuteReader()
        Dim shipTermsId As Object = DBNull.Value
        If reader.Read() Then
            header.CustomerName = reader("name")
            shipTermsId = reader("defaultShipTermsId")
        End If
        reader.Close()
        command.Dispose()
        If header.CustomerName Is Nothing Then Return "customer " & customer.Remote_Code & " is not in Fishbowl."
        If Not IsDBNull(shipTermsId) Then header.ShippingTerms = GetShipTermsName(shipTermsId)

        header.Status = My.Settings.FishbowlSalesOrderStatus
        If My.Settings.InvoiceNumbering <> 0 Then header.SONum = My.Settings.PelleNiaPrefix & If(String.IsNullOrEmpty(order.Number), CStr(order.ID), order.Number)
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
        Dim scheduled As Date? = If(My.Settings.UseSaleCreatedDate, order.Date_Created, order.Delivery_Date)
        If scheduled.HasValue Then header.OrderDateScheduled = Format(scheduled.Value, "yyyy-MM-dd")
        If My.Settings.IncludeJobComments Then header.Note = order.Comments
        Select Case My.Settings.SalesOrderDefaultEmail
            Case 1
                header.Email = customer.Email
            Case 2
                header.Email = order.Customer_Billing_Email
            Case 3
                header.Email = order.Customer_Delivery_Email
        End Select
        If My.Settings.SalesCustomFieldMapping IsNot Nothing Then
            header.CustomFields = createCustomFieldInfoForImport(order)
        End If

        Dim lines As ws.OrderItem() = If(order.OrderItems, New ws.OrderItem() {})
        Dim total As Double = 0
        For Each line As ws.OrderItem In lines
            Dim price As Double = GetItemPrice(If(line.Price, 0), line.Discount_Type, line.Discount_Value)
            total += price * line.Quantity
            so.Detail.Add(New Sales.SalesOrderItem With {.SOItemTypeID = "10", .ProductNumber = line.Item_Code, .ProductDescription = line.Name,
                          .ProductQuantity = line.Quantity, .UOM = line.Item_Unit_Of_Sale, .ProductPrice = price,
                          .Note = If(My.Settings.AppendJobItemComments, line.Comments, Nothing)})
        Next
        ' Fishbowl ships the order from the location of the sale's first item.
        If lines.Length > 0 Then header.LocationGroupName = GetItemByID(lines(0).ItemID)?.ItemLocationName

        If My.Settings.ForceItemID <> 0 AndAlso Not lines.Any(Function(l) l.ItemID = My.Settings.ForceItemID) AndAlso
            (My.Settings.ForceItemPriceUnder = 0 OrElse total < My.Settings.ForceItemPriceUnder) Then
            Dim forced As ws.Item = GetItemByID(My.Settings.ForceItemID)
            so.Detail.Add(New Sales.SalesOrderItem With {.SOItemTypeID = "10", .ProductNumber = forced.Code, .ProductDescription = forced.Name,
                          .ProductQuantity = My.Settings.ForceItemQty, .UOM = forced.Unit_Of_Sale, .ProductPrice = My.Settings.ForceItemPrice})
        End If

        Dim soID As Integer = 0
        Dim soNum As String = ""
        Dim result As String = MyFishbowl.InsertOrder(so, order.Date_Closed.HasValue, soID, soNum)
        If result.Length > 0 Then Return result

        order.Remote_Code = soID
        order.Custom_Text_1 = soNum
        order.JobStatusID = My.Settings.Set_JobStatusID
        MyWebService.PelleNia.UpdateOrder(order)
        MyWebService.Reload()
        BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.AppendLogText, "Sale #" & order.ID & " added to Fishbowl as sales order " & soNum))
        Return ""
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
            If item.Remote_Code = remote_code Then
                Return item
            End If
        Next

        Return Nothing
    End Function

End Class
