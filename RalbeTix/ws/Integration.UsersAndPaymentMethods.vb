' Calls a SOAP web service for users, user groups, order and appointment statuses, and payment
' methods. It is one part of a partial proxy class built on SoapHttpClientProtocol. Each remote
' operation follows one pattern: a blocking function passes the operation name and a positional
' argument array to Invoke, then casts the first value that comes back. A pair of Async subs sends
' the same request through InvokeAsync. The longer Async overload caches a completion delegate in
' a field for that operation, and a matching private handler turns the framework's
' InvokeCompletedEventArgs into a typed event. Every operation here carries the
' AuthenticationValue member as a SOAP header, so its value at call time is what the service
' receives.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws
    
    Partial Public Class Integration
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The SoapHeader attribute makes the proxy serialize the AuthenticationValue member into
        ''' the header of this request. The document-method attribute fixes the SOAPAction, the
        ''' request and response namespaces, and the wrapped literal style. The XML produced and
        ''' expected must line up with the service's contract, or serialization fails.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetAppointmentStatusesForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAppointmentStatusesForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As AppointmentStatus()
            ' Invoke finds this method's SOAP metadata by the name string, so the string must
            ' match the .NET method name exactly. The arguments are positional, so excludeList
            ' must stay first and lastSync second. A SOAP fault from the server surfaces here as a
            ' SoapException rather than as a return value.
            Dim results() As Object = Me.Invoke("GetAppointmentStatusesForSync", New Object() {excludeList, lastSync})
            ' Invoke returns the response's out values in order, and element zero is the
            ' operation's return value. If the response holds no result element, this returns
            ' Nothing, so callers should check for a null array as well as an empty one.
            Return CType(results(0),AppointmentStatus())
        End Function
        
        ''' <summary>
        ''' Passes Nothing as user state. Every completion raised by this overload therefore carries
        ''' a UserState of Nothing, so overlapping requests for this operation cannot be told apart
        ''' in the event.
        ''' </summary>
        Public Overloads Sub GetAppointmentStatusesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
            Me.GetAppointmentStatusesForSyncAsync(excludeList, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the request without blocking the caller. The array arrives later through the
        ''' GetAppointmentStatusesForSyncCompleted event instead of as a return value.
        ''' </summary>
        Public Overloads Sub GetAppointmentStatusesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
            ' The completion delegate is created on the first async call only and kept in the
            ' field. Later calls reuse the same callback rather than building a new one each time.
            If (Me.GetAppointmentStatusesForSyncOperationCompleted Is Nothing) Then
                Me.GetAppointmentStatusesForSyncOperationCompleted = AddressOf Me.OnGetAppointmentStatusesForSyncOperationCompleted
            End If
            ' InvokeAsync takes the same name string and positional array as the blocking call, so
            ' the same ordering rules apply. The callback is posted through the synchronization
            ' context captured when the call starts, so a UI caller gets the event on its own
            ' thread. userState is handed back unchanged in the event arguments.
            Me.InvokeAsync("GetAppointmentStatusesForSync", New Object() {excludeList, lastSync}, Me.GetAppointmentStatusesForSyncOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the framework's completion object. The parameter is typed Object because the
        ''' callback delegate that InvokeAsync accepts requires that signature.
        ''' </summary>
        Private Sub OnGetAppointmentStatusesForSyncOperationCompleted(ByVal arg As Object)
            ' The CompletedEvent name is the hidden backing field Visual Basic generates for the
            ' event. Testing it for Nothing skips building event arguments when no handler is
            ' attached.
            If (Not (Me.GetAppointmentStatusesForSyncCompletedEvent) Is Nothing) Then
                ' The cast relies on InvokeAsync passing an InvokeCompletedEventArgs to its
                ' callback. That object carries the raw results array, the error, the cancel flag
                ' and the caller's state.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A fault or transport failure is delivered in Error rather than thrown on this
                ' thread. Subscribers must check Error and Cancelled before reading the results.
                RaiseEvent GetAppointmentStatusesForSyncCompleted(Me, New GetAppointmentStatusesForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request shape as the appointment status call: an integer exclusion list and a
        ''' last-sync date go in, and an OrderStatus array comes out.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetOrderStatusesForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOrderStatusesForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As OrderStatus()
            ' Element zero fills the excludeList parameter and element one fills lastSync.
            ' Swapping them would put an Integer array where a Date is declared and break
            ' serialization of the request.
            Dim results() As Object = Me.Invoke("GetOrderStatusesForSync", New Object() {excludeList, lastSync})
            ' Element zero holds the deserialized OrderStatus array. It is Nothing when the
            ' response carries no result.
            Return CType(results(0),OrderStatus())
        End Function
        
        ''' <summary>
        ''' Shorthand that leaves user state as Nothing.
        ''' </summary>
        Public Overloads Sub GetOrderStatusesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
            Me.GetOrderStatusesForSyncAsync(excludeList, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' Each operation has its own cached callback field and its own completed event. A handler
        ''' attached to this operation never sees results from the appointment status call, even
        ''' when both run at once on the same proxy.
        ''' </summary>
        Public Overloads Sub GetOrderStatusesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
            If (Me.GetOrderStatusesForSyncOperationCompleted Is Nothing) Then
                Me.GetOrderStatusesForSyncOperationCompleted = AddressOf Me.OnGetOrderStatusesForSyncOperationCompleted
            End If
            ' The operation name here must stay identical to the blocking function's name. Invoke
            ' and InvokeAsync resolve the SOAP metadata by that string.
            Me.InvokeAsync("GetOrderStatusesForSync", New Object() {excludeList, lastSync}, Me.GetOrderStatusesForSyncOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per finished GetOrderStatusesForSync request, after success, failure or
        ''' cancellation alike.
        ''' </summary>
        Private Sub OnGetOrderStatusesForSyncOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetOrderStatusesForSyncCompletedEvent) Is Nothing) Then
                ' The InvokeCompletedEventArgs is only read, never altered, before being wrapped.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The sender passed is this proxy instance, so one handler can serve several
                ' proxies and still know which one completed.
                RaiseEvent GetOrderStatusesForSyncCompleted(Me, New GetOrderStatusesForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless variant: it asks for order statuses without the exclusion list or
        ''' last-sync filter used above.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetOrderStatuses", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOrderStatuses() As OrderStatus()
            ' New Object(-1) {} declares an array whose upper bound is -1, which is an empty
            ' argument list. An array is still passed even though the operation takes no
            ' parameters.
            Dim results() As Object = Me.Invoke("GetOrderStatuses", New Object(-1) {})
            ' The empty request still produces a wrapped response, and its first value is the
            ' OrderStatus array.
            Return CType(results(0),OrderStatus())
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state, like the other short overloads.
        ''' </summary>
        Public Overloads Sub GetOrderStatusesAsync()
            Me.GetOrderStatusesAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Only user state can be supplied, since the operation itself has no arguments.
        ''' </summary>
        Public Overloads Sub GetOrderStatusesAsync(ByVal userState As Object)
            ' Checking for Nothing keeps the delegate from being rebuilt on every call.
            If (Me.GetOrderStatusesOperationCompleted Is Nothing) Then
                Me.GetOrderStatusesOperationCompleted = AddressOf Me.OnGetOrderStatusesOperationCompleted
            End If
            ' Passes the same empty argument array as the blocking call. The request body
            ' therefore differs from the blocking call only in how the reply is delivered.
            Me.InvokeAsync("GetOrderStatuses", New Object(-1) {}, Me.GetOrderStatusesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetOrderStatuses.
        ''' </summary>
        Private Sub OnGetOrderStatusesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetOrderStatusesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is forwarded untouched. The typed arguments class decides how the
                ' OrderStatus array is read from it.
                RaiseEvent GetOrderStatusesCompleted(Me, New GetOrderStatusesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches a single User by integer ID rather than an array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetUserByID", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserByID(ByVal ID As Integer) As User
            ' The Integer is boxed into the one-element argument array.
            Dim results() As Object = Me.Invoke("GetUserByID", New Object() {ID})
            ' When the response holds no user, results(0) is Nothing and the function returns
            ' Nothing instead of throwing. An unknown ID only raises here if the service answers
            ' with a fault.
            Return CType(results(0),User)
        End Function
        
        ''' <summary>
        ''' Shorthand that leaves user state as Nothing.
        ''' </summary>
        Public Overloads Sub GetUserByIDAsync(ByVal ID As Integer)
            Me.GetUserByIDAsync(ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Pass a distinct userState, such as the ID itself, to match replies to requests when
        ''' several lookups are in flight.
        ''' </summary>
        Public Overloads Sub GetUserByIDAsync(ByVal ID As Integer, ByVal userState As Object)
            If (Me.GetUserByIDOperationCompleted Is Nothing) Then
                Me.GetUserByIDOperationCompleted = AddressOf Me.OnGetUserByIDOperationCompleted
            End If
            ' The ID is copied into the argument array at call time. Changing the caller's
            ' variable afterwards does not affect the request.
            Me.InvokeAsync("GetUserByID", New Object() {ID}, Me.GetUserByIDOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetUserByID.
        ''' </summary>
        Private Sub OnGetUserByIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUserByIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the four completion values unchanged to the typed event arguments.
                RaiseEvent GetUserByIDCompleted(Me, New GetUserByIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up a single User by a string code instead of the numeric ID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetUserByRemote_Code", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserByRemote_Code(ByVal Remote_Code As String) As User
            ' The string goes in as the only positional argument. A Nothing value is still placed
            ' in the array and left to the serializer.
            Dim results() As Object = Me.Invoke("GetUserByRemote_Code", New Object() {Remote_Code})
            ' Returns one User, or Nothing when the response has no user element.
            Return CType(results(0),User)
        End Function
        
        ''' <summary>
        ''' Shorthand that leaves user state as Nothing.
        ''' </summary>
        Public Overloads Sub GetUserByRemote_CodeAsync(ByVal Remote_Code As String)
            Me.GetUserByRemote_CodeAsync(Remote_Code, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of the string-code lookup.
        ''' </summary>
        Public Overloads Sub GetUserByRemote_CodeAsync(ByVal Remote_Code As String, ByVal userState As Object)
            If (Me.GetUserByRemote_CodeOperationCompleted Is Nothing) Then
                Me.GetUserByRemote_CodeOperationCompleted = AddressOf Me.OnGetUserByRemote_CodeOperationCompleted
            End If
            ' Uses its own cached callback field, separate from the ID lookup.
            Me.InvokeAsync("GetUserByRemote_Code", New Object() {Remote_Code}, Me.GetUserByRemote_CodeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetUserByRemote_Code.
        ''' </summary>
        Private Sub OnGetUserByRemote_CodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUserByRemote_CodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Any fault from the lookup arrives in Error here, not as an exception.
                RaiseEvent GetUserByRemote_CodeCompleted(Me, New GetUserByRemote_CodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same string argument as GetUserByRemote_Code but returns a User array, so one
        ''' call can yield zero, one or many users.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetUserByRemote_Code_LIKE", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserByRemote_Code_LIKE(ByVal Remote_Code As String) As User()
            ' The operation name differs from the single-user lookup only by its suffix. Mistyping
            ' it would bind to the wrong method's metadata or fail to find one.
            Dim results() As Object = Me.Invoke("GetUserByRemote_Code_LIKE", New Object() {Remote_Code})
            ' The cast is to User(), not User. Results from this call must be handled as a
            ' collection.
            Return CType(results(0),User())
        End Function
        
        ''' <summary>
        ''' Shorthand that leaves user state as Nothing.
        ''' </summary>
        Public Overloads Sub GetUserByRemote_Code_LIKEAsync(ByVal Remote_Code As String)
            Me.GetUserByRemote_Code_LIKEAsync(Remote_Code, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of the array-returning code lookup.
        ''' </summary>
        Public Overloads Sub GetUserByRemote_Code_LIKEAsync(ByVal Remote_Code As String, ByVal userState As Object)
            If (Me.GetUserByRemote_Code_LIKEOperationCompleted Is Nothing) Then
                Me.GetUserByRemote_Code_LIKEOperationCompleted = AddressOf Me.OnGetUserByRemote_Code_LIKEOperationCompleted
            End If
            ' The same string is sent as in the blocking form.
            Me.InvokeAsync("GetUserByRemote_Code_LIKE", New Object() {Remote_Code}, Me.GetUserByRemote_Code_LIKEOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetUserByRemote_Code_LIKE.
        ''' </summary>
        Private Sub OnGetUserByRemote_Code_LIKEOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUserByRemote_Code_LIKECompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event arguments wrap an array result rather than a single User.
                RaiseEvent GetUserByRemote_Code_LIKECompleted(Me, New GetUserByRemote_Code_LIKECompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up one User by a name string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetUserByName", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserByName(ByVal Name As String) As User
            ' Name is the sole positional argument.
            Dim results() As Object = Me.Invoke("GetUserByName", New Object() {Name})
            ' Returns a single User even though names are free text. Nothing comes back when the
            ' response has no user element.
            Return CType(results(0),User)
        End Function
        
        ''' <summary>
        ''' Shorthand that leaves user state as Nothing.
        ''' </summary>
        Public Overloads Sub GetUserByNameAsync(ByVal Name As String)
            Me.GetUserByNameAsync(Name, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of the name lookup.
        ''' </summary>
        Public Overloads Sub GetUserByNameAsync(ByVal Name As String, ByVal userState As Object)
            If (Me.GetUserByNameOperationCompleted Is Nothing) Then
                Me.GetUserByNameOperationCompleted = AddressOf Me.OnGetUserByNameOperationCompleted
            End If
            ' Shares no state with the other lookups except the proxy's connection settings and
            ' header member.
            Me.InvokeAsync("GetUserByName", New Object() {Name}, Me.GetUserByNameOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetUserByName.
        ''' </summary>
        Private Sub OnGetUserByNameOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUserByNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUserByNameCompleted(Me, New GetUserByNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns every user the service sends, with no filter arguments.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetUsers", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUsers() As User()
            ' Empty argument array, as with the other parameterless operations.
            Dim results() As Object = Me.Invoke("GetUsers", New Object(-1) {})
            ' The cast is to User(), the plain user type, unlike the sync call below, which
            ' returns FullUser objects.
            Return CType(results(0),User())
        End Function
        
        ''' <summary>
        ''' Shorthand that leaves user state as Nothing.
        ''' </summary>
        Public Overloads Sub GetUsersAsync()
            Me.GetUsersAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of the full user listing.
        ''' </summary>
        Public Overloads Sub GetUsersAsync(ByVal userState As Object)
            If (Me.GetUsersOperationCompleted Is Nothing) Then
                Me.GetUsersOperationCompleted = AddressOf Me.OnGetUsersOperationCompleted
            End If
            Me.InvokeAsync("GetUsers", New Object(-1) {}, Me.GetUsersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetUsers.
        ''' </summary>
        Private Sub OnGetUsersOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUsersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUsersCompleted(Me, New GetUsersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sync-style user fetch. It returns FullUser objects rather than User, so callers get the
        ''' fuller type for synchronization.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetUsersForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUsersForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As FullUser()
            ' Integer exclusion list first, then the last-sync date, as in the other ForSync
            ' calls.
            Dim results() As Object = Me.Invoke("GetUsersForSync", New Object() {excludeList, lastSync})
            ' Cast to FullUser(). Assigning the result to a User() variable would need the two
            ' types to be related, which this code does not show.
            Return CType(results(0),FullUser())
        End Function
        
        ''' <summary>
        ''' Shorthand that leaves user state as Nothing.
        ''' </summary>
        Public Overloads Sub GetUsersForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
            Me.GetUsersForSyncAsync(excludeList, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of GetUsersForSync.
        ''' </summary>
        Public Overloads Sub GetUsersForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
            If (Me.GetUsersForSyncOperationCompleted Is Nothing) Then
                Me.GetUsersForSyncOperationCompleted = AddressOf Me.OnGetUsersForSyncOperationCompleted
            End If
            Me.InvokeAsync("GetUsersForSync", New Object() {excludeList, lastSync}, Me.GetUsersForSyncOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetUsersForSync.
        ''' </summary>
        Private Sub OnGetUsersForSyncOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUsersForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUsersForSyncCompleted(Me, New GetUsersForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches a single FullUser by integer ID, the fuller counterpart of GetUserByID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetFullUserByID", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFullUserByID(ByVal ID As Integer) As FullUser
            Dim results() As Object = Me.Invoke("GetFullUserByID", New Object() {ID})
            ' Returns Nothing when the response carries no user element.
            Return CType(results(0),FullUser)
        End Function
        
        Public Overloads Sub GetFullUserByIDAsync(ByVal ID As Integer)
            Me.GetFullUserByIDAsync(ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of GetFullUserByID.
        ''' </summary>
        Public Overloads Sub GetFullUserByIDAsync(ByVal ID As Integer, ByVal userState As Object)
            If (Me.GetFullUserByIDOperationCompleted Is Nothing) Then
                Me.GetFullUserByIDOperationCompleted = AddressOf Me.OnGetFullUserByIDOperationCompleted
            End If
            Me.InvokeAsync("GetFullUserByID", New Object() {ID}, Me.GetFullUserByIDOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetFullUserByID.
        ''' </summary>
        Private Sub OnGetFullUserByIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFullUserByIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFullUserByIDCompleted(Me, New GetFullUserByIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation in this part that returns a Boolean. It sends a user ID together with
        ''' an array of category IDs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateUserHiddenItemCategories", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateUserHiddenItemCategories(ByVal UserID As Integer, ByVal HiddenItemCategoryIDs() As Integer) As Boolean
            ' UserID must come first and the ID array second, matching the parameter order.
            Dim results() As Object = Me.Invoke("UpdateUserHiddenItemCategories", New Object() {UserID, HiddenItemCategoryIDs})
            ' CType unboxes the returned Boolean. If results(0) were Nothing, Visual Basic would
            ' convert it to False, so False alone does not prove the service reported failure.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Shorthand that leaves user state as Nothing.
        ''' </summary>
        Public Overloads Sub UpdateUserHiddenItemCategoriesAsync(ByVal UserID As Integer, ByVal HiddenItemCategoryIDs() As Integer)
            Me.UpdateUserHiddenItemCategoriesAsync(UserID, HiddenItemCategoryIDs, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of the update. The Boolean outcome is read from the completed event.
        ''' </summary>
        Public Overloads Sub UpdateUserHiddenItemCategoriesAsync(ByVal UserID As Integer, ByVal HiddenItemCategoryIDs() As Integer, ByVal userState As Object)
            If (Me.UpdateUserHiddenItemCategoriesOperationCompleted Is Nothing) Then
                Me.UpdateUserHiddenItemCategoriesOperationCompleted = AddressOf Me.OnUpdateUserHiddenItemCategoriesOperationCompleted
            End If
            ' The array reference is placed in the argument array as given. It is serialized when
            ' the request is written, not when this line runs.
            Me.InvokeAsync("UpdateUserHiddenItemCategories", New Object() {UserID, HiddenItemCategoryIDs}, Me.UpdateUserHiddenItemCategoriesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for UpdateUserHiddenItemCategories.
        ''' </summary>
        Private Sub OnUpdateUserHiddenItemCategoriesOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateUserHiddenItemCategoriesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers should treat a set Error as an unknown outcome, not as a False
                ' result.
                RaiseEvent UpdateUserHiddenItemCategoriesCompleted(Me, New UpdateUserHiddenItemCategoriesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sync-style fetch of user groups. It takes the usual exclusion list and last-sync date
        ''' and returns a JSGroup array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetUserGroupsForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserGroupsForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As JSGroup()
            ' Argument order is the same as the other ForSync operations.
            Dim results() As Object = Me.Invoke("GetUserGroupsForSync", New Object() {excludeList, lastSync})
            ' Element zero is cast to JSGroup(), and is Nothing when no result element is present.
            Return CType(results(0),JSGroup())
        End Function
        
        ''' <summary>
        ''' Shorthand that leaves user state as Nothing.
        ''' </summary>
        Public Overloads Sub GetUserGroupsForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
            Me.GetUserGroupsForSyncAsync(excludeList, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of GetUserGroupsForSync.
        ''' </summary>
        Public Overloads Sub GetUserGroupsForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
            If (Me.GetUserGroupsForSyncOperationCompleted Is Nothing) Then
                Me.GetUserGroupsForSyncOperationCompleted = AddressOf Me.OnGetUserGroupsForSyncOperationCompleted
            End If
            Me.InvokeAsync("GetUserGroupsForSync", New Object() {excludeList, lastSync}, Me.GetUserGroupsForSyncOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetUserGroupsForSync.
        ''' </summary>
        Private Sub OnGetUserGroupsForSyncOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUserGroupsForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUserGroupsForSyncCompleted(Me, New GetUserGroupsForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sync-style fetch of payment methods with the exclusion list and last-sync date.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetPaymentMethodsForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPaymentMethodsForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As PaymentMethod()
            ' excludeList first, lastSync second.
            Dim results() As Object = Me.Invoke("GetPaymentMethodsForSync", New Object() {excludeList, lastSync})
            ' Returns the PaymentMethod array, or Nothing when the response holds none.
            Return CType(results(0),PaymentMethod())
        End Function
        
        ''' <summary>
        ''' Shorthand that leaves user state as Nothing.
        ''' </summary>
        Public Overloads Sub GetPaymentMethodsForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
            Me.GetPaymentMethodsForSyncAsync(excludeList, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of GetPaymentMethodsForSync.
        ''' </summary>
        Public Overloads Sub GetPaymentMethodsForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
            If (Me.GetPaymentMethodsForSyncOperationCompleted Is Nothing) Then
                Me.GetPaymentMethodsForSyncOperationCompleted = AddressOf Me.OnGetPaymentMethodsForSyncOperationCompleted
            End If
            Me.InvokeAsync("GetPaymentMethodsForSync", New Object() {excludeList, lastSync}, Me.GetPaymentMethodsForSyncOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetPaymentMethodsForSync.
        ''' </summary>
        Private Sub OnGetPaymentMethodsForSyncOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPaymentMethodsForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPaymentMethodsForSyncCompleted(Me, New GetPaymentMethodsForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unfiltered payment method listing with no arguments.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetPaymentMethods", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPaymentMethods() As PaymentMethod()
            ' Empty argument array because the operation has no parameters.
            Dim results() As Object = Me.Invoke("GetPaymentMethods", New Object(-1) {})
            Return CType(results(0),PaymentMethod())
        End Function
        
        ''' <summary>
        ''' Shorthand that leaves user state as Nothing.
        ''' </summary>
        Public Overloads Sub GetPaymentMethodsAsync()
            Me.GetPaymentMethodsAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of GetPaymentMethods.
        ''' </summary>
        Public Overloads Sub GetPaymentMethodsAsync(ByVal userState As Object)
            If (Me.GetPaymentMethodsOperationCompleted Is Nothing) Then
                Me.GetPaymentMethodsOperationCompleted = AddressOf Me.OnGetPaymentMethodsOperationCompleted
            End If
            Me.InvokeAsync("GetPaymentMethods", New Object(-1) {}, Me.GetPaymentMethodsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetPaymentMethods.
        ''' </summary>
        Private Sub OnGetPaymentMethodsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPaymentMethodsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPaymentMethodsCompleted(Me, New GetPaymentMethodsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches one PaymentMethod by integer ID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetPaymentMethodByID", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPaymentMethodByID(ByVal ID As Integer) As PaymentMethod
            Dim results() As Object = Me.Invoke("GetPaymentMethodByID", New Object() {ID})
            ' Returns Nothing rather than throwing when no payment method element comes back.
            Return CType(results(0),PaymentMethod)
        End Function
        
        ''' <summary>
        ''' Shorthand that leaves user state as Nothing.
        ''' </summary>
        Public Overloads Sub GetPaymentMethodByIDAsync(ByVal ID As Integer)
            Me.GetPaymentMethodByIDAsync(ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of GetPaymentMethodByID.
        ''' </summary>
        Public Overloads Sub GetPaymentMethodByIDAsync(ByVal ID As Integer, ByVal userState As Object)
            If (Me.GetPaymentMethodByIDOperationCompleted Is Nothing) Then
                Me.GetPaymentMethodByIDOperationCompleted = AddressOf Me.OnGetPaymentMethodByIDOperationCompleted
            End If
            Me.InvokeAsync("GetPaymentMethodByID", New Object() {ID}, Me.GetPaymentMethodByIDOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetPaymentMethodByID.
        ''' </summary>
        Private Sub OnGetPaymentMethodByIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPaymentMethodByIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPaymentMethodByIDCompleted(Me, New GetPaymentMethodByIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches one PaymentMethod by string code, parallel to the user lookup by the same kind
        ''' of code.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetPaymentMethodByRemote_Code", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPaymentMethodByRemote_Code(ByVal Remote_Code As String) As PaymentMethod
            ' The code string is the only positional argument.
            Dim results() As Object = Me.Invoke("GetPaymentMethodByRemote_Code", New Object() {Remote_Code})
            ' The cast is to a single PaymentMethod, not an array.
            Return CType(results(0),PaymentMethod)
        End Function
        
        ''' <summary>
        ''' Shorthand that leaves user state as Nothing.
        ''' </summary>
        Public Overloads Sub GetPaymentMethodByRemote_CodeAsync(ByVal Remote_Code As String)
            Me.GetPaymentMethodByRemote_CodeAsync(Remote_Code, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of the code lookup. It follows the same lazy delegate caching as every
        ''' other operation here.
        ''' </summary>
        Public Overloads Sub GetPaymentMethodByRemote_CodeAsync(ByVal Remote_Code As String, ByVal userState As Object)
            If (Me.GetPaymentMethodByRemote_CodeOperationCompleted Is Nothing) Then
                Me.GetPaymentMethodByRemote_CodeOperationCompleted = AddressOf Me.OnGetPaymentMethodByRemote_CodeOperationCompleted
            End If
            ' The handler referenced by the cached field turns the framework completion into this
            ' operation's completed event.
            Me.InvokeAsync("GetPaymentMethodByRemote_Code", New Object() {Remote_Code}, Me.GetPaymentMethodByRemote_CodeOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
