' Exposes order-related SOAP operations of a remote web service as strongly typed calls on a
' client proxy built on SoapHttpClientProtocol. Each operation has a blocking method that calls
' Invoke and casts the first result slot, plus a pair of Async overloads that call InvokeAsync
' with a completion delegate created on first use and kept in a per-operation field. When an
' asynchronous call finishes, the base class passes an InvokeCompletedEventArgs to that delegate's
' target, which repackages results, error, cancellation flag and user state into an
' operation-specific completed event. Every operation shown except GetStats is marked to send the
' AuthenticationValue member as a SOAP header, so that member should hold the intended header
' object before those calls; when it is Nothing, no header is written.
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
        ''' Completion target for the stock history sync operation. The base class passes the
        ''' finished call's InvokeCompletedEventArgs typed as Object, and this routine converts it
        ''' into the typed completed event.
        ''' </summary>
        Private Sub OnUpdateItemStockHistoryAndUpdateItemStockForSyncOperationCompleted(ByVal arg As Object)
            ' In VB, the hidden field named after the event plus "Event" holds the attached
            ' handlers. Testing it first skips building event args when no handler is listening.
            If (Not (Me.UpdateItemStockHistoryAndUpdateItemStockForSyncCompletedEvent) Is Nothing) Then
                ' The argument arrives typed as Object, so it is cast back to the
                ' InvokeCompletedEventArgs that InvokeAsync supplies. Any other type would throw
                ' InvalidCastException at this point.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on unchanged. When Error is
                ' set, Results holds no usable return value, so handlers should check Error before
                ' reading the result.
                RaiseEvent UpdateItemStockHistoryAndUpdateItemStockForSyncCompleted(Me, New UpdateItemStockHistoryAndUpdateItemStockForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetStats carries no SoapHeaderAttribute, so it sends only the token parameter in the
        ''' body and no header. The Wrapped style names the request element after the method and
        ''' makes each parameter a child element named after the VB parameter, so renaming a
        ''' parameter changes the wire format.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetStats", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetStats(ByVal token As String) As Integer()
            ' Invoke finds this method's SOAP metadata by the name string, so that string must
            ' match the VB method name exactly. The call blocks until the reply arrives. It throws
            ' SoapException for a SOAP fault and WebException for transport failures.
            Dim results() As Object = Me.Invoke("GetStats", New Object() {token})
            ' Slot 0 of the results array holds the return value. If the reply has no element for
            ' it, CType yields Nothing rather than an empty array, so callers should test for
            ' Nothing.
            Return CType(results(0),Integer())
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes a null user state. Completed events from several such
        ''' calls therefore cannot be told apart by their UserState.
        ''' </summary>
        Public Overloads Sub GetStatsAsync(ByVal token As String)
            Me.GetStatsAsync(token, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is returned unchanged in the completed event and is also the key that
        ''' CancelAsync uses, so each concurrent call that may need cancelling should have its own
        ''' object.
        ''' </summary>
        Public Overloads Sub GetStatsAsync(ByVal token As String, ByVal userState As Object)
            ' The delegate is created once and kept in the field, so later calls reuse it instead
            ' of allocating a new one. It must be assigned before InvokeAsync, because that call
            ' takes the field's current value.
            If (Me.GetStatsOperationCompleted Is Nothing) Then
                Me.GetStatsOperationCompleted = AddressOf Me.OnGetStatsOperationCompleted
            End If
            ' InvokeAsync returns at once. The completion delegate runs later through the
            ' synchronization context that was current at this call, so in a UI application the
            ' completed event fires on the UI thread.
            Me.InvokeAsync("GetStats", New Object() {token}, Me.GetStatsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the raw completion data for GetStats into GetStatsCompleted, using the same
        ''' pattern as every other completion routine in the class.
        ''' </summary>
        Private Sub OnGetStatsOperationCompleted(ByVal arg As Object)
            ' The handler check avoids building the event args object when no handler is attached.
            If (Not (Me.GetStatsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args receive the raw Results array, which exposes slot 0 as the
                ' integer array that GetStats returns.
                RaiseEvent GetStatsCompleted(Me, New GetStatsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Writes the AuthenticationValue member as a SOAP header on this request. The SoapAction
        ''' string identifies the server operation and must match what the service expects.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/SetOrderStatus", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SetOrderStatus(ByVal OrderID As Integer, ByVal OrderStatusID As Integer)
            ' No return value is declared, so the results array is discarded. Success is known
            ' only because no exception was thrown.
            Me.Invoke("SetOrderStatus", New Object() {OrderID, OrderStatusID})
        End Sub
        
        ''' <summary>
        ''' Passes a null user state to the full overload.
        ''' </summary>
        Public Overloads Sub SetOrderStatusAsync(ByVal OrderID As Integer, ByVal OrderStatusID As Integer)
            Me.SetOrderStatusAsync(OrderID, OrderStatusID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Both IDs are sent as int elements in the order they appear in the argument array. That
        ''' order must match the parameter list, because Invoke maps values to parameters by
        ''' position.
        ''' </summary>
        Public Overloads Sub SetOrderStatusAsync(ByVal OrderID As Integer, ByVal OrderStatusID As Integer, ByVal userState As Object)
            ' Lazy, one-time creation of the completion delegate, as in the other Async overloads.
            If (Me.SetOrderStatusOperationCompleted Is Nothing) Then
                Me.SetOrderStatusOperationCompleted = AddressOf Me.OnSetOrderStatusOperationCompleted
            End If
            ' The header attribute on SetOrderStatus applies here too, because InvokeAsync uses
            ' the same method metadata that the name string looks up.
            Me.InvokeAsync("SetOrderStatus", New Object() {OrderID, OrderStatusID}, Me.SetOrderStatusOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion target for SetOrderStatus, which returns no payload.
        ''' </summary>
        Private Sub OnSetOrderStatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetOrderStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' With no result to carry, the plain AsyncCompletedEventArgs is used, so handlers
                ' get only the error, the cancellation flag and the user state.
                RaiseEvent SetOrderStatusCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' IsNullable:=true on the return value lets the reply mark the balance as xsi:nil. That
        ''' deserializes to a Nullable(Of Decimal) with no value, instead of failing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetBalanceForOrder", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBalanceForOrder(ByVal orderID As Integer) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> System.Nullable(Of Decimal)
            ' A single int parameter is wrapped in the GetBalanceForOrder request element.
            Dim results() As Object = Me.Invoke("GetBalanceForOrder", New Object() {orderID})
            ' CType of Nothing to Nullable(Of Decimal) gives an empty Nullable. HasValue therefore
            ' tells a nil reply apart from a real balance of 0.
            Return CType(results(0),System.Nullable(Of Decimal))
        End Function
        
        ''' <summary>
        ''' Passes a null user state to the full overload.
        ''' </summary>
        Public Overloads Sub GetBalanceForOrderAsync(ByVal orderID As Integer)
            Me.GetBalanceForOrderAsync(orderID, Nothing)
        End Sub
        
        Public Overloads Sub GetBalanceForOrderAsync(ByVal orderID As Integer, ByVal userState As Object)
            ' The delegate is created on first use and reused by every later call.
            If (Me.GetBalanceForOrderOperationCompleted Is Nothing) Then
                Me.GetBalanceForOrderOperationCompleted = AddressOf Me.OnGetBalanceForOrderOperationCompleted
            End If
            Me.InvokeAsync("GetBalanceForOrder", New Object() {orderID}, Me.GetBalanceForOrderOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetBalanceForOrderOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetBalanceForOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args wrap Results so that handlers can read the nullable balance from
                ' slot 0.
                RaiseEvent GetBalanceForOrderCompleted(Me, New GetBalanceForOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The exclude array is serialized as a sequence of int elements. lastSync is sent as an
        ''' xs:dateTime whose offset depends on the Date value's Kind, so a Local and a Utc value
        ''' for the same clock time are sent as different instants.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetOrdersForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOrdersForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As Order()
            ' If excludeList is Nothing, the serializer leaves that element out of the request. An
            ' empty array produces an empty wrapper element.
            Dim results() As Object = Me.Invoke("GetOrdersForSync", New Object() {excludeList, lastSync})
            ' The reply is cast to an Order array. A reply with no element gives Nothing, not an
            ' empty array.
            Return CType(results(0),Order())
        End Function
        
        Public Overloads Sub GetOrdersForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
            ' Passes a null user state to the full overload.
            Me.GetOrdersForSyncAsync(excludeList, lastSync, Nothing)
        End Sub
        
        Public Overloads Sub GetOrdersForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
            If (Me.GetOrdersForSyncOperationCompleted Is Nothing) Then
                Me.GetOrdersForSyncOperationCompleted = AddressOf Me.OnGetOrdersForSyncOperationCompleted
            End If
            ' The excludeList array is captured by reference in the argument array. Changing its
            ' contents before the request is serialized would change what gets sent.
            Me.InvokeAsync("GetOrdersForSync", New Object() {excludeList, lastSync}, Me.GetOrdersForSyncOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOrdersForSyncOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetOrdersForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOrdersForSyncCompleted(Me, New GetOrdersForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a single Order looked up by its integer ID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetOrderByID", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOrderByID(ByVal ID As Integer) As Order
            Dim results() As Object = Me.Invoke("GetOrderByID", New Object() {ID})
            ' If the reply's element is absent or nil, the method returns Nothing, so callers
            ' should test for it before using the order.
            Return CType(results(0),Order)
        End Function
        
        Public Overloads Sub GetOrderByIDAsync(ByVal ID As Integer)
            Me.GetOrderByIDAsync(ID, Nothing)
        End Sub
        
        Public Overloads Sub GetOrderByIDAsync(ByVal ID As Integer, ByVal userState As Object)
            If (Me.GetOrderByIDOperationCompleted Is Nothing) Then
                Me.GetOrderByIDOperationCompleted = AddressOf Me.OnGetOrderByIDOperationCompleted
            End If
            ' One-element argument array matching the single ID parameter.
            Me.InvokeAsync("GetOrderByID", New Object() {ID}, Me.GetOrderByIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOrderByIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetOrderByIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOrderByIDCompleted(Me, New GetOrderByIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Single-order lookup by the Remote_Code string. GetOrdersByRemote_Code below takes the
        ''' same argument and returns an array instead.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetOrderByRemote_Code", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOrderByRemote_Code(ByVal Remote_Code As String) As Order
            Dim results() As Object = Me.Invoke("GetOrderByRemote_Code", New Object() {Remote_Code})
            ' Nothing here is possible when no order comes back.
            Return CType(results(0),Order)
        End Function
        
        Public Overloads Sub GetOrderByRemote_CodeAsync(ByVal Remote_Code As String)
            Me.GetOrderByRemote_CodeAsync(Remote_Code, Nothing)
        End Sub
        
        Public Overloads Sub GetOrderByRemote_CodeAsync(ByVal Remote_Code As String, ByVal userState As Object)
            If (Me.GetOrderByRemote_CodeOperationCompleted Is Nothing) Then
                Me.GetOrderByRemote_CodeOperationCompleted = AddressOf Me.OnGetOrderByRemote_CodeOperationCompleted
            End If
            ' Remote_Code is sent as a string element. A Nothing string is left out of the request
            ' rather than sent as empty text.
            Me.InvokeAsync("GetOrderByRemote_Code", New Object() {Remote_Code}, Me.GetOrderByRemote_CodeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOrderByRemote_CodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetOrderByRemote_CodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOrderByRemote_CodeCompleted(Me, New GetOrderByRemote_CodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Array-returning counterpart of GetOrderByRemote_Code, for codes that may match more than
        ''' one order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetOrdersByRemote_Code", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOrdersByRemote_Code(ByVal Remote_Code As String) As Order()
            Dim results() As Object = Me.Invoke("GetOrdersByRemote_Code", New Object() {Remote_Code})
            ' The cast gives Nothing rather than an empty array when the reply carries no element.
            Return CType(results(0),Order())
        End Function
        
        Public Overloads Sub GetOrdersByRemote_CodeAsync(ByVal Remote_Code As String)
            Me.GetOrdersByRemote_CodeAsync(Remote_Code, Nothing)
        End Sub
        
        Public Overloads Sub GetOrdersByRemote_CodeAsync(ByVal Remote_Code As String, ByVal userState As Object)
            If (Me.GetOrdersByRemote_CodeOperationCompleted Is Nothing) Then
                Me.GetOrdersByRemote_CodeOperationCompleted = AddressOf Me.OnGetOrdersByRemote_CodeOperationCompleted
            End If
            Me.InvokeAsync("GetOrdersByRemote_Code", New Object() {Remote_Code}, Me.GetOrdersByRemote_CodeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOrdersByRemote_CodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetOrdersByRemote_CodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOrdersByRemote_CodeCompleted(Me, New GetOrdersByRemote_CodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks orders up by purchase order number together with a delivery date. The date goes
        ''' over the wire as xs:dateTime, so its time part and Kind are sent as well as the calendar
        ''' day.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetOrdersByPurchase_Order_NoAndDelivery_Date", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOrdersByPurchase_Order_NoAndDelivery_Date(ByVal Purchase_Order_No As String, ByVal Delivery_Date As Date) As Order()
            ' The two values are placed in parameter order: the number first, then the date.
            Dim results() As Object = Me.Invoke("GetOrdersByPurchase_Order_NoAndDelivery_Date", New Object() {Purchase_Order_No, Delivery_Date})
            Return CType(results(0),Order())
        End Function
        
        Public Overloads Sub GetOrdersByPurchase_Order_NoAndDelivery_DateAsync(ByVal Purchase_Order_No As String, ByVal Delivery_Date As Date)
            Me.GetOrdersByPurchase_Order_NoAndDelivery_DateAsync(Purchase_Order_No, Delivery_Date, Nothing)
        End Sub
        
        Public Overloads Sub GetOrdersByPurchase_Order_NoAndDelivery_DateAsync(ByVal Purchase_Order_No As String, ByVal Delivery_Date As Date, ByVal userState As Object)
            If (Me.GetOrdersByPurchase_Order_NoAndDelivery_DateOperationCompleted Is Nothing) Then
                Me.GetOrdersByPurchase_Order_NoAndDelivery_DateOperationCompleted = AddressOf Me.OnGetOrdersByPurchase_Order_NoAndDelivery_DateOperationCompleted
            End If
            ' The same two values are passed in the same order as in the blocking call, so both
            ' paths send identical requests.
            Me.InvokeAsync("GetOrdersByPurchase_Order_NoAndDelivery_Date", New Object() {Purchase_Order_No, Delivery_Date}, Me.GetOrdersByPurchase_Order_NoAndDelivery_DateOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOrdersByPurchase_Order_NoAndDelivery_DateOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetOrdersByPurchase_Order_NoAndDelivery_DateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOrdersByPurchase_Order_NoAndDelivery_DateCompleted(Me, New GetOrdersByPurchase_Order_NoAndDelivery_DateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two Boolean flags travel alongside the status ID as xs:boolean elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetOrdersByOrderStatusID", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOrdersByOrderStatusID(ByVal OrderStatusID As Integer, ByVal NewOrdersOnly As Boolean, ByVal ExcludeHold_Credit As Boolean) As Order()
            ' Three arguments in declaration order. Swapping the two Booleans would still compile
            ' but would send the wrong values.
            Dim results() As Object = Me.Invoke("GetOrdersByOrderStatusID", New Object() {OrderStatusID, NewOrdersOnly, ExcludeHold_Credit})
            Return CType(results(0),Order())
        End Function
        
        Public Overloads Sub GetOrdersByOrderStatusIDAsync(ByVal OrderStatusID As Integer, ByVal NewOrdersOnly As Boolean, ByVal ExcludeHold_Credit As Boolean)
            ' Passes a null user state to the full overload.
            Me.GetOrdersByOrderStatusIDAsync(OrderStatusID, NewOrdersOnly, ExcludeHold_Credit, Nothing)
        End Sub
        
        Public Overloads Sub GetOrdersByOrderStatusIDAsync(ByVal OrderStatusID As Integer, ByVal NewOrdersOnly As Boolean, ByVal ExcludeHold_Credit As Boolean, ByVal userState As Object)
            If (Me.GetOrdersByOrderStatusIDOperationCompleted Is Nothing) Then
                Me.GetOrdersByOrderStatusIDOperationCompleted = AddressOf Me.OnGetOrdersByOrderStatusIDOperationCompleted
            End If
            ' The argument array mirrors the blocking call so that both paths serialize the same
            ' way.
            Me.InvokeAsync("GetOrdersByOrderStatusID", New Object() {OrderStatusID, NewOrdersOnly, ExcludeHold_Credit}, Me.GetOrdersByOrderStatusIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOrdersByOrderStatusIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetOrdersByOrderStatusIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOrdersByOrderStatusIDCompleted(Me, New GetOrdersByOrderStatusIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Extends the status query with an array of order type IDs, serialized as a sequence of
        ''' int elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetOrdersByOrderTypeIDAndOrderStatusID", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOrdersByOrderTypeIDAndOrderStatusID(ByVal OrderTypeIDs() As Integer, ByVal OrderStatusID As Integer, ByVal NewOrdersOnly As Boolean, ByVal ExcludeHold_Credit As Boolean) As Order()
            ' Four arguments in declaration order, with the array first. A Nothing array is left
            ' out of the request.
            Dim results() As Object = Me.Invoke("GetOrdersByOrderTypeIDAndOrderStatusID", New Object() {OrderTypeIDs, OrderStatusID, NewOrdersOnly, ExcludeHold_Credit})
            Return CType(results(0),Order())
        End Function
        
        Public Overloads Sub GetOrdersByOrderTypeIDAndOrderStatusIDAsync(ByVal OrderTypeIDs() As Integer, ByVal OrderStatusID As Integer, ByVal NewOrdersOnly As Boolean, ByVal ExcludeHold_Credit As Boolean)
            Me.GetOrdersByOrderTypeIDAndOrderStatusIDAsync(OrderTypeIDs, OrderStatusID, NewOrdersOnly, ExcludeHold_Credit, Nothing)
        End Sub
        
        Public Overloads Sub GetOrdersByOrderTypeIDAndOrderStatusIDAsync(ByVal OrderTypeIDs() As Integer, ByVal OrderStatusID As Integer, ByVal NewOrdersOnly As Boolean, ByVal ExcludeHold_Credit As Boolean, ByVal userState As Object)
            ' One-time delegate creation for this operation.
            If (Me.GetOrdersByOrderTypeIDAndOrderStatusIDOperationCompleted Is Nothing) Then
                Me.GetOrdersByOrderTypeIDAndOrderStatusIDOperationCompleted = AddressOf Me.OnGetOrdersByOrderTypeIDAndOrderStatusIDOperationCompleted
            End If
            Me.InvokeAsync("GetOrdersByOrderTypeIDAndOrderStatusID", New Object() {OrderTypeIDs, OrderStatusID, NewOrdersOnly, ExcludeHold_Credit}, Me.GetOrdersByOrderTypeIDAndOrderStatusIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOrdersByOrderTypeIDAndOrderStatusIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetOrdersByOrderTypeIDAndOrderStatusIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args carry the Order array from slot 0 of Results.
                RaiseEvent GetOrdersByOrderTypeIDAndOrderStatusIDCompleted(Me, New GetOrdersByOrderTypeIDAndOrderStatusIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns only the integer ID for a Remote_Code instead of a whole Order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetOrderIDByRemote_Code", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOrderIDByRemote_Code(ByVal Remote_Code As String) As Integer
            Dim results() As Object = Me.Invoke("GetOrderIDByRemote_Code", New Object() {Remote_Code})
            ' Under VB conversion rules, CType of Nothing to Integer gives 0, so a reply with no
            ' value reads as ID 0.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub GetOrderIDByRemote_CodeAsync(ByVal Remote_Code As String)
            Me.GetOrderIDByRemote_CodeAsync(Remote_Code, Nothing)
        End Sub
        
        Public Overloads Sub GetOrderIDByRemote_CodeAsync(ByVal Remote_Code As String, ByVal userState As Object)
            If (Me.GetOrderIDByRemote_CodeOperationCompleted Is Nothing) Then
                Me.GetOrderIDByRemote_CodeOperationCompleted = AddressOf Me.OnGetOrderIDByRemote_CodeOperationCompleted
            End If
            ' The Remote_Code string is the only argument sent.
            Me.InvokeAsync("GetOrderIDByRemote_Code", New Object() {Remote_Code}, Me.GetOrderIDByRemote_CodeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOrderIDByRemote_CodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetOrderIDByRemote_CodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOrderIDByRemote_CodeCompleted(Me, New GetOrderIDByRemote_CodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Field1 names the criterion and Value1 is its value, typed as Object.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetOrderByCriteria", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOrderByCriteria(ByVal Field1 As String, ByVal Value1 As Object) As Order
            ' Because Value1 is an Object, the serializer writes its runtime type with xsi:type.
            ' It must be a type the XmlSerializer can handle, such as a string, number or date, or
            ' serialization fails before anything is sent.
            Dim results() As Object = Me.Invoke("GetOrderByCriteria", New Object() {Field1, Value1})
            Return CType(results(0),Order)
        End Function
        
        Public Overloads Sub GetOrderByCriteriaAsync(ByVal Field1 As String, ByVal Value1 As Object)
            Me.GetOrderByCriteriaAsync(Field1, Value1, Nothing)
        End Sub
        
        ''' <summary>
        ''' Value1 has the same serialization constraint here as in the blocking call.
        ''' </summary>
        Public Overloads Sub GetOrderByCriteriaAsync(ByVal Field1 As String, ByVal Value1 As Object, ByVal userState As Object)
            If (Me.GetOrderByCriteriaOperationCompleted Is Nothing) Then
                Me.GetOrderByCriteriaOperationCompleted = AddressOf Me.OnGetOrderByCriteriaOperationCompleted
            End If
            Me.InvokeAsync("GetOrderByCriteria", New Object() {Field1, Value1}, Me.GetOrderByCriteriaOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOrderByCriteriaOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetOrderByCriteriaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOrderByCriteriaCompleted(Me, New GetOrderByCriteriaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds a paid flag to the criteria lookup and returns an array of orders rather than a
        ''' single order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetOrdersByCriteriaAndPaid", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOrdersByCriteriaAndPaid(ByVal Field1 As String, ByVal Value1 As Object, ByVal paid As Boolean) As Order()
            ' Field1, Value1 and paid are sent in declaration order.
            Dim results() As Object = Me.Invoke("GetOrdersByCriteriaAndPaid", New Object() {Field1, Value1, paid})
            Return CType(results(0),Order())
        End Function
        
        Public Overloads Sub GetOrdersByCriteriaAndPaidAsync(ByVal Field1 As String, ByVal Value1 As Object, ByVal paid As Boolean)
            Me.GetOrdersByCriteriaAndPaidAsync(Field1, Value1, paid, Nothing)
        End Sub
        
        Public Overloads Sub GetOrdersByCriteriaAndPaidAsync(ByVal Field1 As String, ByVal Value1 As Object, ByVal paid As Boolean, ByVal userState As Object)
            If (Me.GetOrdersByCriteriaAndPaidOperationCompleted Is Nothing) Then
                Me.GetOrdersByCriteriaAndPaidOperationCompleted = AddressOf Me.OnGetOrdersByCriteriaAndPaidOperationCompleted
            End If
            ' The argument array matches the blocking call.
            Me.InvokeAsync("GetOrdersByCriteriaAndPaid", New Object() {Field1, Value1, paid}, Me.GetOrdersByCriteriaAndPaidOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOrdersByCriteriaAndPaidOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetOrdersByCriteriaAndPaidCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOrdersByCriteriaAndPaidCompleted(Me, New GetOrdersByCriteriaAndPaidCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The Order argument is serialized from its public members. The returned Order is a new
        ''' deserialized object, not the one that was passed in.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/InsertOrder", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertOrder(ByVal Order As Order) As Order
            ' Any values the server sets come back only on the returned instance, so callers
            ' should use the result rather than the argument.
            Dim results() As Object = Me.Invoke("InsertOrder", New Object() {Order})
            ' Nothing is returned if the reply carries no Order element.
            Return CType(results(0),Order)
        End Function
        
        Public Overloads Sub InsertOrderAsync(ByVal Order As Order)
            Me.InsertOrderAsync(Order, Nothing)
        End Sub
        
        Public Overloads Sub InsertOrderAsync(ByVal Order As Order, ByVal userState As Object)
            If (Me.InsertOrderOperationCompleted Is Nothing) Then
                Me.InsertOrderOperationCompleted = AddressOf Me.OnInsertOrderOperationCompleted
            End If
            ' The caller's Order object is captured in the argument array, and changes made to it
            ' before serialization are sent.
            Me.InvokeAsync("InsertOrder", New Object() {Order}, Me.InsertOrderOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertOrderOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args expose the server's returned Order from slot 0.
                RaiseEvent InsertOrderCompleted(Me, New InsertOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request shape as InsertOrder, sent as a separate SOAP operation under its own
        ''' SoapAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/InsertOrderAndUpdateItemStock", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertOrderAndUpdateItemStock(ByVal Order As Order) As Order
            ' The Order is wrapped in the InsertOrderAndUpdateItemStock request element.
            Dim results() As Object = Me.Invoke("InsertOrderAndUpdateItemStock", New Object() {Order})
            ' As with InsertOrder, callers should use the returned instance rather than the
            ' argument.
            Return CType(results(0),Order)
        End Function
        
        Public Overloads Sub InsertOrderAndUpdateItemStockAsync(ByVal Order As Order)
            ' Passes a null user state to the full overload, so the completed event cannot tell
            ' this call apart from other null-state calls.
            Me.InsertOrderAndUpdateItemStockAsync(Order, Nothing)
        End Sub
        
    End Class
    
End Namespace
