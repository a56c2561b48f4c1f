' Sends SOAP requests for company, customer, address and activity-note records to a remote Web
' service and turns the replies into typed values. Each remote operation has a blocking method
' that calls Invoke and casts the first element of the reply array. It also has an asynchronous
' pair that calls InvokeAsync, then raises a typed Completed event from a private callback. The
' operation name string passed to Invoke or InvokeAsync selects the wire metadata (action,
' namespaces, header) from the attributed synchronous method of that name on this class, so the
' string and the method name must stay in step. Every attributed method sends the
' AuthenticationValue member as a SOAP header, so it must be set before the first call.
Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws
    
    Partial Public Class Integration
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Overload with no state object: it forwards Nothing as userState, so a handler cannot
        ''' tell this call's completion apart from another call that also passed Nothing.
        ''' </summary>
        Public Overloads Sub UpdateActivityNoteNotificationForSyncAsync(ByVal ActivityNoteNotification As ActivityNoteNotification, ByVal LastSync As Date)
            ' The note and the sync date go out as two wrapped parameters in this order, which
            ' must match the server's parameter order.
            Me.UpdateActivityNoteNotificationForSyncAsync(ActivityNoteNotification, LastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once without waiting for the server; the outcome is reported later through
        ''' OnUpdateActivityNoteNotificationForSyncOperationCompleted and the matching Completed
        ''' event.
        ''' </summary>
        Public Overloads Sub UpdateActivityNoteNotificationForSyncAsync(ByVal ActivityNoteNotification As ActivityNoteNotification, ByVal LastSync As Date, ByVal userState As Object)
            ' The callback delegate is built on the first asynchronous call only and reused by
            ' every later call on this instance, so repeated calls share one delegate.
            If (Me.UpdateActivityNoteNotificationForSyncOperationCompleted Is Nothing) Then
                ' AddressOf binds the callback to this instance, so completions are routed back to
                ' the same proxy object whose event handlers are attached.
                Me.UpdateActivityNoteNotificationForSyncOperationCompleted = AddressOf Me.OnUpdateActivityNoteNotificationForSyncOperationCompleted
            End If
            ' InvokeAsync reads the SOAP action, namespaces and header from the attributed method
            ' named by the string. userState is handed back in the event args, and it is also the
            ' key to pass to CancelAsync to stop this call.
            Me.InvokeAsync("UpdateActivityNoteNotificationForSync", New Object() {ActivityNoteNotification, LastSync}, Me.UpdateActivityNoteNotificationForSyncOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync posts this callback through the synchronization context captured when the
        ''' call began, so in a UI application it runs on the thread that started the request. It
        ''' runs on success, on failure and on cancellation alike.
        ''' </summary>
        Private Sub OnUpdateActivityNoteNotificationForSyncOperationCompleted(ByVal arg As Object)
            ' The event's hidden backing field is Nothing while no handler is attached; in that
            ' case the reply, including any error, is silently dropped.
            If (Not (Me.UpdateActivityNoteNotificationForSyncCompletedEvent) Is Nothing) Then
                ' InvokeAsync always passes an InvokeCompletedEventArgs as the callback argument,
                ' so this cast holds for callbacks it posts.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Nothing is thrown here: a SOAP fault or network failure travels in
                ' invokeArgs.Error, and the raw Results array is handed to the typed args unread,
                ' for the handler to inspect.
                RaiseEvent UpdateActivityNoteNotificationForSyncCompleted(Me, New UpdateActivityNoteNotificationForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking call for GetCompany. The SoapHeader attribute attaches AuthenticationValue to
        ''' the request, and the wrapped literal style encloses the parameters in an element named
        ''' after the operation in the given namespace. A SOAP fault is thrown from Invoke as a
        ''' SoapException rather than returned.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetCompany", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCompany() As Company()
            ' New Object(-1) {} is an array with upper bound -1, that is zero elements, telling
            ' Invoke the operation takes no parameters.
            Dim results() As Object = Me.Invoke("GetCompany", New Object(-1) {})
            ' Invoke returns the operation's return value at index 0, followed by any ByRef
            ' values; here only index 0 exists, and the cast yields the deserialized Company array
            ' as the server sent it.
            Return CType(results(0),Company())
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState; the companies still arrive through GetCompanyCompleted.
        ''' </summary>
        Public Overloads Sub GetCompanyAsync()
            Me.GetCompanyAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of GetCompany; it returns before any network traffic finishes.
        ''' </summary>
        Public Overloads Sub GetCompanyAsync(ByVal userState As Object)
            ' Creates the completion delegate lazily, once per instance, like the other
            ' asynchronous operations here.
            If (Me.GetCompanyOperationCompleted Is Nothing) Then
                Me.GetCompanyOperationCompleted = AddressOf Me.OnGetCompanyOperationCompleted
            End If
            ' Uses the same empty parameter array as the blocking call, and the same name string,
            ' so both forms send identical requests.
            Me.InvokeAsync("GetCompany", New Object(-1) {}, Me.GetCompanyOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for GetCompany, posted by InvokeAsync once the reply, a failure or a
        ''' cancellation is known.
        ''' </summary>
        Private Sub OnGetCompanyOperationCompleted(ByVal arg As Object)
            ' With no handler on GetCompanyCompleted, the fetched companies are discarded.
            If (Not (Me.GetCompanyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A handler should check Error and Cancelled before reading the result, since
                ' Results carries no usable data in either case.
                RaiseEvent GetCompanyCompleted(Me, New GetCompanyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one Company as the only wrapped parameter and returns the service's Boolean reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateCompany", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateCompany(ByVal Company As Company) As Boolean
            ' The Company object is serialized by XmlSerializer into the request body, so only its
            ' public read/write members and fields reach the server.
            Dim results() As Object = Me.Invoke("UpdateCompany", New Object() {Company})
            ' CType on an Object holding Nothing gives False, so a reply with no value reads the
            ' same as an explicit False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Overload without a state object; the outcome is reported only through
        ''' UpdateCompanyCompleted.
        ''' </summary>
        Public Overloads Sub UpdateCompanyAsync(ByVal Company As Company)
            Me.UpdateCompanyAsync(Company, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking UpdateCompany; its parameter array matches the blocking call so the request
        ''' is the same.
        ''' </summary>
        Public Overloads Sub UpdateCompanyAsync(ByVal Company As Company, ByVal userState As Object)
            ' First asynchronous UpdateCompany call on this instance builds the callback; later
            ' calls reuse it.
            If (Me.UpdateCompanyOperationCompleted Is Nothing) Then
                Me.UpdateCompanyOperationCompleted = AddressOf Me.OnUpdateCompanyOperationCompleted
            End If
            ' userState is returned unchanged in the event args, letting one handler match replies
            ' when several updates are in flight.
            Me.InvokeAsync("UpdateCompany", New Object() {Company}, Me.UpdateCompanyOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for UpdateCompany; the Boolean result is left inside Results for the
        ''' typed event args.
        ''' </summary>
        Private Sub OnUpdateCompanyOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the success flag and any error are lost.
            If (Not (Me.UpdateCompanyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes Error and Cancelled through so a handler can tell a failed call from a
                ' False reply.
                RaiseEvent UpdateCompanyCompleted(Me, New UpdateCompanyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking call with no parameters that returns a Customer array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetCustomers", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCustomers() As Customer()
            ' Empty parameter array: the request body carries only the wrapper element.
            Dim results() As Object = Me.Invoke("GetCustomers", New Object(-1) {})
            ' The first reply element is cast straight to a Customer array; an Invoke reply whose
            ' first element is not that type makes CType throw InvalidCastException here.
            Return CType(results(0),Customer())
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetCustomersAsync()
            Me.GetCustomersAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking GetCustomers; the customer array is delivered later through
        ''' GetCustomersCompleted.
        ''' </summary>
        Public Overloads Sub GetCustomersAsync(ByVal userState As Object)
            ' Lazily creates and caches the completion delegate on first use.
            If (Me.GetCustomersOperationCompleted Is Nothing) Then
                Me.GetCustomersOperationCompleted = AddressOf Me.OnGetCustomersOperationCompleted
            End If
            ' Same operation name and empty parameter list as the blocking call.
            Me.InvokeAsync("GetCustomers", New Object(-1) {}, Me.GetCustomersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for GetCustomers.
        ''' </summary>
        Private Sub OnGetCustomersOperationCompleted(ByVal arg As Object)
            ' No subscribers means the customer list fetched from the server is thrown away.
            If (Not (Me.GetCustomersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied into the typed args in that
                ' order.
                RaiseEvent GetCustomersCompleted(Me, New GetCustomersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request shape as GetCustomers, no parameters and a Customer array back; only the
        ''' operation name differs, so which customers come back is decided by the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetCustomersWithNoRemote_Code", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCustomersWithNoRemote_Code() As Customer()
            ' The name string must be spelled exactly as the method name, underscore included, or
            ' Invoke cannot find the method's metadata.
            Dim results() As Object = Me.Invoke("GetCustomersWithNoRemote_Code", New Object(-1) {})
            ' Cast of the first reply element to the Customer array.
            Return CType(results(0),Customer())
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetCustomersWithNoRemote_CodeAsync()
            Me.GetCustomersWithNoRemote_CodeAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form; reply comes through GetCustomersWithNoRemote_CodeCompleted.
        ''' </summary>
        Public Overloads Sub GetCustomersWithNoRemote_CodeAsync(ByVal userState As Object)
            ' Builds the callback only if no earlier asynchronous call already did.
            If (Me.GetCustomersWithNoRemote_CodeOperationCompleted Is Nothing) Then
                Me.GetCustomersWithNoRemote_CodeOperationCompleted = AddressOf Me.OnGetCustomersWithNoRemote_CodeOperationCompleted
            End If
            ' Same name string as the blocking call, so both share one set of SOAP attributes.
            Me.InvokeAsync("GetCustomersWithNoRemote_Code", New Object(-1) {}, Me.GetCustomersWithNoRemote_CodeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback; raises the typed event only when someone is listening.
        ''' </summary>
        Private Sub OnGetCustomersWithNoRemote_CodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCustomersWithNoRemote_CodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Errors reach the handler through the args rather than as exceptions.
                RaiseEvent GetCustomersWithNoRemote_CodeCompleted(Me, New GetCustomersWithNoRemote_CodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless call returning a Customer array under the GetCustomersWithAddresses
        ''' operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetCustomersWithAddresses", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCustomersWithAddresses() As Customer()
            ' Empty parameter array, as for the other parameterless operations.
            Dim results() As Object = Me.Invoke("GetCustomersWithAddresses", New Object(-1) {})
            ' Returns the deserialized array as given by the reply.
            Return CType(results(0),Customer())
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetCustomersWithAddressesAsync()
            Me.GetCustomersWithAddressesAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of GetCustomersWithAddresses.
        ''' </summary>
        Public Overloads Sub GetCustomersWithAddressesAsync(ByVal userState As Object)
            ' Delegate is created once and cached on this instance.
            If (Me.GetCustomersWithAddressesOperationCompleted Is Nothing) Then
                Me.GetCustomersWithAddressesOperationCompleted = AddressOf Me.OnGetCustomersWithAddressesOperationCompleted
            End If
            ' Posts the request and returns at once.
            Me.InvokeAsync("GetCustomersWithAddresses", New Object(-1) {}, Me.GetCustomersWithAddressesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for GetCustomersWithAddresses.
        ''' </summary>
        Private Sub OnGetCustomersWithAddressesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCustomersWithAddressesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the raw reply to the typed args for the handler.
                RaiseEvent GetCustomersWithAddressesCompleted(Me, New GetCustomersWithAddressesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends excludeList then lastSync, in that order, inside the request wrapper;
        ''' XmlSerializer writes the Integer array as nested elements and the Date as an xs:dateTime
        ''' value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetCustomersForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCustomersForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As Customer()
            ' The parameter array order must match the method's parameter order, since Invoke maps
            ' values to parameter elements by position.
            Dim results() As Object = Me.Invoke("GetCustomersForSync", New Object() {excludeList, lastSync})
            ' Cast of the first reply element to the Customer array.
            Return CType(results(0),Customer())
        End Function
        
        ''' <summary>
        ''' Forwards both arguments with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetCustomersForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
            Me.GetCustomersForSyncAsync(excludeList, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking GetCustomersForSync with the same two parameters.
        ''' </summary>
        Public Overloads Sub GetCustomersForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
            ' First asynchronous call builds the callback; later ones reuse it.
            If (Me.GetCustomersForSyncOperationCompleted Is Nothing) Then
                Me.GetCustomersForSyncOperationCompleted = AddressOf Me.OnGetCustomersForSyncOperationCompleted
            End If
            ' The array reference is placed in the parameter array as is, so the caller should not
            ' change excludeList until the request has been sent.
            Me.InvokeAsync("GetCustomersForSync", New Object() {excludeList, lastSync}, Me.GetCustomersForSyncOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for GetCustomersForSync.
        ''' </summary>
        Private Sub OnGetCustomersForSyncOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCustomersForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The customer array stays in Results for the typed args.
                RaiseEvent GetCustomersForSyncCompleted(Me, New GetCustomersForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a customer id and a sync date and returns the server's Boolean answer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/IsCustomerNew", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsCustomerNew(ByVal customerId As Integer, ByVal lastSync As Date) As Boolean
            ' Two wrapped parameters, customerId first, then lastSync.
            Dim results() As Object = Me.Invoke("IsCustomerNew", New Object() {customerId, lastSync})
            ' A reply with no value becomes False through CType, indistinguishable from a real
            ' False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub IsCustomerNewAsync(ByVal customerId As Integer, ByVal lastSync As Date)
            Me.IsCustomerNewAsync(customerId, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form; the Boolean arrives through IsCustomerNewCompleted.
        ''' </summary>
        Public Overloads Sub IsCustomerNewAsync(ByVal customerId As Integer, ByVal lastSync As Date, ByVal userState As Object)
            ' Lazily creates the cached callback.
            If (Me.IsCustomerNewOperationCompleted Is Nothing) Then
                Me.IsCustomerNewOperationCompleted = AddressOf Me.OnIsCustomerNewOperationCompleted
            End If
            ' Same two parameters in the same order as the blocking call.
            Me.InvokeAsync("IsCustomerNew", New Object() {customerId, lastSync}, Me.IsCustomerNewOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for IsCustomerNew.
        ''' </summary>
        Private Sub OnIsCustomerNewOperationCompleted(ByVal arg As Object)
            If (Not (Me.IsCustomerNewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled let a handler tell a failure from a False answer.
                RaiseEvent IsCustomerNewCompleted(Me, New IsCustomerNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes one Integer status and returns a single Customer, not an array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetCustomerByStatus", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCustomerByStatus(ByVal Status As Integer) As Customer
            ' The status value is sent as the only wrapped parameter.
            Dim results() As Object = Me.Invoke("GetCustomerByStatus", New Object() {Status})
            ' CType of Nothing to a class type gives Nothing, so if the reply carries no customer
            ' the caller receives Nothing and must check for it.
            Return CType(results(0),Customer)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetCustomerByStatusAsync(ByVal Status As Integer)
            Me.GetCustomerByStatusAsync(Status, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of GetCustomerByStatus.
        ''' </summary>
        Public Overloads Sub GetCustomerByStatusAsync(ByVal Status As Integer, ByVal userState As Object)
            If (Me.GetCustomerByStatusOperationCompleted Is Nothing) Then
                Me.GetCustomerByStatusOperationCompleted = AddressOf Me.OnGetCustomerByStatusOperationCompleted
            End If
            ' Posts the request with the status as the only parameter.
            Me.InvokeAsync("GetCustomerByStatus", New Object() {Status}, Me.GetCustomerByStatusOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for GetCustomerByStatus.
        ''' </summary>
        Private Sub OnGetCustomerByStatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCustomerByStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The single customer, possibly absent, travels in Results.
                RaiseEvent GetCustomerByStatusCompleted(Me, New GetCustomerByStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up one customer by Integer id and returns it as a single Customer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetCustomerByID", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCustomerByID(ByVal ID As Integer) As Customer
            ' The id is the only wrapped parameter.
            Dim results() As Object = Me.Invoke("GetCustomerByID", New Object() {ID})
            ' An empty reply value yields Nothing here, so the caller must check for Nothing.
            Return CType(results(0),Customer)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetCustomerByIDAsync(ByVal ID As Integer)
            Me.GetCustomerByIDAsync(ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of GetCustomerByID.
        ''' </summary>
        Public Overloads Sub GetCustomerByIDAsync(ByVal ID As Integer, ByVal userState As Object)
            ' Builds the cached callback on first use.
            If (Me.GetCustomerByIDOperationCompleted Is Nothing) Then
                Me.GetCustomerByIDOperationCompleted = AddressOf Me.OnGetCustomerByIDOperationCompleted
            End If
            ' Same single-parameter array as the blocking call.
            Me.InvokeAsync("GetCustomerByID", New Object() {ID}, Me.GetCustomerByIDOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for GetCustomerByID.
        ''' </summary>
        Private Sub OnGetCustomerByIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCustomerByIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the raw reply and status flags to the typed args.
                RaiseEvent GetCustomerByIDCompleted(Me, New GetCustomerByIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up one customer by its Remote_Code string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetCustomerByRemote_Code", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCustomerByRemote_Code(ByVal Remote_Code As String) As Customer
            ' A Nothing string is placed in the array as is; how it is written to the request is
            ' left to the serializer.
            Dim results() As Object = Me.Invoke("GetCustomerByRemote_Code", New Object() {Remote_Code})
            ' Returns Nothing when the reply holds no customer.
            Return CType(results(0),Customer)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetCustomerByRemote_CodeAsync(ByVal Remote_Code As String)
            Me.GetCustomerByRemote_CodeAsync(Remote_Code, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of GetCustomerByRemote_Code.
        ''' </summary>
        Public Overloads Sub GetCustomerByRemote_CodeAsync(ByVal Remote_Code As String, ByVal userState As Object)
            If (Me.GetCustomerByRemote_CodeOperationCompleted Is Nothing) Then
                Me.GetCustomerByRemote_CodeOperationCompleted = AddressOf Me.OnGetCustomerByRemote_CodeOperationCompleted
            End If
            ' Posts the request with the code as the only parameter.
            Me.InvokeAsync("GetCustomerByRemote_Code", New Object() {Remote_Code}, Me.GetCustomerByRemote_CodeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for GetCustomerByRemote_Code.
        ''' </summary>
        Private Sub OnGetCustomerByRemote_CodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCustomerByRemote_CodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The result is read by the handler from the typed args.
                RaiseEvent GetCustomerByRemote_CodeCompleted(Me, New GetCustomerByRemote_CodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns only the Integer id for a Remote_Code.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetCustomerIDByRemote_Code", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCustomerIDByRemote_Code(ByVal Remote_Code As String) As Integer
            ' The code string is the only wrapped parameter.
            Dim results() As Object = Me.Invoke("GetCustomerIDByRemote_Code", New Object() {Remote_Code})
            ' CType of Nothing to Integer gives 0, so a missing reply value reads as id 0.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetCustomerIDByRemote_CodeAsync(ByVal Remote_Code As String)
            Me.GetCustomerIDByRemote_CodeAsync(Remote_Code, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of GetCustomerIDByRemote_Code.
        ''' </summary>
        Public Overloads Sub GetCustomerIDByRemote_CodeAsync(ByVal Remote_Code As String, ByVal userState As Object)
            If (Me.GetCustomerIDByRemote_CodeOperationCompleted Is Nothing) Then
                Me.GetCustomerIDByRemote_CodeOperationCompleted = AddressOf Me.OnGetCustomerIDByRemote_CodeOperationCompleted
            End If
            ' Same parameter array as the blocking call.
            Me.InvokeAsync("GetCustomerIDByRemote_Code", New Object() {Remote_Code}, Me.GetCustomerIDByRemote_CodeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for GetCustomerIDByRemote_Code.
        ''' </summary>
        Private Sub OnGetCustomerIDByRemote_CodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCustomerIDByRemote_CodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The id stays in Results for the typed args.
                RaiseEvent GetCustomerIDByRemote_CodeCompleted(Me, New GetCustomerIDByRemote_CodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Status is ByRef: its value is sent as the second parameter, then replaced by the
        ''' service's reply. For example, calling with Status = 2 and a reply of 5 leaves the
        ''' caller's variable at 5.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/SetCustomerStatusByByRemote_Codes", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SetCustomerStatusByByRemote_Codes(ByVal Remote_Codes() As String, ByRef Status As Integer, ByVal NotIn As Boolean)
            ' Parameters go out as Remote_Codes, Status, NotIn, in the method's declared order.
            Dim results() As Object = Me.Invoke("SetCustomerStatusByByRemote_Codes", New Object() {Remote_Codes, Status, NotIn})
            ' With no return value, index 0 of the reply array is the first ByRef value, here
            ' Status; a missing value sets it to 0.
            Status = CType(results(0),Integer)
        End Sub
        
        ''' <summary>
        ''' Here Status is ByVal, so the caller's variable is never updated; the value sent back by
        ''' the service is only reachable through the completed event args.
        ''' </summary>
        Public Overloads Sub SetCustomerStatusByByRemote_CodesAsync(ByVal Remote_Codes() As String, ByVal Status As Integer, ByVal NotIn As Boolean)
            Me.SetCustomerStatusByByRemote_CodesAsync(Remote_Codes, Status, NotIn, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form taking the same three values plus a state object.
        ''' </summary>
        Public Overloads Sub SetCustomerStatusByByRemote_CodesAsync(ByVal Remote_Codes() As String, ByVal Status As Integer, ByVal NotIn As Boolean, ByVal userState As Object)
            If (Me.SetCustomerStatusByByRemote_CodesOperationCompleted Is Nothing) Then
                Me.SetCustomerStatusByByRemote_CodesOperationCompleted = AddressOf Me.OnSetCustomerStatusByByRemote_CodesOperationCompleted
            End If
            ' Sends the same three parameters in the same order as the blocking call.
            Me.InvokeAsync("SetCustomerStatusByByRemote_Codes", New Object() {Remote_Codes, Status, NotIn}, Me.SetCustomerStatusByByRemote_CodesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for SetCustomerStatusByByRemote_Codes.
        ''' </summary>
        Private Sub OnSetCustomerStatusByByRemote_CodesOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetCustomerStatusByByRemote_CodesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The returned status is carried in Results of the typed args.
                RaiseEvent SetCustomerStatusByByRemote_CodesCompleted(Me, New SetCustomerStatusByByRemote_CodesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one Customer and returns the Integer the server replies with.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/InsertCustomer", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertCustomer(ByVal Customer As Customer) As Integer
            ' The Customer object is the only wrapped parameter.
            Dim results() As Object = Me.Invoke("InsertCustomer", New Object() {Customer})
            ' A missing reply value becomes 0 through CType.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub InsertCustomerAsync(ByVal Customer As Customer)
            Me.InsertCustomerAsync(Customer, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of InsertCustomer.
        ''' </summary>
        Public Overloads Sub InsertCustomerAsync(ByVal Customer As Customer, ByVal userState As Object)
            If (Me.InsertCustomerOperationCompleted Is Nothing) Then
                Me.InsertCustomerOperationCompleted = AddressOf Me.OnInsertCustomerOperationCompleted
            End If
            ' Posts the request and returns before the server replies.
            Me.InvokeAsync("InsertCustomer", New Object() {Customer}, Me.InsertCustomerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for InsertCustomer.
        ''' </summary>
        Private Sub OnInsertCustomerOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertCustomerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Integer reply is left in Results for the handler.
                RaiseEvent InsertCustomerCompleted(Me, New InsertCustomerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one Customer and returns the server's Boolean reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateCustomer", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateCustomer(ByVal Customer As Customer) As Boolean
            Dim results() As Object = Me.Invoke("UpdateCustomer", New Object() {Customer})
            ' A reply with no value reads as False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub UpdateCustomerAsync(ByVal Customer As Customer)
            Me.UpdateCustomerAsync(Customer, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of UpdateCustomer.
        ''' </summary>
        Public Overloads Sub UpdateCustomerAsync(ByVal Customer As Customer, ByVal userState As Object)
            If (Me.UpdateCustomerOperationCompleted Is Nothing) Then
                Me.UpdateCustomerOperationCompleted = AddressOf Me.OnUpdateCustomerOperationCompleted
            End If
            ' Same single-parameter array as the blocking call.
            Me.InvokeAsync("UpdateCustomer", New Object() {Customer}, Me.UpdateCustomerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for UpdateCustomer.
        ''' </summary>
        Private Sub OnUpdateCustomerOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateCustomerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled separate failures from a False reply.
                RaiseEvent UpdateCustomerCompleted(Me, New UpdateCustomerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one Address and returns the Integer the server replies with.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/InsertAddress", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertAddress(ByVal address As Address) As Integer
            ' The address is the only wrapped parameter.
            Dim results() As Object = Me.Invoke("InsertAddress", New Object() {address})
            ' A missing reply value becomes 0.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub InsertAddressAsync(ByVal address As Address)
            Me.InsertAddressAsync(address, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of InsertAddress.
        ''' </summary>
        Public Overloads Sub InsertAddressAsync(ByVal address As Address, ByVal userState As Object)
            If (Me.InsertAddressOperationCompleted Is Nothing) Then
                Me.InsertAddressOperationCompleted = AddressOf Me.OnInsertAddressOperationCompleted
            End If
            ' Posts the request with the address as the only parameter.
            Me.InvokeAsync("InsertAddress", New Object() {address}, Me.InsertAddressOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for InsertAddress.
        ''' </summary>
        Private Sub OnInsertAddressOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertAddressCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Integer reply travels in Results.
                RaiseEvent InsertAddressCompleted(Me, New InsertAddressCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one Address and returns the server's Boolean reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateAddress", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateAddress(ByVal address As Address) As Boolean
            ' The address is the only wrapped parameter.
            Dim results() As Object = Me.Invoke("UpdateAddress", New Object() {address})
            ' A reply with no value reads as False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards the address with Nothing as userState to the overload that takes a state
        ''' object.
        ''' </summary>
        Public Overloads Sub UpdateAddressAsync(ByVal address As Address)
            Me.UpdateAddressAsync(address, Nothing)
        End Sub
        
    End Class
    
End Namespace
