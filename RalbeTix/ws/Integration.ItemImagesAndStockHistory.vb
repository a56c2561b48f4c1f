' Client-side SOAP calls for item images, item stock history records and alternate sales units,
' written as part of a partial class that derives from SoapHttpClientProtocol. Each operation has
' the same three parts. A blocking function calls Invoke and casts the first result. A pair of
' asynchronous overloads, where the shorter one forwards a Nothing user state, starts the call
' through InvokeAsync. A private completion handler turns the framework's InvokeCompletedEventArgs
' into an event specific to that operation. The completion delegates are created on first use and
' cached in fields, and requests marked with the AuthenticationValue header read that member from
' this instance when they are sent.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws
    
    Partial Public Class Integration
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Sub GetAlternateSalesUnitsForItemsAsync(ByVal userState As Object)
            ' The completion delegate is built on the first asynchronous call only and kept in
            ' this field, so every later call reuses the same callback instead of allocating a new
            ' one.
            If (Me.GetAlternateSalesUnitsForItemsOperationCompleted Is Nothing) Then
                Me.GetAlternateSalesUnitsForItemsOperationCompleted = AddressOf Me.OnGetAlternateSalesUnitsForItemsOperationCompleted
            End If
            ' New Object(-1) {} is a zero-length array, so the request carries no parameters.
            ' InvokeAsync returns at once, and the completion callback is posted later through the
            ' synchronization context captured when the call started, so a call made on a UI
            ' thread completes on that thread.
            Me.InvokeAsync("GetAlternateSalesUnitsForItems", New Object(-1) {}, Me.GetAlternateSalesUnitsForItemsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the raw completion from the base class for the alternate sales units request
        ''' and relays it as the typed event.
        ''' </summary>
        Private Sub OnGetAlternateSalesUnitsForItemsOperationCompleted(ByVal arg As Object)
            ' GetAlternateSalesUnitsForItemsCompletedEvent is the backing field Visual Basic
            ' creates for the event. Checking it first skips building event arguments when no
            ' handler is attached.
            If (Not (Me.GetAlternateSalesUnitsForItemsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed through unchanged. A failed
                ' call reaches subscribers through Error instead of being thrown here, so handlers
                ' must check it before reading a result.
                RaiseEvent GetAlternateSalesUnitsForItemsCompleted(Me, New GetAlternateSalesUnitsForItemsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/InsertItemImage", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertItemImage(ByVal image As ItemImage) As Integer
            ' Invoke finds this function by the string name to read its SOAP attributes,
            ' serializes the array in the order of the declared parameters, and blocks until the
            ' reply arrives. The string must match the function's own name, so renaming one
            ' without the other breaks the call. A SOAP fault comes back as an exception thrown
            ' from this line.
            Dim results() As Object = Me.Invoke("InsertItemImage", New Object() {image})
            ' results(0) holds the operation's return value, and any out parameters would follow
            ' it. CType unboxes it to the Integer the function declares.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertItemImageAsync(ByVal image As ItemImage)
            ' Forwards with a Nothing user state, so the completed event's UserState will be
            ' Nothing for calls started through this overload.
            Me.InsertItemImageAsync(image, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertItemImageAsync(ByVal image As ItemImage, ByVal userState As Object)
            ' The same lazy setup as the other asynchronous operations, but this field belongs to
            ' InsertItemImage only, so each operation routes to its own handler.
            If (Me.InsertItemImageOperationCompleted Is Nothing) Then
                Me.InsertItemImageOperationCompleted = AddressOf Me.OnInsertItemImageOperationCompleted
            End If
            ' The userState given here comes back unchanged as UserState in the completed event,
            ' which lets a caller with several inserts pending tell their results apart.
            Me.InvokeAsync("InsertItemImage", New Object() {image}, Me.InsertItemImageOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when an InsertItemImage request started by InsertItemImageAsync finishes, whether
        ''' it succeeded, faulted or was cancelled.
        ''' </summary>
        Private Sub OnInsertItemImageOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertItemImageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed arguments receive the whole Results array. Its first element is the
                ' Integer that the blocking InsertItemImage would have returned.
                RaiseEvent InsertItemImageCompleted(Me, New InsertItemImageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateItemImage", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateItemImage(ByVal Item As ItemImage) As Boolean
            ' Uses the same request shape as InsertItemImage, but the reply is read as a Boolean.
            ' A SOAP fault still throws from Invoke rather than producing False.
            Dim results() As Object = Me.Invoke("UpdateItemImage", New Object() {Item})
            ' Unboxes the service's Boolean reply. The parameter is named Item here, but the
            ' ItemImage is what gets serialized as the single request argument.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateItemImageAsync(ByVal Item As ItemImage)
            ' Convenience overload that leaves the user state as Nothing.
            Me.UpdateItemImageAsync(Item, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateItemImageAsync(ByVal Item As ItemImage, ByVal userState As Object)
            If (Me.UpdateItemImageOperationCompleted Is Nothing) Then
                Me.UpdateItemImageOperationCompleted = AddressOf Me.OnUpdateItemImageOperationCompleted
            End If
            ' Starts the update without blocking. The outcome is delivered only through
            ' UpdateItemImageCompleted, so callers must subscribe before this call to see the
            ' result.
            Me.InvokeAsync("UpdateItemImage", New Object() {Item}, Me.UpdateItemImageOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateItemImageOperationCompleted(ByVal arg As Object)
            ' Without a subscriber the result is dropped silently, because nothing else stores it.
            If (Not (Me.UpdateItemImageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateItemImageCompleted(Me, New UpdateItemImageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetItemImageByID", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetItemImageByID(ByVal itemImageId As Integer, ByVal includeBytes As Boolean) As ItemImage
            ' Array positions map to the declared parameters, so itemImageId must stay first and
            ' includeBytes second. Swapping them, or reordering the parameters without updating
            ' the array, would send mismatched values.
            Dim results() As Object = Me.Invoke("GetItemImageByID", New Object() {itemImageId, includeBytes})
            ' CType here is a reference conversion, so a Nothing result passes through as Nothing
            ' instead of failing.
            Return CType(results(0),ItemImage)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetItemImageByIDAsync(ByVal itemImageId As Integer, ByVal includeBytes As Boolean)
            ' Keeps the includeBytes choice and adds a Nothing user state.
            Me.GetItemImageByIDAsync(itemImageId, includeBytes, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetItemImageByIDAsync(ByVal itemImageId As Integer, ByVal includeBytes As Boolean, ByVal userState As Object)
            If (Me.GetItemImageByIDOperationCompleted Is Nothing) Then
                Me.GetItemImageByIDOperationCompleted = AddressOf Me.OnGetItemImageByIDOperationCompleted
            End If
            ' Packs the identifier and flag in the same order as the blocking GetItemImageByID,
            ' which the shared method metadata requires.
            Me.InvokeAsync("GetItemImageByID", New Object() {itemImageId, includeBytes}, Me.GetItemImageByIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetItemImageByIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetItemImageByIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event carries the Results array, whose first element is the ItemImage
                ' the blocking call would return, or Nothing.
                RaiseEvent GetItemImageByIDCompleted(Me, New GetItemImageByIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetItemImageByIDWithDimensions", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetItemImageByIDWithDimensions(ByVal itemImageId As Integer, ByVal dimensions As System.Drawing.Size) As ItemImage
            ' System.Drawing.Size is sent through XML serialization as an element built from its
            ' writable Width and Height properties. The read-only IsEmpty property is not part of
            ' the request.
            Dim results() As Object = Me.Invoke("GetItemImageByIDWithDimensions", New Object() {itemImageId, dimensions})
            ' Returns the single ItemImage from the reply, cast by reference. A Nothing reply
            ' stays Nothing.
            Return CType(results(0),ItemImage)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetItemImageByIDWithDimensionsAsync(ByVal itemImageId As Integer, ByVal dimensions As System.Drawing.Size)
            ' Forwards itemImageId and dimensions unchanged and adds a Nothing user state.
            Me.GetItemImageByIDWithDimensionsAsync(itemImageId, dimensions, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetItemImageByIDWithDimensionsAsync(ByVal itemImageId As Integer, ByVal dimensions As System.Drawing.Size, ByVal userState As Object)
            If (Me.GetItemImageByIDWithDimensionsOperationCompleted Is Nothing) Then
                Me.GetItemImageByIDWithDimensionsOperationCompleted = AddressOf Me.OnGetItemImageByIDWithDimensionsOperationCompleted
            End If
            ' The Size argument is copied into the object array when it is boxed, so changing the
            ' caller's variable after this line does not affect the request.
            Me.InvokeAsync("GetItemImageByIDWithDimensions", New Object() {itemImageId, dimensions}, Me.GetItemImageByIDWithDimensionsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetItemImageByIDWithDimensionsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetItemImageByIDWithDimensionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState pass through so handlers can tell a failed or
                ' cancelled request from a reply with no image.
                RaiseEvent GetItemImageByIDWithDimensionsCompleted(Me, New GetItemImageByIDWithDimensionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetItemImagesByItemID", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetItemImagesByItemID(ByVal itemId As Integer, ByVal includeBytes As Boolean) As ItemImage()
            ' The reply element is deserialized into an ItemImage array. The includeBytes flag is
            ' passed to the service as is, and this code does nothing with it on the client side.
            Dim results() As Object = Me.Invoke("GetItemImagesByItemID", New Object() {itemId, includeBytes})
            ' CType on a Nothing result yields Nothing, not an empty array, so callers should
            ' handle both before looping.
            Return CType(results(0),ItemImage())
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetItemImagesByItemIDAsync(ByVal itemId As Integer, ByVal includeBytes As Boolean)
            ' Forwards to the three-argument overload with a Nothing user state.
            Me.GetItemImagesByItemIDAsync(itemId, includeBytes, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetItemImagesByItemIDAsync(ByVal itemId As Integer, ByVal includeBytes As Boolean, ByVal userState As Object)
            If (Me.GetItemImagesByItemIDOperationCompleted Is Nothing) Then
                Me.GetItemImagesByItemIDOperationCompleted = AddressOf Me.OnGetItemImagesByItemIDOperationCompleted
            End If
            ' The argument order itemId, includeBytes matches the blocking function's parameters,
            ' and the array is serialized by position.
            Me.InvokeAsync("GetItemImagesByItemID", New Object() {itemId, includeBytes}, Me.GetItemImagesByItemIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetItemImagesByItemIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetItemImagesByItemIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The array result reaches subscribers inside the typed event arguments, not
                ' through a return value.
                RaiseEvent GetItemImagesByItemIDCompleted(Me, New GetItemImagesByItemIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetFirstItemImageThumbnailByItemID", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFirstItemImageThumbnailByItemID(ByVal itemId As Integer, ByVal dimensions As System.Drawing.Size) As ItemImage
            ' Takes an item identifier rather than an image identifier, together with a Size. Both
            ' go out in this order as the wrapped request's two child elements.
            Dim results() As Object = Me.Invoke("GetFirstItemImageThumbnailByItemID", New Object() {itemId, dimensions})
            ' A single ItemImage is cast from the reply, and a Nothing reply stays Nothing.
            Return CType(results(0),ItemImage)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFirstItemImageThumbnailByItemIDAsync(ByVal itemId As Integer, ByVal dimensions As System.Drawing.Size)
            ' Leaves the user state Nothing, so concurrent thumbnail requests started this way
            ' cannot be told apart by UserState.
            Me.GetFirstItemImageThumbnailByItemIDAsync(itemId, dimensions, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFirstItemImageThumbnailByItemIDAsync(ByVal itemId As Integer, ByVal dimensions As System.Drawing.Size, ByVal userState As Object)
            If (Me.GetFirstItemImageThumbnailByItemIDOperationCompleted Is Nothing) Then
                Me.GetFirstItemImageThumbnailByItemIDOperationCompleted = AddressOf Me.OnGetFirstItemImageThumbnailByItemIDOperationCompleted
            End If
            ' Each thumbnail request is tracked separately by the base class, and its completion
            ' is routed to OnGetFirstItemImageThumbnailByItemIDOperationCompleted through the
            ' cached delegate.
            Me.InvokeAsync("GetFirstItemImageThumbnailByItemID", New Object() {itemId, dimensions}, Me.GetFirstItemImageThumbnailByItemIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFirstItemImageThumbnailByItemIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFirstItemImageThumbnailByItemIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion data in the thumbnail operation's own event argument type
                ' before raising the event.
                RaiseEvent GetFirstItemImageThumbnailByItemIDCompleted(Me, New GetFirstItemImageThumbnailByItemIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetItemImagesForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetItemImagesForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As ItemImage()
            ' excludeList is serialized as an XML array of integers, and lastSync as an
            ' xs:dateTime. The serializer writes a Utc value with a Z, a Local value with its
            ' offset, and an Unspecified value with no offset, so the Kind of lastSync changes
            ' what the server receives.
            Dim results() As Object = Me.Invoke("GetItemImagesForSync", New Object() {excludeList, lastSync})
            ' The reply is cast to an ItemImage array. A Nothing result stays Nothing rather than
            ' becoming empty.
            Return CType(results(0),ItemImage())
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetItemImagesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
            ' Passes excludeList and lastSync through and adds a Nothing user state.
            Me.GetItemImagesForSyncAsync(excludeList, lastSync, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetItemImagesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
            If (Me.GetItemImagesForSyncOperationCompleted Is Nothing) Then
                Me.GetItemImagesForSyncOperationCompleted = AddressOf Me.OnGetItemImagesForSyncOperationCompleted
            End If
            ' The same integer array instance is placed in the argument list, so it should not be
            ' changed until the request has been sent.
            Me.InvokeAsync("GetItemImagesForSync", New Object() {excludeList, lastSync}, Me.GetItemImagesForSyncOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetItemImagesForSyncOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetItemImagesForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers get the synchronization result through the Results array on the
                ' event arguments.
                RaiseEvent GetItemImagesForSyncCompleted(Me, New GetItemImagesForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetItemStockHistoriesForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetItemStockHistoriesForSync(ByVal lastSync As Date) As ItemStockHistory()
            ' Only a timestamp is sent, so the lastSync value's Kind decides whether a time zone
            ' offset travels with it.
            Dim results() As Object = Me.Invoke("GetItemStockHistoriesForSync", New Object() {lastSync})
            ' Cast to an ItemStockHistory array. Nothing is passed through as is.
            Return CType(results(0),ItemStockHistory())
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetItemStockHistoriesForSyncAsync(ByVal lastSync As Date)
            ' Forwards lastSync with a Nothing user state.
            Me.GetItemStockHistoriesForSyncAsync(lastSync, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetItemStockHistoriesForSyncAsync(ByVal lastSync As Date, ByVal userState As Object)
            If (Me.GetItemStockHistoriesForSyncOperationCompleted Is Nothing) Then
                Me.GetItemStockHistoriesForSyncOperationCompleted = AddressOf Me.OnGetItemStockHistoriesForSyncOperationCompleted
            End If
            ' The single Date argument is boxed into the array, so later changes to the caller's
            ' variable do not affect this request.
            Me.InvokeAsync("GetItemStockHistoriesForSync", New Object() {lastSync}, Me.GetItemStockHistoriesForSyncOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetItemStockHistoriesForSyncOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetItemStockHistoriesForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the stock history synchronization event with the untouched completion
                ' data.
                RaiseEvent GetItemStockHistoriesForSyncCompleted(Me, New GetItemStockHistoriesForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/InsertItemStockHistory", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertItemStockHistory(ByVal ItemStockHistory As ItemStockHistory) As Integer
            ' Sends one ItemStockHistory object as the wrapped request's only child element.
            Dim results() As Object = Me.Invoke("InsertItemStockHistory", New Object() {ItemStockHistory})
            ' Unboxes the Integer reply, the same way as InsertItemImage.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertItemStockHistoryAsync(ByVal ItemStockHistory As ItemStockHistory)
            ' Forwards the record with a Nothing user state.
            Me.InsertItemStockHistoryAsync(ItemStockHistory, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertItemStockHistoryAsync(ByVal ItemStockHistory As ItemStockHistory, ByVal userState As Object)
            If (Me.InsertItemStockHistoryOperationCompleted Is Nothing) Then
                Me.InsertItemStockHistoryOperationCompleted = AddressOf Me.OnInsertItemStockHistoryOperationCompleted
            End If
            ' Completion goes through OnInsertItemStockHistoryOperationCompleted, whose delegate
            ' is cached in the field checked just above.
            Me.InvokeAsync("InsertItemStockHistory", New Object() {ItemStockHistory}, Me.InsertItemStockHistoryOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertItemStockHistoryOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertItemStockHistoryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Integer reply sits in the first element of the Results array carried by the
                ' typed event arguments.
                RaiseEvent InsertItemStockHistoryCompleted(Me, New InsertItemStockHistoryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateItemStockHistory", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateItemStockHistory(ByVal ItemStockHistory As ItemStockHistory) As Boolean
            ' The reply is read as a Boolean, and a SOAP fault still throws from Invoke rather
            ' than producing False.
            Dim results() As Object = Me.Invoke("UpdateItemStockHistory", New Object() {ItemStockHistory})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateItemStockHistoryAsync(ByVal ItemStockHistory As ItemStockHistory)
            ' Forwards the record with a Nothing user state.
            Me.UpdateItemStockHistoryAsync(ItemStockHistory, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateItemStockHistoryAsync(ByVal ItemStockHistory As ItemStockHistory, ByVal userState As Object)
            If (Me.UpdateItemStockHistoryOperationCompleted Is Nothing) Then
                Me.UpdateItemStockHistoryOperationCompleted = AddressOf Me.OnUpdateItemStockHistoryOperationCompleted
            End If
            ' Starts the update in the background. Its outcome is seen only through
            ' UpdateItemStockHistoryCompleted.
            Me.InvokeAsync("UpdateItemStockHistory", New Object() {ItemStockHistory}, Me.UpdateItemStockHistoryOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateItemStockHistoryOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateItemStockHistoryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments carry the Boolean reply along with Error and Cancelled.
                RaiseEvent UpdateItemStockHistoryCompleted(Me, New UpdateItemStockHistoryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateItemStockHistoryForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateItemStockHistoryForSync(ByVal ItemStockHistory As ItemStockHistory, ByVal lastSync As Date) As Boolean
            ' Sends the record and the timestamp in this order. They must match the declared
            ' parameters because serialization maps the array by position.
            Dim results() As Object = Me.Invoke("UpdateItemStockHistoryForSync", New Object() {ItemStockHistory, lastSync})
            ' Unboxes the Boolean returned by the synchronization variant of the update.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateItemStockHistoryForSyncAsync(ByVal ItemStockHistory As ItemStockHistory, ByVal lastSync As Date)
            ' Keeps both the record and lastSync, and adds a Nothing user state.
            Me.UpdateItemStockHistoryForSyncAsync(ItemStockHistory, lastSync, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateItemStockHistoryForSyncAsync(ByVal ItemStockHistory As ItemStockHistory, ByVal lastSync As Date, ByVal userState As Object)
            If (Me.UpdateItemStockHistoryForSyncOperationCompleted Is Nothing) Then
                Me.UpdateItemStockHistoryForSyncOperationCompleted = AddressOf Me.OnUpdateItemStockHistoryForSyncOperationCompleted
            End If
            ' The timestamp is boxed into the array alongside the record, so the Date is fixed at
            ' the moment of this call.
            Me.InvokeAsync("UpdateItemStockHistoryForSync", New Object() {ItemStockHistory, lastSync}, Me.UpdateItemStockHistoryForSyncOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateItemStockHistoryForSyncOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateItemStockHistoryForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Relays the completion of the synchronization update to its own typed event.
                RaiseEvent UpdateItemStockHistoryForSyncCompleted(Me, New UpdateItemStockHistoryForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/InsertItemStockHistoryAndUpdateItemStock", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertItemStockHistoryAndUpdateItemStock(ByVal ItemStockHistory As ItemStockHistory) As Integer
            ' A separate service operation from InsertItemStockHistory, though it sends the same
            ' single record and returns an Integer.
            Dim results() As Object = Me.Invoke("InsertItemStockHistoryAndUpdateItemStock", New Object() {ItemStockHistory})
            ' Unboxes the Integer reply from the combined operation.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertItemStockHistoryAndUpdateItemStockAsync(ByVal ItemStockHistory As ItemStockHistory)
            ' Forwards with a Nothing user state.
            Me.InsertItemStockHistoryAndUpdateItemStockAsync(ItemStockHistory, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertItemStockHistoryAndUpdateItemStockAsync(ByVal ItemStockHistory As ItemStockHistory, ByVal userState As Object)
            If (Me.InsertItemStockHistoryAndUpdateItemStockOperationCompleted Is Nothing) Then
                Me.InsertItemStockHistoryAndUpdateItemStockOperationCompleted = AddressOf Me.OnInsertItemStockHistoryAndUpdateItemStockOperationCompleted
            End If
            ' The operation name string must match the blocking function so the shared method
            ' metadata, including the header, is found.
            Me.InvokeAsync("InsertItemStockHistoryAndUpdateItemStock", New Object() {ItemStockHistory}, Me.InsertItemStockHistoryAndUpdateItemStockOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertItemStockHistoryAndUpdateItemStockOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertItemStockHistoryAndUpdateItemStockCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState reach subscribers unchanged through the
                ' combined operation's event.
                RaiseEvent InsertItemStockHistoryAndUpdateItemStockCompleted(Me, New InsertItemStockHistoryAndUpdateItemStockCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateItemStockHistoryAndUpdateItemStock", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateItemStockHistoryAndUpdateItemStock(ByVal ItemStockHistory As ItemStockHistory) As Boolean
            ' Sends the record alone and reads a Boolean reply, with faults thrown as exceptions.
            Dim results() As Object = Me.Invoke("UpdateItemStockHistoryAndUpdateItemStock", New Object() {ItemStockHistory})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateItemStockHistoryAndUpdateItemStockAsync(ByVal ItemStockHistory As ItemStockHistory)
            ' Forwards the record with a Nothing user state.
            Me.UpdateItemStockHistoryAndUpdateItemStockAsync(ItemStockHistory, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateItemStockHistoryAndUpdateItemStockAsync(ByVal ItemStockHistory As ItemStockHistory, ByVal userState As Object)
            If (Me.UpdateItemStockHistoryAndUpdateItemStockOperationCompleted Is Nothing) Then
                Me.UpdateItemStockHistoryAndUpdateItemStockOperationCompleted = AddressOf Me.OnUpdateItemStockHistoryAndUpdateItemStockOperationCompleted
            End If
            ' Like the other asynchronous calls, this returns before the service replies. Any
            ' result appears only in the completed event.
            Me.InvokeAsync("UpdateItemStockHistoryAndUpdateItemStock", New Object() {ItemStockHistory}, Me.UpdateItemStockHistoryAndUpdateItemStockOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateItemStockHistoryAndUpdateItemStockOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateItemStockHistoryAndUpdateItemStockCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds the typed arguments for the combined update only when a handler is
                ' attached.
                RaiseEvent UpdateItemStockHistoryAndUpdateItemStockCompleted(Me, New UpdateItemStockHistoryAndUpdateItemStockCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateItemStockHistoryAndUpdateItemStockForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateItemStockHistoryAndUpdateItemStockForSync(ByVal ItemStockHistory As ItemStockHistory, ByVal lastSync As Date) As Boolean
            ' Sends the record followed by lastSync. The array order is what lines these values up
            ' with the function's two parameters.
            Dim results() As Object = Me.Invoke("UpdateItemStockHistoryAndUpdateItemStockForSync", New Object() {ItemStockHistory, lastSync})
            ' Unboxes the Boolean reply of the combined synchronization update.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateItemStockHistoryAndUpdateItemStockForSyncAsync(ByVal ItemStockHistory As ItemStockHistory, ByVal lastSync As Date)
            ' Forwards both arguments and adds a Nothing user state.
            Me.UpdateItemStockHistoryAndUpdateItemStockForSyncAsync(ItemStockHistory, lastSync, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateItemStockHistoryAndUpdateItemStockForSyncAsync(ByVal ItemStockHistory As ItemStockHistory, ByVal lastSync As Date, ByVal userState As Object)
            ' The delegate for this operation is created once and then reused for every later
            ' asynchronous call to it.
            If (Me.UpdateItemStockHistoryAndUpdateItemStockForSyncOperationCompleted Is Nothing) Then
                Me.UpdateItemStockHistoryAndUpdateItemStockForSyncOperationCompleted = AddressOf Me.OnUpdateItemStockHistoryAndUpdateItemStockForSyncOperationCompleted
            End If
            ' The same method name string used by the blocking call selects the SOAP metadata, so
            ' both must stay in step with the function name.
            Me.InvokeAsync("UpdateItemStockHistoryAndUpdateItemStockForSync", New Object() {ItemStockHistory, lastSync}, Me.UpdateItemStockHistoryAndUpdateItemStockForSyncOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
