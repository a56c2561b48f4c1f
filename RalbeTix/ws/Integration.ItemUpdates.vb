' Calls item-related SOAP operations of the remote service, one method group per operation, by way
' of the base class Invoke and InvokeAsync. Most operations come as a set. A synchronous method
' packs its arguments into an Object array in parameter order, calls Invoke with the operation
' name and casts the first element of the returned array. An Async overload without userState
' forwards Nothing to the overload that takes one. That overload lazily builds a completion
' callback and calls InvokeAsync, and a private handler turns the InvokeCompletedEventArgs into a
' typed completed event. Every synchronous method shown carries the AuthenticationValue member as
' a SOAP header.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws
    
    Partial Public Class Integration
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Sub GetItemIDByRemote_CodeAsync(ByVal Remote_Code As String, ByVal userState As Object)
            ' The callback delegate is built on the first asynchronous call and kept in this
            ' field, so later calls for the same operation reuse one delegate instance instead of
            ' creating a new one each time.
            If (Me.GetItemIDByRemote_CodeOperationCompleted Is Nothing) Then
                Me.GetItemIDByRemote_CodeOperationCompleted = AddressOf Me.OnGetItemIDByRemote_CodeOperationCompleted
            End If
            ' InvokeAsync returns at once, so a transport error or SOAP fault is not thrown here
            ' but delivered later to the callback. The name string must match a SOAP-attributed
            ' method of this class exactly, because the base class looks up serialization metadata
            ' and headers by that name.
            Me.InvokeAsync("GetItemIDByRemote_Code", New Object() {Remote_Code}, Me.GetItemIDByRemote_CodeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous call finishes, posted through the synchronization context
        ''' captured when InvokeAsync was called, for example the UI thread in a forms application.
        ''' </summary>
        Private Sub OnGetItemIDByRemote_CodeOperationCompleted(ByVal arg As Object)
            ' Tests the event's backing delegate. With no subscribers, the outcome of the call is
            ' dropped without notice, including any error.
            If (Not (Me.GetItemIDByRemote_CodeCompletedEvent) Is Nothing) Then
                ' The parameter is typed Object because the callback is a SendOrPostCallback, and
                ' the base class passes an InvokeCompletedEventArgs in it.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error carries any exception from the call and Cancelled reports a cancel, so
                ' subscribers must check both before reading anything derived from Results.
                RaiseEvent GetItemIDByRemote_CodeCompleted(Me, New GetItemIDByRemote_CodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/SetItemStatusByByRemote_Codes", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Sub SetItemStatusByByRemote_Codes(ByVal Remote_Codes() As String, ByRef Status As Integer, ByVal NotIn As Boolean)
            ' With the wrapped document/literal style, the three values become child elements of
            ' one request element named after the operation. Since the operation itself returns
            ' nothing, the response array holds only the ByRef Status value.
            Dim results() As Object = Me.Invoke("SetItemStatusByByRemote_Codes", New Object() {Remote_Codes, Status, NotIn})
            ' Copies the server's Status back into the caller's variable. For example, passing 3
            ' when the server answers 5 leaves the caller's variable at 5.
            Status = CType(results(0),Integer)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetItemStatusByByRemote_CodesAsync(ByVal Remote_Codes() As String, ByVal Status As Integer, ByVal NotIn As Boolean)
            ' Status is ByVal on the asynchronous path, so any value the server sends back can
            ' only reach the caller through the completed event's results.
            Me.SetItemStatusByByRemote_CodesAsync(Remote_Codes, Status, NotIn, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetItemStatusByByRemote_CodesAsync(ByVal Remote_Codes() As String, ByVal Status As Integer, ByVal NotIn As Boolean, ByVal userState As Object)
            ' The callback is created once per proxy instance and shared by all asynchronous calls
            ' of this operation.
            If (Me.SetItemStatusByByRemote_CodesOperationCompleted Is Nothing) Then
                Me.SetItemStatusByByRemote_CodesOperationCompleted = AddressOf Me.OnSetItemStatusByByRemote_CodesOperationCompleted
            End If
            ' Arguments are packed in the same order as the synchronous method's parameters, since
            ' the serializer maps array positions to those parameters. Reordering either one alone
            ' would send values under the wrong elements.
            Me.InvokeAsync("SetItemStatusByByRemote_Codes", New Object() {Remote_Codes, Status, NotIn}, Me.SetItemStatusByByRemote_CodesOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetItemStatusByByRemote_CodesOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetItemStatusByByRemote_CodesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw results array is handed on unchanged, so the Status value returned by
                ' the server travels inside it.
                RaiseEvent SetItemStatusByByRemote_CodesCompleted(Me, New SetItemStatusByByRemote_CodesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/InsertItem", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertItem(ByVal Item As Item) As Integer
            ' The server's integer answer is the first and only element of the results array,
            ' because the operation has no ByRef parameters.
            Dim results() As Object = Me.Invoke("InsertItem", New Object() {Item})
            ' CType unboxes the returned value to Integer. No other element of the array is read.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertItemAsync(ByVal Item As Item)
            ' Passes Nothing as userState, so overlapping calls started through this overload
            ' cannot be told apart by state in the completed event.
            Me.InsertItemAsync(Item, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertItemAsync(ByVal Item As Item, ByVal userState As Object)
            ' Lazily wires the private handler below as the completion callback.
            If (Me.InsertItemOperationCompleted Is Nothing) Then
                Me.InsertItemOperationCompleted = AddressOf Me.OnInsertItemOperationCompleted
            End If
            ' The Item instance is serialized when the request is built, and the integer result
            ' reaches subscribers only through the completed event.
            Me.InvokeAsync("InsertItem", New Object() {Item}, Me.InsertItemOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertItemOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertItemCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied straight from the base class
                ' arguments into the operation-specific event args.
                RaiseEvent InsertItemCompleted(Me, New InsertItemCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateItem", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateItem(ByVal Item As Item) As Boolean
            ' A False answer from the server is returned as a normal value and not raised as an
            ' error, so callers must test it. Transport problems and SOAP faults still surface as
            ' exceptions from Invoke.
            Dim results() As Object = Me.Invoke("UpdateItem", New Object() {Item})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateItemAsync(ByVal Item As Item)
            ' Forwards to the userState overload with Nothing as the state.
            Me.UpdateItemAsync(Item, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateItemAsync(ByVal Item As Item, ByVal userState As Object)
            If (Me.UpdateItemOperationCompleted Is Nothing) Then
                Me.UpdateItemOperationCompleted = AddressOf Me.OnUpdateItemOperationCompleted
            End If
            ' Same operation name and argument array as the synchronous UpdateItem, so the base
            ' class applies the same header and serialization rules.
            Me.InvokeAsync("UpdateItem", New Object() {Item}, Me.UpdateItemOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateItemOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateItemCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateItemCompleted(Me, New UpdateItemCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateItemWithInStockCount", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateItemWithInStockCount(ByVal Item As Item, ByVal inStockCount As Decimal) As Boolean
            ' inStockCount is a Decimal, which is written as an exact base-ten value rather than a
            ' binary approximation. The two arguments are sent in this order, matching the
            ' method's parameters.
            Dim results() As Object = Me.Invoke("UpdateItemWithInStockCount", New Object() {Item, inStockCount})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateItemWithInStockCountAsync(ByVal Item As Item, ByVal inStockCount As Decimal)
            ' Forwards without a userState, so completions carry Nothing as their state.
            Me.UpdateItemWithInStockCountAsync(Item, inStockCount, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateItemWithInStockCountAsync(ByVal Item As Item, ByVal inStockCount As Decimal, ByVal userState As Object)
            If (Me.UpdateItemWithInStockCountOperationCompleted Is Nothing) Then
                Me.UpdateItemWithInStockCountOperationCompleted = AddressOf Me.OnUpdateItemWithInStockCountOperationCompleted
            End If
            ' Passes the Item and the count together in one request. Both values are read when the
            ' request is serialized, not when this method returns.
            Me.InvokeAsync("UpdateItemWithInStockCount", New Object() {Item, inStockCount}, Me.UpdateItemWithInStockCountOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateItemWithInStockCountOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateItemWithInStockCountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateItemWithInStockCountCompleted(Me, New UpdateItemWithInStockCountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateItemWithoutInStock", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateItemWithoutInStock(ByVal Item As Item) As Boolean
            ' Sends only the Item, without any count parameter. The Boolean answer is the first
            ' element of the response array.
            Dim results() As Object = Me.Invoke("UpdateItemWithoutInStock", New Object() {Item})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateItemWithoutInStockAsync(ByVal Item As Item)
            Me.UpdateItemWithoutInStockAsync(Item, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateItemWithoutInStockAsync(ByVal Item As Item, ByVal userState As Object)
            ' Builds this operation's callback on first use and keeps it for later calls.
            If (Me.UpdateItemWithoutInStockOperationCompleted Is Nothing) Then
                Me.UpdateItemWithoutInStockOperationCompleted = AddressOf Me.OnUpdateItemWithoutInStockOperationCompleted
            End If
            ' The outcome reaches callers only through the UpdateItemWithoutInStockCompleted
            ' event, raised by the handler below.
            Me.InvokeAsync("UpdateItemWithoutInStock", New Object() {Item}, Me.UpdateItemWithoutInStockOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateItemWithoutInStockOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateItemWithoutInStockCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateItemWithoutInStockCompleted(Me, New UpdateItemWithoutInStockCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetOrderItemQty", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOrderItemQty(ByVal ItemID As Integer, ByVal OrderTypeIDs() As Integer) As Double
            ' OrderTypeIDs is serialized as a repeated element inside the request. For example,
            ' ItemID 7 with {1, 2} sends 7 together with both ids in a single call.
            Dim results() As Object = Me.Invoke("GetOrderItemQty", New Object() {ItemID, OrderTypeIDs})
            ' The quantity comes back as a Double. Unlike the Decimal count sent by
            ' UpdateItemWithInStockCount, it may carry binary rounding.
            Return CType(results(0),Double)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetOrderItemQtyAsync(ByVal ItemID As Integer, ByVal OrderTypeIDs() As Integer)
            ' Convenience overload that supplies Nothing for userState.
            Me.GetOrderItemQtyAsync(ItemID, OrderTypeIDs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetOrderItemQtyAsync(ByVal ItemID As Integer, ByVal OrderTypeIDs() As Integer, ByVal userState As Object)
            If (Me.GetOrderItemQtyOperationCompleted Is Nothing) Then
                Me.GetOrderItemQtyOperationCompleted = AddressOf Me.OnGetOrderItemQtyOperationCompleted
            End If
            ' The integer and the array are packed in parameter order, just as in the synchronous
            ' call.
            Me.InvokeAsync("GetOrderItemQty", New Object() {ItemID, OrderTypeIDs}, Me.GetOrderItemQtyOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOrderItemQtyOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetOrderItemQtyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers receive the raw results array, from which the Double quantity is
                ' taken.
                RaiseEvent GetOrderItemQtyCompleted(Me, New GetOrderItemQtyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetItemIn_StockTotal", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetItemIn_StockTotal(ByVal ItemID As Integer) As Double
            ' Only the item identifier is sent, and the total comes back as the single element of
            ' the results array.
            Dim results() As Object = Me.Invoke("GetItemIn_StockTotal", New Object() {ItemID})
            ' CType unboxes the returned Double directly. No conversion from another numeric type
            ' is written here.
            Return CType(results(0),Double)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetItemIn_StockTotalAsync(ByVal ItemID As Integer)
            Me.GetItemIn_StockTotalAsync(ItemID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetItemIn_StockTotalAsync(ByVal ItemID As Integer, ByVal userState As Object)
            ' The callback is created once and reused for every later asynchronous request of this
            ' operation.
            If (Me.GetItemIn_StockTotalOperationCompleted Is Nothing) Then
                Me.GetItemIn_StockTotalOperationCompleted = AddressOf Me.OnGetItemIn_StockTotalOperationCompleted
            End If
            ' The ItemID is boxed into the argument array, and the Double total reaches
            ' subscribers through the completed event.
            Me.InvokeAsync("GetItemIn_StockTotal", New Object() {ItemID}, Me.GetItemIn_StockTotalOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetItemIn_StockTotalOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetItemIn_StockTotalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetItemIn_StockTotalCompleted(Me, New GetItemIn_StockTotalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetRelatedItemIDs", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRelatedItemIDs(ByVal ItemID As Integer) As Integer()
            ' The response's first element holds the deserialized Integer array.
            Dim results() As Object = Me.Invoke("GetRelatedItemIDs", New Object() {ItemID})
            ' CType to Integer() casts the array reference without copying its contents. If the
            ' response holds no array, Nothing passes through to the caller.
            Return CType(results(0),Integer())
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetRelatedItemIDsAsync(ByVal ItemID As Integer)
            Me.GetRelatedItemIDsAsync(ItemID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetRelatedItemIDsAsync(ByVal ItemID As Integer, ByVal userState As Object)
            If (Me.GetRelatedItemIDsOperationCompleted Is Nothing) Then
                Me.GetRelatedItemIDsOperationCompleted = AddressOf Me.OnGetRelatedItemIDsOperationCompleted
            End If
            ' Starts the request and returns at once. The array of ids is delivered later in the
            ' completed event's results.
            Me.InvokeAsync("GetRelatedItemIDs", New Object() {ItemID}, Me.GetRelatedItemIDsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetRelatedItemIDsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetRelatedItemIDsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetRelatedItemIDsCompleted(Me, New GetRelatedItemIDsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/SetRelatedItemIDs", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SetRelatedItemIDs(ByVal ItemIDs() As Integer)
            ' The operation has no result, so the returned array is ignored. Success is signalled
            ' only by Invoke returning without throwing.
            Me.Invoke("SetRelatedItemIDs", New Object() {ItemIDs})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetRelatedItemIDsAsync(ByVal ItemIDs() As Integer)
            ' Forwards with Nothing as userState.
            Me.SetRelatedItemIDsAsync(ItemIDs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetRelatedItemIDsAsync(ByVal ItemIDs() As Integer, ByVal userState As Object)
            If (Me.SetRelatedItemIDsOperationCompleted Is Nothing) Then
                Me.SetRelatedItemIDsOperationCompleted = AddressOf Me.OnSetRelatedItemIDsOperationCompleted
            End If
            ' The id array goes to the server as the only argument. Completion is reported without
            ' a result value.
            Me.InvokeAsync("SetRelatedItemIDs", New Object() {ItemIDs}, Me.SetRelatedItemIDsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetRelatedItemIDsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetRelatedItemIDsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' With no return value there is nothing to wrap, so a plain
                ' AsyncCompletedEventArgs carrying only the error, cancel flag and user state is
                ' raised.
                RaiseEvent SetRelatedItemIDsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/InsertItemsAndRelatedItems", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertItemsAndRelatedItems(ByVal Item As Item, ByVal RelatedItemLocationIDs() As Integer) As Integer
            ' Sends the Item and the location id array in one request, so both are handled by a
            ' single server call. The first response element is the integer answer.
            Dim results() As Object = Me.Invoke("InsertItemsAndRelatedItems", New Object() {Item, RelatedItemLocationIDs})
            ' Unboxes the integer returned by the server. This method reads no other element.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertItemsAndRelatedItemsAsync(ByVal Item As Item, ByVal RelatedItemLocationIDs() As Integer)
            ' Supplies Nothing for userState and keeps the argument order of the synchronous
            ' method.
            Me.InsertItemsAndRelatedItemsAsync(Item, RelatedItemLocationIDs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertItemsAndRelatedItemsAsync(ByVal Item As Item, ByVal RelatedItemLocationIDs() As Integer, ByVal userState As Object)
            If (Me.InsertItemsAndRelatedItemsOperationCompleted Is Nothing) Then
                Me.InsertItemsAndRelatedItemsOperationCompleted = AddressOf Me.OnInsertItemsAndRelatedItemsOperationCompleted
            End If
            ' Same argument array as the synchronous call. The integer result arrives through
            ' InsertItemsAndRelatedItemsCompleted.
            Me.InvokeAsync("InsertItemsAndRelatedItems", New Object() {Item, RelatedItemLocationIDs}, Me.InsertItemsAndRelatedItemsOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertItemsAndRelatedItemsOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertItemsAndRelatedItemsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event args receive the raw results array, with the error and cancel
                ' state alongside.
                RaiseEvent InsertItemsAndRelatedItemsCompleted(Me, New InsertItemsAndRelatedItemsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/InsertRelatedItems", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertRelatedItems(ByVal ItemID As Integer, ByVal RelatedItemLocationIDs() As Integer) As Boolean
            ' Takes an existing ItemID instead of a full Item and returns a Boolean. A False
            ' answer is a normal value, not an exception.
            Dim results() As Object = Me.Invoke("InsertRelatedItems", New Object() {ItemID, RelatedItemLocationIDs})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertRelatedItemsAsync(ByVal ItemID As Integer, ByVal RelatedItemLocationIDs() As Integer)
            ' Forwards with Nothing as the state object.
            Me.InsertRelatedItemsAsync(ItemID, RelatedItemLocationIDs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertRelatedItemsAsync(ByVal ItemID As Integer, ByVal RelatedItemLocationIDs() As Integer, ByVal userState As Object)
            If (Me.InsertRelatedItemsOperationCompleted Is Nothing) Then
                Me.InsertRelatedItemsOperationCompleted = AddressOf Me.OnInsertRelatedItemsOperationCompleted
            End If
            ' The integer id and the id array are packed in parameter order for the serializer.
            Me.InvokeAsync("InsertRelatedItems", New Object() {ItemID, RelatedItemLocationIDs}, Me.InsertRelatedItemsOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertRelatedItemsOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertRelatedItemsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only when a handler is attached. Otherwise the Boolean result and any
                ' error are discarded.
                RaiseEvent InsertRelatedItemsCompleted(Me, New InsertRelatedItemsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateItemAndRelatedItems", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateItemAndRelatedItems(ByVal Item As Item) As Boolean
            ' Sends the whole Item as the single argument and reads back one Boolean.
            Dim results() As Object = Me.Invoke("UpdateItemAndRelatedItems", New Object() {Item})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateItemAndRelatedItemsAsync(ByVal Item As Item)
            ' Forwards to the userState overload with Nothing.
            Me.UpdateItemAndRelatedItemsAsync(Item, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateItemAndRelatedItemsAsync(ByVal Item As Item, ByVal userState As Object)
            If (Me.UpdateItemAndRelatedItemsOperationCompleted Is Nothing) Then
                Me.UpdateItemAndRelatedItemsOperationCompleted = AddressOf Me.OnUpdateItemAndRelatedItemsOperationCompleted
            End If
            ' The operation name must stay identical to the synchronous method's name for the base
            ' class lookup to succeed.
            Me.InvokeAsync("UpdateItemAndRelatedItems", New Object() {Item}, Me.UpdateItemAndRelatedItemsOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateItemAndRelatedItemsOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateItemAndRelatedItemsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateItemAndRelatedItemsCompleted(Me, New UpdateItemAndRelatedItemsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetItemByRemote_CodeAndItemLocationID", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetItemByRemote_CodeAndItemLocationID(ByVal Remote_Code As String, ByVal ItemLocationID As Integer) As Item
            ' The lookup uses the code string and the location id together, sent as two child
            ' elements in parameter order.
            Dim results() As Object = Me.Invoke("GetItemByRemote_CodeAndItemLocationID", New Object() {Remote_Code, ItemLocationID})
            ' CType to the Item reference type passes Nothing through unchanged, so an absent item
            ' in the response reaches the caller as Nothing rather than as an exception.
            Return CType(results(0),Item)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetItemByRemote_CodeAndItemLocationIDAsync(ByVal Remote_Code As String, ByVal ItemLocationID As Integer)
            ' Forwards without a userState, so the completed event's UserState is Nothing.
            Me.GetItemByRemote_CodeAndItemLocationIDAsync(Remote_Code, ItemLocationID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetItemByRemote_CodeAndItemLocationIDAsync(ByVal Remote_Code As String, ByVal ItemLocationID As Integer, ByVal userState As Object)
            If (Me.GetItemByRemote_CodeAndItemLocationIDOperationCompleted Is Nothing) Then
                Me.GetItemByRemote_CodeAndItemLocationIDOperationCompleted = AddressOf Me.OnGetItemByRemote_CodeAndItemLocationIDOperationCompleted
            End If
            ' The deserialized Item, or Nothing, is delivered in the completed event's results.
            Me.InvokeAsync("GetItemByRemote_CodeAndItemLocationID", New Object() {Remote_Code, ItemLocationID}, Me.GetItemByRemote_CodeAndItemLocationIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetItemByRemote_CodeAndItemLocationIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetItemByRemote_CodeAndItemLocationIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers must check Error before reading the item, because a failed call
                ' carries an exception instead of a usable result.
                RaiseEvent GetItemByRemote_CodeAndItemLocationIDCompleted(Me, New GetItemByRemote_CodeAndItemLocationIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetAlternateSalesUnitsForItemByCode", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAlternateSalesUnitsForItemByCode(ByVal ItemCode As String) As ItemUnit()
            ' Sends the code string as the single argument. The response's first element is an
            ' array of ItemUnit objects.
            Dim results() As Object = Me.Invoke("GetAlternateSalesUnitsForItemByCode", New Object() {ItemCode})
            ' Casts the array reference without copying. A response without units can arrive as
            ' Nothing, so callers should test for it before looping.
            Return CType(results(0),ItemUnit())
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAlternateSalesUnitsForItemByCodeAsync(ByVal ItemCode As String)
            ' Forwards with Nothing as userState.
            Me.GetAlternateSalesUnitsForItemByCodeAsync(ItemCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAlternateSalesUnitsForItemByCodeAsync(ByVal ItemCode As String, ByVal userState As Object)
            If (Me.GetAlternateSalesUnitsForItemByCodeOperationCompleted Is Nothing) Then
                Me.GetAlternateSalesUnitsForItemByCodeOperationCompleted = AddressOf Me.OnGetAlternateSalesUnitsForItemByCodeOperationCompleted
            End If
            ' Starts the lookup asynchronously. The ItemUnit array reaches subscribers through the
            ' completed event.
            Me.InvokeAsync("GetAlternateSalesUnitsForItemByCode", New Object() {ItemCode}, Me.GetAlternateSalesUnitsForItemByCodeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAlternateSalesUnitsForItemByCodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAlternateSalesUnitsForItemByCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw results array is handed to the typed event args together with error,
                ' cancel and state information.
                RaiseEvent GetAlternateSalesUnitsForItemByCodeCompleted(Me, New GetAlternateSalesUnitsForItemByCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetAlternateSalesUnitsForItems", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAlternateSalesUnitsForItems() As ItemUnit()
            ' New Object(-1) {} creates an empty array: the operation takes no parameters, but
            ' Invoke still requires an argument array. The Authentication header is still
            ' attached.
            Dim results() As Object = Me.Invoke("GetAlternateSalesUnitsForItems", New Object(-1) {})
            ' Casts the first response element to an ItemUnit array. Nothing passes through if the
            ' server sends none.
            Return CType(results(0),ItemUnit())
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAlternateSalesUnitsForItemsAsync()
            ' Starts the parameterless request asynchronously, passing Nothing as the user state.
            Me.GetAlternateSalesUnitsForItemsAsync(Nothing)
        End Sub
        
    End Class
    
End Namespace
