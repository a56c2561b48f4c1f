' Creates a new Fishbowl customer from a sales-app customer and order, and supplies helpers for
' discounted prices, ship-term names, custom-field mapping and address de-duplication.
' ExportNewCustomer fills one CustomerImport object with the main-office address and converts it
' into an import request. It then refills the same object twice, for billing and then shipping,
' and appends one row from each later conversion to the first request before sending it with
' MyFishbowl.InsertCustomer. Custom fields come from createCustomFieldInfoForImport, which joins
' the settings mapping, the sales-app field list and the active Fishbowl fields read by
' getFBCustomFieldInfo. After a successful insert, the new Fishbowl id is written back to the
' customer, the web service is reloaded, and the method returns an empty string.
Imports System.ComponentModel
Imports System.Security.Cryptography
Imports FirebirdSql.Data.FirebirdClient
Imports CALDERIX.Fishbowl.Client
Imports CALDERIX.Fishbowl.Client.Models.XML
Imports CALDERIX.Fishbowl.Models
Imports MySql.Data.MySqlClient
Imports Newtonsoft
Imports Newtonsoft.Json

Partial Public Class frmImport
    Inherits Form

#Region "Properties"

#End Region

#Region "Methods"

    ''' <summary>
    ''' Gets a shipterm name for given id
    ''' </summary>
    Private Function GetShipTermsName(defaultShipTermsId As Integer) As String
        ' Builds and opens its own FishbowlAPI instance from the saved credentials, which is
        ' closed again at the end of this method.
        Dim fb As New FishbowlAPI
        fb.LoadAllCredentialsFromSettings()
        fb.OpenConnection()
        Dim shipTermsName = ""
        Dim command As IDbCommand = fb.Connection.CreateCommand
        ' The Integer id is concatenated straight into the query text.
        command.CommandText = "select name from shipterms where id = " & defaultShipTermsId
        Dim reader As IDataReader = command.ExecuteReader
        If reader.Read Then
            ' Both a missing row and a null name leave the result as the empty string, so a caller
            ' cannot tell the two cases apart.
            If Not TypeOf (reader(0)) Is System.DBNull Then shipTermsName = reader(0)
        End If
        reader.Close()
        command.Dispose()
        fb.CloseConnection()
        Return shipTermsName
    End Function

    ''' <summary>
    ''' For ByPriceChange, DiscountValue is the new price itself. ByAmount subtracts it, so 50 with
    ''' 5 gives 45. ByPercentage subtracts that percent of the price. Any other discount type
    ''' returns the price unchanged.
    ''' </summary>
    Private Function GetItemPrice(Price As Double, DiscountType As ws.Discount_Type, DiscountValue As Double) As Double
        If DiscountType = ws.Discount_Type.ByPriceChange Then
            Return DiscountValue
        ElseIf DiscountType = ws.Discount_Type.ByAmount Then
            Return Price - DiscountValue
        ElseIf DiscountType = ws.Discount_Type.ByPercentage Then
            ' Exactly 100 percent returns 0 directly, so no rounding remainder is left on a fully
            ' discounted item.
            If DiscountValue = 100 Then Return 0
            Dim NewPrice = Price * (DiscountValue / 100)
            ' Rounding applies to the discount amount, not to the final price. For example, 19.99
            ' at 15 percent gives 2.9985, which stays 2.9985 at six places, so the result is
            ' 16.9915. A midpoint in the seventh place rounds away from zero.
            Return Price - Convert.ToDouble(Decimal.Round(CDec(NewPrice), 6, MidpointRounding.AwayFromZero))
        Else
            Return Price
        End If
    End Function

    ''' <summary>
    ''' JCustomer is ByRef because its Remote_Code is set once the insert succeeds. The return value
    ''' is "" on success or a message that starts with "Could not save new customer".
    ''' </summary>
    Private Function ExportNewCustomer(ByRef JCustomer As ws.Customer, JSale As ws.Order) As String
        Dim JCustomerImport As New CALDERIX.Fishbowl.Client.Import.Sales.CustomerImport
        'Replace commas,
        Dim CustomerName As String = Replace(JCustomer.Name, ",", " ").Replace("’", "'")
        JCustomerImport.Name = CustomerName
        JCustomerImport.Active = True
        JCustomerImport.AddressName = CustomerName
        ' This first state of the object is the default MainOffice address built from the
        ' customer's own fields, and it is the state converted at the ToImport call below.
        JCustomerImport.AddressType = CALDERIX.Fishbowl.Client.Import.Sales.CustomerAddress.AddressTypes.MainOffice
        JCustomerImport.IsDefault = True
        JCustomerImport.AddressContact = CustomerName
        JCustomerImport.Address = JCustomer.Address_Line_1
        JCustomerImport.State = JCustomer.State
        JCustomerImport.City = JCustomer.Suburb
        JCustomerImport.Zip = JCustomer.Postcode
        JCustomerImport.Country = JCustomer.Country
        JCustomerImport.Email = JCustomer.Email
        JCustomerImport.Main = JCustomer.Business_Phone
        JCustomerImport.Mobile = JCustomer.Mobile_Phone
        JCustomerImport.Fax = JCustomer.Fax
        JCustomerImport.Status = "Normal"

        If Not String.IsNullOrWhiteSpace(JCustomer.Discount_Group) Then
            JCustomerImport.Group = JCustomer.Discount_Group
        End If

        ' Custom fields are attached only when the mapping setting has at least one entry.
        If My.Settings.CustomerCustomFieldMapping IsNot Nothing AndAlso My.Settings.CustomerCustomFieldMapping.Count > 0 Then
            JCustomerImport.CustomFields = createCustomFieldInfoForImport(JCustomer)
        End If

        Dim DeliveryName As String = ""
        ' This uses the shared MyFishbowl connection, which must already be open when this method
        ' is called.
        Dim command As IDbCommand = MyFishbowl.Connection.CreateCommand
        ' If both carrier names exist and are active, whichever row the database returns first is
        ' used.
        command.CommandText = "SELECT Name FROM Carrier WHERE (Name = 'Delivery' OR Name = 'FB-Delivery') AND ActiveFlag = 1"
        Dim reader As IDataReader = command.ExecuteReader
        If reader.Read Then
            If Not TypeOf (reader(0)) Is System.DBNull Then DeliveryName = reader(0)
        End If
        reader.Close()

        ' Returning here means nothing has been sent to Fishbowl yet.
        If DeliveryName = "" Then Return "Could not save new customer to Fishbowl as can't find a carrier with name delivery."

        JCustomerImport.CarrierName = DeliveryName

        ' This request is the one finally sent. The billing and shipping states below are
        ' converted by separate ToImport calls and only contribute rows to it.
        Dim ImportRq As CALDERIX.Fishbowl.Client.Models.JSON.Requests.ImportRq = JCustomerImport.ToImport()

        ' CREATE DEFAULT BILLING
        Dim JCustomerAddrBilling As ws.Address = GetDefaultCustomerAddress(JCustomer, ws.Address_Type.Billing)
        ' The customer's default billing address wins. Otherwise the order's billing fields are
        ' used under the address name "Billing".
        If JCustomerAddrBilling IsNot Nothing Then
            JCustomerImport.AddressName = JCustomerAddrBilling.Name.Replace("’", " ")
            JCustomerImport.Address = JCustomerAddrBilling.Address_Line_1
            JCustomerImport.City = JCustomerAddrBilling.Suburb
            JCustomerImport.State = JCustomerAddrBilling.State
            JCustomerImport.Zip = JCustomerAddrBilling.Postcode
            JCustomerImport.Country = JCustomerAddrBilling.Country
            If Not String.IsNullOrWhiteSpace(JCustomerAddrBilling.Email) Then
                JCustomerImport.Email = JCustomerAddrBilling.Email
            End If
        Else
            JCustomerImport.AddressName = "Billing"
            JCustomerImport.Address = JSale.Customer_Billing_Address_Line_1
            JCustomerImport.City = JSale.Customer_Billing_Suburb
            JCustomerImport.State = JSale.Customer_Billing_State
            JCustomerImport.Zip = JSale.Customer_Billing_Postcode
            JCustomerImport.Country = JSale.Customer_Billing_Country
            If Not String.IsNullOrWhiteSpace(JSale.Customer_Billing_Email) Then
                JCustomerImport.Email = JSale.Customer_Billing_Email
            End If
        End If
        ' Name is reset to the cleaned name so that the billing row belongs to the same customer
        ' as the main row.
        JCustomerImport.Name = CustomerName
        JCustomerImport.AddressType = CALDERIX.Fishbowl.Client.Import.Sales.CustomerAddress.AddressTypes.Billing
        JCustomerImport.IsDefault = "False"
        'Add additional billing address.
        Dim ImportRq2 As CALDERIX.Fishbowl.Client.Models.JSON.Requests.ImportRq = JCustomerImport.ToImport()
        ' Only the row at index 1 of the billing request is appended to the main request.
        ImportRq.Rows.Row.Add(ImportRq2.Rows.Row(1))


        ' CREATE DEFAULT SHIPPING
        Dim JCustomerAddrShipping As ws.Address = GetDefaultCustomerAddress(JCustomer, ws.Address_Type.Delivery)
        ' Mirrors the billing block, using the default delivery address or else the order's
        ' delivery fields under the name "Shipping".
        If JCustomerAddrShipping IsNot Nothing Then
            JCustomerImport.AddressName = JCustomerAddrShipping.Name.Replace("’", " ")
            JCustomerImport.Address = JCustomerAddrShipping.Address_Line_1
            JCustomerImport.City = JCustomerAddrShipping.Suburb
            JCustomerImport.State = JCustomerAddrShipping.State
            JCustomerImport.Zip = JCustomerAddrShipping.Postcode
            JCustomerImport.Country = JCustomerAddrShipping.Country
            If Not String.IsNullOrWhiteSpace(JCustomerAddrShipping.Email) Then
                JCustomerImport.Email = JCustomerAddrShipping.Email
            End If
        Else
            JCustomerImport.AddressName = "Shipping"
            JCustomerImport.Address = JSale.Customer_Delivery_Address_Line_1
            JCustomerImport.City = JSale.Customer_Delivery_Suburb
            JCustomerImport.State = JSale.Customer_Delivery_State
            JCustomerImport.Zip = JSale.Customer_Delivery_Postcode
            JCustomerImport.Country = JSale.Customer_Delivery_Country
            If Not String.IsNullOrWhiteSpace(JSale.Customer_Delivery_Email) Then
                JCustomerImport.Email = JSale.Customer_Delivery_Email
            End If
        End If
        JCustomerImport.Name = CustomerName
        JCustomerImport.AddressType = CALDERIX.Fishbowl.Client.Import.Sales.CustomerAddress.AddressTypes.Shipping
        JCustomerImport.IsDefault = "False"
        'Add additional shipping address.
        Dim ImportRq3 As CALDERIX.Fishbowl.Client.Models.JSON.Requests.ImportRq = JCustomerImport.ToImport()
        ' After this the request holds the main-office rows, then one billing row, then one
        ' shipping row.
        ImportRq.Rows.Row.Add(ImportRq3.Rows.Row(1))


        Dim Result As Integer = 0
        ' Result starts at 0. A value of 0 after the call is treated as failure, and any other
        ' value is taken as the new Fishbowl customer id.
        Dim ImportResult As String = MyFishbowl.InsertCustomer(JCustomerImport.Name, ImportRq, Result)
        If Result = 0 Then
            ' The whole request is logged as JSON so a rejected import can be inspected later.
            MyWebService.PelleNia.InsertLog("IssueInsertingCustomer", JsonConvert.SerializeObject(ImportRq), My.Computer.Name, MyWebService.UserID)
            Return "Could not save new customer to Fishbowl. " & ImportResult
        End If

        ' Storing the Fishbowl id in Remote_Code and saving it through UpdateCustomer links the
        ' sales-app customer to the new Fishbowl record.
        JCustomer.Remote_Code = Result
        MyWebService.PelleNia.UpdateCustomer(JCustomer)
        BackgroundWorker1.ReportProgress(0, New ProgressUpdate(ProgressType.AppendLogText, "Customer added to Fishbowl, " & JCustomer.Name))
        MyWebService.PelleNia.InsertLog("ExportNewCustomer", "Customer added to Fishbowl, " & JCustomer.Name, My.Computer.Name, MyWebService.UserID)

        ' The reload comes after the update so the refreshed web-service data includes the new
        ' Remote_Code.
        MyWebService.Reload()

        Return ""
    End Function


    ''' <summary>
    ''' Each mapping entry reads "sales-app field ID,Fishbowl custom field id"; entries without a
    ''' comma are skipped and anything after a second comma is ignored.
    ''' </summary>
    Private Function createCustomFieldInfoForImport(PelleNiaCustomer As ws.Customer) As Dictionary(Of String, Object)

        'Get the fishbowl customfield info
        Dim CustomFieldInfo As New Dictionary(Of String, CustomFieldInfo)
        ' The keys are Fishbowl custom field ids as strings, which are matched against the second
        ' part of each mapping entry.
        CustomFieldInfo = getFBCustomFieldInfo(frmCustomFields.PelleNiaCFTable.Customer)

        'Now, create custom fields info for the Customer to export to fishbowl
        Dim OutputCustomfieldDictionary As New Dictionary(Of String, Object)
        Dim cfList As New List(Of ws.CustomFields)
        ' The sales-app custom field list is fetched once per call and searched for every mapping
        ' entry.
        cfList.AddRange(MyWebService.PelleNia.GetCustomFieldsForSync(Nothing, New Date(2000, 1, 1)))

        For index = 0 To My.Settings.CustomerCustomFieldMapping.Count - 1
            If My.Settings.CustomerCustomFieldMapping.Item(index).Contains(",") Then
                Dim CustomerCustomFieldCombo() As String = Split(My.Settings.CustomerCustomFieldMapping.Item(index), ",")
                ' Take the entry "7,12" as an example. The sales-app field with ID 7 is found, the
                ' customer property with that field's Name is read by reflection, and the value is
                ' stored under the Fishbowl name of field 12. So every mapped ID must exist in
                ' cfList, and its Name must be a property of ws.Customer.
                Dim sciCustomField As ws.CustomFields = cfList.FirstOrDefault(Function(x) CStr(x.ID) = CustomerCustomFieldCombo(0))
                Dim itemValue As Object = PelleNiaCustomer.GetType().GetProperty(sciCustomField.Name).GetValue(PelleNiaCustomer)
                ' Mappings to a Fishbowl id that is not an active field are skipped silently.
                ' List-type fields send the Text of their Data_List item instead of the object
                ' itself.
                If CustomFieldInfo.ContainsKey(CustomerCustomFieldCombo(1)) AndAlso sciCustomField.Data_Type <> ws.Data_Types.List Then
                    ' Two entries that resolve to the same Fishbowl name make Dictionary.Add throw
                    ' an ArgumentException.
                    OutputCustomfieldDictionary.Add(CustomFieldInfo(CustomerCustomFieldCombo(1)).Name, itemValue)
                ElseIf CustomFieldInfo.ContainsKey(CustomerCustomFieldCombo(1)) AndAlso sciCustomField.Data_Type = ws.Data_Types.List Then
                    Dim dropDownItem As ws.Data_List = itemValue
                    OutputCustomfieldDictionary.Add(CustomFieldInfo(CustomerCustomFieldCombo(1)).Name, dropDownItem.Text)
                End If
            End If
        Next
        Return OutputCustomfieldDictionary

    End Function


    ''' <summary>
    ''' Same steps as the customer overload, but it uses SalesCustomFieldMapping, the Sales field
    ''' table and properties read from ws.Order.
    ''' </summary>
    Private Function createCustomFieldInfoForImport(PelleNiaSale As ws.Order) As Dictionary(Of String, Object)

        'Get the fishbowl customfield info
        Dim CustomFieldInfo As New Dictionary(Of String, CustomFieldInfo)
        CustomFieldInfo = getFBCustomFieldInfo(frmCustomFields.PelleNiaCFTable.Sales)

        'Now, create custom fields info for the Order to export to fishbowl
        Dim OutputCustomfieldDictionary As New Dictionary(Of String, Object)
        Dim cfList As New List(Of ws.CustomFields)
        cfList.AddRange(MyWebService.PelleNia.GetCustomFieldsForSync(Nothing, New Date(2000, 1, 1)))

        For index = 0 To My.Settings.SalesCustomFieldMapping.Count - 1
            If My.Settings.SalesCustomFieldMapping.Item(index).Contains(",") Then
                Dim SalesCustomFieldCombo() As String = Split(My.Settings.SalesCustomFieldMapping.Item(index), ",")
                Dim sciCustomField As ws.CustomFields = cfList.FirstOrDefault(Function(x) CStr(x.ID) = SalesCustomFieldCombo(0))
                Dim itemValue As Object = PelleNiaSale.GetType().GetProperty(sciCustomField.Name).GetValue(PelleNiaSale)
                If CustomFieldInfo.ContainsKey(SalesCustomFieldCombo(1)) AndAlso sciCustomField.Data_Type <> ws.Data_Types.List Then
                    OutputCustomfieldDictionary.Add(CustomFieldInfo(SalesCustomFieldCombo(1)).Name, itemValue)
                ElseIf CustomFieldInfo.ContainsKey(SalesCustomFieldCombo(1)) AndAlso sciCustomField.Data_Type = ws.Data_Types.List Then
                    Dim dropDownItem As ws.Data_List = itemValue
                    OutputCustomfieldDictionary.Add(CustomFieldInfo(SalesCustomFieldCombo(1)).Name, dropDownItem.Text)
                End If
            End If
        Next
        Return OutputCustomfieldDictionary

    End Function


    ''' <summary>
    ''' Returns the active Fishbowl custom fields for one table, keyed by field id as a string, with
    ''' each value holding the field's name and its type name.
    ''' </summary>
    Private Function getFBCustomFieldInfo(CustomFieldTable As frmCustomFields.PelleNiaCFTable) As Dictionary(Of String, CustomFieldInfo)

        Dim CustomFieldInfo As New Dictionary(Of String, CustomFieldInfo)

        ' Customer selects one fixed tableid, and every other table value selects the other.
        Dim sqlStr As String = String.Format("select customfield.id, CustomfieldType.Name as CFType, customField.customFieldTypeId, 
                    customfield.listId, customfield.Name from customfield 
                    join customfieldtype on customfield.customFieldTypeId = customfieldtype.id
                    where tableid = {0} 
                    and customfield.activeFlag = 1", If(CustomFieldTable = frmCustomFields.PelleNiaCFTable.Customer, 2142022944, 1012013120))

        ' This queries the database through MyConnectionString with MySqlClient, not through the
        ' Fishbowl client connection.
        Dim mySQLconnection = New MySqlConnection(MyConnectionString)
        Dim cmd As MySqlCommand = New MySqlCommand(sqlStr, mySQLconnection)
        ' If the query fails, the error goes on to the caller, so nothing is exported without its
        ' custom fields.
        Try
            Dim reader As MySqlDataReader
            mySQLconnection.Open()
            reader = cmd.ExecuteReader()
            Dim InfoClass As CustomFieldInfo


            While reader.Read()
                InfoClass = New CustomFieldInfo
                InfoClass.Name = CType(reader("Name"), String)
                InfoClass.Type = CType(reader("CFType"), String)
                CustomFieldInfo.Add(CType(reader("Id"), String), InfoClass)
            End While
            ' The connection is closed on both the success and the error path.
            mySQLconnection.Close()

        Catch ex As Exception
            mySQLconnection.Close()
            Throw
        End Try

        Return CustomFieldInfo
    End Function


    ''' <summary>
    ''' Removes duplicate addresses from an address list.
    ''' </summary>
    ''' <param name="addresses">Reference to the list of addresses, which will be updated by the function.</param>
    Private Sub RemoveDuplicateAddresses(ByRef addresses As List(Of Address))
        ' Lists of zero to two entries are left untouched, even if they hold duplicates. For
        ' longer lists only the first three entries are considered and the rest are dropped, so
        ' [A, B, A, C] becomes [A, B].
        If addresses.Count > 2 Then
            Dim uniqueAddresses As New List(Of Address)

            ' Add unique addresses from the first two items
            uniqueAddresses.Add(addresses(0))
            ' The first address is always kept, and the next two are added only when they differ
            ' from what has been kept so far.
            If Not AddressExists(uniqueAddresses, addresses(1)) Then
                uniqueAddresses.Add(addresses(1))
            End If
            If Not AddressExists(uniqueAddresses, addresses(2)) Then
                uniqueAddresses.Add(addresses(2))
            End If

            ' Update the original list with the unique addresses
            addresses = uniqueAddresses
        End If
    End Sub

    ''' <summary>
    ''' Checks if a given address exists in the original list.
    ''' </summary>
    ''' <param name="originalList">The list of addresses to compare against.</param>
    ''' <param name="target">The target address to check.</param>
    ''' <returns>True if the address exists, False otherwise.</returns>
    Private Function AddressExists(originalList As List(Of Address), target As Address) As Boolean
        ' Compare addresses based on all fields except "Type" and "Default_Flag"
        For Each address In originalList
            ' The ?. operators let addresses with no State or Country be compared without
            ' throwing.
            If address.Name = target.Name AndAlso
               address.Attn = target.Attn AndAlso
               address.Street = target.Street AndAlso
               address.City = target.City AndAlso
               address.State?.Code = target.State?.Code AndAlso
               address.Zip = target.Zip AndAlso
               address.Country?.Name = target.Country?.Name Then
                Return True
            End If
        Next
        ' An empty list, or one with no matching address, gives False.
        Return False
    End Function


#End Region
End Class
