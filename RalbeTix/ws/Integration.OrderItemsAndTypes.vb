' Client proxy calls to remote SOAP operations for order items, their images, order signatures and
' order types, each offered as a blocking call, an event-based asynchronous pair, or both. A
' blocking method packs its arguments into an object array in parameter order and passes it to the
' inherited Invoke. It then converts the first element of the returned array to the declared
' result type. An asynchronous method creates a per-operation callback delegate on first use and
' starts the request with InvokeAsync; the private handler then raises the matching Completed
' event carrying the result, error, cancellation flag and user state. Every operation sends the
' value of the AuthenticationValue member as a SOAP header.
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
        ''' Starts the request with no user state, so the Completed handler cannot tell this call
        ''' apart from others by state, and it cannot be cancelled on its own through CancelAsync.
        ''' </summary>
        Public Overloads Sub GetOrderItemsForSyncAsync(ByVal excludeList() As Integer, ByVal canSeeJsUserIdsJobs As String, ByVal lastSync As Date)
            Me.GetOrderItemsForSyncAsync(excludeList, canSeeJsUserIdsJobs, lastSync, Nothing)
        End Sub
        
        Public Overloads Sub GetOrderItemsForSyncAsync(ByVal excludeList() As Integer, ByVal canSeeJsUserIdsJobs As String, ByVal lastSync As Date, ByVal userState As Object)
            ' The delegate is built on the first asynchronous call and stored in the field, so
            ' every later GetOrderItemsForSync call on this instance reuses the same handler
            ' instead of allocating a new one.
            If (Me.GetOrderItemsForSyncOperationCompleted Is Nothing) Then
                Me.GetOrderItemsForSyncOperationCompleted = AddressOf Me.OnGetOrderItemsForSyncOperationCompleted
            End If
            ' The array order must match the operation's parameter order, because the base class
            ' maps positions onto parameters by index. InvokeAsync returns at once, and the reply
            ' comes back through the delegate on the synchronization context captured when the
            ' call started, such as a UI thread.
            Me.InvokeAsync("GetOrderItemsForSync", New Object() {excludeList, canSeeJsUserIdsJobs, lastSync}, Me.GetOrderItemsForSyncOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOrderItemsForSyncOperationCompleted(ByVal arg As Object)
            ' The hidden backing field of the event is checked so the argument object is built
            ' only when a handler is attached; with no handlers the reply is dropped.
            If (Not (Me.GetOrderItemsForSyncCompletedEvent) Is Nothing) Then
                ' The base class hands the callback an InvokeCompletedEventArgs boxed as Object,
                ' so this cast recovers Results, Error, Cancelled and UserState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState pass through unchanged, so a handler should check
                ' Error and Cancelled before reading the result, and can use UserState to match
                ' the reply to the call that started it.
                RaiseEvent GetOrderItemsForSyncCompleted(Me, New GetOrderItemsForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The header attribute names the member whose value is written into the SOAP header, and
        ''' the document/literal wrapped style places the item inside a request element named after
        ''' the operation in the given namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/InsertOrderItem", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertOrderItem(ByVal item As OrderItem) As Integer
            ' Invoke blocks until the response arrives; a SOAP fault is thrown as a SoapException
            ' and a transport failure as a WebException, and neither is caught here.
            Dim results() As Object = Me.Invoke("InsertOrderItem", New Object() {item})
            ' The wrapped response holds its single return value at index 0; CType on an Object
            ' converts at run time, so a boxed 42 gives 42 and a Nothing value gives 0.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Shortcut overload with no user state; the reply arrives only through
        ''' InsertOrderItemCompleted, not as a return value.
        ''' </summary>
        Public Overloads Sub InsertOrderItemAsync(ByVal item As OrderItem)
            Me.InsertOrderItemAsync(item, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy-callback pattern as the other asynchronous starters; the reply is delivered by
        ''' raising InsertOrderItemCompleted from OnInsertOrderItemOperationCompleted.
        ''' </summary>
        Public Overloads Sub InsertOrderItemAsync(ByVal item As OrderItem, ByVal userState As Object)
            If (Me.InsertOrderItemOperationCompleted Is Nothing) Then
                Me.InsertOrderItemOperationCompleted = AddressOf Me.OnInsertOrderItemOperationCompleted
            End If
            ' Give overlapping calls different userState objects, because the base class tracks
            ' each pending call by its state and CancelAsync with that same object cancels this
            ' request.
            Me.InvokeAsync("InsertOrderItem", New Object() {item}, Me.InsertOrderItemOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertOrderItemOperationCompleted(ByVal arg As Object)
            ' Skips building the event arguments when nobody has subscribed to
            ' InsertOrderItemCompleted.
            If (Not (Me.InsertOrderItemCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Integer result stays inside Results at index 0, so the event arguments type
                ' is what extracts and converts it for the handler.
                RaiseEvent InsertOrderItemCompleted(Me, New InsertOrderItemCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Carries the same authentication header and wrapped literal binding as the insert call;
        ''' only the operation name differs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/UpdateOrderItem", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateOrderItem(ByVal Item As OrderItem) As Boolean
            ' The single OrderItem is serialized by XmlSerializer as the only child of the wrapped
            ' request element.
            Dim results() As Object = Me.Invoke("UpdateOrderItem", New Object() {Item})
            ' A Boolean comes back at index 0; as with the Integer case, a Nothing value converts
            ' to False rather than raising an error.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpdateOrderItemAsync(ByVal Item As OrderItem)
            Me.UpdateOrderItemAsync(Item, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback field is separate per operation, so update and insert completions never
        ''' share a handler or an event.
        ''' </summary>
        Public Overloads Sub UpdateOrderItemAsync(ByVal Item As OrderItem, ByVal userState As Object)
            If (Me.UpdateOrderItemOperationCompleted Is Nothing) Then
                Me.UpdateOrderItemOperationCompleted = AddressOf Me.OnUpdateOrderItemOperationCompleted
            End If
            ' The update item is the only parameter, so the array has one element at index 0.
            Me.InvokeAsync("UpdateOrderItem", New Object() {Item}, Me.UpdateOrderItemOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateOrderItemOperationCompleted(ByVal arg As Object)
            ' With no UpdateOrderItemCompleted subscribers the finished call leaves no trace,
            ' including any Error it carried.
            If (Not (Me.UpdateOrderItemCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateOrderItemCompleted(Me, New UpdateOrderItemCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sync-style query that takes the IDs to leave out and a cut-off time; how the server uses
        ''' them is decided remotely.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/GetOrderItemImagesForSync", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOrderItemImagesForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As OrderItemImage()
            ' excludeList is serialized as repeated int elements, and a Date's Kind decides
            ' whether XmlSerializer writes a UTC marker, a local offset or neither for lastSync.
            Dim results() As Object = Me.Invoke("GetOrderItemImagesForSync", New Object() {excludeList, lastSync})
            ' The array element type must match the response schema; a Nothing result from the
            ' server stays Nothing after the cast, so callers should not assume an empty array.
            Return CType(results(0),OrderItemImage())
        End Function
        
        Public Overloads Sub GetOrderItemImagesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
            Me.GetOrderItemImagesForSyncAsync(excludeList, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' Two request values plus the optional user state, which is only handed back to the caller
        ''' and is never sent to the server.
        ''' </summary>
        Public Overloads Sub GetOrderItemImagesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
            If (Me.GetOrderItemImagesForSyncOperationCompleted Is Nothing) Then
                Me.GetOrderItemImagesForSyncOperationCompleted = AddressOf Me.OnGetOrderItemImagesForSyncOperationCompleted
            End If
            ' Argument order must mirror GetOrderItemImagesForSync above, because the base class
            ' maps positions onto that operation's parameters.
            Me.InvokeAsync("GetOrderItemImagesForSync", New Object() {excludeList, lastSync}, Me.GetOrderItemImagesForSyncOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOrderItemImagesForSyncOperationCompleted(ByVal arg As Object)
            ' Only subscribers to GetOrderItemImagesForSyncCompleted receive the image array;
            ' without them the result is discarded.
            If (Not (Me.GetOrderItemImagesForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOrderItemImagesForSyncCompleted(Me, New GetOrderItemImagesForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Inserts a single image record and returns an Integer from the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/InsertOrderItemImage", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertOrderItemImage(ByVal image As OrderItemImage) As Integer
            ' The whole OrderItemImage object, including any image data it holds, is serialized
            ' into the request body.
            Dim results() As Object = Me.Invoke("InsertOrderItemImage", New Object() {image})
            ' Index 0 carries the Integer reply; a Nothing reply converts to 0, which callers
            ' cannot tell apart from a real 0.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub InsertOrderItemImageAsync(ByVal image As OrderItemImage)
            Me.InsertOrderItemImageAsync(image, Nothing)
        End Sub
        
        Public Overloads Sub InsertOrderItemImageAsync(ByVal image As OrderItemImage, ByVal userState As Object)
            If (Me.InsertOrderItemImageOperationCompleted Is Nothing) Then
                Me.InsertOrderItemImageOperationCompleted = AddressOf Me.OnInsertOrderItemImageOperationCompleted
            End If
            ' The pending call is kept alive by the base class until the callback fires, so the
            ' image object should not be changed until then.
            Me.InvokeAsync("InsertOrderItemImage", New Object() {image}, Me.InsertOrderItemImageOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertOrderItemImageOperationCompleted(ByVal arg As Object)
            ' Builds event arguments only when a handler for InsertOrderItemImageCompleted is
            ' attached.
            If (Not (Me.InsertOrderItemImageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InsertOrderItemImageCompleted(Me, New InsertOrderItemImageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/UpdateOrderItemImage", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateOrderItemImage(ByVal Item As OrderItemImage) As Boolean
            ' Sends the image record under the parameter name the server's wrapped schema expects,
            ' taken from this method's signature.
            Dim results() As Object = Me.Invoke("UpdateOrderItemImage", New Object() {Item})
            ' Boolean reply at index 0; Nothing converts to False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpdateOrderItemImageAsync(ByVal Item As OrderItemImage)
            Me.UpdateOrderItemImageAsync(Item, Nothing)
        End Sub
        
        Public Overloads Sub UpdateOrderItemImageAsync(ByVal Item As OrderItemImage, ByVal userState As Object)
            If (Me.UpdateOrderItemImageOperationCompleted Is Nothing) Then
                Me.UpdateOrderItemImageOperationCompleted = AddressOf Me.OnUpdateOrderItemImageOperationCompleted
            End If
            ' Uses this operation's own callback field, so completions are routed to
            ' UpdateOrderItemImageCompleted only.
            Me.InvokeAsync("UpdateOrderItemImage", New Object() {Item}, Me.UpdateOrderItemImageOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateOrderItemImageOperationCompleted(ByVal arg As Object)
            ' No subscribers means the update outcome, success or error, is silently dropped.
            If (Not (Me.UpdateOrderItemImageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateOrderItemImageCompleted(Me, New UpdateOrderItemImageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/GetOrderItemImageByID", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOrderItemImageByID(ByVal orderItemImageID As Integer, ByVal includeBytes As Boolean) As OrderItemImage
            ' includeBytes is only forwarded to the server, and this code does not decide what the
            ' reply leaves out when it is False.
            Dim results() As Object = Me.Invoke("GetOrderItemImageByID", New Object() {orderItemImageID, includeBytes})
            ' A single object rather than an array; if the response carries no image, the cast
            ' yields Nothing.
            Return CType(results(0),OrderItemImage)
        End Function
        
        Public Overloads Sub GetOrderItemImageByIDAsync(ByVal orderItemImageID As Integer, ByVal includeBytes As Boolean)
            Me.GetOrderItemImageByIDAsync(orderItemImageID, includeBytes, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same two request values as the blocking call, plus a user state that is returned
        ''' unchanged in the event arguments.
        ''' </summary>
        Public Overloads Sub GetOrderItemImageByIDAsync(ByVal orderItemImageID As Integer, ByVal includeBytes As Boolean, ByVal userState As Object)
            If (Me.GetOrderItemImageByIDOperationCompleted Is Nothing) Then
                Me.GetOrderItemImageByIDOperationCompleted = AddressOf Me.OnGetOrderItemImageByIDOperationCompleted
            End If
            ' orderItemImageID must stay at index 0 and includeBytes at index 1 to line up with
            ' the operation's parameters.
            Me.InvokeAsync("GetOrderItemImageByID", New Object() {orderItemImageID, includeBytes}, Me.GetOrderItemImageByIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOrderItemImageByIDOperationCompleted(ByVal arg As Object)
            ' Creates GetOrderItemImageByIDCompletedEventArgs only when a handler is listening.
            If (Not (Me.GetOrderItemImageByIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOrderItemImageByIDCompleted(Me, New GetOrderItemImageByIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/GetOrderItemImagesByJobItemID", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOrderItemImagesByJobItemID(ByVal orderItemId As Integer, ByVal includeBytes As Boolean) As OrderItemImage()
            ' The orderItemId argument fills the operation's first parameter, and includeBytes its
            ' second.
            Dim results() As Object = Me.Invoke("GetOrderItemImagesByJobItemID", New Object() {orderItemId, includeBytes})
            ' Casts to an OrderItemImage array; the cast fails with an InvalidCastException if the
            ' deserialized value has another type.
            Return CType(results(0),OrderItemImage())
        End Function
        
        Public Overloads Sub GetOrderItemImagesByJobItemIDAsync(ByVal orderItemId As Integer, ByVal includeBytes As Boolean)
            Me.GetOrderItemImagesByJobItemIDAsync(orderItemId, includeBytes, Nothing)
        End Sub
        
        Public Overloads Sub GetOrderItemImagesByJobItemIDAsync(ByVal orderItemId As Integer, ByVal includeBytes As Boolean, ByVal userState As Object)
            If (Me.GetOrderItemImagesByJobItemIDOperationCompleted Is Nothing) Then
                Me.GetOrderItemImagesByJobItemIDOperationCompleted = AddressOf Me.OnGetOrderItemImagesByJobItemIDOperationCompleted
            End If
            ' The array order mirrors the blocking call, with the item ID first and the flag
            ' second.
            Me.InvokeAsync("GetOrderItemImagesByJobItemID", New Object() {orderItemId, includeBytes}, Me.GetOrderItemImagesByJobItemIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOrderItemImagesByJobItemIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetOrderItemImagesByJobItemIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOrderItemImagesByJobItemIDCompleted(Me, New GetOrderItemImagesByJobItemIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/GetFirstOrderItemImageThumbnailByItemID", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFirstOrderItemImageThumbnailByItemID(ByVal orderItemId As Integer, ByVal dimensions As Size) As OrderItemImage
            Dim results() As Object = Me.Invoke("GetFirstOrderItemImageThumbnailByItemID", New Object() {orderItemId, dimensions})
            ' Returns one OrderItemImage, or Nothing when the response holds no value.
            Return CType(results(0),OrderItemImage)
        End Function
        
        Public Overloads Sub GetFirstOrderItemImageThumbnailByItemIDAsync(ByVal orderItemId As Integer, ByVal dimensions As Size)
            Me.GetFirstOrderItemImageThumbnailByItemIDAsync(orderItemId, dimensions, Nothing)
        End Sub
        
        Public Overloads Sub GetFirstOrderItemImageThumbnailByItemIDAsync(ByVal orderItemId As Integer, ByVal dimensions As Size, ByVal userState As Object)
            If (Me.GetFirstOrderItemImageThumbnailByItemIDOperationCompleted Is Nothing) Then
                Me.GetFirstOrderItemImageThumbnailByItemIDOperationCompleted = AddressOf Me.OnGetFirstOrderItemImageThumbnailByItemIDOperationCompleted
            End If
            ' Both values are boxed into the argument array; Size and Integer are copied at this
            ' point, so later changes to the caller's variables do not affect the request.
            Me.InvokeAsync("GetFirstOrderItemImageThumbnailByItemID", New Object() {orderItemId, dimensions}, Me.GetFirstOrderItemImageThumbnailByItemIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFirstOrderItemImageThumbnailByItemIDOperationCompleted(ByVal arg As Object)
            ' Raises GetFirstOrderItemImageThumbnailByItemIDCompleted only when it has
            ' subscribers.
            If (Not (Me.GetFirstOrderItemImageThumbnailByItemIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFirstOrderItemImageThumbnailByItemIDCompleted(Me, New GetFirstOrderItemImageThumbnailByItemIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/GetSignatureImagesForSync", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSignatureImagesForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As OrderSignature()
            ' Same exclude-and-cut-off pattern as the other sync queries, returning OrderSignature
            ' records.
            Dim results() As Object = Me.Invoke("GetSignatureImagesForSync", New Object() {excludeList, lastSync})
            ' A Nothing reply stays Nothing, so check for it before looping over the array.
            Return CType(results(0),OrderSignature())
        End Function
        
        Public Overloads Sub GetSignatureImagesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
            Me.GetSignatureImagesForSyncAsync(excludeList, lastSync, Nothing)
        End Sub
        
        Public Overloads Sub GetSignatureImagesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
            If (Me.GetSignatureImagesForSyncOperationCompleted Is Nothing) Then
                Me.GetSignatureImagesForSyncOperationCompleted = AddressOf Me.OnGetSignatureImagesForSyncOperationCompleted
            End If
            ' The parameter order is excludeList first and lastSync second, matching the
            ' operation's parameters.
            Me.InvokeAsync("GetSignatureImagesForSync", New Object() {excludeList, lastSync}, Me.GetSignatureImagesForSyncOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSignatureImagesForSyncOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSignatureImagesForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSignatureImagesForSyncCompleted(Me, New GetSignatureImagesForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/UpdateSignatureImage", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateSignatureImage(ByVal image As OrderSignature) As Boolean
            ' Sends one OrderSignature as the sole wrapped parameter.
            Dim results() As Object = Me.Invoke("UpdateSignatureImage", New Object() {image})
            ' Boolean at index 0; Nothing converts to False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpdateSignatureImageAsync(ByVal image As OrderSignature)
            Me.UpdateSignatureImageAsync(image, Nothing)
        End Sub
        
        Public Overloads Sub UpdateSignatureImageAsync(ByVal image As OrderSignature, ByVal userState As Object)
            If (Me.UpdateSignatureImageOperationCompleted Is Nothing) Then
                Me.UpdateSignatureImageOperationCompleted = AddressOf Me.OnUpdateSignatureImageOperationCompleted
            End If
            ' Completion is routed through UpdateSignatureImageOperationCompleted to the
            ' UpdateSignatureImageCompleted event.
            Me.InvokeAsync("UpdateSignatureImage", New Object() {image}, Me.UpdateSignatureImageOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateSignatureImageOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateSignatureImageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateSignatureImageCompleted(Me, New UpdateSignatureImageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/InsertUpdateSignatureImageForSync", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertUpdateSignatureImageForSync(ByVal image As OrderSignature, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal lastSync As System.Nullable(Of Date)) As Boolean
            ' Because of the IsNullable attribute, a Nothing lastSync is still written as an
            ' element marked xsi:nil instead of being left out; a value is written as a normal
            ' dateTime.
            Dim results() As Object = Me.Invoke("InsertUpdateSignatureImageForSync", New Object() {image, lastSync})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The asynchronous path gets the same nil handling, because InvokeAsync serializes using
        ''' the metadata of InsertUpdateSignatureImageForSync, including its parameter attribute.
        ''' </summary>
        Public Overloads Sub InsertUpdateSignatureImageForSyncAsync(ByVal image As OrderSignature, ByVal lastSync As System.Nullable(Of Date))
            Me.InsertUpdateSignatureImageForSyncAsync(image, lastSync, Nothing)
        End Sub
        
        Public Overloads Sub InsertUpdateSignatureImageForSyncAsync(ByVal image As OrderSignature, ByVal lastSync As System.Nullable(Of Date), ByVal userState As Object)
            If (Me.InsertUpdateSignatureImageForSyncOperationCompleted Is Nothing) Then
                Me.InsertUpdateSignatureImageForSyncOperationCompleted = AddressOf Me.OnInsertUpdateSignatureImageForSyncOperationCompleted
            End If
            ' Both values go in declaration order; a Nothing lastSync is boxed as Nothing and
            ' later serialized as nil.
            Me.InvokeAsync("InsertUpdateSignatureImageForSync", New Object() {image, lastSync}, Me.InsertUpdateSignatureImageForSyncOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertUpdateSignatureImageForSyncOperationCompleted(ByVal arg As Object)
            ' Builds event arguments only when InsertUpdateSignatureImageForSyncCompleted has
            ' handlers.
            If (Not (Me.InsertUpdateSignatureImageForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InsertUpdateSignatureImageForSyncCompleted(Me, New InsertUpdateSignatureImageForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/GetSignatureImageByID", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSignatureImageByID(ByVal jobId As Integer, ByVal includeBytes As Boolean) As OrderSignature
            ' jobId fills the operation's first parameter and includeBytes its second; the server
            ' decides which signature that ID selects.
            Dim results() As Object = Me.Invoke("GetSignatureImageByID", New Object() {jobId, includeBytes})
            ' Returns a single OrderSignature, or Nothing when the response holds none.
            Return CType(results(0),OrderSignature)
        End Function
        
        Public Overloads Sub GetSignatureImageByIDAsync(ByVal jobId As Integer, ByVal includeBytes As Boolean)
            Me.GetSignatureImageByIDAsync(jobId, includeBytes, Nothing)
        End Sub
        
        Public Overloads Sub GetSignatureImageByIDAsync(ByVal jobId As Integer, ByVal includeBytes As Boolean, ByVal userState As Object)
            If (Me.GetSignatureImageByIDOperationCompleted Is Nothing) Then
                Me.GetSignatureImageByIDOperationCompleted = AddressOf Me.OnGetSignatureImageByIDOperationCompleted
            End If
            ' The user state goes only to the base class and the event arguments, never onto the
            ' wire.
            Me.InvokeAsync("GetSignatureImageByID", New Object() {jobId, includeBytes}, Me.GetSignatureImageByIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSignatureImageByIDOperationCompleted(ByVal arg As Object)
            ' Without subscribers to GetSignatureImageByIDCompleted, the fetched signature is
            ' discarded.
            If (Not (Me.GetSignatureImageByIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSignatureImageByIDCompleted(Me, New GetSignatureImageByIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/GetOrderTypesForSync", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOrderTypesForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As OrderType()
            ' Sync query for order types with the same exclude list and cut-off date shape as the
            ' item and image queries.
            Dim results() As Object = Me.Invoke("GetOrderTypesForSync", New Object() {excludeList, lastSync})
            ' Nothing from the server stays Nothing after the array cast.
            Return CType(results(0),OrderType())
        End Function
        
        Public Overloads Sub GetOrderTypesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
            Me.GetOrderTypesForSyncAsync(excludeList, lastSync, Nothing)
        End Sub
        
        Public Overloads Sub GetOrderTypesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
            If (Me.GetOrderTypesForSyncOperationCompleted Is Nothing) Then
                Me.GetOrderTypesForSyncOperationCompleted = AddressOf Me.OnGetOrderTypesForSyncOperationCompleted
            End If
            ' The argument order mirrors GetOrderTypesForSync, with excludeList first and lastSync
            ' second.
            Me.InvokeAsync("GetOrderTypesForSync", New Object() {excludeList, lastSync}, Me.GetOrderTypesForSyncOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOrderTypesForSyncOperationCompleted(ByVal arg As Object)
            ' Raises GetOrderTypesForSyncCompleted only when it has handlers.
            If (Not (Me.GetOrderTypesForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOrderTypesForSyncCompleted(Me, New GetOrderTypesForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/GetOrderTypes", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOrderTypes() As OrderType()
            ' New Object(-1) {} declares an upper bound of -1, which gives a zero-length array;
            ' the operation takes no parameters, so nothing but the header goes out.
            Dim results() As Object = Me.Invoke("GetOrderTypes", New Object(-1) {})
            ' The full set of order types is read from index 0 of the response.
            Return CType(results(0),OrderType())
        End Function
        
        Public Overloads Sub GetOrderTypesAsync()
            Me.GetOrderTypesAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetOrderTypesAsync(ByVal userState As Object)
            If (Me.GetOrderTypesOperationCompleted Is Nothing) Then
                Me.GetOrderTypesOperationCompleted = AddressOf Me.OnGetOrderTypesOperationCompleted
            End If
            ' Uses the same empty argument array as the blocking call, so only the header and the
            ' operation name are sent.
            Me.InvokeAsync("GetOrderTypes", New Object(-1) {}, Me.GetOrderTypesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOrderTypesOperationCompleted(ByVal arg As Object)
            ' Skips building event arguments when GetOrderTypesCompleted has no subscribers.
            If (Not (Me.GetOrderTypesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOrderTypesCompleted(Me, New GetOrderTypesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/GetOrderTypeFieldsForSync", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOrderTypeFieldsForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As OrderTypeField()
            ' Packs excludeList and lastSync in parameter order and blocks until the server
            ' replies, with faults thrown as exceptions.
            Dim results() As Object = Me.Invoke("GetOrderTypeFieldsForSync", New Object() {excludeList, lastSync})
            ' The order type field array comes from index 0; a Nothing reply stays Nothing.
            Return CType(results(0),OrderTypeField())
        End Function
        
    End Class
    
End Namespace
