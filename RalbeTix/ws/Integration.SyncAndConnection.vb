Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws
    
    Partial Public Class Integration
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        Public Overloads Sub UpdateItemForSyncWithInStockCountAsync(ByVal Item As Item, ByVal inStockCount As Decimal, ByVal lastSync As Date, ByVal userState As Object)
            ' The completion delegate is created on the first asynchronous call and kept in the
            ' field. Later calls reuse that one instance instead of allocating a new delegate each
            ' time.
            If (Me.UpdateItemForSyncWithInStockCountOperationCompleted Is Nothing) Then
                Me.UpdateItemForSyncWithInStockCountOperationCompleted = AddressOf Me.OnUpdateItemForSyncWithInStockCountOperationCompleted
            End If
            ' The string must exactly match the name of the SOAP-attributed method on this class.
            ' InvokeAsync looks up that method's metadata by name, so renaming one without the
            ' other breaks the call at run time. The array order (Item, inStockCount, lastSync)
            ' must follow that method's declared parameter order.
            Me.InvokeAsync("UpdateItemForSyncWithInStockCount", New Object() {Item, inStockCount, lastSync}, Me.UpdateItemForSyncWithInStockCountOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the request finishes, whether it succeeded, failed or was cancelled. It is
        ''' marshalled through the synchronization context captured when InvokeAsync was called, so
        ''' on a UI thread handlers run on that thread. If no one has subscribed, the outcome,
        ''' including any error, is discarded.
        ''' </summary>
        Private Sub OnUpdateItemForSyncWithInStockCountOperationCompleted(ByVal arg As Object)
            ' UpdateItemForSyncWithInStockCountCompletedEvent is the hidden delegate field that VB
            ' creates behind the event. Testing it for Nothing skips building event args that no
            ' handler would read.
            If (Not (Me.UpdateItemForSyncWithInStockCountCompletedEvent) Is Nothing) Then
                ' The base class passes an InvokeCompletedEventArgs as the state of this callback,
                ' so the cast matches what InvokeAsync supplies. Results carries the returned
                ' values and Error carries any fault or transport exception.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are handed straight through, so a subscriber must
                ' check Error before reading the result.
                RaiseEvent UpdateItemForSyncWithInStockCountCompleted(Me, New UpdateItemForSyncWithInStockCountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Because of the SoapHeader attribute, whatever the AuthenticationValue member holds at
        ''' call time is sent as a SOAP header with this request. With the literal, wrapped style,
        ''' ItemID and In_Stock become child elements of an UpdateItemInStock wrapper element in the
        ''' request namespace. This makes the parameter names part of the wire contract.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateItemInStock", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateItemInStock(ByVal ItemID As Integer, ByVal In_Stock As Decimal) As Boolean
            ' Invoke blocks the calling thread until the response arrives. A server-side fault
            ' surfaces as a SoapException rather than as a False return value.
            Dim results() As Object = Me.Invoke("UpdateItemInStock", New Object() {ItemID, In_Stock})
            ' Element 0 of the results array is the deserialized return value. It is cast straight
            ' to Boolean with no further check.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' This overload passes Nothing as userState. A completion raised from it therefore cannot
        ''' be told apart from other outstanding calls by its state object.
        ''' </summary>
        Public Overloads Sub UpdateItemInStockAsync(ByVal ItemID As Integer, ByVal In_Stock As Decimal)
            Me.UpdateItemInStockAsync(ItemID, In_Stock, Nothing)
        End Sub
        
        ''' <summary>
        ''' For overlapping calls, give each one its own userState object, because that object is
        ''' the only thing on the completion event that identifies which request finished.
        ''' </summary>
        Public Overloads Sub UpdateItemInStockAsync(ByVal ItemID As Integer, ByVal In_Stock As Decimal, ByVal userState As Object)
            If (Me.UpdateItemInStockOperationCompleted Is Nothing) Then
                Me.UpdateItemInStockOperationCompleted = AddressOf Me.OnUpdateItemInStockOperationCompleted
            End If
            ' The arguments are boxed into the array in the same order as UpdateItemInStock
            ' declares ItemID and In_Stock. The base class pairs them with those parameters by
            ' position.
            Me.InvokeAsync("UpdateItemInStock", New Object() {ItemID, In_Stock}, Me.UpdateItemInStockOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This callback has the same shape as the other completion callbacks. It wraps the base
        ''' class's results in the operation-specific args type and raises the event only when the
        ''' event has subscribers.
        ''' </summary>
        Private Sub OnUpdateItemInStockOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateItemInStockCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateItemInStockCompleted(Me, New UpdateItemInStockCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The ItemImage object is XML-serialized as it stands, so its public state goes into the
        ''' request body. lastSync travels as an xs:dateTime element next to it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateItemImageForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateItemImageForSync(ByVal ItemImage As ItemImage, ByVal lastSync As Date) As Boolean
            ' The call blocks until the server replies. The returned Boolean is the server's
            ' answer, and a fault arrives as an exception instead.
            Dim results() As Object = Me.Invoke("UpdateItemImageForSync", New Object() {ItemImage, lastSync})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards to the three-argument overload with no user state.
        ''' </summary>
        Public Overloads Sub UpdateItemImageForSyncAsync(ByVal ItemImage As ItemImage, ByVal lastSync As Date)
            Me.UpdateItemImageForSyncAsync(ItemImage, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate is cached on first use. The operation name must stay identical to the
        ''' synchronous UpdateItemImageForSync method, because InvokeAsync finds the SOAP metadata
        ''' through it.
        ''' </summary>
        Public Overloads Sub UpdateItemImageForSyncAsync(ByVal ItemImage As ItemImage, ByVal lastSync As Date, ByVal userState As Object)
            If (Me.UpdateItemImageForSyncOperationCompleted Is Nothing) Then
                Me.UpdateItemImageForSyncOperationCompleted = AddressOf Me.OnUpdateItemImageForSyncOperationCompleted
            End If
            Me.InvokeAsync("UpdateItemImageForSync", New Object() {ItemImage, lastSync}, Me.UpdateItemImageForSyncOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UpdateItemImageForSyncCompleted only if a handler is attached. Otherwise the
        ''' reply, or the error, is silently dropped.
        ''' </summary>
        Private Sub OnUpdateItemImageForSyncOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateItemImageForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateItemImageForSyncCompleted(Me, New UpdateItemImageForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike most calls here, this operation returns an Order rather than a Boolean. The
        ''' server's version of the order comes back in the same call that sends the local one.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateOrderForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateOrderForSync(ByVal Order As Order, ByVal lastSync As Date) As Order
            ' Order and lastSync are sent as the two wrapped child elements. Their order in the
            ' array must follow the method's parameter list.
            Dim results() As Object = Me.Invoke("UpdateOrderForSync", New Object() {Order, lastSync})
            ' The returned Order is a new instance built by the XML deserializer, not the object
            ' that was passed in. Callers that want the server's values must use the return value.
            Return CType(results(0),Order)
        End Function
        
        Public Overloads Sub UpdateOrderForSyncAsync(ByVal Order As Order, ByVal lastSync As Date)
            Me.UpdateOrderForSyncAsync(Order, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' The cached delegate and userState work as in the other async starters. The eventual
        ''' Order result is available only through the UpdateOrderForSyncCompleted event's args.
        ''' </summary>
        Public Overloads Sub UpdateOrderForSyncAsync(ByVal Order As Order, ByVal lastSync As Date, ByVal userState As Object)
            If (Me.UpdateOrderForSyncOperationCompleted Is Nothing) Then
                Me.UpdateOrderForSyncOperationCompleted = AddressOf Me.OnUpdateOrderForSyncOperationCompleted
            End If
            Me.InvokeAsync("UpdateOrderForSync", New Object() {Order, lastSync}, Me.UpdateOrderForSyncOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps Results into UpdateOrderForSyncCompletedEventArgs so handlers can read the
        ''' returned Order. A handler that ignores Error may read a result that was never produced.
        ''' </summary>
        Private Sub OnUpdateOrderForSyncOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateOrderForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateOrderForSyncCompleted(Me, New UpdateOrderForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This takes the same two arguments as UpdateOrderForSync but targets a separate server
        ''' operation under its own SOAPAction. Whatever extra work it performs happens entirely on
        ''' the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateOrderAndUpdateItemStockForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateOrderAndUpdateItemStockForSync(ByVal Order As Order, ByVal lastSync As Date) As Order
            Dim results() As Object = Me.Invoke("UpdateOrderAndUpdateItemStockForSync", New Object() {Order, lastSync})
            ' As with UpdateOrderForSync, the Order that comes back is a freshly deserialized
            ' object that is separate from the argument.
            Return CType(results(0),Order)
        End Function
        
        Public Overloads Sub UpdateOrderAndUpdateItemStockForSyncAsync(ByVal Order As Order, ByVal lastSync As Date)
            Me.UpdateOrderAndUpdateItemStockForSyncAsync(Order, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same start pattern as the other async starters. The string passed to InvokeAsync must
        ''' remain the exact synchronous method name UpdateOrderAndUpdateItemStockForSync.
        ''' </summary>
        Public Overloads Sub UpdateOrderAndUpdateItemStockForSyncAsync(ByVal Order As Order, ByVal lastSync As Date, ByVal userState As Object)
            If (Me.UpdateOrderAndUpdateItemStockForSyncOperationCompleted Is Nothing) Then
                Me.UpdateOrderAndUpdateItemStockForSyncOperationCompleted = AddressOf Me.OnUpdateOrderAndUpdateItemStockForSyncOperationCompleted
            End If
            Me.InvokeAsync("UpdateOrderAndUpdateItemStockForSync", New Object() {Order, lastSync}, Me.UpdateOrderAndUpdateItemStockForSyncOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the completion event only when it has subscribers. Its args carry the server's
        ''' Order as the first entry of Results.
        ''' </summary>
        Private Sub OnUpdateOrderAndUpdateItemStockForSyncOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateOrderAndUpdateItemStockForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateOrderAndUpdateItemStockForSyncCompleted(Me, New UpdateOrderAndUpdateItemStockForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' OrderItem is serialized as a whole into the wrapped request body alongside lastSync.
        ''' Only the Boolean reply comes back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateOrderItemForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateOrderItemForSync(ByVal OrderItem As OrderItem, ByVal lastSync As Date) As Boolean
            ' This is a blocking call. Faults become exceptions rather than a False result.
            Dim results() As Object = Me.Invoke("UpdateOrderItemForSync", New Object() {OrderItem, lastSync})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpdateOrderItemForSyncAsync(ByVal OrderItem As OrderItem, ByVal lastSync As Date)
            Me.UpdateOrderItemForSyncAsync(OrderItem, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the completion delegate on first use, then queues the request with the caller's
        ''' userState for correlation.
        ''' </summary>
        Public Overloads Sub UpdateOrderItemForSyncAsync(ByVal OrderItem As OrderItem, ByVal lastSync As Date, ByVal userState As Object)
            If (Me.UpdateOrderItemForSyncOperationCompleted Is Nothing) Then
                Me.UpdateOrderItemForSyncOperationCompleted = AddressOf Me.OnUpdateOrderItemForSyncOperationCompleted
            End If
            Me.InvokeAsync("UpdateOrderItemForSync", New Object() {OrderItem, lastSync}, Me.UpdateOrderItemForSyncOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The completion is delivered through UpdateOrderItemForSyncCompleted. Nothing is raised
        ''' if the event has no handlers.
        ''' </summary>
        Private Sub OnUpdateOrderItemForSyncOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateOrderItemForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateOrderItemForSyncCompleted(Me, New UpdateOrderItemForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' OrderItemImage and lastSync make up the request. Any image data the object carries is
        ''' serialized inline in the SOAP body.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateOrderItemImageForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateOrderItemImageForSync(ByVal OrderItemImage As OrderItemImage, ByVal lastSync As Date) As Boolean
            ' This is a blocking call that returns the server's Boolean from element 0 of the
            ' results.
            Dim results() As Object = Me.Invoke("UpdateOrderItemImageForSync", New Object() {OrderItemImage, lastSync})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpdateOrderItemImageForSyncAsync(ByVal OrderItemImage As OrderItemImage, ByVal lastSync As Date)
            Me.UpdateOrderItemImageForSyncAsync(OrderItemImage, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' The completion delegate is created only on the first call. The operation name matches
        ''' the synchronous method, which holds the SOAP metadata.
        ''' </summary>
        Public Overloads Sub UpdateOrderItemImageForSyncAsync(ByVal OrderItemImage As OrderItemImage, ByVal lastSync As Date, ByVal userState As Object)
            If (Me.UpdateOrderItemImageForSyncOperationCompleted Is Nothing) Then
                Me.UpdateOrderItemImageForSyncOperationCompleted = AddressOf Me.OnUpdateOrderItemImageForSyncOperationCompleted
            End If
            Me.InvokeAsync("UpdateOrderItemImageForSync", New Object() {OrderItemImage, lastSync}, Me.UpdateOrderItemImageForSyncOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the outcome in UpdateOrderItemImageForSyncCompletedEventArgs and raises it when
        ''' there are subscribers.
        ''' </summary>
        Private Sub OnUpdateOrderItemImageForSyncOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateOrderItemImageForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateOrderItemImageForSyncCompleted(Me, New UpdateOrderItemImageForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' OrderPayment is sent together with lastSync. The reply is a single Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdatePaymentForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdatePaymentForSync(ByVal OrderPayment As OrderPayment, ByVal lastSync As Date) As Boolean
            ' The call blocks until the server answers. A fault becomes an exception.
            Dim results() As Object = Me.Invoke("UpdatePaymentForSync", New Object() {OrderPayment, lastSync})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpdatePaymentForSyncAsync(ByVal OrderPayment As OrderPayment, ByVal lastSync As Date)
            Me.UpdatePaymentForSyncAsync(OrderPayment, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' The same delegate-caching and userState rules apply as for the other async starters.
        ''' </summary>
        Public Overloads Sub UpdatePaymentForSyncAsync(ByVal OrderPayment As OrderPayment, ByVal lastSync As Date, ByVal userState As Object)
            If (Me.UpdatePaymentForSyncOperationCompleted Is Nothing) Then
                Me.UpdatePaymentForSyncOperationCompleted = AddressOf Me.OnUpdatePaymentForSyncOperationCompleted
            End If
            Me.InvokeAsync("UpdatePaymentForSync", New Object() {OrderPayment, lastSync}, Me.UpdatePaymentForSyncOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UpdatePaymentForSyncCompleted only if a handler is attached. With no subscribers,
        ''' errors are not reported anywhere.
        ''' </summary>
        Private Sub OnUpdatePaymentForSyncOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdatePaymentForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdatePaymentForSyncCompleted(Me, New UpdatePaymentForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends only a user id and a flag, with no object payload. Like every call here, it still
        ''' carries the AuthenticationValue SOAP header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateUserForceRebuild", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateUserForceRebuild(ByVal UserID As Integer, ByVal ForceRebuild As Boolean) As Boolean
            ' The Integer and Boolean are boxed in parameter order and serialized as the UserID
            ' and ForceRebuild elements.
            Dim results() As Object = Me.Invoke("UpdateUserForceRebuild", New Object() {UserID, ForceRebuild})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpdateUserForceRebuildAsync(ByVal UserID As Integer, ByVal ForceRebuild As Boolean)
            Me.UpdateUserForceRebuildAsync(UserID, ForceRebuild, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the completion delegate, then queues the two values together with userState.
        ''' </summary>
        Public Overloads Sub UpdateUserForceRebuildAsync(ByVal UserID As Integer, ByVal ForceRebuild As Boolean, ByVal userState As Object)
            If (Me.UpdateUserForceRebuildOperationCompleted Is Nothing) Then
                Me.UpdateUserForceRebuildOperationCompleted = AddressOf Me.OnUpdateUserForceRebuildOperationCompleted
            End If
            Me.InvokeAsync("UpdateUserForceRebuild", New Object() {UserID, ForceRebuild}, Me.UpdateUserForceRebuildOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the Boolean reply in UpdateUserForceRebuildCompletedEventArgs for subscribers.
        ''' </summary>
        Private Sub OnUpdateUserForceRebuildOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateUserForceRebuildCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateUserForceRebuildCompleted(Me, New UpdateUserForceRebuildCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Username, Password and CompanyID are sent as ordinary parameters in the SOAP body, in
        ''' addition to the AuthenticationValue header. The Integer that comes back is cast without
        ''' interpretation, so its meaning is set by the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/TestConnection", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestConnection(ByVal Username As String, ByVal Password As String, ByVal CompanyID As Integer) As Integer
            ' This blocks until the server replies. An unreachable endpoint surfaces as an
            ' exception from Invoke, not as a special return value.
            Dim results() As Object = Me.Invoke("TestConnection", New Object() {Username, Password, CompanyID})
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub TestConnectionAsync(ByVal Username As String, ByVal Password As String, ByVal CompanyID As Integer)
            Me.TestConnectionAsync(Username, Password, CompanyID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The async form passes the same three values. The Integer result is read later from
        ''' TestConnectionCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub TestConnectionAsync(ByVal Username As String, ByVal Password As String, ByVal CompanyID As Integer, ByVal userState As Object)
            If (Me.TestConnectionOperationCompleted Is Nothing) Then
                Me.TestConnectionOperationCompleted = AddressOf Me.OnTestConnectionOperationCompleted
            End If
            Me.InvokeAsync("TestConnection", New Object() {Username, Password, CompanyID}, Me.TestConnectionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises TestConnectionCompleted only when it has subscribers. A connection failure then
        ''' appears in the args' Error rather than as a thrown exception.
        ''' </summary>
        Private Sub OnTestConnectionOperationCompleted(ByVal arg As Object)
            If (Not (Me.TestConnectionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TestConnectionCompleted(Me, New TestConnectionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one Version string and receives a Boolean. How the version is compared is left
        ''' entirely to the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/TestIntegration", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestIntegration(ByVal Version As String) As Boolean
            ' A Nothing Version is passed into the array as it is. The serializer decides how the
            ' element is written.
            Dim results() As Object = Me.Invoke("TestIntegration", New Object() {Version})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub TestIntegrationAsync(ByVal Version As String)
            Me.TestIntegrationAsync(Version, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the delegate on the first call, then queues TestIntegration with the caller's
        ''' userState.
        ''' </summary>
        Public Overloads Sub TestIntegrationAsync(ByVal Version As String, ByVal userState As Object)
            If (Me.TestIntegrationOperationCompleted Is Nothing) Then
                Me.TestIntegrationOperationCompleted = AddressOf Me.OnTestIntegrationOperationCompleted
            End If
            Me.InvokeAsync("TestIntegration", New Object() {Version}, Me.TestIntegrationOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the Boolean reply in TestIntegrationCompletedEventArgs when there are handlers.
        ''' </summary>
        Private Sub OnTestIntegrationOperationCompleted(ByVal arg As Object)
            If (Not (Me.TestIntegrationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TestIntegrationCompleted(Me, New TestIntegrationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends Username and Password as body parameters. The Integer company id that comes back
        ''' is whatever the server returns, and the proxy applies no check to it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetCompanyIDByCredentials", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCompanyIDByCredentials(ByVal Username As String, ByVal Password As String) As Integer
            ' The call blocks, and element 0 is cast to Integer.
            Dim results() As Object = Me.Invoke("GetCompanyIDByCredentials", New Object() {Username, Password})
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub GetCompanyIDByCredentialsAsync(ByVal Username As String, ByVal Password As String)
            Me.GetCompanyIDByCredentialsAsync(Username, Password, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same pattern: cached delegate, arguments in declared order, and userState for
        ''' correlation.
        ''' </summary>
        Public Overloads Sub GetCompanyIDByCredentialsAsync(ByVal Username As String, ByVal Password As String, ByVal userState As Object)
            If (Me.GetCompanyIDByCredentialsOperationCompleted Is Nothing) Then
                Me.GetCompanyIDByCredentialsOperationCompleted = AddressOf Me.OnGetCompanyIDByCredentialsOperationCompleted
            End If
            Me.InvokeAsync("GetCompanyIDByCredentials", New Object() {Username, Password}, Me.GetCompanyIDByCredentialsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetCompanyIDByCredentialsCompleted with the server's Integer in Results.
        ''' </summary>
        Private Sub OnGetCompanyIDByCredentialsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCompanyIDByCredentialsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCompanyIDByCredentialsCompleted(Me, New GetCompanyIDByCredentialsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' InsertLog is a Sub. Even so, Invoke waits for the server's response, so a server fault
        ''' is still thrown to the caller.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/InsertLog", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub InsertLog(ByVal Name As String, ByVal Message As String, ByVal ComputerName As String, ByVal UserID As Integer)
            ' The results array is discarded because the operation declares no return value.
            Me.Invoke("InsertLog", New Object() {Name, Message, ComputerName, UserID})
        End Sub
        
        Public Overloads Sub InsertLogAsync(ByVal Name As String, ByVal Message As String, ByVal ComputerName As String, ByVal UserID As Integer)
            Me.InsertLogAsync(Name, Message, ComputerName, UserID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the four log values in declared order. Completion is reported only through
        ''' InsertLogCompleted.
        ''' </summary>
        Public Overloads Sub InsertLogAsync(ByVal Name As String, ByVal Message As String, ByVal ComputerName As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.InsertLogOperationCompleted Is Nothing) Then
                Me.InsertLogOperationCompleted = AddressOf Me.OnInsertLogOperationCompleted
            End If
            Me.InvokeAsync("InsertLog", New Object() {Name, Message, ComputerName, UserID}, Me.InsertLogOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' There is no result to carry, so only Error, Cancelled and UserState reach subscribers.
        ''' </summary>
        Private Sub OnInsertLogOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertLogCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The plain AsyncCompletedEventArgs from System.ComponentModel is used here
                ' because the operation returns nothing and needs no typed Result.
                RaiseEvent InsertLogCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a table name and returns an array of IDCodePair values. The element type comes
        ''' from the service's schema, and the server decides which table names are accepted.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetIDRemote_CodePairs", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetIDRemote_CodePairs(ByVal TableName As String) As IDCodePair()
            Dim results() As Object = Me.Invoke("GetIDRemote_CodePairs", New Object() {TableName})
            ' Element 0 is cast directly to an IDCodePair array, so callers receive whatever array
            ' the deserializer built.
            Return CType(results(0),IDCodePair())
        End Function
        
        Public Overloads Sub GetIDRemote_CodePairsAsync(ByVal TableName As String)
            Me.GetIDRemote_CodePairsAsync(TableName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the delegate on first use, then queues GetIDRemote_CodePairs with the table name
        ''' and userState.
        ''' </summary>
        Public Overloads Sub GetIDRemote_CodePairsAsync(ByVal TableName As String, ByVal userState As Object)
            If (Me.GetIDRemote_CodePairsOperationCompleted Is Nothing) Then
                Me.GetIDRemote_CodePairsOperationCompleted = AddressOf Me.OnGetIDRemote_CodePairsOperationCompleted
            End If
            Me.InvokeAsync("GetIDRemote_CodePairs", New Object() {TableName}, Me.GetIDRemote_CodePairsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetIDRemote_CodePairsCompleted with the deserialized array in Results when
        ''' handlers exist.
        ''' </summary>
        Private Sub OnGetIDRemote_CodePairsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetIDRemote_CodePairsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetIDRemote_CodePairsCompleted(Me, New GetIDRemote_CodePairsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SetRecordStatus is a Sub that sends a table name, a record id and an integer status. The
        ''' meaning of the status values is defined by the server, not here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/SetRecordStatus", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SetRecordStatus(ByVal TableName As String, ByVal ID As Integer, ByVal Status As Integer)
            ' No return value is read, but faults from the server still propagate as exceptions.
            Me.Invoke("SetRecordStatus", New Object() {TableName, ID, Status})
        End Sub
        
        Public Overloads Sub SetRecordStatusAsync(ByVal TableName As String, ByVal ID As Integer, ByVal Status As Integer)
            Me.SetRecordStatusAsync(TableName, ID, Status, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the three values in declared order, with the delegate cached on its first use.
        ''' </summary>
        Public Overloads Sub SetRecordStatusAsync(ByVal TableName As String, ByVal ID As Integer, ByVal Status As Integer, ByVal userState As Object)
            If (Me.SetRecordStatusOperationCompleted Is Nothing) Then
                Me.SetRecordStatusOperationCompleted = AddressOf Me.OnSetRecordStatusOperationCompleted
            End If
            Me.InvokeAsync("SetRecordStatus", New Object() {TableName, ID, Status}, Me.SetRecordStatusOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Because the operation has no result, plain AsyncCompletedEventArgs is raised, carrying
        ''' only the error, cancellation flag and user state.
        ''' </summary>
        Private Sub OnSetRecordStatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetRecordStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetRecordStatusCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The return element is declared base64Binary, so the thumbnail bytes travel as base64
        ''' text and arrive as a Byte array. imageType, id and dimensions are sent as three wrapped
        ''' elements in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetThumbnailForImage", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetThumbnailForImage(ByVal imageType As ImageType, ByVal id As Integer, ByVal dimensions As Size) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' This blocks until the image data arrives. Large dimensions mean a larger response
            ' body that must be fully downloaded before the call returns.
            Dim results() As Object = Me.Invoke("GetThumbnailForImage", New Object() {imageType, id, dimensions})
            ' Element 0 holds the decoded bytes and is cast directly to a Byte array.
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Forwards to the four-argument overload with Nothing as userState, so completions from
        ''' this form carry no correlation object.
        ''' </summary>
        Public Overloads Sub GetThumbnailForImageAsync(ByVal imageType As ImageType, ByVal id As Integer, ByVal dimensions As Size)
            Me.GetThumbnailForImageAsync(imageType, id, dimensions, Nothing)
        End Sub
        
    End Class
    
End Namespace
