' Wraps the order operations of a remote SOAP web service as typed Visual Basic calls on top of
' SoapHttpClientProtocol, together with the XML data classes those calls carry. Each blocking
' function passes its arguments to Invoke under its own method name and casts the first element of
' the returned array. Each two-argument Async overload stores a SendOrPostCallback in a
' per-operation field on first use and starts InvokeAsync. When the reply arrives, a private
' handler turns the InvokeCompletedEventArgs into an operation-specific event args object and
' raises the matching Completed event, but only if a handler is attached. The blocking functions
' send the Authentication header held in the member named AuthenticationValue, and every data
' class is bound to one XML namespace so its element names match the service's messages.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws
    
    Partial Public Class Integration
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Callback reused by every InsertOrderAndUpdateItemStock asynchronous call on this
        ''' instance. It stays Nothing until the first such call creates it, so an instance that
        ''' only makes blocking calls never allocates it.
        ''' </summary>
        Private InsertOrderAndUpdateItemStockOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Lazily created callback for InsertOrderNoEmails. Keeping one field per operation lets
        ''' each completion reach a handler that builds the right event args type and raises the
        ''' right event.
        ''' </summary>
        Private InsertOrderNoEmailsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for InsertOrderAndUpdateItemStockNoEmails, set once by its
        ''' two-argument Async overload and then reused for the life of the instance.
        ''' </summary>
        Private InsertOrderAndUpdateItemStockNoEmailsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for UpdateOrders, the only operation in this class whose request and
        ''' reply are arrays of Order rather than a single Order.
        ''' </summary>
        Private UpdateOrdersOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for UpdateOrder. Like the other callback fields, it points at a
        ''' private method of this same instance, so completions run against the object that started
        ''' the call.
        ''' </summary>
        Private UpdateOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for UpdateOrderAndUpdateItemStock, filled in by the first
        ''' asynchronous call to that operation.
        ''' </summary>
        Private UpdateOrderAndUpdateItemStockOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for UpdateOrderNoEmails. It is Nothing until
        ''' UpdateOrderNoEmailsAsync runs for the first time.
        ''' </summary>
        Private UpdateOrderNoEmailsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for UpdateOrderAndUpdateItemStockNoEmails, the last of the
        ''' per-operation callbacks. Each of these fields is read and written only by its own Async
        ''' overload.
        ''' </summary>
        Private UpdateOrderAndUpdateItemStockNoEmailsOperationCompleted As System.Threading.SendOrPostCallback
        
        '''<remarks/>
        Public Overloads Sub InsertOrderAndUpdateItemStockAsync(ByVal Order As Order, ByVal userState As Object)
            ' The Nothing check makes the delegate a one-time allocation, so later calls reuse the
            ' same delegate instance instead of creating a new one each time.
            If (Me.InsertOrderAndUpdateItemStockOperationCompleted Is Nothing) Then
                ' AddressOf binds the private completion method of this instance. That method is
                ' what finally raises the public Completed event.
                Me.InsertOrderAndUpdateItemStockOperationCompleted = AddressOf Me.OnInsertOrderAndUpdateItemStockOperationCompleted
            End If
            ' InvokeAsync finds the SOAP message layout by this name string, so the string must
            ' exactly name a method of this class that carries SoapDocumentMethodAttribute;
            ' renaming that method without the string fails at run time. The Order is wrapped in a
            ' one-element parameter array, and userState comes back unchanged in the completion
            ' arguments.
            Me.InvokeAsync("InsertOrderAndUpdateItemStock", New Object() {Order}, Me.InsertOrderAndUpdateItemStockOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when InvokeAsync finishes, with arg holding an InvokeCompletedEventArgs. The base
        ''' class posts it through the AsyncOperation captured when the call started, so in a UI
        ''' application it runs on the thread that called the Async method.
        ''' </summary>
        Private Sub OnInsertOrderAndUpdateItemStockOperationCompleted(ByVal arg As Object)
            ' Visual Basic evaluates Is before Not, so this means the hidden
            ' InsertOrderAndUpdateItemStockCompletedEvent field is not Nothing, that is, at least
            ' one handler is attached. With no handler, the reply is dropped without any error.
            If (Not (Me.InsertOrderAndUpdateItemStockCompletedEvent) Is Nothing) Then
                ' The cast throws InvalidCastException for any other argument type. The base class
                ' passes InvokeCompletedEventArgs to callbacks given to InvokeAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The four values go as they are to the operation-specific args type. A failed
                ' call reaches handlers through Error instead of as a thrown exception, and a
                ' cancelled call through Cancelled, so handlers should test both before using the
                ' result.
                RaiseEvent InsertOrderAndUpdateItemStockCompleted(Me, New InsertOrderAndUpdateItemStockCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/InsertOrderNoEmails", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertOrderNoEmails(ByVal Order As Order) As Order
            ' Invoke serializes Order as the single child of the wrapped InsertOrderNoEmails
            ' request element and blocks the calling thread until the reply arrives; a SOAP fault
            ' from the service is thrown as a SoapException. The string must match this method's
            ' name, because Invoke reads the SOAP attributes from the method with that name.
            Dim results() As Object = Me.Invoke("InsertOrderNoEmails", New Object() {Order})
            ' Element 0 of the results holds the deserialized return value. If it is Nothing,
            ' CType returns Nothing instead of throwing, so callers can receive a null Order.
            Return CType(results(0),Order)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertOrderNoEmailsAsync(ByVal Order As Order)
            ' Passing Nothing as the user state means this call cannot be told apart from other
            ' calls started the same way, either in the Completed event or by CancelAsync.
            Me.InsertOrderNoEmailsAsync(Order, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertOrderNoEmailsAsync(ByVal Order As Order, ByVal userState As Object)
            ' Delegate creation is deferred to the first asynchronous InsertOrderNoEmails call and
            ' reused afterwards.
            If (Me.InsertOrderNoEmailsOperationCompleted Is Nothing) Then
                Me.InsertOrderNoEmailsOperationCompleted = AddressOf Me.OnInsertOrderNoEmailsOperationCompleted
            End If
            ' Starts the request and returns at once. The outcome reaches the caller only through
            ' the InsertOrderNoEmailsCompleted event, so handlers should be attached before this
            ' call.
            Me.InvokeAsync("InsertOrderNoEmails", New Object() {Order}, Me.InsertOrderNoEmailsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for InsertOrderNoEmails. It does not read Results itself; unpacking
        ''' the returned Order is left to InsertOrderNoEmailsCompletedEventArgs.
        ''' </summary>
        Private Sub OnInsertOrderNoEmailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertOrderNoEmailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InsertOrderNoEmailsCompleted(Me, New InsertOrderNoEmailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/InsertOrderAndUpdateItemStockNoEmails", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertOrderAndUpdateItemStockNoEmails(ByVal Order As Order) As Order
            ' Blocking variant that sends the Order under the
            ' InsertOrderAndUpdateItemStockNoEmails action. The body matches InsertOrderNoEmails
            ' except for the method name string, which alone selects the SOAP action and the
            ' wrapper element names.
            Dim results() As Object = Me.Invoke("InsertOrderAndUpdateItemStockNoEmails", New Object() {Order})
            ' The Order returned is built by deserializing the reply XML, so it is a different
            ' object from the Order passed in. Changes the service made show up only on the
            ' returned instance.
            Return CType(results(0),Order)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertOrderAndUpdateItemStockNoEmailsAsync(ByVal Order As Order)
            ' One-argument form, equivalent to calling the two-argument overload with a userState
            ' of Nothing.
            Me.InsertOrderAndUpdateItemStockNoEmailsAsync(Order, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertOrderAndUpdateItemStockNoEmailsAsync(ByVal Order As Order, ByVal userState As Object)
            ' The delegate field belongs to this operation alone, so concurrent calls to different
            ' operations complete through different handlers and raise different events.
            If (Me.InsertOrderAndUpdateItemStockNoEmailsOperationCompleted Is Nothing) Then
                Me.InsertOrderAndUpdateItemStockNoEmailsOperationCompleted = AddressOf Me.OnInsertOrderAndUpdateItemStockNoEmailsOperationCompleted
            End If
            ' The action name string and the callback field must refer to the same operation.
            ' Pairing this string with another operation's callback would raise the wrong
            ' Completed event with the wrong args type.
            Me.InvokeAsync("InsertOrderAndUpdateItemStockNoEmails", New Object() {Order}, Me.InsertOrderAndUpdateItemStockNoEmailsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handler for InsertOrderAndUpdateItemStockNoEmails completions. It passes the raw results
        ''' on to InsertOrderAndUpdateItemStockNoEmailsCompletedEventArgs without inspecting them.
        ''' </summary>
        Private Sub OnInsertOrderAndUpdateItemStockNoEmailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertOrderAndUpdateItemStockNoEmailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InsertOrderAndUpdateItemStockNoEmailsCompleted(Me, New InsertOrderAndUpdateItemStockNoEmailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateOrders", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateOrders(ByVal Orders() As Order) As Order()
            ' The whole array is one parameter: New Object() {Orders} has a single element, the
            ' array itself, so all orders travel inside one wrapped request element. For example,
            ' three orders cost one round trip, not three.
            Dim results() As Object = Me.Invoke("UpdateOrders", New Object() {Orders})
            ' The reply array is cast as a whole. Nothing here checks that its length or order
            ' matches the Orders array that was sent.
            Return CType(results(0),Order())
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateOrdersAsync(ByVal Orders() As Order)
            ' Forwards with a Nothing user state, so CancelAsync can reach this call only by
            ' passing Nothing.
            Me.UpdateOrdersAsync(Orders, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateOrdersAsync(ByVal Orders() As Order, ByVal userState As Object)
            ' Delegate for UpdateOrders completions, created on the first asynchronous batch
            ' update and kept for later ones.
            If (Me.UpdateOrdersOperationCompleted Is Nothing) Then
                Me.UpdateOrdersOperationCompleted = AddressOf Me.OnUpdateOrdersOperationCompleted
            End If
            ' As in the blocking form, the array is passed as the only element of the parameter
            ' array, not spread into one parameter per order.
            Me.InvokeAsync("UpdateOrders", New Object() {Orders}, Me.UpdateOrdersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UpdateOrdersCompleted. The args receive the same Results array whose first
        ''' element the blocking UpdateOrders casts to an Order array.
        ''' </summary>
        Private Sub OnUpdateOrdersOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateOrdersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateOrdersCompleted(Me, New UpdateOrdersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateOrder", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateOrder(ByVal Order As Order) As Order
            ' Sends one Order under the UpdateOrder action and blocks for the reply. UpdateOrders
            ' sends an array instead when several orders must go in one round trip.
            Dim results() As Object = Me.Invoke("UpdateOrder", New Object() {Order})
            ' The cast yields the Order as returned by the service, or Nothing if the reply
            ' carried no value.
            Return CType(results(0),Order)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateOrderAsync(ByVal Order As Order)
            ' Convenience overload for callers that do not need to identify the call later; it
            ' supplies a userState of Nothing.
            Me.UpdateOrderAsync(Order, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateOrderAsync(ByVal Order As Order, ByVal userState As Object)
            ' The delegate for UpdateOrder completions is created here once and then reused.
            If (Me.UpdateOrderOperationCompleted Is Nothing) Then
                Me.UpdateOrderOperationCompleted = AddressOf Me.OnUpdateOrderOperationCompleted
            End If
            ' Returns at once; the result arrives through UpdateOrderCompleted on the context
            ' captured here.
            Me.InvokeAsync("UpdateOrder", New Object() {Order}, Me.UpdateOrderOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for UpdateOrder. It raises UpdateOrderCompleted only when a handler
        ''' is attached.
        ''' </summary>
        Private Sub OnUpdateOrderOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateOrderCompleted(Me, New UpdateOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateOrderAndUpdateItemStock", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateOrderAndUpdateItemStock(ByVal Order As Order) As Order
            ' Same request shape as UpdateOrder, a single wrapped Order, sent under the
            ' UpdateOrderAndUpdateItemStock action.
            Dim results() As Object = Me.Invoke("UpdateOrderAndUpdateItemStock", New Object() {Order})
            ' First reply value cast to Order; Nothing passes through unchanged.
            Return CType(results(0),Order)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateOrderAndUpdateItemStockAsync(ByVal Order As Order)
            ' Forwards to the two-argument overload with Nothing as the user state.
            Me.UpdateOrderAndUpdateItemStockAsync(Order, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateOrderAndUpdateItemStockAsync(ByVal Order As Order, ByVal userState As Object)
            ' Delegate for UpdateOrderAndUpdateItemStock completions, created on first use.
            If (Me.UpdateOrderAndUpdateItemStockOperationCompleted Is Nothing) Then
                Me.UpdateOrderAndUpdateItemStockOperationCompleted = AddressOf Me.OnUpdateOrderAndUpdateItemStockOperationCompleted
            End If
            ' The method name string here must match the one used by the blocking
            ' UpdateOrderAndUpdateItemStock, since both resolve the same SOAP metadata by that
            ' name.
            Me.InvokeAsync("UpdateOrderAndUpdateItemStock", New Object() {Order}, Me.UpdateOrderAndUpdateItemStockOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the base completion arguments into
        ''' UpdateOrderAndUpdateItemStockCompletedEventArgs and raises the event if anyone listens.
        ''' </summary>
        Private Sub OnUpdateOrderAndUpdateItemStockOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateOrderAndUpdateItemStockCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateOrderAndUpdateItemStockCompleted(Me, New UpdateOrderAndUpdateItemStockCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateOrderNoEmails", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateOrderNoEmails(ByVal Order As Order) As Order
            ' Blocking call under the UpdateOrderNoEmails action. Its request and reply shapes are
            ' the same as UpdateOrder; only the action and element names differ.
            Dim results() As Object = Me.Invoke("UpdateOrderNoEmails", New Object() {Order})
            ' Returns the service's copy of the Order, or Nothing if element 0 was empty.
            Return CType(results(0),Order)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateOrderNoEmailsAsync(ByVal Order As Order)
            ' Starts UpdateOrderNoEmails without a user state.
            Me.UpdateOrderNoEmailsAsync(Order, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateOrderNoEmailsAsync(ByVal Order As Order, ByVal userState As Object)
            ' The callback field for UpdateOrderNoEmails is filled on the first asynchronous call
            ' only.
            If (Me.UpdateOrderNoEmailsOperationCompleted Is Nothing) Then
                Me.UpdateOrderNoEmailsOperationCompleted = AddressOf Me.OnUpdateOrderNoEmailsOperationCompleted
            End If
            ' The Order goes as the single parameter, and userState is carried through to the
            ' completion arguments.
            Me.InvokeAsync("UpdateOrderNoEmails", New Object() {Order}, Me.UpdateOrderNoEmailsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UpdateOrderNoEmailsCompleted with the unpacked result, error, cancel flag and
        ''' user state.
        ''' </summary>
        Private Sub OnUpdateOrderNoEmailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateOrderNoEmailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateOrderNoEmailsCompleted(Me, New UpdateOrderNoEmailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateOrderAndUpdateItemStockNoEmails", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateOrderAndUpdateItemStockNoEmails(ByVal Order As Order) As Order
            ' Blocking call under the UpdateOrderAndUpdateItemStockNoEmails action. It throws on a
            ' SOAP fault and otherwise returns the first reply value.
            Dim results() As Object = Me.Invoke("UpdateOrderAndUpdateItemStockNoEmails", New Object() {Order})
            ' Cast of the first reply value; Nothing stays Nothing.
            Return CType(results(0),Order)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateOrderAndUpdateItemStockNoEmailsAsync(ByVal Order As Order)
            ' One-argument form that supplies Nothing as the user state.
            Me.UpdateOrderAndUpdateItemStockNoEmailsAsync(Order, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateOrderAndUpdateItemStockNoEmailsAsync(ByVal Order As Order, ByVal userState As Object)
            ' Delegate for UpdateOrderAndUpdateItemStockNoEmails, allocated on the first
            ' asynchronous call.
            If (Me.UpdateOrderAndUpdateItemStockNoEmailsOperationCompleted Is Nothing) Then
                Me.UpdateOrderAndUpdateItemStockNoEmailsOperationCompleted = AddressOf Me.OnUpdateOrderAndUpdateItemStockNoEmailsOperationCompleted
            End If
            ' Starts the call and returns; completion goes through
            ' OnUpdateOrderAndUpdateItemStockNoEmailsOperationCompleted.
            Me.InvokeAsync("UpdateOrderAndUpdateItemStockNoEmails", New Object() {Order}, Me.UpdateOrderAndUpdateItemStockNoEmailsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Final completion handler; it follows the same attached-handler check and argument
        ''' unpacking as the other operations.
        ''' </summary>
        Private Sub OnUpdateOrderAndUpdateItemStockNoEmailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateOrderAndUpdateItemStockNoEmailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateOrderAndUpdateItemStockNoEmailsCompleted(Me, New UpdateOrderAndUpdateItemStockNoEmailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Shadows hides the base member for calls made through an Integration reference and
            ' simply forwards to it. The base cancels the pending asynchronous call whose user
            ' state matches userState, after which that call's Completed event reports Cancelled
            ' as True.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Reports whether url points at a local server: True only when the host is localhost,
        ''' compared without regard to case, and the port is 1024 or higher.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A url of Nothing returns False here instead of reaching the Uri constructor below.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed url makes the Uri constructor throw UriFormatException, so
            ' such input fails with an exception rather than returning False.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            ' Any other host, or a port below 1024, ends here.
            Return false
        End Function
        
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://www.lanrivia.com.au/", IsNullable:=false)>  _
    Public Class Authentication
        Inherits System.Web.Services.Protocols.SoapHeader
        
        ''' <summary>
        ''' Values of the SOAP header sent by the blocking methods marked with the
        ''' AuthenticationValue header attribute. UserID and CompanyID are Integers, so an unset one
        ''' is sent as 0 rather than left out.
        ''' </summary>
        Private userIDField As Integer
        
        ''' <summary>
        ''' Integer company number sent alongside UserID in every header. Like UserID, it defaults
        ''' to 0 when unset.
        ''' </summary>
        Private companyIDField As Integer
        
        ''' <summary>
        ''' Sent as text exactly as stored; nothing in this class computes or checks the value.
        ''' </summary>
        Private passwordHashField As String
        
        ''' <summary>
        ''' String members left as Nothing are omitted from the header element, because
        ''' XmlSerializer skips null reference members that are not marked nullable.
        ''' </summary>
        Private deviceIDField As String
        
        ''' <summary>
        ''' Also sent as header text. It travels only when the caller assigns it, and it is not
        ''' validated here.
        ''' </summary>
        Private connectionStringField As String
        
        ''' <summary>
        ''' Backs AnyAttr. With XmlAnyAttributeAttribute, this array receives attributes on the
        ''' header element that no other member maps, and they are written back out on
        ''' serialization, so unknown attributes survive a round trip.
        ''' </summary>
        Private anyAttrField() As System.Xml.XmlAttribute
        
        '''<remarks/>
        Public Property UserID() As Integer
            Get
                Return Me.userIDField
            End Get
            Set
                Me.userIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CompanyID() As Integer
            Get
                Return Me.companyIDField
            End Get
            Set
                Me.companyIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PasswordHash() As String
            Get
                Return Me.passwordHashField
            End Get
            Set
                Me.passwordHashField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DeviceID() As String
            Get
                Return Me.deviceIDField
            End Get
            Set
                Me.deviceIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ConnectionString() As String
            Get
                Return Me.connectionStringField
            End Get
            Set
                Me.connectionStringField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAnyAttributeAttribute()>  _
        Public Property AnyAttr() As System.Xml.XmlAttribute()
            Get
                Return Me.anyAttrField
            End Get
            Set
                Me.anyAttrField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
    Public Class ItemStockHistory
        
        ''' <summary>
        ''' Stock movement record. ID, CompanyID, ItemID and ModifiedUserID are plain Integers and
        ''' always serialized, while OrderID, SourceItemID and Modified are nullable and marked
        ''' IsNullable, so a missing value is written as an element with xsi:nil instead of being
        ''' dropped.
        ''' </summary>
        Private idField As Integer
        
        Private companyIDField As Integer
        
        Private itemIDField As Integer
        
        ''' <summary>
        ''' Double rather than Integer, so fractional quantities deserialize without loss. The sign
        ''' is not constrained here.
        ''' </summary>
        Private quantityField As Double
        
        ''' <summary>
        ''' Nothing means no order is linked; it is serialized as a nil OrderID element, not as 0.
        ''' </summary>
        Private orderIDField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Nullable like OrderID, and written as a nil element when it has no value.
        ''' </summary>
        Private sourceItemIDField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Status is a String in this class but an Integer in ItemUnit, Freight and Company, so
        ''' code that copies status values between them needs an explicit conversion.
        ''' </summary>
        Private statusField As String
        
        ''' <summary>
        ''' Nullable timestamp; without a value it serializes as nil rather than as Date.MinValue.
        ''' </summary>
        Private modifiedField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' Plain Integer, always sent, and 0 when unset.
        ''' </summary>
        Private modifiedUserIDField As Integer
        
        ''' <summary>
        ''' String that is omitted from the XML when Nothing, unlike the nil-marked nullable members
        ''' above.
        ''' </summary>
        Private modifiedDeviceIDField As String
        
        '''<remarks/>
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CompanyID() As Integer
            Get
                Return Me.companyIDField
            End Get
            Set
                Me.companyIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ItemID() As Integer
            Get
                Return Me.itemIDField
            End Get
            Set
                Me.itemIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Quantity() As Double
            Get
                Return Me.quantityField
            End Get
            Set
                Me.quantityField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property OrderID() As System.Nullable(Of Integer)
            Get
                Return Me.orderIDField
            End Get
            Set
                Me.orderIDField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property SourceItemID() As System.Nullable(Of Integer)
            Get
                Return Me.sourceItemIDField
            End Get
            Set
                Me.sourceItemIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Modified() As System.Nullable(Of Date)
            Get
                Return Me.modifiedField
            End Get
            Set
                Me.modifiedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ModifiedUserID() As Integer
            Get
                Return Me.modifiedUserIDField
            End Get
            Set
                Me.modifiedUserIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ModifiedDeviceID() As String
            Get
                Return Me.modifiedDeviceIDField
            End Get
            Set
                Me.modifiedDeviceIDField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
    Public Class ItemUnit
        
        ''' <summary>
        ''' Unit of sale for an item. All Integer members are always serialized, defaulting to 0,
        ''' and only Modified is nullable.
        ''' </summary>
        Private idField As Integer
        
        Private companyIDField As Integer
        
        Private itemIDField As Integer
        
        ''' <summary>
        ''' ItemCode is carried as text next to the numeric ItemID; nothing here keeps the two
        ''' consistent.
        ''' </summary>
        Private itemCodeField As String
        
        ''' <summary>
        ''' Integer count; the type rejects fractional values during deserialization.
        ''' </summary>
        Private salesUnitsField As Integer
        
        Private nameField As String
        
        ''' <summary>
        ''' Integer ordering key, stored as received with no range check.
        ''' </summary>
        Private sortOrderField As Integer
        
        ''' <summary>
        ''' Integer here, unlike the String Status of ItemStockHistory.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' Nullable and nil-marked, like Modified in ItemStockHistory.
        ''' </summary>
        Private modifiedField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' Always serialized; 0 when unset.
        ''' </summary>
        Private modifiedUserIDField As Integer
        
        ''' <summary>
        ''' Omitted from the XML when Nothing.
        ''' </summary>
        Private modifiedDeviceIDField As String
        
        '''<remarks/>
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CompanyID() As Integer
            Get
                Return Me.companyIDField
            End Get
            Set
                Me.companyIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ItemID() As Integer
            Get
                Return Me.itemIDField
            End Get
            Set
                Me.itemIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ItemCode() As String
            Get
                Return Me.itemCodeField
            End Get
            Set
                Me.itemCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SalesUnits() As Integer
            Get
                Return Me.salesUnitsField
            End Get
            Set
                Me.salesUnitsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SortOrder() As Integer
            Get
                Return Me.sortOrderField
            End Get
            Set
                Me.sortOrderField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Modified() As System.Nullable(Of Date)
            Get
                Return Me.modifiedField
            End Get
            Set
                Me.modifiedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ModifiedUserID() As Integer
            Get
                Return Me.modifiedUserIDField
            End Get
            Set
                Me.modifiedUserIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ModifiedDeviceID() As String
            Get
                Return Me.modifiedDeviceIDField
            End Get
            Set
                Me.modifiedDeviceIDField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
    Public Class Freight
        
        ''' <summary>
        ''' Freight option record. Every member except the Strings is a value type, so all of them
        ''' are always present in the serialized XML.
        ''' </summary>
        Private idField As Integer
        
        Private nameField As String
        
        Private companyIDField As Integer
        
        Private descriptionField As String
        
        ''' <summary>
        ''' Percentage and Amount are both Doubles held alongside the Boolean Use_Percentage. This
        ''' class only stores them and applies no rule linking the three.
        ''' </summary>
        Private percentageField As Double
        
        Private amountField As Double
        
        ''' <summary>
        ''' Boolean, serialized as true or false and False when unset.
        ''' </summary>
        Private use_PercentageField As Boolean
        
        ''' <summary>
        ''' Text code, omitted when Nothing.
        ''' </summary>
        Private remote_CodeField As String
        
        ''' <summary>
        ''' Integer reference, sent as 0 when unset.
        ''' </summary>
        Private taxCodeIDField As Integer
        
        Private statusField As Integer
        
        ''' <summary>
        ''' A plain Date, unlike the nullable Modified in ItemStockHistory and ItemUnit, so it is
        ''' always sent and an unset value goes out as Date.MinValue.
        ''' </summary>
        Private modifiedField As Date
        
        '''<remarks/>
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CompanyID() As Integer
            Get
                Return Me.companyIDField
            End Get
            Set
                Me.companyIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Percentage() As Double
            Get
                Return Me.percentageField
            End Get
            Set
                Me.percentageField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Amount() As Double
            Get
                Return Me.amountField
            End Get
            Set
                Me.amountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Use_Percentage() As Boolean
            Get
                Return Me.use_PercentageField
            End Get
            Set
                Me.use_PercentageField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Remote_Code() As String
            Get
                Return Me.remote_CodeField
            End Get
            Set
                Me.remote_CodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TaxCodeID() As Integer
            Get
                Return Me.taxCodeIDField
            End Get
            Set
                Me.taxCodeIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Modified() As Date
            Get
                Return Me.modifiedField
            End Get
            Set
                Me.modifiedField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
    Public Class Company
        
        ''' <summary>
        ''' Company settings record with more than thirty members, including two enum-typed ones and
        ''' two nullable Integers. Setters store values as given, with no validation.
        ''' </summary>
        Private idField As Integer
        
        Private nameField As String
        
        Private addressField As String
        
        Private suburbField As String
        
        Private stateField As String
        
        Private postcodeField As String
        
        Private countryField As String
        
        Private phoneField As String
        
        Private faxField As String
        
        Private emailField As String
        
        ''' <summary>
        ''' Registration number kept as text, so leading zeros or separators are preserved.
        ''' </summary>
        Private business_Registration_NumberField As String
        
        Private commentsField As String
        
        Private default_CountryField As String
        
        Private default_StateField As String
        
        ''' <summary>
        ''' Integer default reference, sent as 0 when unset, as is the payment method below.
        ''' </summary>
        Private default_TaxCodeIDField As Integer
        
        Private default_PaymentMethodIDField As Integer
        
        ''' <summary>
        ''' XmlSerializer writes enum values by member name, so a name the receiving side's enum
        ''' lacks fails deserialization.
        ''' </summary>
        Private conflict_ResolutionField As Conflict_Resolution
        
        ''' <summary>
        ''' Two Boolean flags that are always serialized and default to False.
        ''' </summary>
        Private hideItemsWithZeroPriceField As Boolean
        
        Private hideItemsWithZeroStockField As Boolean
        
        Private support_NameField As String
        
        Private support_PhoneField As String
        
        Private support_EmailField As String
        
        Private format_Short_DateField As String
        
        Private format_Long_DateField As String
        
        Private format_TimeField As String
        
        Private format_Time_AM_SymbolField As String
        
        Private format_Time_PM_SymbolField As String
        
        ''' <summary>
        ''' Integer count of decimal places, stored without a range check.
        ''' </summary>
        Private format_Currency_Decimal_PlacesField As Integer
        
        Private format_Currency_SymbolField As String
        
        ''' <summary>
        ''' Integer amount in cents, stored as received.
        ''' </summary>
        Private cash_Rounding_CentsField As Integer
        
        ''' <summary>
        ''' Discount_Preference is free text, while Discount_Mode below is an enum; this class does
        ''' not tie them together.
        ''' </summary>
        Private discount_PreferenceField As String
        
        ''' <summary>
        ''' Enum serialized by name, like Conflict_Resolution.
        ''' </summary>
        Private discount_ModeField As Discount_Modes
        
        Private statusField As Integer
        
        ''' <summary>
        ''' Plain Date, always sent; Date.MinValue when unset.
        ''' </summary>
        Private modifiedField As Date
        
        ''' <summary>
        ''' Nullable Integer marked IsNullable; with no value it is written as a nil element.
        ''' </summary>
        Private customer_Order_JobTypeIDField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Nullable and nil-marked in the same way as Customer_Order_JobTypeID.
        ''' </summary>
        Private jobNumberTypeField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Text currency code, omitted from the XML when Nothing.
        ''' </summary>
        Private currencyCodeField As String
        
        '''<remarks/>
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Address() As String
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Suburb() As String
            Get
                Return Me.suburbField
            End Get
            Set
                Me.suburbField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property State() As String
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Postcode() As String
            Get
                Return Me.postcodeField
            End Get
            Set
                Me.postcodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Phone() As String
            Get
                Return Me.phoneField
            End Get
            Set
                Me.phoneField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Fax() As String
            Get
                Return Me.faxField
            End Get
            Set
                Me.faxField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Business_Registration_Number() As String
            Get
                Return Me.business_Registration_NumberField
            End Get
            Set
                Me.business_Registration_NumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Comments() As String
            Get
                Return Me.commentsField
            End Get
            Set
                Me.commentsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Default_Country() As String
            Get
                Return Me.default_CountryField
            End Get
            Set
                Me.default_CountryField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Default_State() As String
            Get
                Return Me.default_StateField
            End Get
            Set
                Me.default_StateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Default_TaxCodeID() As Integer
            Get
                Return Me.default_TaxCodeIDField
            End Get
            Set
                Me.default_TaxCodeIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Default_PaymentMethodID() As Integer
            Get
                Return Me.default_PaymentMethodIDField
            End Get
            Set
                Me.default_PaymentMethodIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Conflict_Resolution() As Conflict_Resolution
            Get
                Return Me.conflict_ResolutionField
            End Get
            Set
                Me.conflict_ResolutionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HideItemsWithZeroPrice() As Boolean
            Get
                Return Me.hideItemsWithZeroPriceField
            End Get
            Set
                Me.hideItemsWithZeroPriceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HideItemsWithZeroStock() As Boolean
            Get
                Return Me.hideItemsWithZeroStockField
            End Get
            Set
                Me.hideItemsWithZeroStockField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Support_Name() As String
            Get
                Return Me.support_NameField
            End Get
            Set
                Me.support_NameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Support_Phone() As String
            Get
                Return Me.support_PhoneField
            End Get
            Set
                Me.support_PhoneField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Support_Email() As String
            Get
                Return Me.support_EmailField
            End Get
            Set
                Me.support_EmailField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Format_Short_Date() As String
            Get
                Return Me.format_Short_DateField
            End Get
            Set
                Me.format_Short_DateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Format_Long_Date() As String
            Get
                Return Me.format_Long_DateField
            End Get
            Set
                Me.format_Long_DateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Format_Time() As String
            Get
                Return Me.format_TimeField
            End Get
            Set
                Me.format_TimeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Format_Time_AM_Symbol() As String
            Get
                Return Me.format_Time_AM_SymbolField
            End Get
            Set
                Me.format_Time_AM_SymbolField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Format_Time_PM_Symbol() As String
            Get
                Return Me.format_Time_PM_SymbolField
            End Get
            Set
                Me.format_Time_PM_SymbolField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Format_Currency_Decimal_Places() As Integer
            Get
                Return Me.format_Currency_Decimal_PlacesField
            End Get
            Set
                Me.format_Currency_Decimal_PlacesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Format_Currency_Symbol() As String
            Get
                Return Me.format_Currency_SymbolField
            End Get
            Set
                Me.format_Currency_SymbolField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Cash_Rounding_Cents() As Integer
            Get
                Return Me.cash_Rounding_CentsField
            End Get
            Set
                Me.cash_Rounding_CentsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Discount_Preference() As String
            Get
                Return Me.discount_PreferenceField
            End Get
            Set
                Me.discount_PreferenceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Discount_Mode() As Discount_Modes
            Get
                Return Me.discount_ModeField
            End Get
            Set
                Me.discount_ModeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Modified() As Date
            Get
                Return Me.modifiedField
            End Get
            Set
                Me.modifiedField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Customer_Order_JobTypeID() As System.Nullable(Of Integer)
            Get
                Return Me.customer_Order_JobTypeIDField
            End Get
            Set
                Me.customer_Order_JobTypeIDField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property JobNumberType() As System.Nullable(Of Integer)
            Get
                Return Me.jobNumberTypeField
            End Get
            Set
                Me.jobNumberTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CurrencyCode() As String
            Get
                Return Me.currencyCodeField
            End Get
            Set
                Me.currencyCodeField = value
            End Set
        End Property
    End Class
    
End Namespace
