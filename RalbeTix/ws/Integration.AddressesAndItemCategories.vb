' Wraps a remote SOAP service's address, freight and item-category operations as ordinary VB
' methods on one client proxy. Most operations come in three forms. A blocking function calls
' Invoke and casts element 0 of the reply array. A short Async overload forwards with a Nothing
' user state. A full Async overload lazily stores a completion delegate and calls InvokeAsync. On
' completion, a private On...OperationCompleted handler wraps the library's
' InvokeCompletedEventArgs in an operation-specific args object and raises the matching
' ...Completed event. Every attributed operation sends the AuthenticationValue header member, so
' it should be set before any call.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws
    
    Partial Public Class Integration
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts UpdateAddress without blocking: the call returns at once, and the outcome arrives
        ''' only through the UpdateAddressCompleted event, which must be subscribed beforehand or
        ''' the result is lost.
        ''' </summary>
        Public Overloads Sub UpdateAddressAsync(ByVal address As Address, ByVal userState As Object)
            ' The completion delegate is built once per proxy instance and reused for every later
            ' call, so repeated async calls do not allocate a new delegate each time.
            If (Me.UpdateAddressOperationCompleted Is Nothing) Then
                Me.UpdateAddressOperationCompleted = AddressOf Me.OnUpdateAddressOperationCompleted
            End If
            ' The user state is handed back in the event args so a caller can tell concurrent
            ' calls apart. While a call with a given non-Nothing state is still pending, the
            ' library rejects another call that reuses that same state object. Pass Nothing or a
            ' fresh object per call.
            Me.InvokeAsync("UpdateAddress", New Object() {address}, Me.UpdateAddressOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the library's completion notification. InvokeAsync always passes an
        ''' InvokeCompletedEventArgs as arg, which is why the unconditional cast below is expected
        ''' to succeed.
        ''' </summary>
        Private Sub OnUpdateAddressOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the result is discarded silently, including any server
            ' fault or transport error held in the args; nothing is thrown on the caller's side.
            If (Not (Me.UpdateAddressCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed through unchanged. The
                ' operation-specific args class reads the typed value out of the Results array, so
                ' its index layout must match what the blocking method reads.
                RaiseEvent UpdateAddressCompleted(Me, New UpdateAddressCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SoapHeader names the proxy member whose value is sent as a SOAP header with this
        ''' request. The document/literal wrapped style puts the single parameter inside a request
        ''' element named after the operation, under the given request namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetAddressByID", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAddressByID(ByVal ID As Integer) As Address
            ' Invoke blocks until the reply arrives. It serializes the array positionally against
            ' this method's parameters and throws a SoapException when the server returns a fault.
            ' The name string must equal this method's own name, because the protocol reads the
            ' SOAP attributes from the method with that name.
            Dim results() As Object = Me.Invoke("GetAddressByID", New Object() {ID})
            ' Element 0 of the reply holds the return value. If the reply carries no address
            ' element, it is Nothing and the function returns Nothing rather than throwing.
            Return CType(results(0),Address)
        End Function
        
        ''' <summary>
        ''' Convenience overload; equivalent to calling the full overload with a Nothing user state.
        ''' </summary>
        Public Overloads Sub GetAddressByIDAsync(ByVal ID As Integer)
            Me.GetAddressByIDAsync(ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy-delegate-then-InvokeAsync pattern as the other operations. Errors are not
        ''' thrown here but delivered in the Error property of GetAddressByIDCompleted's args.
        ''' </summary>
        Public Overloads Sub GetAddressByIDAsync(ByVal ID As Integer, ByVal userState As Object)
            If (Me.GetAddressByIDOperationCompleted Is Nothing) Then
                Me.GetAddressByIDOperationCompleted = AddressOf Me.OnGetAddressByIDOperationCompleted
            End If
            Me.InvokeAsync("GetAddressByID", New Object() {ID}, Me.GetAddressByIDOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous GetAddressByID finishes and forwards the outcome to
        ''' subscribers of GetAddressByIDCompleted.
        ''' </summary>
        Private Sub OnGetAddressByIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAddressByIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAddressByIDCompleted(Me, New GetAddressByIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same header and wrapped document/literal binding as the other operations; only the
        ''' action and the element name differ, and they must match what the service advertises.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetDefaultShippingAddressForCustomer", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDefaultShippingAddressForCustomer(ByVal customerID As Integer) As Address
            ' customerID is sent as is, with no client-side range check, so 0 or a negative ID
            ' reaches the server and the server decides the outcome.
            Dim results() As Object = Me.Invoke("GetDefaultShippingAddressForCustomer", New Object() {customerID})
            ' A customer without a default shipping address can come back as Nothing, and callers
            ' should test for it before reading fields.
            Return CType(results(0),Address)
        End Function
        
        Public Overloads Sub GetDefaultShippingAddressForCustomerAsync(ByVal customerID As Integer)
            Me.GetDefaultShippingAddressForCustomerAsync(customerID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Results come back through GetDefaultShippingAddressForCustomerCompleted; the customerID
        ''' is boxed into the argument array at the time of this call.
        ''' </summary>
        Public Overloads Sub GetDefaultShippingAddressForCustomerAsync(ByVal customerID As Integer, ByVal userState As Object)
            If (Me.GetDefaultShippingAddressForCustomerOperationCompleted Is Nothing) Then
                Me.GetDefaultShippingAddressForCustomerOperationCompleted = AddressOf Me.OnGetDefaultShippingAddressForCustomerOperationCompleted
            End If
            Me.InvokeAsync("GetDefaultShippingAddressForCustomer", New Object() {customerID}, Me.GetDefaultShippingAddressForCustomerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Only raises the event when someone listens, so a fault on this call goes unnoticed
        ''' without a handler.
        ''' </summary>
        Private Sub OnGetDefaultShippingAddressForCustomerOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDefaultShippingAddressForCustomerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDefaultShippingAddressForCustomerCompleted(Me, New GetDefaultShippingAddressForCustomerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetDefaultBillingAddressForCustomer", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDefaultBillingAddressForCustomer(ByVal customerID As Integer) As Address
            ' Identical in shape to the shipping lookup but targets the billing operation.
            ' Swapping the name string here would silently call the other remote operation while
            ' still reading the method metadata of the named one.
            Dim results() As Object = Me.Invoke("GetDefaultBillingAddressForCustomer", New Object() {customerID})
            Return CType(results(0),Address)
        End Function
        
        Public Overloads Sub GetDefaultBillingAddressForCustomerAsync(ByVal customerID As Integer)
            Me.GetDefaultBillingAddressForCustomerAsync(customerID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The user state given here is returned untouched as UserState in
        ''' GetDefaultBillingAddressForCustomerCompleted's args.
        ''' </summary>
        Public Overloads Sub GetDefaultBillingAddressForCustomerAsync(ByVal customerID As Integer, ByVal userState As Object)
            If (Me.GetDefaultBillingAddressForCustomerOperationCompleted Is Nothing) Then
                Me.GetDefaultBillingAddressForCustomerOperationCompleted = AddressOf Me.OnGetDefaultBillingAddressForCustomerOperationCompleted
            End If
            Me.InvokeAsync("GetDefaultBillingAddressForCustomer", New Object() {customerID}, Me.GetDefaultBillingAddressForCustomerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Bridges the library callback to the typed event; the event args expose the reply's first
        ''' element as the address result.
        ''' </summary>
        Private Sub OnGetDefaultBillingAddressForCustomerOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDefaultBillingAddressForCustomerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDefaultBillingAddressForCustomerCompleted(Me, New GetDefaultBillingAddressForCustomerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameters are serialized in declaration order as child elements of the wrapped request.
        ''' Renaming or reordering them changes the request the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetAddressesForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAddressesForSync(ByVal excludeList() As Integer, ByVal canSeeJsUserIdsCustomers As String, ByVal lastSync As Date) As Address()
            ' The array order must match the parameter list: for example {excludeList,
            ' canSeeJsUserIdsCustomers, lastSync}, with lastSync in position 2. Because Date is a
            ' value type, lastSync is always sent even when left at its default.
            Dim results() As Object = Me.Invoke("GetAddressesForSync", New Object() {excludeList, canSeeJsUserIdsCustomers, lastSync})
            ' The serializer already builds a typed Address array from the reply, so this cast
            ' only changes the static type. A reply without the array yields Nothing.
            Return CType(results(0),Address())
        End Function
        
        ''' <summary>
        ''' Forwards all three parameters plus a Nothing user state to the full overload.
        ''' </summary>
        Public Overloads Sub GetAddressesForSyncAsync(ByVal excludeList() As Integer, ByVal canSeeJsUserIdsCustomers As String, ByVal lastSync As Date)
            Me.GetAddressesForSyncAsync(excludeList, canSeeJsUserIdsCustomers, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' The three values are captured into the argument array now, so later changes to
        ''' excludeList's contents before the request is serialized can still affect what is sent,
        ''' because arrays are passed by reference.
        ''' </summary>
        Public Overloads Sub GetAddressesForSyncAsync(ByVal excludeList() As Integer, ByVal canSeeJsUserIdsCustomers As String, ByVal lastSync As Date, ByVal userState As Object)
            If (Me.GetAddressesForSyncOperationCompleted Is Nothing) Then
                Me.GetAddressesForSyncOperationCompleted = AddressOf Me.OnGetAddressesForSyncOperationCompleted
            End If
            Me.InvokeAsync("GetAddressesForSync", New Object() {excludeList, canSeeJsUserIdsCustomers, lastSync}, Me.GetAddressesForSyncOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetAddressesForSyncCompleted with the reply. Handlers should check Error and
        ''' Cancelled before using the result.
        ''' </summary>
        Private Sub OnGetAddressesForSyncOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAddressesForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAddressesForSyncCompleted(Me, New GetAddressesForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetAddressesForCustomer", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAddressesForCustomer(ByVal customerID As Integer) As Address()
            ' One integer parameter wrapped in a single-element argument array.
            Dim results() As Object = Me.Invoke("GetAddressesForCustomer", New Object() {customerID})
            ' Returns every address the service sends for the customer, as an array cast from
            ' element 0 of the reply.
            Return CType(results(0),Address())
        End Function
        
        Public Overloads Sub GetAddressesForCustomerAsync(ByVal customerID As Integer)
            Me.GetAddressesForCustomerAsync(customerID, Nothing)
        End Sub
        
        Public Overloads Sub GetAddressesForCustomerAsync(ByVal customerID As Integer, ByVal userState As Object)
            If (Me.GetAddressesForCustomerOperationCompleted Is Nothing) Then
                Me.GetAddressesForCustomerOperationCompleted = AddressOf Me.OnGetAddressesForCustomerOperationCompleted
            End If
            ' The callback runs through the library's async operation machinery, typically on the
            ' synchronization context captured when this call was made.
            Me.InvokeAsync("GetAddressesForCustomer", New Object() {customerID}, Me.GetAddressesForCustomerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards completion to GetAddressesForCustomerCompleted subscribers, if any.
        ''' </summary>
        Private Sub OnGetAddressesForCustomerOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAddressesForCustomerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAddressesForCustomerCompleted(Me, New GetAddressesForCustomerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetFreightForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFreightForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As Freight()
            ' Two-parameter sync request; the array order must stay {excludeList, lastSync} to
            ' line up with the parameter list.
            Dim results() As Object = Me.Invoke("GetFreightForSync", New Object() {excludeList, lastSync})
            ' Casts element 0 to a Freight array; Nothing is returned unchanged if the reply lacks
            ' it.
            Return CType(results(0),Freight())
        End Function
        
        Public Overloads Sub GetFreightForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
            Me.GetFreightForSyncAsync(excludeList, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same pattern as the address sync call, without the customer filter string.
        ''' </summary>
        Public Overloads Sub GetFreightForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
            If (Me.GetFreightForSyncOperationCompleted Is Nothing) Then
                Me.GetFreightForSyncOperationCompleted = AddressOf Me.OnGetFreightForSyncOperationCompleted
            End If
            Me.InvokeAsync("GetFreightForSync", New Object() {excludeList, lastSync}, Me.GetFreightForSyncOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetFreightForSyncCompleted; any fault travels in the args' Error property.
        ''' </summary>
        Private Sub OnGetFreightForSyncOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFreightForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFreightForSyncCompleted(Me, New GetFreightForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The XmlElement attribute makes each array entry a repeated element named after the
        ''' parameter, and IsNullable makes a Nothing entry go out as a nil element instead of being
        ''' left out.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/SetItemCategoryStatusByByRemote_Codes", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SetItemCategoryStatusByByRemote_Codes(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal Remote_Codes() As String, ByRef Status As Integer, ByVal NotIn As Boolean)
            ' Status travels in both directions. Its current value is sent in position 1 of the
            ' argument array, and the reply carries the value the server sets.
            Dim results() As Object = Me.Invoke("SetItemCategoryStatusByByRemote_Codes", New Object() {Remote_Codes, Status, NotIn})
            ' With no return value, element 0 holds the ByRef output, which is written back into
            ' the caller's variable. For example, a Status of 1 going out and 3 coming back leaves
            ' the caller holding 3.
            Status = CType(results(0),Integer)
        End Sub
        
        ''' <summary>
        ''' Unlike the blocking form, Status is ByVal here, so the caller's variable is never
        ''' updated. The server's Status can only be read from the completed event's args.
        ''' </summary>
        Public Overloads Sub SetItemCategoryStatusByByRemote_CodesAsync(ByVal Remote_Codes() As String, ByVal Status As Integer, ByVal NotIn As Boolean)
            Me.SetItemCategoryStatusByByRemote_CodesAsync(Remote_Codes, Status, NotIn, Nothing)
        End Sub
        
        ''' <summary>
        ''' The Status value at the time of this call is the one sent; the reply's Status reaches
        ''' the caller only through SetItemCategoryStatusByByRemote_CodesCompleted.
        ''' </summary>
        Public Overloads Sub SetItemCategoryStatusByByRemote_CodesAsync(ByVal Remote_Codes() As String, ByVal Status As Integer, ByVal NotIn As Boolean, ByVal userState As Object)
            If (Me.SetItemCategoryStatusByByRemote_CodesOperationCompleted Is Nothing) Then
                Me.SetItemCategoryStatusByByRemote_CodesOperationCompleted = AddressOf Me.OnSetItemCategoryStatusByByRemote_CodesOperationCompleted
            End If
            Me.InvokeAsync("SetItemCategoryStatusByByRemote_Codes", New Object() {Remote_Codes, Status, NotIn}, Me.SetItemCategoryStatusByByRemote_CodesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the completion event that carries the updated Status from the reply's first
        ''' element.
        ''' </summary>
        Private Sub OnSetItemCategoryStatusByByRemote_CodesOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetItemCategoryStatusByByRemote_CodesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetItemCategoryStatusByByRemote_CodesCompleted(Me, New SetItemCategoryStatusByByRemote_CodesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetItemCategoryByID", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetItemCategoryByID(ByVal ID As Integer) As ItemCategory
            ' Fetches a single category by ID. The server's answer for an unknown ID is returned
            ' as received; often it is Nothing.
            Dim results() As Object = Me.Invoke("GetItemCategoryByID", New Object() {ID})
            Return CType(results(0),ItemCategory)
        End Function
        
        Public Overloads Sub GetItemCategoryByIDAsync(ByVal ID As Integer)
            Me.GetItemCategoryByIDAsync(ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of the ID lookup; the result arrives through GetItemCategoryByIDCompleted.
        ''' </summary>
        Public Overloads Sub GetItemCategoryByIDAsync(ByVal ID As Integer, ByVal userState As Object)
            If (Me.GetItemCategoryByIDOperationCompleted Is Nothing) Then
                Me.GetItemCategoryByIDOperationCompleted = AddressOf Me.OnGetItemCategoryByIDOperationCompleted
            End If
            Me.InvokeAsync("GetItemCategoryByID", New Object() {ID}, Me.GetItemCategoryByIDOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards completion to GetItemCategoryByIDCompleted subscribers.
        ''' </summary>
        Private Sub OnGetItemCategoryByIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetItemCategoryByIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetItemCategoryByIDCompleted(Me, New GetItemCategoryByIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetItemCategories", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetItemCategories() As ItemCategory()
            ' New Object(-1) {} is a zero-length array, with an upper bound of -1. It is used
            ' because the operation takes no parameters but Invoke still needs an argument array.
            Dim results() As Object = Me.Invoke("GetItemCategories", New Object(-1) {})
            ' Returns the full category list as a typed array taken from element 0 of the reply.
            Return CType(results(0),ItemCategory())
        End Function
        
        ''' <summary>
        ''' Parameterless convenience overload; forwards a Nothing user state.
        ''' </summary>
        Public Overloads Sub GetItemCategoriesAsync()
            Me.GetItemCategoriesAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetItemCategoriesAsync(ByVal userState As Object)
            If (Me.GetItemCategoriesOperationCompleted Is Nothing) Then
                Me.GetItemCategoriesOperationCompleted = AddressOf Me.OnGetItemCategoriesOperationCompleted
            End If
            ' Passes the same zero-length argument array as the blocking form.
            Me.InvokeAsync("GetItemCategories", New Object(-1) {}, Me.GetItemCategoriesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetItemCategoriesCompleted with the reply's category array.
        ''' </summary>
        Private Sub OnGetItemCategoriesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetItemCategoriesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetItemCategoriesCompleted(Me, New GetItemCategoriesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetItemCategoriesForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetItemCategoriesForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As ItemCategory()
            ' Delta fetch of categories: the argument array order {excludeList, lastSync} mirrors
            ' the parameter list.
            Dim results() As Object = Me.Invoke("GetItemCategoriesForSync", New Object() {excludeList, lastSync})
            Return CType(results(0),ItemCategory())
        End Function
        
        Public Overloads Sub GetItemCategoriesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
            Me.GetItemCategoriesForSyncAsync(excludeList, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async delta fetch; the reply is read in GetItemCategoriesForSyncCompleted.
        ''' </summary>
        Public Overloads Sub GetItemCategoriesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
            If (Me.GetItemCategoriesForSyncOperationCompleted Is Nothing) Then
                Me.GetItemCategoriesForSyncOperationCompleted = AddressOf Me.OnGetItemCategoriesForSyncOperationCompleted
            End If
            Me.InvokeAsync("GetItemCategoriesForSync", New Object() {excludeList, lastSync}, Me.GetItemCategoriesForSyncOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetItemCategoriesForSyncCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnGetItemCategoriesForSyncOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetItemCategoriesForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetItemCategoriesForSyncCompleted(Me, New GetItemCategoriesForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetItemCategoryByRemote_CodeAndParentID", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetItemCategoryByRemote_CodeAndParentID(ByVal Remote_Code As String, ByVal ParentItemCategoryID As Integer) As ItemCategory
            ' The code and the parent ID are sent together, so the same code under different
            ' parents selects different categories. Keep the argument order in step with the
            ' parameters.
            Dim results() As Object = Me.Invoke("GetItemCategoryByRemote_CodeAndParentID", New Object() {Remote_Code, ParentItemCategoryID})
            Return CType(results(0),ItemCategory)
        End Function
        
        Public Overloads Sub GetItemCategoryByRemote_CodeAndParentIDAsync(ByVal Remote_Code As String, ByVal ParentItemCategoryID As Integer)
            Me.GetItemCategoryByRemote_CodeAndParentIDAsync(Remote_Code, ParentItemCategoryID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of the code-and-parent lookup, following the shared lazy-delegate pattern.
        ''' </summary>
        Public Overloads Sub GetItemCategoryByRemote_CodeAndParentIDAsync(ByVal Remote_Code As String, ByVal ParentItemCategoryID As Integer, ByVal userState As Object)
            If (Me.GetItemCategoryByRemote_CodeAndParentIDOperationCompleted Is Nothing) Then
                Me.GetItemCategoryByRemote_CodeAndParentIDOperationCompleted = AddressOf Me.OnGetItemCategoryByRemote_CodeAndParentIDOperationCompleted
            End If
            Me.InvokeAsync("GetItemCategoryByRemote_CodeAndParentID", New Object() {Remote_Code, ParentItemCategoryID}, Me.GetItemCategoryByRemote_CodeAndParentIDOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Delivers the code-and-parent lookup result through its typed completion event.
        ''' </summary>
        Private Sub OnGetItemCategoryByRemote_CodeAndParentIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetItemCategoryByRemote_CodeAndParentIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetItemCategoryByRemote_CodeAndParentIDCompleted(Me, New GetItemCategoryByRemote_CodeAndParentIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetItemCategoryByRemote_Code", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetItemCategoryByRemote_Code(ByVal Remote_Code As String) As ItemCategory
            ' Lookup by code alone; when the parent is not sent, the server alone decides which
            ' match is returned.
            Dim results() As Object = Me.Invoke("GetItemCategoryByRemote_Code", New Object() {Remote_Code})
            Return CType(results(0),ItemCategory)
        End Function
        
        Public Overloads Sub GetItemCategoryByRemote_CodeAsync(ByVal Remote_Code As String)
            Me.GetItemCategoryByRemote_CodeAsync(Remote_Code, Nothing)
        End Sub
        
        ''' <summary>
        ''' Result delivered via GetItemCategoryByRemote_CodeCompleted; a Nothing Remote_Code is
        ''' still placed in the argument array.
        ''' </summary>
        Public Overloads Sub GetItemCategoryByRemote_CodeAsync(ByVal Remote_Code As String, ByVal userState As Object)
            If (Me.GetItemCategoryByRemote_CodeOperationCompleted Is Nothing) Then
                Me.GetItemCategoryByRemote_CodeOperationCompleted = AddressOf Me.OnGetItemCategoryByRemote_CodeOperationCompleted
            End If
            Me.InvokeAsync("GetItemCategoryByRemote_Code", New Object() {Remote_Code}, Me.GetItemCategoryByRemote_CodeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the typed event for the by-code lookup.
        ''' </summary>
        Private Sub OnGetItemCategoryByRemote_CodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetItemCategoryByRemote_CodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetItemCategoryByRemote_CodeCompleted(Me, New GetItemCategoryByRemote_CodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetItemCategoryByName", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetItemCategoryByName(ByVal Name As String) As ItemCategory
            ' Name lookup, sent as a single string argument.
            Dim results() As Object = Me.Invoke("GetItemCategoryByName", New Object() {Name})
            Return CType(results(0),ItemCategory)
        End Function
        
        Public Overloads Sub GetItemCategoryByNameAsync(ByVal Name As String)
            Me.GetItemCategoryByNameAsync(Name, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async name lookup; the outcome is read in GetItemCategoryByNameCompleted.
        ''' </summary>
        Public Overloads Sub GetItemCategoryByNameAsync(ByVal Name As String, ByVal userState As Object)
            If (Me.GetItemCategoryByNameOperationCompleted Is Nothing) Then
                Me.GetItemCategoryByNameOperationCompleted = AddressOf Me.OnGetItemCategoryByNameOperationCompleted
            End If
            Me.InvokeAsync("GetItemCategoryByName", New Object() {Name}, Me.GetItemCategoryByNameOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetItemCategoryByNameCompleted with the reply.
        ''' </summary>
        Private Sub OnGetItemCategoryByNameOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetItemCategoryByNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetItemCategoryByNameCompleted(Me, New GetItemCategoryByNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetItemCategoryIDByRemote_Code", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetItemCategoryIDByRemote_Code(ByVal Remote_Code As String) As Integer
            ' Asks only for the ID rather than the whole category object.
            Dim results() As Object = Me.Invoke("GetItemCategoryIDByRemote_Code", New Object() {Remote_Code})
            ' CType of Nothing to Integer gives 0 in VB, so a missing value in the reply reads as
            ' 0 instead of throwing.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub GetItemCategoryIDByRemote_CodeAsync(ByVal Remote_Code As String)
            Me.GetItemCategoryIDByRemote_CodeAsync(Remote_Code, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async ID-by-code lookup; the integer result is read from the completion event's args.
        ''' </summary>
        Public Overloads Sub GetItemCategoryIDByRemote_CodeAsync(ByVal Remote_Code As String, ByVal userState As Object)
            If (Me.GetItemCategoryIDByRemote_CodeOperationCompleted Is Nothing) Then
                Me.GetItemCategoryIDByRemote_CodeOperationCompleted = AddressOf Me.OnGetItemCategoryIDByRemote_CodeOperationCompleted
            End If
            Me.InvokeAsync("GetItemCategoryIDByRemote_Code", New Object() {Remote_Code}, Me.GetItemCategoryIDByRemote_CodeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetItemCategoryIDByRemote_CodeCompleted when subscribed.
        ''' </summary>
        Private Sub OnGetItemCategoryIDByRemote_CodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetItemCategoryIDByRemote_CodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetItemCategoryIDByRemote_CodeCompleted(Me, New GetItemCategoryIDByRemote_CodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/InsertItemCategory", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertItemCategory(ByVal ItemCategory As ItemCategory) As Integer
            ' Sends the whole category object, which is serialized as the wrapped request's single
            ' child element.
            Dim results() As Object = Me.Invoke("InsertItemCategory", New Object() {ItemCategory})
            ' Element 0 carries the integer the server returns for the insert; if the reply omits
            ' it, the same Nothing-to-0 conversion applies.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Convenience overload; forwards the category with a Nothing user state to the
        ''' two-argument form.
        ''' </summary>
        Public Overloads Sub InsertItemCategoryAsync(ByVal ItemCategory As ItemCategory)
            Me.InsertItemCategoryAsync(ItemCategory, Nothing)
        End Sub
        
    End Class
    
End Namespace
