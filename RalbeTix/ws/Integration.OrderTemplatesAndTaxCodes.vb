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
        ''' Returns at once; the outcome arrives only through GetOrderTemplateItemByStatusCompleted.
        ''' userState is handed back unchanged in the event args, so concurrent calls can be told
        ''' apart.
        ''' </summary>
        Public Overloads Sub GetOrderTemplateItemByStatusAsync(ByVal Status As Integer, ByVal userState As Object)
            ' The completion delegate is built on first use, then reused for every later call of
            ' this operation on this instance.
            If (Me.GetOrderTemplateItemByStatusOperationCompleted Is Nothing) Then
                Me.GetOrderTemplateItemByStatusOperationCompleted = AddressOf Me.OnGetOrderTemplateItemByStatusOperationCompleted
            End If
            ' InvokeAsync captures the current synchronization context, so a call started on the
            ' UI thread completes back on that thread and handlers may touch controls.
            Me.InvokeAsync("GetOrderTemplateItemByStatus", New Object() {Status}, Me.GetOrderTemplateItemByStatusOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per finished call, whether it succeeded, failed or was cancelled.
        ''' </summary>
        Private Sub OnGetOrderTemplateItemByStatusOperationCompleted(ByVal arg As Object)
            ' With no handler attached the outcome is dropped here, including any server error, so
            ' subscribe to the Completed event before starting the call.
            If (Not (Me.GetOrderTemplateItemByStatusCompletedEvent) Is Nothing) Then
                ' The argument is always the InvokeCompletedEventArgs that InvokeAsync hands to
                ' its callback. Results is passed on even when Error or Cancelled is set, so
                ' handlers must check those first.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOrderTemplateItemByStatusCompleted(Me, New GetOrderTemplateItemByStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Every call sends the AuthenticationValue member as a SOAP header, so it has to be
        ''' assigned before the first request. With wrapped document/literal style, each parameter
        ''' name becomes an XML element name inside the request, so renaming
        ''' IncludeOrderTemplateItems changes what the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.orderhub.example/GetOrderTemplates", RequestNamespace:="http://www.orderhub.example/", ResponseNamespace:="http://www.orderhub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetOrderTemplates(ByVal IncludeOrderTemplateItems As Boolean) As OrderTemplate()
            ' Invoke blocks until the reply arrives and throws SoapException for a server fault or
            ' WebException for a transport failure. The first argument must match this method's
            ' own name, because the framework finds the SOAP metadata by that name. The argument
            ' array must keep the parameter order.
            Dim results() As Object = Me.Invoke("GetOrderTemplates", New Object() {IncludeOrderTemplateItems})
            ' The return value is always at index 0 of results. A reply without that element
            ' deserializes to Nothing, so callers must handle Nothing as well as an empty array.
            Return CType(results(0),OrderTemplate())
        End Function
        
        ''' <summary>
        ''' Same as the two-argument overload with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub GetOrderTemplatesAsync(ByVal IncludeOrderTemplateItems As Boolean)
            Me.GetOrderTemplatesAsync(IncludeOrderTemplateItems, Nothing)
        End Sub
        
        ''' <summary>
        ''' Does the real work for both GetOrderTemplatesAsync overloads: it makes sure the
        ''' completion delegate exists, queues the request, and returns without waiting for the
        ''' server.
        ''' </summary>
        Public Overloads Sub GetOrderTemplatesAsync(ByVal IncludeOrderTemplateItems As Boolean, ByVal userState As Object)
            ' Checked on every call, so the delegate is allocated once per client instance rather
            ' than once per request.
            If (Me.GetOrderTemplatesOperationCompleted Is Nothing) Then
                Me.GetOrderTemplatesOperationCompleted = AddressOf Me.OnGetOrderTemplatesOperationCompleted
            End If
            ' The operation name and argument layout must match GetOrderTemplates above. The SOAP
            ' action, the namespaces and the IncludeOrderTemplateItems element name are all read
            ' from that method's attributes and parameters.
            Me.InvokeAsync("GetOrderTemplates", New Object() {IncludeOrderTemplateItems}, Me.GetOrderTemplatesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the framework's completion object when a GetOrderTemplates request ends, and
        ''' turns it into the public GetOrderTemplatesCompleted event.
        ''' </summary>
        Private Sub OnGetOrderTemplatesOperationCompleted(ByVal arg As Object)
            ' In VB an event's delegate lives in a hidden field named after the event with an
            ' Event suffix, so this tests whether any handler is attached.
            If (Not (Me.GetOrderTemplatesCompletedEvent) Is Nothing) Then
                ' CType throws InvalidCastException if any object other than
                ' InvokeCompletedEventArgs is passed in.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array is passed on. For this operation its element 0 holds the
                ' OrderTemplate array, or Nothing, under the same rules as the synchronous call.
                RaiseEvent GetOrderTemplatesCompleted(Me, New GetOrderTemplatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action URI and both namespaces must equal what the server publishes for this
        ''' operation. Otherwise the request or the reply no longer lines up with the server's
        ''' operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.orderhub.example/GetOrderTemplateByID", RequestNamespace:="http://www.orderhub.example/", ResponseNamespace:="http://www.orderhub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetOrderTemplateByID(ByVal ID As Integer) As OrderTemplate
            ' ID is boxed into a one-element argument array and written as the ID element of the
            ' wrapped request. Zero or negative values are sent as they are, with no check on this
            ' side.
            Dim results() As Object = Me.Invoke("GetOrderTemplateByID", New Object() {ID})
            ' Nothing when the reply carries no template element; check before use.
            Return CType(results(0),OrderTemplate)
        End Function
        
        ''' <summary>
        ''' Forwards to the two-argument overload with a Nothing user state, so the completed
        ''' handler sees Nothing in UserState.
        ''' </summary>
        Public Overloads Sub GetOrderTemplateByIDAsync(ByVal ID As Integer)
            Me.GetOrderTemplateByIDAsync(ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Each call starts its own request, so several may be pending at once on one instance. The
        ''' handler can tell them apart only through the userState each was given.
        ''' </summary>
        Public Overloads Sub GetOrderTemplateByIDAsync(ByVal ID As Integer, ByVal userState As Object)
            If (Me.GetOrderTemplateByIDOperationCompleted Is Nothing) Then
                Me.GetOrderTemplateByIDOperationCompleted = AddressOf Me.OnGetOrderTemplateByIDOperationCompleted
            End If
            ' Same operation name and argument layout as GetOrderTemplateByID, so the synchronous
            ' and asynchronous forms send the same request.
            Me.InvokeAsync("GetOrderTemplateByID", New Object() {ID}, Me.GetOrderTemplateByIDOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetOrderTemplateByIDCompleted when the request ends; when no handler is attached
        ''' the outcome is dropped.
        ''' </summary>
        Private Sub OnGetOrderTemplateByIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetOrderTemplateByIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A reply that has no template element still arrives here without an error, so a
                ' handler must check for a Nothing template just as the synchronous caller does.
                RaiseEvent GetOrderTemplateByIDCompleted(Me, New GetOrderTemplateByIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same header and binding as the other template operations; only the action URI and the
        ''' CustomerID parameter element differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.orderhub.example/GetOrderTemplateByCustomerID", RequestNamespace:="http://www.orderhub.example/", ResponseNamespace:="http://www.orderhub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetOrderTemplateByCustomerID(ByVal CustomerID As Integer) As OrderTemplate()
            ' CustomerID is written as an integer element whose name comes from the parameter
            ' name.
            Dim results() As Object = Me.Invoke("GetOrderTemplateByCustomerID", New Object() {CustomerID})
            ' The cast succeeds for an OrderTemplate array or Nothing, and throws
            ' InvalidCastException if results(0) holds any other type.
            Return CType(results(0),OrderTemplate())
        End Function
        
        ''' <summary>
        ''' Forwards to the two-argument overload with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub GetOrderTemplateByCustomerIDAsync(ByVal CustomerID As Integer)
            Me.GetOrderTemplateByCustomerIDAsync(CustomerID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the request and returns at once; the templates arrive only through
        ''' GetOrderTemplateByCustomerIDCompleted.
        ''' </summary>
        Public Overloads Sub GetOrderTemplateByCustomerIDAsync(ByVal CustomerID As Integer, ByVal userState As Object)
            ' Delegate creation is lazy and happens once per instance, as for the other
            ' operations.
            If (Me.GetOrderTemplateByCustomerIDOperationCompleted Is Nothing) Then
                Me.GetOrderTemplateByCustomerIDOperationCompleted = AddressOf Me.OnGetOrderTemplateByCustomerIDOperationCompleted
            End If
            ' The argument array mirrors the synchronous call: a single element holding
            ' CustomerID.
            Me.InvokeAsync("GetOrderTemplateByCustomerID", New Object() {CustomerID}, Me.GetOrderTemplateByCustomerIDOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs on completion of each GetOrderTemplateByCustomerID request, whether it succeeded,
        ''' failed or was cancelled.
        ''' </summary>
        Private Sub OnGetOrderTemplateByCustomerIDOperationCompleted(ByVal arg As Object)
            ' Skips raising the event when nothing is subscribed, so a failed request then goes
            ' unnoticed.
            If (Not (Me.GetOrderTemplateByCustomerIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState is the object passed to GetOrderTemplateByCustomerIDAsync, handed back
                ' so the handler can match the reply to its request.
                RaiseEvent GetOrderTemplateByCustomerIDCompleted(Me, New GetOrderTemplateByCustomerIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a whole OrderTemplate as the single parameter element. XmlSerializer writes the
        ''' object's serializable public members as they stand when the request is serialized.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.orderhub.example/InsertOrderTemplate", RequestNamespace:="http://www.orderhub.example/", ResponseNamespace:="http://www.orderhub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function InsertOrderTemplate(ByVal OrderTemplate As OrderTemplate) As OrderTemplate
            ' The reply is deserialized into a new OrderTemplate, and the argument passed in is
            ' not updated, so the returned object is the one that reflects the server's answer.
            Dim results() As Object = Me.Invoke("InsertOrderTemplate", New Object() {OrderTemplate})
            ' Nothing here means the reply had no OrderTemplate element. Code that needs the
            ' server's version of the template should keep this return value rather than the
            ' argument.
            Return CType(results(0),OrderTemplate)
        End Function
        
        ''' <summary>
        ''' Forwards to the two-argument overload with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub InsertOrderTemplateAsync(ByVal OrderTemplate As OrderTemplate)
            Me.InsertOrderTemplateAsync(OrderTemplate, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the insert and returns at once; the server's copy of the template comes back only
        ''' through InsertOrderTemplateCompleted.
        ''' </summary>
        Public Overloads Sub InsertOrderTemplateAsync(ByVal OrderTemplate As OrderTemplate, ByVal userState As Object)
            ' The delegate is created once per instance and then reused for later inserts.
            If (Me.InsertOrderTemplateOperationCompleted Is Nothing) Then
                Me.InsertOrderTemplateOperationCompleted = AddressOf Me.OnInsertOrderTemplateOperationCompleted
            End If
            ' The argument array matches InsertOrderTemplate: one element holding the template.
            Me.InvokeAsync("InsertOrderTemplate", New Object() {OrderTemplate}, Me.InsertOrderTemplateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the framework's completion object for an insert into the
        ''' InsertOrderTemplateCompleted event.
        ''' </summary>
        Private Sub OnInsertOrderTemplateOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the outcome of the insert, including any server fault, is
            ' lost.
            If (Not (Me.InsertOrderTemplateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled must be checked before reading the result, because Results
                ' is forwarded even when the call failed.
                RaiseEvent InsertOrderTemplateCompleted(Me, New InsertOrderTemplateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Mirrors InsertOrderTemplate: the same argument shape and reply type, with only the
        ''' action URI and operation name changed.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.orderhub.example/UpdateOrderTemplate", RequestNamespace:="http://www.orderhub.example/", ResponseNamespace:="http://www.orderhub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function UpdateOrderTemplate(ByVal OrderTemplate As OrderTemplate) As OrderTemplate
            ' As with insert, the returned template is a separate instance from the argument.
            Dim results() As Object = Me.Invoke("UpdateOrderTemplate", New Object() {OrderTemplate})
            ' Nothing when the reply has no OrderTemplate element.
            Return CType(results(0),OrderTemplate)
        End Function
        
        ''' <summary>
        ''' Forwards to the two-argument overload with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub UpdateOrderTemplateAsync(ByVal OrderTemplate As OrderTemplate)
            Me.UpdateOrderTemplateAsync(OrderTemplate, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the update and returns at once; the result arrives through
        ''' UpdateOrderTemplateCompleted.
        ''' </summary>
        Public Overloads Sub UpdateOrderTemplateAsync(ByVal OrderTemplate As OrderTemplate, ByVal userState As Object)
            ' The delegate is built on first use and reused for every later update on this
            ' instance.
            If (Me.UpdateOrderTemplateOperationCompleted Is Nothing) Then
                Me.UpdateOrderTemplateOperationCompleted = AddressOf Me.OnUpdateOrderTemplateOperationCompleted
            End If
            ' Uses the same operation name and single-element argument array as the synchronous
            ' UpdateOrderTemplate.
            Me.InvokeAsync("UpdateOrderTemplate", New Object() {OrderTemplate}, Me.UpdateOrderTemplateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per finished update request and raises UpdateOrderTemplateCompleted.
        ''' </summary>
        Private Sub OnUpdateOrderTemplateOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the outcome of the update is dropped.
            If (Not (Me.UpdateOrderTemplateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The sender is Me, so one handler attached to several client instances can tell
                ' which one finished.
                RaiseEvent UpdateOrderTemplateCompleted(Me, New UpdateOrderTemplateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' lastSync is sent as xs:dateTime, and the Date's Kind decides whether a zone offset, a Z
        ''' or nothing is written. A Local, Utc or Unspecified value with the same clock reading can
        ''' therefore mean different instants to the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.orderhub.example/GetOrderTemplatesForSync", RequestNamespace:="http://www.orderhub.example/", ResponseNamespace:="http://www.orderhub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetOrderTemplatesForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As OrderTemplate()
            ' excludeList and lastSync travel in this order in the request array, matching the
            ' parameter order.
            Dim results() As Object = Me.Invoke("GetOrderTemplatesForSync", New Object() {excludeList, lastSync})
            ' The returned array follows the same rule as GetOrderTemplates: callers must handle
            ' Nothing as well as an empty array.
            Return CType(results(0),OrderTemplate())
        End Function
        
        ''' <summary>
        ''' Forwards to the three-argument overload with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub GetOrderTemplatesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
            Me.GetOrderTemplatesForSyncAsync(excludeList, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the sync request and returns at once; the templates arrive through
        ''' GetOrderTemplatesForSyncCompleted.
        ''' </summary>
        Public Overloads Sub GetOrderTemplatesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
            ' The completion delegate is cached on this instance after the first call.
            If (Me.GetOrderTemplatesForSyncOperationCompleted Is Nothing) Then
                Me.GetOrderTemplatesForSyncOperationCompleted = AddressOf Me.OnGetOrderTemplatesForSyncOperationCompleted
            End If
            ' For example, excludeList {4, 9} gives a two-element argument array: element 0 is the
            ' Integer array and element 1 is the Date. Swapping them would put each value under
            ' the wrong parameter.
            Me.InvokeAsync("GetOrderTemplatesForSync", New Object() {excludeList, lastSync}, Me.GetOrderTemplatesForSyncOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetOrderTemplatesForSyncCompleted once per finished request.
        ''' </summary>
        Private Sub OnGetOrderTemplatesForSyncOperationCompleted(ByVal arg As Object)
            ' Does nothing when no handler is subscribed.
            If (Not (Me.GetOrderTemplatesForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler must check Error and Cancelled before using the templates in
                ' Results.
                RaiseEvent GetOrderTemplatesForSyncCompleted(Me, New GetOrderTemplatesForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameters and binding as GetOrderTemplatesForSync, but the reply elements are
        ''' deserialized as OrderTemplateItem.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.orderhub.example/GetOrderTemplateItemsForSync", RequestNamespace:="http://www.orderhub.example/", ResponseNamespace:="http://www.orderhub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetOrderTemplateItemsForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As OrderTemplateItem()
            ' The same lastSync and excludeList rules apply as for GetOrderTemplatesForSync.
            Dim results() As Object = Me.Invoke("GetOrderTemplateItemsForSync", New Object() {excludeList, lastSync})
            ' Throws InvalidCastException if results(0) holds any array type other than
            ' OrderTemplateItem; Nothing passes through.
            Return CType(results(0),OrderTemplateItem())
        End Function
        
        ''' <summary>
        ''' Forwards to the three-argument overload with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub GetOrderTemplateItemsForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
            Me.GetOrderTemplateItemsForSyncAsync(excludeList, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the request and returns at once; the items arrive through
        ''' GetOrderTemplateItemsForSyncCompleted.
        ''' </summary>
        Public Overloads Sub GetOrderTemplateItemsForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
            ' The delegate is built once per instance and reused afterwards.
            If (Me.GetOrderTemplateItemsForSyncOperationCompleted Is Nothing) Then
                Me.GetOrderTemplateItemsForSyncOperationCompleted = AddressOf Me.OnGetOrderTemplateItemsForSyncOperationCompleted
            End If
            ' Keeps the same excludeList-then-lastSync order as the synchronous call.
            Me.InvokeAsync("GetOrderTemplateItemsForSync", New Object() {excludeList, lastSync}, Me.GetOrderTemplateItemsForSyncOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the completion of a GetOrderTemplateItemsForSync request into the public event.
        ''' </summary>
        Private Sub OnGetOrderTemplateItemsForSyncOperationCompleted(ByVal arg As Object)
            ' Without a subscriber the outcome is dropped.
            If (Not (Me.GetOrderTemplateItemsForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState comes back unchanged, so a handler can match overlapping sync requests
                ' to their callers.
                RaiseEvent GetOrderTemplateItemsForSyncCompleted(Me, New GetOrderTemplateItemsForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The tax code operations use the same AuthenticationValue header and the same namespaces
        ''' as the template operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.orderhub.example/GetTaxCodeByID", RequestNamespace:="http://www.orderhub.example/", ResponseNamespace:="http://www.orderhub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetTaxCodeByID(ByVal ID As Integer) As TaxCode
            ' ID is sent as the single ID element of the request.
            Dim results() As Object = Me.Invoke("GetTaxCodeByID", New Object() {ID})
            ' Nothing when the reply has no tax code element.
            Return CType(results(0),TaxCode)
        End Function
        
        ''' <summary>
        ''' Forwards to the two-argument overload with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub GetTaxCodeByIDAsync(ByVal ID As Integer)
            Me.GetTaxCodeByIDAsync(ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the lookup and returns at once; the tax code arrives through
        ''' GetTaxCodeByIDCompleted.
        ''' </summary>
        Public Overloads Sub GetTaxCodeByIDAsync(ByVal ID As Integer, ByVal userState As Object)
            ' The delegate is created on first use and reused afterwards.
            If (Me.GetTaxCodeByIDOperationCompleted Is Nothing) Then
                Me.GetTaxCodeByIDOperationCompleted = AddressOf Me.OnGetTaxCodeByIDOperationCompleted
            End If
            ' Operation name and argument array match GetTaxCodeByID.
            Me.InvokeAsync("GetTaxCodeByID", New Object() {ID}, Me.GetTaxCodeByIDOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetTaxCodeByIDCompleted for each finished lookup.
        ''' </summary>
        Private Sub OnGetTaxCodeByIDOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, nothing further happens.
            If (Not (Me.GetTaxCodeByIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A missing tax code shows up as a Nothing result with no error, just as in the
                ' synchronous call.
                RaiseEvent GetTaxCodeByIDCompleted(Me, New GetTaxCodeByIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no parameters, so the request carries only the header and an empty wrapper element
        ''' for the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.orderhub.example/GetTaxCodes", RequestNamespace:="http://www.orderhub.example/", ResponseNamespace:="http://www.orderhub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetTaxCodes() As TaxCode()
            ' New Object(-1) {} is an empty array, because this operation takes no parameters.
            Dim results() As Object = Me.Invoke("GetTaxCodes", New Object(-1) {})
            ' For example, a reply holding three tax codes gives an array of length 3, and a reply
            ' without the return element gives Nothing.
            Return CType(results(0),TaxCode())
        End Function
        
        ''' <summary>
        ''' Forwards to the one-argument overload with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub GetTaxCodesAsync()
            Me.GetTaxCodesAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the request and returns at once; the list arrives through GetTaxCodesCompleted.
        ''' </summary>
        Public Overloads Sub GetTaxCodesAsync(ByVal userState As Object)
            ' The delegate is built once and cached on this instance.
            If (Me.GetTaxCodesOperationCompleted Is Nothing) Then
                Me.GetTaxCodesOperationCompleted = AddressOf Me.OnGetTaxCodesOperationCompleted
            End If
            ' The empty argument array must match the synchronous call, or the request would not
            ' fit the operation.
            Me.InvokeAsync("GetTaxCodes", New Object(-1) {}, Me.GetTaxCodesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetTaxCodesCompleted once per finished request.
        ''' </summary>
        Private Sub OnGetTaxCodesOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the outcome is dropped.
            If (Not (Me.GetTaxCodesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' As elsewhere, Results is forwarded even on failure, so handlers check Error
                ' first.
                RaiseEvent GetTaxCodesCompleted(Me, New GetTaxCodesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameter name Remote_Code becomes the element name, so its underscore is part of
        ''' what the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.orderhub.example/GetTaxCodeByRemote_Code", RequestNamespace:="http://www.orderhub.example/", ResponseNamespace:="http://www.orderhub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetTaxCodeByRemote_Code(ByVal Remote_Code As String) As TaxCode
            ' Remote_Code is sent exactly as given; no trimming or case change is done on this
            ' side.
            Dim results() As Object = Me.Invoke("GetTaxCodeByRemote_Code", New Object() {Remote_Code})
            ' Nothing when the reply has no tax code element.
            Return CType(results(0),TaxCode)
        End Function
        
        ''' <summary>
        ''' Forwards to the two-argument overload with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub GetTaxCodeByRemote_CodeAsync(ByVal Remote_Code As String)
            Me.GetTaxCodeByRemote_CodeAsync(Remote_Code, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the lookup and returns at once; the tax code arrives through
        ''' GetTaxCodeByRemote_CodeCompleted.
        ''' </summary>
        Public Overloads Sub GetTaxCodeByRemote_CodeAsync(ByVal Remote_Code As String, ByVal userState As Object)
            ' The delegate is created on first use and reused afterwards.
            If (Me.GetTaxCodeByRemote_CodeOperationCompleted Is Nothing) Then
                Me.GetTaxCodeByRemote_CodeOperationCompleted = AddressOf Me.OnGetTaxCodeByRemote_CodeOperationCompleted
            End If
            ' Same operation name and single-string argument as the synchronous call.
            Me.InvokeAsync("GetTaxCodeByRemote_Code", New Object() {Remote_Code}, Me.GetTaxCodeByRemote_CodeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetTaxCodeByRemote_CodeCompleted when a lookup finishes, fails or is cancelled.
        ''' </summary>
        Private Sub OnGetTaxCodeByRemote_CodeOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, even a server fault goes unnoticed.
            If (Not (Me.GetTaxCodeByRemote_CodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A code the server does not match arrives as a Nothing result rather than as an
                ' error.
                RaiseEvent GetTaxCodeByRemote_CodeCompleted(Me, New GetTaxCodeByRemote_CodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up a tax code by the Name string; the element name comes from the parameter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.orderhub.example/GetTaxCodeByName", RequestNamespace:="http://www.orderhub.example/", ResponseNamespace:="http://www.orderhub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetTaxCodeByName(ByVal Name As String) As TaxCode
            ' Name is sent unmodified; no trimming or case change is done on this side.
            Dim results() As Object = Me.Invoke("GetTaxCodeByName", New Object() {Name})
            ' Nothing when the reply has no tax code element.
            Return CType(results(0),TaxCode)
        End Function
        
        ''' <summary>
        ''' Forwards to the two-argument overload with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub GetTaxCodeByNameAsync(ByVal Name As String)
            Me.GetTaxCodeByNameAsync(Name, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the lookup and returns at once; the result arrives through
        ''' GetTaxCodeByNameCompleted.
        ''' </summary>
        Public Overloads Sub GetTaxCodeByNameAsync(ByVal Name As String, ByVal userState As Object)
            ' The delegate is built once per instance.
            If (Me.GetTaxCodeByNameOperationCompleted Is Nothing) Then
                Me.GetTaxCodeByNameOperationCompleted = AddressOf Me.OnGetTaxCodeByNameOperationCompleted
            End If
            ' The argument array matches GetTaxCodeByName: one element holding Name.
            Me.InvokeAsync("GetTaxCodeByName", New Object() {Name}, Me.GetTaxCodeByNameOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetTaxCodeByNameCompleted once per finished request.
        ''' </summary>
        Private Sub OnGetTaxCodeByNameOperationCompleted(ByVal arg As Object)
            ' Does nothing when no handler is attached.
            If (Not (Me.GetTaxCodeByNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers must check for Nothing in the result as well as for Error.
                RaiseEvent GetTaxCodeByNameCompleted(Me, New GetTaxCodeByNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike InsertOrderTemplate, this returns an Integer read from the reply rather than a
        ''' TaxCode object.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.orderhub.example/InsertTaxCode", RequestNamespace:="http://www.orderhub.example/", ResponseNamespace:="http://www.orderhub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function InsertTaxCode(ByVal TaxCode As TaxCode) As Integer
            ' For example, a reply element holding 42 becomes a boxed 42 in results(0), which the
            ' CType below unboxes to 42.
            Dim results() As Object = Me.Invoke("InsertTaxCode", New Object() {TaxCode})
            ' If results(0) is Nothing, Option Strict Off lets CType turn it into 0 without an
            ' error, so a zero here cannot be told apart from an empty reply.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Forwards to the two-argument overload with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub InsertTaxCodeAsync(ByVal TaxCode As TaxCode)
            Me.InsertTaxCodeAsync(TaxCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the insert and returns at once; the Integer result arrives through
        ''' InsertTaxCodeCompleted.
        ''' </summary>
        Public Overloads Sub InsertTaxCodeAsync(ByVal TaxCode As TaxCode, ByVal userState As Object)
            ' The delegate is created once per instance.
            If (Me.InsertTaxCodeOperationCompleted Is Nothing) Then
                Me.InsertTaxCodeOperationCompleted = AddressOf Me.OnInsertTaxCodeOperationCompleted
            End If
            ' The argument array matches InsertTaxCode: one element holding the tax code.
            Me.InvokeAsync("InsertTaxCode", New Object() {TaxCode}, Me.InsertTaxCodeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises InsertTaxCodeCompleted once per finished insert.
        ''' </summary>
        Private Sub OnInsertTaxCodeOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the outcome of the insert is lost.
            If (Not (Me.InsertTaxCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Integer in Results is only meaningful when Error is Nothing and Cancelled is
                ' False.
                RaiseEvent InsertTaxCodeCompleted(Me, New InsertTaxCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a Boolean taken from the reply, not an updated TaxCode.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.orderhub.example/UpdateTaxCode", RequestNamespace:="http://www.orderhub.example/", ResponseNamespace:="http://www.orderhub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function UpdateTaxCode(ByVal TaxCode As TaxCode) As Boolean
            ' The tax code is the only element in the argument array.
            Dim results() As Object = Me.Invoke("UpdateTaxCode", New Object() {TaxCode})
            ' As with InsertTaxCode, a Nothing in results(0) converts silently, here to False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards to the two-argument overload with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub UpdateTaxCodeAsync(ByVal TaxCode As TaxCode)
            Me.UpdateTaxCodeAsync(TaxCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the update and returns at once; the Boolean arrives through
        ''' UpdateTaxCodeCompleted.
        ''' </summary>
        Public Overloads Sub UpdateTaxCodeAsync(ByVal TaxCode As TaxCode, ByVal userState As Object)
            ' The delegate is built on first use and reused afterwards.
            If (Me.UpdateTaxCodeOperationCompleted Is Nothing) Then
                Me.UpdateTaxCodeOperationCompleted = AddressOf Me.OnUpdateTaxCodeOperationCompleted
            End If
            ' Same operation name and argument layout as the synchronous UpdateTaxCode.
            Me.InvokeAsync("UpdateTaxCode", New Object() {TaxCode}, Me.UpdateTaxCodeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UpdateTaxCodeCompleted for each finished update.
        ''' </summary>
        Private Sub OnUpdateTaxCodeOperationCompleted(ByVal arg As Object)
            ' If nothing is subscribed, the result is dropped.
            If (Not (Me.UpdateTaxCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failed call still carries a Results array, so Error must be checked before
                ' reading the Boolean.
                RaiseEvent UpdateTaxCodeCompleted(Me, New UpdateTaxCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameters and binding as the other ForSync operations; the reply elements are
        ''' deserialized as TaxCode.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.orderhub.example/GetTaxCodesForSync", RequestNamespace:="http://www.orderhub.example/", ResponseNamespace:="http://www.orderhub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetTaxCodesForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As TaxCode()
            ' The same lastSync and excludeList rules apply as for GetOrderTemplatesForSync.
            Dim results() As Object = Me.Invoke("GetTaxCodesForSync", New Object() {excludeList, lastSync})
            ' Callers must handle Nothing as well as an empty array.
            Return CType(results(0),TaxCode())
        End Function
        
        ''' <summary>
        ''' Forwards to the three-argument overload with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub GetTaxCodesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
            Me.GetTaxCodesForSyncAsync(excludeList, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the sync request and returns at once; the tax codes arrive through
        ''' GetTaxCodesForSyncCompleted.
        ''' </summary>
        Public Overloads Sub GetTaxCodesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
            ' The completion delegate is cached after the first call.
            If (Me.GetTaxCodesForSyncOperationCompleted Is Nothing) Then
                Me.GetTaxCodesForSyncOperationCompleted = AddressOf Me.OnGetTaxCodesForSyncOperationCompleted
            End If
            ' Keeps the excludeList-then-lastSync order used by GetTaxCodesForSync.
            Me.InvokeAsync("GetTaxCodesForSync", New Object() {excludeList, lastSync}, Me.GetTaxCodesForSyncOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetTaxCodesForSyncCompleted once per finished request.
        ''' </summary>
        Private Sub OnGetTaxCodesForSyncOperationCompleted(ByVal arg As Object)
            ' Without a handler, the outcome is dropped.
            If (Not (Me.GetTaxCodesForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState lets a handler match overlapping sync requests to their callers.
                RaiseEvent GetTaxCodesForSyncCompleted(Me, New GetTaxCodesForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Declared as a Sub, so the reply carries no value for the client to read.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.orderhub.example/RemoveLicense", RequestNamespace:="http://www.orderhub.example/", ResponseNamespace:="http://www.orderhub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Sub RemoveLicense(ByVal deviceId As String)
            ' There is no return value, so success is only the absence of an exception; the
            ' results array from Invoke is not read.
            Me.Invoke("RemoveLicense", New Object() {deviceId})
        End Sub
        
        ''' <summary>
        ''' Forwards to the two-argument overload with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub RemoveLicenseAsync(ByVal deviceId As String)
            Me.RemoveLicenseAsync(deviceId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the request and returns at once; completion is reported only through
        ''' RemoveLicenseCompleted.
        ''' </summary>
        Public Overloads Sub RemoveLicenseAsync(ByVal deviceId As String, ByVal userState As Object)
            ' The delegate is created once per instance and reused for later calls.
            If (Me.RemoveLicenseOperationCompleted Is Nothing) Then
                Me.RemoveLicenseOperationCompleted = AddressOf Me.OnRemoveLicenseOperationCompleted
            End If
            ' The argument array holds only deviceId, matching RemoveLicense.
            Me.InvokeAsync("RemoveLicense", New Object() {deviceId}, Me.RemoveLicenseOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the end of a RemoveLicense request into the RemoveLicenseCompleted event.
        ''' </summary>
        Private Sub OnRemoveLicenseOperationCompleted(ByVal arg As Object)
            ' With no subscriber, a failed RemoveLicense call passes silently.
            If (Not (Me.RemoveLicenseCompletedEvent) Is Nothing) Then
                ' CType throws InvalidCastException if the callback ever receives a different
                ' argument type.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Plain AsyncCompletedEventArgs carries no result, so Error is the only way a
                ' handler learns whether the licence was released.
                RaiseEvent RemoveLicenseCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
