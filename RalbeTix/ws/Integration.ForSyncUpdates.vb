' Wraps remote SOAP operations that fetch survey images, print templates, custom fields and
' discount data changed since a sync time, ask whether a rebuild is needed, and push updated
' customers, addresses, item locations, categories and items back to the service. Each operation
' pairs a blocking function with asynchronous overloads and a private completion handler. The
' blocking function passes the operation name and an ordered argument array to the inherited
' Invoke and casts the first returned element. The asynchronous path passes the same array to
' InvokeAsync with a per-operation callback field created on first use; on reply, that callback
' unpacks the base class's completion object and raises the matching Completed event. Every
' operation attaches the header named AuthenticationValue, so whatever that member holds on this
' instance is sent with each call.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws
    
    Partial Public Class Integration
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The header attribute makes the base class read the member named AuthenticationValue on
        ''' this instance and write it into the SOAP header of this request. The document attribute
        ''' fixes the action and a wrapped, literal message shape, so element names and namespaces
        ''' must match what the service expects or the call faults.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetSurveyResultImagesBySurveyResultID", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSurveyResultImagesBySurveyResultID(ByVal surveyResultId As Integer, ByVal includeBytes As Boolean) As SurveyResultImage()
            ' Invoke writes the array in order as child elements of the request wrapper, so
            ' element 0 is sent as surveyResultId and element 1 as includeBytes, matching the
            ' declared parameter order. It blocks the calling thread until the reply arrives and
            ' surfaces a SOAP fault or transport failure as an exception instead of returning.
            Dim results() As Object = Me.Invoke("GetSurveyResultImagesBySurveyResultID", New Object() {surveyResultId, includeBytes})
            ' The operation's return value is at index 0 of the reply array. If the reply has no
            ' such element the cast yields Nothing rather than an empty array, so callers must
            ' handle Nothing separately.
            Return CType(results(0),SurveyResultImage())
        End Function
        
        ''' <summary>
        ''' Starts the call with no user state, so the completion event carries Nothing in UserState
        ''' and concurrent calls of this operation cannot be told apart in the handler.
        ''' </summary>
        Public Overloads Sub GetSurveyResultImagesBySurveyResultIDAsync(ByVal surveyResultId As Integer, ByVal includeBytes As Boolean)
            Me.GetSurveyResultImagesBySurveyResultIDAsync(surveyResultId, includeBytes, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is handed back unchanged in the completion event and is also the token the
        ''' inherited CancelAsync uses to cancel one pending call. Passing a distinct object per
        ''' call lets several requests run at once and be matched or cancelled individually.
        ''' </summary>
        Public Overloads Sub GetSurveyResultImagesBySurveyResultIDAsync(ByVal surveyResultId As Integer, ByVal includeBytes As Boolean, ByVal userState As Object)
            ' The callback delegate is built once and kept in a field, so later calls reuse that
            ' instance. Nothing else assigns it before this point, so this check must stay ahead
            ' of the InvokeAsync call or a null callback would be passed.
            If (Me.GetSurveyResultImagesBySurveyResultIDOperationCompleted Is Nothing) Then
                Me.GetSurveyResultImagesBySurveyResultIDOperationCompleted = AddressOf Me.OnGetSurveyResultImagesBySurveyResultIDOperationCompleted
            End If
            ' InvokeAsync returns at once. When the reply or an error arrives, the base class
            ' calls the stored callback through the synchronisation context captured when the call
            ' began, so in a UI application the handler runs on the thread that started the call.
            Me.InvokeAsync("GetSurveyResultImagesBySurveyResultID", New Object() {surveyResultId, includeBytes}, Me.GetSurveyResultImagesBySurveyResultIDOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the base class's completion object for this operation and turns it into the
        ''' operation-specific event.
        ''' </summary>
        Private Sub OnGetSurveyResultImagesBySurveyResultIDOperationCompleted(ByVal arg As Object)
            ' The test reads the event's hidden backing field. When nobody has subscribed, the
            ' reply, any error and the user state are dropped, so a handler added after the call
            ' completes never sees this result.
            If (Not (Me.GetSurveyResultImagesBySurveyResultIDCompletedEvent) Is Nothing) Then
                ' The object passed to the callback by InvokeAsync is an InvokeCompletedEventArgs,
                ' which is why a direct cast is used here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is the whole reply array rather than its first element. Error and
                ' Cancelled travel alongside it, so a subscriber should look at them before using
                ' the result.
                RaiseEvent GetSurveyResultImagesBySurveyResultIDCompleted(Me, New GetSurveyResultImagesBySurveyResultIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Uses the same header and wrapped literal binding as the other operations, but returns a
        ''' single image object rather than an array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetFirstSurveyResultImageThumbnailBySurveyResultID", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFirstSurveyResultImageThumbnailBySurveyResultID(ByVal surveyResultId As Integer, ByVal dimensions As System.Drawing.Size) As SurveyResultImage
            ' The Size structure is written as an element holding its Width and Height, so a 120
            ' by 90 thumbnail request sends those two numbers. Element 0 is the id and element 1
            ' the size, in declared order.
            Dim results() As Object = Me.Invoke("GetFirstSurveyResultImageThumbnailBySurveyResultID", New Object() {surveyResultId, dimensions})
            ' The cast yields Nothing if the reply carries no image element, so callers must check
            ' for it before reading any member.
            Return CType(results(0),SurveyResultImage)
        End Function
        
        ''' <summary>
        ''' Size is a value type, so its current Width and Height are copied into the call. Changing
        ''' the caller's variable afterwards does not alter the request.
        ''' </summary>
        Public Overloads Sub GetFirstSurveyResultImageThumbnailBySurveyResultIDAsync(ByVal surveyResultId As Integer, ByVal dimensions As System.Drawing.Size)
            Me.GetFirstSurveyResultImageThumbnailBySurveyResultIDAsync(surveyResultId, dimensions, Nothing)
        End Sub
        
        ''' <summary>
        ''' Follows the same lazy-callback and InvokeAsync sequence as the image-list operation. Its
        ''' own callback field keeps the two operations' completions from triggering each other's
        ''' events.
        ''' </summary>
        Public Overloads Sub GetFirstSurveyResultImageThumbnailBySurveyResultIDAsync(ByVal surveyResultId As Integer, ByVal dimensions As System.Drawing.Size, ByVal userState As Object)
            If (Me.GetFirstSurveyResultImageThumbnailBySurveyResultIDOperationCompleted Is Nothing) Then
                Me.GetFirstSurveyResultImageThumbnailBySurveyResultIDOperationCompleted = AddressOf Me.OnGetFirstSurveyResultImageThumbnailBySurveyResultIDOperationCompleted
            End If
            ' The id must come before the size here, just as in the blocking function, because
            ' both paths use the same message description.
            Me.InvokeAsync("GetFirstSurveyResultImageThumbnailBySurveyResultID", New Object() {surveyResultId, dimensions}, Me.GetFirstSurveyResultImageThumbnailBySurveyResultIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFirstSurveyResultImageThumbnailBySurveyResultIDOperationCompleted(ByVal arg As Object)
            ' Same subscriber check as the other handlers, applied to the thumbnail event's
            ' backing field.
            If (Not (Me.GetFirstSurveyResultImageThumbnailBySurveyResultIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The full reply array is passed on; its first entry is the single image object or
                ' Nothing.
                RaiseEvent GetFirstSurveyResultImageThumbnailBySurveyResultIDCompleted(Me, New GetFirstSurveyResultImageThumbnailBySurveyResultIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' lastSync is written by the XML serializer as an xsd dateTime. Its Kind (local, UTC or
        ''' unspecified) decides whether an offset is written, which changes how the service reads
        ''' the cutoff.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetPrintTemplateForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPrintTemplateForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As PrintTemplate()
            ' excludeList goes first and lastSync second. The integer array is written as repeated
            ' child elements, so an empty array becomes an empty element, while Nothing is left
            ' out of the message.
            Dim results() As Object = Me.Invoke("GetPrintTemplateForSync", New Object() {excludeList, lastSync})
            ' The result is an array of templates, or Nothing if the reply omits the element, so
            ' loops over it need a guard.
            Return CType(results(0),PrintTemplate())
        End Function
        
        ''' <summary>
        ''' Starts the template fetch with no user state, so CancelAsync cannot single out this call
        ''' from others started the same way.
        ''' </summary>
        Public Overloads Sub GetPrintTemplateForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
            Me.GetPrintTemplateForSyncAsync(excludeList, lastSync, Nothing)
        End Sub
        
        Public Overloads Sub GetPrintTemplateForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
            ' Each operation owns a separate callback field, so this check only initialises the
            ' template callback.
            If (Me.GetPrintTemplateForSyncOperationCompleted Is Nothing) Then
                Me.GetPrintTemplateForSyncOperationCompleted = AddressOf Me.OnGetPrintTemplateForSyncOperationCompleted
            End If
            ' The argument array holds a reference to the caller's excludeList, not a copy, while
            ' lastSync is copied as a value.
            Me.InvokeAsync("GetPrintTemplateForSync", New Object() {excludeList, lastSync}, Me.GetPrintTemplateForSyncOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPrintTemplateForSyncOperationCompleted(ByVal arg As Object)
            ' Reads the template event's backing field; without subscribers the completion is
            ' discarded.
            If (Not (Me.GetPrintTemplateForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event receives the reply array, error, cancel flag and user state exactly as
                ' the base class reported them.
                RaiseEvent GetPrintTemplateForSyncCompleted(Me, New GetPrintTemplateForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shares the template fetch's binding and argument shape; only the operation name and
        ''' element type of the returned array differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetCustomFieldsForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCustomFieldsForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As CustomFields()
            ' The base class finds the SOAP metadata by the name passed to Invoke. This string
            ' must equal the name of this function, so renaming one without the other breaks the
            ' call.
            Dim results() As Object = Me.Invoke("GetCustomFieldsForSync", New Object() {excludeList, lastSync})
            ' Returns Nothing rather than an empty array if the reply carries no custom-field
            ' element.
            Return CType(results(0),CustomFields())
        End Function
        
        Public Overloads Sub GetCustomFieldsForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
            ' Passes Nothing as user state, so the completion event for this call carries no
            ' caller token.
            Me.GetCustomFieldsForSyncAsync(excludeList, lastSync, Nothing)
        End Sub
        
        Public Overloads Sub GetCustomFieldsForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
            If (Me.GetCustomFieldsForSyncOperationCompleted Is Nothing) Then
                ' Created only on the first asynchronous call and reused afterwards.
                Me.GetCustomFieldsForSyncOperationCompleted = AddressOf Me.OnGetCustomFieldsForSyncOperationCompleted
            End If
            ' Sends the excluded ids and cutoff date in the same order as the blocking function.
            Me.InvokeAsync("GetCustomFieldsForSync", New Object() {excludeList, lastSync}, Me.GetCustomFieldsForSyncOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCustomFieldsForSyncOperationCompleted(ByVal arg As Object)
            ' Skips building the event arguments entirely when no handler is attached.
            If (Not (Me.GetCustomFieldsForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the custom-field reply for subscribers of this operation's event only.
                RaiseEvent GetCustomFieldsForSyncCompleted(Me, New GetCustomFieldsForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds a third argument, the string canSeeJsUserIdsCustomers, between the excluded ids and
        ''' the cutoff date. It is sent as text and its content is not checked on this side.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetDiscountsForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDiscountsForSync(ByVal excludeList() As Integer, ByVal canSeeJsUserIdsCustomers As String, ByVal lastSync As Date) As Discount()
            ' Order is excludeList, canSeeJsUserIdsCustomers, lastSync. For example, ids {3, 7}, a
            ' string and a date become three child elements in exactly that sequence.
            Dim results() As Object = Me.Invoke("GetDiscountsForSync", New Object() {excludeList, canSeeJsUserIdsCustomers, lastSync})
            ' The discount array may be Nothing when the reply omits it.
            Return CType(results(0),Discount())
        End Function
        
        Public Overloads Sub GetDiscountsForSyncAsync(ByVal excludeList() As Integer, ByVal canSeeJsUserIdsCustomers As String, ByVal lastSync As Date)
            ' Forwards all three values unchanged and supplies Nothing as user state.
            Me.GetDiscountsForSyncAsync(excludeList, canSeeJsUserIdsCustomers, lastSync, Nothing)
        End Sub
        
        Public Overloads Sub GetDiscountsForSyncAsync(ByVal excludeList() As Integer, ByVal canSeeJsUserIdsCustomers As String, ByVal lastSync As Date, ByVal userState As Object)
            If (Me.GetDiscountsForSyncOperationCompleted Is Nothing) Then
                ' The discount callback is separate from the discount-item callback, so both
                ' operations can be in flight at once.
                Me.GetDiscountsForSyncOperationCompleted = AddressOf Me.OnGetDiscountsForSyncOperationCompleted
            End If
            ' Uses the same argument order as the blocking discount function; a mismatch between
            ' the two paths would send values under the wrong element names.
            Me.InvokeAsync("GetDiscountsForSync", New Object() {excludeList, canSeeJsUserIdsCustomers, lastSync}, Me.GetDiscountsForSyncOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDiscountsForSyncOperationCompleted(ByVal arg As Object)
            ' Drops the completion when nobody listens to the discount event.
            If (Not (Me.GetDiscountsForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDiscountsForSyncCompleted(Me, New GetDiscountsForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same three arguments as the discount operation, so the same values can be
        ''' passed to both.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetDiscountItemsForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDiscountItemsForSync(ByVal excludeList() As Integer, ByVal canSeeJsUserIdsCustomers As String, ByVal lastSync As Date) As DiscountItem()
            ' The string argument sits in position 1, between the id array and the date.
            Dim results() As Object = Me.Invoke("GetDiscountItemsForSync", New Object() {excludeList, canSeeJsUserIdsCustomers, lastSync})
            Return CType(results(0),DiscountItem())
        End Function
        
        Public Overloads Sub GetDiscountItemsForSyncAsync(ByVal excludeList() As Integer, ByVal canSeeJsUserIdsCustomers As String, ByVal lastSync As Date)
            ' Supplies Nothing as user state for the discount-item request.
            Me.GetDiscountItemsForSyncAsync(excludeList, canSeeJsUserIdsCustomers, lastSync, Nothing)
        End Sub
        
        Public Overloads Sub GetDiscountItemsForSyncAsync(ByVal excludeList() As Integer, ByVal canSeeJsUserIdsCustomers As String, ByVal lastSync As Date, ByVal userState As Object)
            If (Me.GetDiscountItemsForSyncOperationCompleted Is Nothing) Then
                ' Created once per instance and kept for every later discount-item call.
                Me.GetDiscountItemsForSyncOperationCompleted = AddressOf Me.OnGetDiscountItemsForSyncOperationCompleted
            End If
            Me.InvokeAsync("GetDiscountItemsForSync", New Object() {excludeList, canSeeJsUserIdsCustomers, lastSync}, Me.GetDiscountItemsForSyncOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDiscountItemsForSyncOperationCompleted(ByVal arg As Object)
            ' Reads the discount-item event's backing field before doing any work.
            If (Not (Me.GetDiscountItemsForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDiscountItemsForSyncCompleted(Me, New GetDiscountItemsForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same three-argument shape again, here returning the custom fields attached to discount
        ''' items.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetDiscountItemCustomFieldsForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDiscountItemCustomFieldsForSync(ByVal excludeList() As Integer, ByVal canSeeJsUserIdsCustomers As String, ByVal lastSync As Date) As DiscountItemCustomField()
            ' Order is excludeList, canSeeJsUserIdsCustomers, lastSync, matching the declared
            ' parameters.
            Dim results() As Object = Me.Invoke("GetDiscountItemCustomFieldsForSync", New Object() {excludeList, canSeeJsUserIdsCustomers, lastSync})
            Return CType(results(0),DiscountItemCustomField())
        End Function
        
        Public Overloads Sub GetDiscountItemCustomFieldsForSyncAsync(ByVal excludeList() As Integer, ByVal canSeeJsUserIdsCustomers As String, ByVal lastSync As Date)
            ' Forwards to the user-state overload with Nothing as the token.
            Me.GetDiscountItemCustomFieldsForSyncAsync(excludeList, canSeeJsUserIdsCustomers, lastSync, Nothing)
        End Sub
        
        Public Overloads Sub GetDiscountItemCustomFieldsForSyncAsync(ByVal excludeList() As Integer, ByVal canSeeJsUserIdsCustomers As String, ByVal lastSync As Date, ByVal userState As Object)
            If (Me.GetDiscountItemCustomFieldsForSyncOperationCompleted Is Nothing) Then
                Me.GetDiscountItemCustomFieldsForSyncOperationCompleted = AddressOf Me.OnGetDiscountItemCustomFieldsForSyncOperationCompleted
            End If
            ' Starts the request and returns; the stored callback raises the event later.
            Me.InvokeAsync("GetDiscountItemCustomFieldsForSync", New Object() {excludeList, canSeeJsUserIdsCustomers, lastSync}, Me.GetDiscountItemCustomFieldsForSyncOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDiscountItemCustomFieldsForSyncOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDiscountItemCustomFieldsForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds the event arguments from the base class's completion object and raises
                ' the discount-item custom-field event.
                RaiseEvent GetDiscountItemCustomFieldsForSyncCompleted(Me, New GetDiscountItemCustomFieldsForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes four strings and the cutoff date. All four strings are sent as given; this side
        ''' does not parse or validate them.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/ShouldUserRebuild", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ShouldUserRebuild(ByVal canSeeJsUserIdsCustomers As String, ByVal canSeeJsUserIdsJobs As String, ByVal itemLocationIds As String, ByVal discountGroups As String, ByVal lastSync As Date) As RebuildReason
            ' Order is canSeeJsUserIdsCustomers, canSeeJsUserIdsJobs, itemLocationIds,
            ' discountGroups, lastSync. Swapping two of the strings would still serialise but
            ' deliver the wrong values.
            Dim results() As Object = Me.Invoke("ShouldUserRebuild", New Object() {canSeeJsUserIdsCustomers, canSeeJsUserIdsJobs, itemLocationIds, discountGroups, lastSync})
            ' RebuildReason is cast from the boxed reply value; unlike the array operations, this
            ' result is not checked for Nothing here.
            Return CType(results(0),RebuildReason)
        End Function
        
        Public Overloads Sub ShouldUserRebuildAsync(ByVal canSeeJsUserIdsCustomers As String, ByVal canSeeJsUserIdsJobs As String, ByVal itemLocationIds As String, ByVal discountGroups As String, ByVal lastSync As Date)
            Me.ShouldUserRebuildAsync(canSeeJsUserIdsCustomers, canSeeJsUserIdsJobs, itemLocationIds, discountGroups, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' Five arguments plus user state; the callback field is again filled only on first use.
        ''' </summary>
        Public Overloads Sub ShouldUserRebuildAsync(ByVal canSeeJsUserIdsCustomers As String, ByVal canSeeJsUserIdsJobs As String, ByVal itemLocationIds As String, ByVal discountGroups As String, ByVal lastSync As Date, ByVal userState As Object)
            If (Me.ShouldUserRebuildOperationCompleted Is Nothing) Then
                Me.ShouldUserRebuildOperationCompleted = AddressOf Me.OnShouldUserRebuildOperationCompleted
            End If
            ' Uses the same five-element order as the blocking function.
            Me.InvokeAsync("ShouldUserRebuild", New Object() {canSeeJsUserIdsCustomers, canSeeJsUserIdsJobs, itemLocationIds, discountGroups, lastSync}, Me.ShouldUserRebuildOperationCompleted, userState)
        End Sub
        
        Private Sub OnShouldUserRebuildOperationCompleted(ByVal arg As Object)
            If (Not (Me.ShouldUserRebuildCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers receive the rebuild answer through Results together with any error
                ' or cancellation.
                RaiseEvent ShouldUserRebuildCompleted(Me, New ShouldUserRebuildCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a whole customer object, written from its public fields and properties by the XML
        ''' serializer, together with the sync time. The service answers with a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateCustomerForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateCustomerForSync(ByVal Customer As Customer, ByVal lastSync As Date) As Boolean
            ' Element 0 is the customer and element 1 the date; the parameter named Customer
            ' shares its type's name, so it resolves as the parameter inside this method.
            Dim results() As Object = Me.Invoke("UpdateCustomerForSync", New Object() {Customer, lastSync})
            ' Unboxes the Boolean reply. A fault arrives as an exception from Invoke, not as
            ' False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpdateCustomerForSyncAsync(ByVal Customer As Customer, ByVal lastSync As Date)
            Me.UpdateCustomerForSyncAsync(Customer, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState comes back in the customer-update event and identifies this update if several
        ''' customers are sent concurrently.
        ''' </summary>
        Public Overloads Sub UpdateCustomerForSyncAsync(ByVal Customer As Customer, ByVal lastSync As Date, ByVal userState As Object)
            If (Me.UpdateCustomerForSyncOperationCompleted Is Nothing) Then
                Me.UpdateCustomerForSyncOperationCompleted = AddressOf Me.OnUpdateCustomerForSyncOperationCompleted
            End If
            Me.InvokeAsync("UpdateCustomerForSync", New Object() {Customer, lastSync}, Me.UpdateCustomerForSyncOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateCustomerForSyncOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateCustomerForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the Boolean reply in the customer-update event arguments.
                RaiseEvent UpdateCustomerForSyncCompleted(Me, New UpdateCustomerForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same update pattern for an address object and the sync time.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateAddressForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateAddressForSync(ByVal address As Address, ByVal lastSync As Date) As Boolean
            ' The address is serialised from its public members; element 1 carries the cutoff
            ' date.
            Dim results() As Object = Me.Invoke("UpdateAddressForSync", New Object() {address, lastSync})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpdateAddressForSyncAsync(ByVal address As Address, ByVal lastSync As Date)
            Me.UpdateAddressForSyncAsync(address, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily creates the address callback, then starts the asynchronous update.
        ''' </summary>
        Public Overloads Sub UpdateAddressForSyncAsync(ByVal address As Address, ByVal lastSync As Date, ByVal userState As Object)
            If (Me.UpdateAddressForSyncOperationCompleted Is Nothing) Then
                Me.UpdateAddressForSyncOperationCompleted = AddressOf Me.OnUpdateAddressForSyncOperationCompleted
            End If
            Me.InvokeAsync("UpdateAddressForSync", New Object() {address, lastSync}, Me.UpdateAddressForSyncOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateAddressForSyncOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateAddressForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Without a subscriber, the address result and any error are discarded.
                RaiseEvent UpdateAddressForSyncCompleted(Me, New UpdateAddressForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same update pattern for an item location.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateItemLocationForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateItemLocationForSync(ByVal itemLocation As ItemLocation, ByVal lastSync As Date) As Boolean
            ' Packs the location object first and the date second, as the service parameters
            ' require.
            Dim results() As Object = Me.Invoke("UpdateItemLocationForSync", New Object() {itemLocation, lastSync})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpdateItemLocationForSyncAsync(ByVal itemLocation As ItemLocation, ByVal lastSync As Date)
            Me.UpdateItemLocationForSyncAsync(itemLocation, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' Reuses the location callback after the first call, so repeated updates allocate no new
        ''' delegate.
        ''' </summary>
        Public Overloads Sub UpdateItemLocationForSyncAsync(ByVal itemLocation As ItemLocation, ByVal lastSync As Date, ByVal userState As Object)
            If (Me.UpdateItemLocationForSyncOperationCompleted Is Nothing) Then
                Me.UpdateItemLocationForSyncOperationCompleted = AddressOf Me.OnUpdateItemLocationForSyncOperationCompleted
            End If
            Me.InvokeAsync("UpdateItemLocationForSync", New Object() {itemLocation, lastSync}, Me.UpdateItemLocationForSyncOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateItemLocationForSyncOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateItemLocationForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the item-location event with the reply array and status flags.
                RaiseEvent UpdateItemLocationForSyncCompleted(Me, New UpdateItemLocationForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same update pattern for an item category.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateItemCategoryForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateItemCategoryForSync(ByVal itemCategory As ItemCategory, ByVal lastSync As Date) As Boolean
            ' The category object goes in position 0 and the date in position 1.
            Dim results() As Object = Me.Invoke("UpdateItemCategoryForSync", New Object() {itemCategory, lastSync})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpdateItemCategoryForSyncAsync(ByVal itemCategory As ItemCategory, ByVal lastSync As Date)
            Me.UpdateItemCategoryForSyncAsync(itemCategory, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' The category callback is created on first use only.
        ''' </summary>
        Public Overloads Sub UpdateItemCategoryForSyncAsync(ByVal itemCategory As ItemCategory, ByVal lastSync As Date, ByVal userState As Object)
            If (Me.UpdateItemCategoryForSyncOperationCompleted Is Nothing) Then
                Me.UpdateItemCategoryForSyncOperationCompleted = AddressOf Me.OnUpdateItemCategoryForSyncOperationCompleted
            End If
            Me.InvokeAsync("UpdateItemCategoryForSync", New Object() {itemCategory, lastSync}, Me.UpdateItemCategoryForSyncOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateItemCategoryForSyncOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateItemCategoryForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the category update result to subscribers of its own event.
                RaiseEvent UpdateItemCategoryForSyncCompleted(Me, New UpdateItemCategoryForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same update pattern for a single item.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateItemForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateItemForSync(ByVal Item As Item, ByVal lastSync As Date) As Boolean
            ' The parameter named Item shares its type's name; element 0 carries the item object.
            Dim results() As Object = Me.Invoke("UpdateItemForSync", New Object() {Item, lastSync})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpdateItemForSyncAsync(ByVal Item As Item, ByVal lastSync As Date)
            Me.UpdateItemForSyncAsync(Item, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' Passes userState through so the item-update event can be matched to this call.
        ''' </summary>
        Public Overloads Sub UpdateItemForSyncAsync(ByVal Item As Item, ByVal lastSync As Date, ByVal userState As Object)
            If (Me.UpdateItemForSyncOperationCompleted Is Nothing) Then
                Me.UpdateItemForSyncOperationCompleted = AddressOf Me.OnUpdateItemForSyncOperationCompleted
            End If
            Me.InvokeAsync("UpdateItemForSync", New Object() {Item, lastSync}, Me.UpdateItemForSyncOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateItemForSyncOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateItemForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the item-update event with the Boolean result inside Results.
                RaiseEvent UpdateItemForSyncCompleted(Me, New UpdateItemForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Like the item update, but adds a Decimal stock count between the item and the date.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateItemForSyncWithInStockCount", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateItemForSyncWithInStockCount(ByVal Item As Item, ByVal inStockCount As Decimal, ByVal lastSync As Date) As Boolean
            ' Decimal keeps exact base-ten values, so a count of 12.5 is sent as 12.5 without
            ' binary rounding. Order is item, count, date.
            Dim results() As Object = Me.Invoke("UpdateItemForSyncWithInStockCount", New Object() {Item, inStockCount, lastSync})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts the stock-count update with no user state, passing Nothing on to the overload
        ''' that accepts one.
        ''' </summary>
        Public Overloads Sub UpdateItemForSyncWithInStockCountAsync(ByVal Item As Item, ByVal inStockCount As Decimal, ByVal lastSync As Date)
            Me.UpdateItemForSyncWithInStockCountAsync(Item, inStockCount, lastSync, Nothing)
        End Sub
        
    End Class
    
End Namespace
