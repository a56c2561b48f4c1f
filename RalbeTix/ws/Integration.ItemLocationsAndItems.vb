' Wraps ItemCategory, ItemLocation and Item operations of a remote SOAP service as methods on a
' partial client class built on SoapHttpClientProtocol. Each operation comes as a blocking
' function that calls Invoke and casts the first element of the returned array, plus a pair of
' Async overloads whose short form forwards a Nothing userState to the long form. The long form
' caches a completion delegate in a per-operation field the first time it runs and passes it to
' InvokeAsync. When the call finishes, the matching private On...Completed handler turns the
' callback argument into typed event args and raises that operation's Completed event. Each
' function here also sends the AuthenticationValue SOAP header, so that member has to be set
' before any call, synchronous or not.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws
    
    Partial Public Class Integration
        Inherits SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts the insert without blocking: the method returns once the request is queued, and
        ''' the outcome arrives later through InsertItemCategoryCompleted. The userState object
        ''' comes back unchanged in the event args, which is how one handler tells overlapping calls
        ''' apart. The base class also tracks pending calls by this object, so
        ''' CancelAsync(userState) can target a single call, and overlapping calls need distinct
        ''' non-Nothing states.
        ''' </summary>
        Public Overloads Sub InsertItemCategoryAsync(ByVal ItemCategory As ItemCategory, ByVal userState As Object)
            ' The completion delegate is built only on the first async call and is reused after
            ' that, so later calls don't allocate a new SendOrPostCallback.
            If (Me.InsertItemCategoryOperationCompleted Is Nothing) Then
                Me.InsertItemCategoryOperationCompleted = AddressOf Me.OnInsertItemCategoryOperationCompleted
            End If
            ' The string must match the name of the proxy function that carries the SOAP
            ' attributes, because the base class looks up the action, namespaces and header by
            ' that name. Renaming the function without changing this string fails only at run
            ' time. The values in the array must also follow that function's parameter order.
            Me.InvokeAsync("InsertItemCategory", New Object() {ItemCategory}, Me.InsertItemCategoryOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs only as the InvokeAsync callback, never directly; arg is the
        ''' InvokeCompletedEventArgs that the base class builds for the finished call.
        ''' </summary>
        Private Sub OnInsertItemCategoryOperationCompleted(ByVal arg As Object)
            ' InsertItemCategoryCompletedEvent is the hidden backing field VB generates for the
            ' event; testing it skips building event args when no handler is attached.
            If (Not (Me.InsertItemCategoryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied into the typed args. Under
                ' the AsyncCompletedEventArgs contract, a handler should check Error and Cancelled
                ' before it reads any result.
                RaiseEvent InsertItemCategoryCompleted(Me, New InsertItemCategoryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Literal use with Wrapped style puts one element named after the operation in the request
        ''' body, with a child element named after each parameter. Renaming the ItemCategory
        ''' parameter therefore changes the XML the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/UpdateItemCategory", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateItemCategory(ByVal ItemCategory As ItemCategory) As Boolean
            ' Invoke blocks until the reply is parsed. A SOAP fault returned by the server is
            ' thrown here as a SoapException, and an HTTP failure as a WebException, so callers of
            ' the sync form need their own exception handling.
            Dim results() As Object = Me.Invoke("UpdateItemCategory", New Object() {ItemCategory})
            ' Element 0 of results is the return value; any out parameters would follow it.
            ' Because this is a VB conversion of Object to Boolean, a Nothing in results(0)
            ' becomes False rather than throwing.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState, so a handler can't tell this call apart from other
        ''' calls started the same way.
        ''' </summary>
        Public Overloads Sub UpdateItemCategoryAsync(ByVal ItemCategory As ItemCategory)
            Me.UpdateItemCategoryAsync(ItemCategory, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same queue-and-return flow as the insert above; the Boolean outcome arrives through
        ''' UpdateItemCategoryCompleted.
        ''' </summary>
        Public Overloads Sub UpdateItemCategoryAsync(ByVal ItemCategory As ItemCategory, ByVal userState As Object)
            ' The delegate field is filled once and kept, so every async update shares one
            ' callback instance.
            If (Me.UpdateItemCategoryOperationCompleted Is Nothing) Then
                Me.UpdateItemCategoryOperationCompleted = AddressOf Me.OnUpdateItemCategoryOperationCompleted
            End If
            ' Only the operation name and the single ItemCategory argument differ from the sync
            ' call; the header and SOAP action still come from the attributes on
            ' UpdateItemCategory.
            Me.InvokeAsync("UpdateItemCategory", New Object() {ItemCategory}, Me.UpdateItemCategoryOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Invoked by the base class when the update finishes, failed or was cancelled. In each of
        ''' those cases the event is raised if a handler is attached.
        ''' </summary>
        Private Sub OnUpdateItemCategoryOperationCompleted(ByVal arg As Object)
            ' Tests the event's hidden backing field so that no args object is allocated when no
            ' handler is subscribed.
            If (Not (Me.UpdateItemCategoryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateItemCategoryCompleted(Me, New UpdateItemCategoryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ID is sent as a single integer child element of the wrapped request, and the reply body
        ''' is deserialized into an ItemLocation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/GetItemLocationByID", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetItemLocationByID(ByVal ID As Integer) As ItemLocation
            Dim results() As Object = Me.Invoke("GetItemLocationByID", New Object() {ID})
            ' For a reference type, CType acts as a direct cast, so a Nothing result passes
            ' through as Nothing instead of raising an error. Callers must check for Nothing
            ' before using the location.
            Return CType(results(0),ItemLocation)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, leaving the handler with only the results to identify the
        ''' request.
        ''' </summary>
        Public Overloads Sub GetItemLocationByIDAsync(ByVal ID As Integer)
            Me.GetItemLocationByIDAsync(ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the lookup and returns at once; the ItemLocation reaches the caller later through
        ''' GetItemLocationByIDCompleted.
        ''' </summary>
        Public Overloads Sub GetItemLocationByIDAsync(ByVal ID As Integer, ByVal userState As Object)
            If (Me.GetItemLocationByIDOperationCompleted Is Nothing) Then
                Me.GetItemLocationByIDOperationCompleted = AddressOf Me.OnGetItemLocationByIDOperationCompleted
            End If
            ' The ID is boxed into the argument array; its position has to match the ID parameter
            ' of GetItemLocationByID.
            Me.InvokeAsync("GetItemLocationByID", New Object() {ID}, Me.GetItemLocationByIDOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for the lookup; it raises GetItemLocationByIDCompleted only when a handler is
        ''' attached.
        ''' </summary>
        Private Sub OnGetItemLocationByIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetItemLocationByIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetItemLocationByIDCompleted(Me, New GetItemLocationByIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes three inputs: an Integer array, a String and a Date. Each one becomes its own
        ''' child element of the request, in this order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/GetItemLocationsForSync", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetItemLocationsForSync(ByVal excludeList() As Integer, ByVal itemLocationIds As String, ByVal lastSync As Date) As ItemLocation()
            ' lastSync is serialized as xs:dateTime. XmlSerializer writes a Local Date with its
            ' UTC offset and an Unspecified one with no offset, so the Kind of the value passed in
            ' decides how the server reads the timestamp. excludeList is written as a wrapper
            ' element with one int child per entry.
            Dim results() As Object = Me.Invoke("GetItemLocationsForSync", New Object() {excludeList, itemLocationIds, lastSync})
            ' The reply array is cast directly, so a response with no array yields Nothing rather
            ' than an empty array. Loops over the result need a Nothing check.
            Return CType(results(0),ItemLocation())
        End Function
        
        ''' <summary>
        ''' Forwards all three inputs unchanged, with Nothing as the userState.
        ''' </summary>
        Public Overloads Sub GetItemLocationsForSyncAsync(ByVal excludeList() As Integer, ByVal itemLocationIds As String, ByVal lastSync As Date)
            Me.GetItemLocationsForSyncAsync(excludeList, itemLocationIds, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the sync query and returns; the ItemLocation array arrives through
        ''' GetItemLocationsForSyncCompleted.
        ''' </summary>
        Public Overloads Sub GetItemLocationsForSyncAsync(ByVal excludeList() As Integer, ByVal itemLocationIds As String, ByVal lastSync As Date, ByVal userState As Object)
            If (Me.GetItemLocationsForSyncOperationCompleted Is Nothing) Then
                Me.GetItemLocationsForSyncOperationCompleted = AddressOf Me.OnGetItemLocationsForSyncOperationCompleted
            End If
            ' The argument array must keep the order excludeList, itemLocationIds, lastSync to
            ' match the parameters of the sync function above.
            Me.InvokeAsync("GetItemLocationsForSync", New Object() {excludeList, itemLocationIds, lastSync}, Me.GetItemLocationsForSyncOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the typed completion event for the sync query if anyone subscribed; otherwise the
        ''' result is discarded.
        ''' </summary>
        Private Sub OnGetItemLocationsForSyncOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetItemLocationsForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetItemLocationsForSyncCompleted(Me, New GetItemLocationsForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no parameters, so the wrapped request element is sent empty.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/GetItemLocations", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetItemLocations() As ItemLocation()
            ' New Object(-1) {} is an empty array: VB array bounds are upper bounds, so -1 gives
            ' zero elements, which matches an operation with no parameters.
            Dim results() As Object = Me.Invoke("GetItemLocations", New Object(-1) {})
            ' The cast returns the deserialized ItemLocation array, or Nothing if the reply
            ' carried none.
            Return CType(results(0),ItemLocation())
        End Function
        
        ''' <summary>
        ''' With no inputs of its own, the short overload only supplies a Nothing userState.
        ''' </summary>
        Public Overloads Sub GetItemLocationsAsync()
            Me.GetItemLocationsAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the fetch without blocking; the results come back through
        ''' GetItemLocationsCompleted.
        ''' </summary>
        Public Overloads Sub GetItemLocationsAsync(ByVal userState As Object)
            If (Me.GetItemLocationsOperationCompleted Is Nothing) Then
                Me.GetItemLocationsOperationCompleted = AddressOf Me.OnGetItemLocationsOperationCompleted
            End If
            ' Sends the same empty argument array as the sync version, so the request body matches
            ' the blocking call exactly.
            Me.InvokeAsync("GetItemLocations", New Object(-1) {}, Me.GetItemLocationsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the fetch; it builds typed args only when a handler is attached.
        ''' </summary>
        Private Sub OnGetItemLocationsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetItemLocationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetItemLocationsCompleted(Me, New GetItemLocationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Remote_Code is sent as a string element. If Remote_Code is Nothing, XmlSerializer leaves
        ''' that element out rather than sending an empty string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/GetItemLocationByRemote_Code", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetItemLocationByRemote_Code(ByVal Remote_Code As String) As ItemLocation
            ' Blocks for the reply; a server-side fault for this lookup is thrown here as a
            ' SoapException.
            Dim results() As Object = Me.Invoke("GetItemLocationByRemote_Code", New Object() {Remote_Code})
            ' A Nothing result passes straight through the cast, so callers must check it before
            ' use.
            Return CType(results(0),ItemLocation)
        End Function
        
        ''' <summary>
        ''' Forwards Remote_Code with Nothing as the userState.
        ''' </summary>
        Public Overloads Sub GetItemLocationByRemote_CodeAsync(ByVal Remote_Code As String)
            Me.GetItemLocationByRemote_CodeAsync(Remote_Code, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the lookup by Remote_Code; the ItemLocation arrives through
        ''' GetItemLocationByRemote_CodeCompleted.
        ''' </summary>
        Public Overloads Sub GetItemLocationByRemote_CodeAsync(ByVal Remote_Code As String, ByVal userState As Object)
            If (Me.GetItemLocationByRemote_CodeOperationCompleted Is Nothing) Then
                Me.GetItemLocationByRemote_CodeOperationCompleted = AddressOf Me.OnGetItemLocationByRemote_CodeOperationCompleted
            End If
            Me.InvokeAsync("GetItemLocationByRemote_Code", New Object() {Remote_Code}, Me.GetItemLocationByRemote_CodeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the base class callback into GetItemLocationByRemote_CodeCompleted, skipping all
        ''' work when nothing is subscribed.
        ''' </summary>
        Private Sub OnGetItemLocationByRemote_CodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetItemLocationByRemote_CodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetItemLocationByRemote_CodeCompleted(Me, New GetItemLocationByRemote_CodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same Remote_Code input as the lookup above, but the reply carries only an integer
        ''' instead of a full ItemLocation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/GetItemLocationIDByRemote_Code", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetItemLocationIDByRemote_Code(ByVal Remote_Code As String) As Integer
            ' Invoke returns the parsed reply as an Object array, and the integer is at index 0.
            Dim results() As Object = Me.Invoke("GetItemLocationIDByRemote_Code", New Object() {Remote_Code})
            ' Converting Object to Integer with CType uses VB rules: a Nothing becomes 0 and a
            ' boxed number of another type is converted, so this line doesn't throw for either.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Forwards Remote_Code with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GetItemLocationIDByRemote_CodeAsync(ByVal Remote_Code As String)
            Me.GetItemLocationIDByRemote_CodeAsync(Remote_Code, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the ID lookup; the integer arrives through
        ''' GetItemLocationIDByRemote_CodeCompleted.
        ''' </summary>
        Public Overloads Sub GetItemLocationIDByRemote_CodeAsync(ByVal Remote_Code As String, ByVal userState As Object)
            If (Me.GetItemLocationIDByRemote_CodeOperationCompleted Is Nothing) Then
                Me.GetItemLocationIDByRemote_CodeOperationCompleted = AddressOf Me.OnGetItemLocationIDByRemote_CodeOperationCompleted
            End If
            Me.InvokeAsync("GetItemLocationIDByRemote_Code", New Object() {Remote_Code}, Me.GetItemLocationIDByRemote_CodeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for the ID lookup; the integer result is only reachable through the typed args
        ''' built here.
        ''' </summary>
        Private Sub OnGetItemLocationIDByRemote_CodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetItemLocationIDByRemote_CodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetItemLocationIDByRemote_CodeCompleted(Me, New GetItemLocationIDByRemote_CodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one ItemLocation, serialized as a child element named after the parameter, and
        ''' reads back an Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/InsertItemLocation", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertItemLocation(ByVal ItemLocation As ItemLocation) As Integer
            ' Any fault the server raises while inserting is thrown here as a SoapException before
            ' a value is returned.
            Dim results() As Object = Me.Invoke("InsertItemLocation", New Object() {ItemLocation})
            ' The Integer comes from results(0) through a VB conversion, so a Nothing reply value
            ' becomes 0.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Forwards the location with Nothing as the userState.
        ''' </summary>
        Public Overloads Sub InsertItemLocationAsync(ByVal ItemLocation As ItemLocation)
            Me.InsertItemLocationAsync(ItemLocation, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the insert; the returned Integer arrives through InsertItemLocationCompleted.
        ''' </summary>
        Public Overloads Sub InsertItemLocationAsync(ByVal ItemLocation As ItemLocation, ByVal userState As Object)
            If (Me.InsertItemLocationOperationCompleted Is Nothing) Then
                Me.InsertItemLocationOperationCompleted = AddressOf Me.OnInsertItemLocationOperationCompleted
            End If
            Me.InvokeAsync("InsertItemLocation", New Object() {ItemLocation}, Me.InsertItemLocationOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises InsertItemLocationCompleted with the base class results, error, cancel flag and
        ''' userState.
        ''' </summary>
        Private Sub OnInsertItemLocationOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertItemLocationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InsertItemLocationCompleted(Me, New InsertItemLocationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one ItemLocation and gets a Boolean back, under the same header and wrapping as
        ''' the insert.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/UpdateItemLocation", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateItemLocation(ByVal ItemLocation As ItemLocation) As Boolean
            ' Blocks for the reply; faults are thrown here, not returned as False.
            Dim results() As Object = Me.Invoke("UpdateItemLocation", New Object() {ItemLocation})
            ' A Nothing in results(0) becomes False under VB conversion, so a False return is not
            ' proof that the server reported failure.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards the location with Nothing as the userState.
        ''' </summary>
        Public Overloads Sub UpdateItemLocationAsync(ByVal ItemLocation As ItemLocation)
            Me.UpdateItemLocationAsync(ItemLocation, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the update; the Boolean result comes back through UpdateItemLocationCompleted.
        ''' </summary>
        Public Overloads Sub UpdateItemLocationAsync(ByVal ItemLocation As ItemLocation, ByVal userState As Object)
            If (Me.UpdateItemLocationOperationCompleted Is Nothing) Then
                Me.UpdateItemLocationOperationCompleted = AddressOf Me.OnUpdateItemLocationOperationCompleted
            End If
            Me.InvokeAsync("UpdateItemLocation", New Object() {ItemLocation}, Me.UpdateItemLocationOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for UpdateItemLocationAsync; it raises the typed event only when a
        ''' handler is attached.
        ''' </summary>
        Private Sub OnUpdateItemLocationOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateItemLocationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateItemLocationCompleted(Me, New UpdateItemLocationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends Status as an integer element and returns a single Item, not an array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/GetItemByStatus", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetItemByStatus(ByVal Status As Integer) As Item
            ' Blocks for the reply; a fault for this status query is thrown from here.
            Dim results() As Object = Me.Invoke("GetItemByStatus", New Object() {Status})
            ' CType casts straight to Item, so an empty reply gives the caller Nothing.
            Return CType(results(0),Item)
        End Function
        
        ''' <summary>
        ''' Forwards Status with Nothing as the userState.
        ''' </summary>
        Public Overloads Sub GetItemByStatusAsync(ByVal Status As Integer)
            Me.GetItemByStatusAsync(Status, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the status query; the Item arrives through GetItemByStatusCompleted.
        ''' </summary>
        Public Overloads Sub GetItemByStatusAsync(ByVal Status As Integer, ByVal userState As Object)
            If (Me.GetItemByStatusOperationCompleted Is Nothing) Then
                Me.GetItemByStatusOperationCompleted = AddressOf Me.OnGetItemByStatusOperationCompleted
            End If
            Me.InvokeAsync("GetItemByStatus", New Object() {Status}, Me.GetItemByStatusOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for the status query; it raises GetItemByStatusCompleted only when subscribed.
        ''' </summary>
        Private Sub OnGetItemByStatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetItemByStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetItemByStatusCompleted(Me, New GetItemByStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless request whose reply is an Item array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/GetItemsWithTaxCodes", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetItemsWithTaxCodes() As Item()
            ' Sends an empty argument array, because the operation takes no inputs.
            Dim results() As Object = Me.Invoke("GetItemsWithTaxCodes", New Object(-1) {})
            ' The result may be Nothing when the reply carries no array, so check for Nothing
            ' before iterating.
            Return CType(results(0),Item())
        End Function
        
        ''' <summary>
        ''' Supplies only a Nothing userState, since the operation has no inputs.
        ''' </summary>
        Public Overloads Sub GetItemsWithTaxCodesAsync()
            Me.GetItemsWithTaxCodesAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the fetch; the Item array arrives through GetItemsWithTaxCodesCompleted.
        ''' </summary>
        Public Overloads Sub GetItemsWithTaxCodesAsync(ByVal userState As Object)
            If (Me.GetItemsWithTaxCodesOperationCompleted Is Nothing) Then
                Me.GetItemsWithTaxCodesOperationCompleted = AddressOf Me.OnGetItemsWithTaxCodesOperationCompleted
            End If
            Me.InvokeAsync("GetItemsWithTaxCodes", New Object(-1) {}, Me.GetItemsWithTaxCodesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetItemsWithTaxCodesCompleted with the copied results if a handler is attached.
        ''' </summary>
        Private Sub OnGetItemsWithTaxCodesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetItemsWithTaxCodesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetItemsWithTaxCodesCompleted(Me, New GetItemsWithTaxCodesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless request returning an Item array, serialized in the same wrapped literal
        ''' form as the other functions.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/GetItems", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetItems() As Item()
            ' The zero-length argument array again stands for an operation without parameters.
            Dim results() As Object = Me.Invoke("GetItems", New Object(-1) {})
            Return CType(results(0),Item())
        End Function
        
        ''' <summary>
        ''' Supplies only a Nothing userState before forwarding.
        ''' </summary>
        Public Overloads Sub GetItemsAsync()
            Me.GetItemsAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the fetch; the Item array arrives through GetItemsCompleted.
        ''' </summary>
        Public Overloads Sub GetItemsAsync(ByVal userState As Object)
            If (Me.GetItemsOperationCompleted Is Nothing) Then
                Me.GetItemsOperationCompleted = AddressOf Me.OnGetItemsOperationCompleted
            End If
            Me.InvokeAsync("GetItems", New Object(-1) {}, Me.GetItemsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for GetItemsAsync; it builds typed args only when subscribed.
        ''' </summary>
        Private Sub OnGetItemsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetItemsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetItemsCompleted(Me, New GetItemsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a String and a Date as two child elements, in this order, and returns an Item
        ''' array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/GetItemsForSync", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetItemsForSync(ByVal itemLocationIds As String, ByVal lastSync As Date) As Item()
            ' As in the location sync call, the Kind of lastSync controls whether an offset is
            ' written into the xs:dateTime value.
            Dim results() As Object = Me.Invoke("GetItemsForSync", New Object() {itemLocationIds, lastSync})
            Return CType(results(0),Item())
        End Function
        
        ''' <summary>
        ''' Forwards both inputs unchanged with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GetItemsForSyncAsync(ByVal itemLocationIds As String, ByVal lastSync As Date)
            Me.GetItemsForSyncAsync(itemLocationIds, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the item sync query; the results come back through GetItemsForSyncCompleted.
        ''' </summary>
        Public Overloads Sub GetItemsForSyncAsync(ByVal itemLocationIds As String, ByVal lastSync As Date, ByVal userState As Object)
            If (Me.GetItemsForSyncOperationCompleted Is Nothing) Then
                Me.GetItemsForSyncOperationCompleted = AddressOf Me.OnGetItemsForSyncOperationCompleted
            End If
            Me.InvokeAsync("GetItemsForSync", New Object() {itemLocationIds, lastSync}, Me.GetItemsForSyncOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetItemsForSyncCompleted for the queued sync query when a handler is attached.
        ''' </summary>
        Private Sub OnGetItemsForSyncOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetItemsForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetItemsForSyncCompleted(Me, New GetItemsForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes an Integer array and a Date, sent as a wrapper of int elements followed by an
        ''' xs:dateTime element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/GetItemsForSyncWithID", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetItemsForSyncWithID(ByVal ids() As Integer, ByVal lastSync As Date) As Item()
            ' The ids array goes out as given; the base class does not deduplicate or sort it.
            Dim results() As Object = Me.Invoke("GetItemsForSyncWithID", New Object() {ids, lastSync})
            Return CType(results(0),Item())
        End Function
        
        ''' <summary>
        ''' Forwards ids and lastSync with Nothing as the userState.
        ''' </summary>
        Public Overloads Sub GetItemsForSyncWithIDAsync(ByVal ids() As Integer, ByVal lastSync As Date)
            Me.GetItemsForSyncWithIDAsync(ids, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the ID-based sync; the Item array arrives through GetItemsForSyncWithIDCompleted.
        ''' </summary>
        Public Overloads Sub GetItemsForSyncWithIDAsync(ByVal ids() As Integer, ByVal lastSync As Date, ByVal userState As Object)
            If (Me.GetItemsForSyncWithIDOperationCompleted Is Nothing) Then
                Me.GetItemsForSyncWithIDOperationCompleted = AddressOf Me.OnGetItemsForSyncWithIDOperationCompleted
            End If
            Me.InvokeAsync("GetItemsForSyncWithID", New Object() {ids, lastSync}, Me.GetItemsForSyncWithIDOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for the ID-based sync; it skips building args when no handler is attached.
        ''' </summary>
        Private Sub OnGetItemsForSyncWithIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetItemsForSyncWithIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetItemsForSyncWithIDCompleted(Me, New GetItemsForSyncWithIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends ID as an integer element and reads back a single Item.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/GetItemByID", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetItemByID(ByVal ID As Integer) As Item
            ' Blocks for the reply; faults surface here as exceptions.
            Dim results() As Object = Me.Invoke("GetItemByID", New Object() {ID})
            Return CType(results(0),Item)
        End Function
        
        ''' <summary>
        ''' Forwards ID with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GetItemByIDAsync(ByVal ID As Integer)
            Me.GetItemByIDAsync(ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the lookup by ID; the Item arrives through GetItemByIDCompleted.
        ''' </summary>
        Public Overloads Sub GetItemByIDAsync(ByVal ID As Integer, ByVal userState As Object)
            If (Me.GetItemByIDOperationCompleted Is Nothing) Then
                Me.GetItemByIDOperationCompleted = AddressOf Me.OnGetItemByIDOperationCompleted
            End If
            Me.InvokeAsync("GetItemByID", New Object() {ID}, Me.GetItemByIDOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetItemByIDCompleted with the finished call's results.
        ''' </summary>
        Private Sub OnGetItemByIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetItemByIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetItemByIDCompleted(Me, New GetItemByIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up one Item by its Remote_Code string; a Nothing code is left out of the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/GetItemByRemote_Code", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetItemByRemote_Code(ByVal Remote_Code As String) As Item
            ' Invoke returns the reply as an Object array whose element 0 holds the Item.
            Dim results() As Object = Me.Invoke("GetItemByRemote_Code", New Object() {Remote_Code})
            Return CType(results(0),Item)
        End Function
        
        ''' <summary>
        ''' Forwards Remote_Code with Nothing as the userState.
        ''' </summary>
        Public Overloads Sub GetItemByRemote_CodeAsync(ByVal Remote_Code As String)
            Me.GetItemByRemote_CodeAsync(Remote_Code, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the lookup; the Item arrives through GetItemByRemote_CodeCompleted.
        ''' </summary>
        Public Overloads Sub GetItemByRemote_CodeAsync(ByVal Remote_Code As String, ByVal userState As Object)
            If (Me.GetItemByRemote_CodeOperationCompleted Is Nothing) Then
                Me.GetItemByRemote_CodeOperationCompleted = AddressOf Me.OnGetItemByRemote_CodeOperationCompleted
            End If
            Me.InvokeAsync("GetItemByRemote_Code", New Object() {Remote_Code}, Me.GetItemByRemote_CodeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the Remote_Code item lookup; it raises the typed event only when
        ''' subscribed.
        ''' </summary>
        Private Sub OnGetItemByRemote_CodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetItemByRemote_CodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetItemByRemote_CodeCompleted(Me, New GetItemByRemote_CodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same Remote_Code input as the item lookup above, but only an integer comes back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/GetItemIDByRemote_Code", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetItemIDByRemote_Code(ByVal Remote_Code As String) As Integer
            ' Blocks for the reply; faults are thrown here rather than returned as a value.
            Dim results() As Object = Me.Invoke("GetItemIDByRemote_Code", New Object() {Remote_Code})
            ' Under VB conversion a Nothing here becomes 0, so the caller gets 0 rather than an
            ' exception.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Forwards Remote_Code to the two-argument overload with Nothing as the userState, so the
        ''' result can only be matched by its order of arrival.
        ''' </summary>
        Public Overloads Sub GetItemIDByRemote_CodeAsync(ByVal Remote_Code As String)
            Me.GetItemIDByRemote_CodeAsync(Remote_Code, Nothing)
        End Sub
        
    End Class
    
End Namespace
