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
        
        '''<remarks/>
        Private Sub OnGetPaymentMethodByRemote_CodeOperationCompleted(ByVal arg As Object)
            ' If no handler is attached when the reply arrives, nothing is raised, and both the
            ' result and any error in invokeArgs.Error are lost.
            If (Not (Me.GetPaymentMethodByRemote_CodeCompletedEvent) Is Nothing) Then
                ' arg is the InvokeCompletedEventArgs that InvokeAsync passes to the callback.
                ' Results, Error, Cancelled and UserState are all read from it.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' When the call was started on a Windows Forms UI thread, this completion is
                ' posted back to that thread, so handlers can touch controls directly.
                RaiseEvent GetPaymentMethodByRemote_CodeCompleted(Me, New GetPaymentMethodByRemote_CodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration-hub.example/GetPaymentTermsForSync", RequestNamespace:="http://www.integration-hub.example/", ResponseNamespace:="http://www.integration-hub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPaymentTermsForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As PaymentTerms()
            ' Invoke finds this method's SOAP metadata by the name string, so the string must stay
            ' equal to the function name. The array elements are matched to the parameters by
            ' position, so excludeList must stay before lastSync.
            Dim results() As Object = Me.Invoke("GetPaymentTermsForSync", New Object() {excludeList, lastSync})
            ' results(0) holds the deserialized return value. If the service sends no array, this
            ' is Nothing rather than an empty array, and callers must tell the two apart.
            Return CType(results(0),PaymentTerms())
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPaymentTermsForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
            ' Passing Nothing as userState means the event arguments carry nothing that tells this
            ' call apart from another started the same way.
            Me.GetPaymentTermsForSyncAsync(excludeList, lastSync, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPaymentTermsForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
            ' The callback delegate is created on first use and then reused for every later call
            ' on this client. All GetPaymentTermsForSync completions therefore go through the one
            ' handler below.
            If (Me.GetPaymentTermsForSyncOperationCompleted Is Nothing) Then
                Me.GetPaymentTermsForSyncOperationCompleted = AddressOf Me.OnGetPaymentTermsForSyncOperationCompleted
            End If
            ' InvokeAsync looks up the metadata of the synchronous GetPaymentTermsForSync through
            ' the same name string, so renaming or removing that function also breaks this path.
            ' userState comes back unchanged in the event arguments, and it is how overlapping
            ' calls are told apart.
            Me.InvokeAsync("GetPaymentTermsForSync", New Object() {excludeList, lastSync}, Me.GetPaymentTermsForSyncOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetPaymentTermsForSyncOperationCompleted(ByVal arg As Object)
            ' The handler field is checked when the reply arrives, not when
            ' GetPaymentTermsForSyncAsync starts. A handler attached in between still receives the
            ' result, but with none attached the PaymentTerms array and any error are dropped.
            If (Not (Me.GetPaymentTermsForSyncCompletedEvent) Is Nothing) Then
                ' The cast relies on arg being the InvokeCompletedEventArgs that InvokeAsync
                ' supplies. Any other object passed here would fail with an InvalidCastException
                ' before the event is raised.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments wrap the whole Results array. The PaymentTerms array sits at
                ' its first position, exactly as results(0) does in the synchronous
                ' GetPaymentTermsForSync.
                RaiseEvent GetPaymentTermsForSyncCompleted(Me, New GetPaymentTermsForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration-hub.example/GetPaymentTerms", RequestNamespace:="http://www.integration-hub.example/", ResponseNamespace:="http://www.integration-hub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPaymentTerms() As PaymentTerms()
            ' New Object(-1) {} is an empty array: an upper bound of -1 gives zero elements. The
            ' operation takes no parameters, but Invoke still needs an array. The
            ' AuthenticationValue header is taken from that member when Invoke runs, so whatever
            ' it holds at that moment is what gets sent.
            Dim results() As Object = Me.Invoke("GetPaymentTerms", New Object(-1) {})
            ' A reply of an unexpected type makes CType throw an InvalidCastException. A reply
            ' with no array gives Nothing rather than an empty array, so callers should test for
            ' Nothing before looping.
            Return CType(results(0),PaymentTerms())
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPaymentTermsAsync()
            ' This overload fixes userState to Nothing, so a handler receiving
            ' GetPaymentTermsCompleted cannot match the reply to this particular call by its
            ' state.
            Me.GetPaymentTermsAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPaymentTermsAsync(ByVal userState As Object)
            ' The field is Nothing until the first asynchronous GetPaymentTerms call. It is filled
            ' once and the test is skipped afterwards, so later calls reuse the same delegate.
            If (Me.GetPaymentTermsOperationCompleted Is Nothing) Then
                ' The delegate points at this instance's private handler, so the completion raises
                ' GetPaymentTermsCompleted on the same client object that started the call.
                Me.GetPaymentTermsOperationCompleted = AddressOf Me.OnGetPaymentTermsOperationCompleted
            End If
            ' This uses the same empty parameter array as the synchronous call, and both must
            ' agree with the operation's zero parameters.
            Me.InvokeAsync("GetPaymentTerms", New Object(-1) {}, Me.GetPaymentTermsOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetPaymentTermsOperationCompleted(ByVal arg As Object)
            ' The check happens at completion time, so the reply is only delivered if some handler
            ' is attached by then; otherwise the result and any failure vanish without notice.
            If (Not (Me.GetPaymentTermsCompletedEvent) Is Nothing) Then
                ' invokeArgs carries the Results array together with Error, Cancelled and
                ' UserState, all of which are forwarded below.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState pass through unchanged from invokeArgs. A failed
                ' call therefore reaches the handler as a non-null Error rather than as an
                ' exception thrown on this path.
                RaiseEvent GetPaymentTermsCompleted(Me, New GetPaymentTermsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration-hub.example/InsertPaymentTerms", RequestNamespace:="http://www.integration-hub.example/", ResponseNamespace:="http://www.integration-hub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertPaymentTerms(ByVal paymentTerms As PaymentTerms) As Integer
            ' The client checks nothing about paymentTerms before it is serialized into the
            ' request, so any validation happens only on the service side. The call blocks until
            ' the reply arrives or the client's Timeout expires.
            Dim results() As Object = Me.Invoke("InsertPaymentTerms", New Object() {paymentTerms})
            ' If results(0) is Nothing, CType gives 0 instead of failing, so a 0 from this
            ' function does not by itself show that the service sent a value.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertPaymentTermsAsync(ByVal paymentTerms As PaymentTerms)
            ' The call forwards to the two-argument overload with userState set to Nothing. That
            ' overload is the only one that actually starts the request.
            Me.InsertPaymentTermsAsync(paymentTerms, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertPaymentTermsAsync(ByVal paymentTerms As PaymentTerms, ByVal userState As Object)
            ' Each operation keeps its own callback field. Replies of InsertPaymentTerms therefore
            ' never reach the handler of another operation, even when several calls are
            ' outstanding on one client.
            If (Me.InsertPaymentTermsOperationCompleted Is Nothing) Then
                ' The field is assigned the first time only. If it were recreated on every call,
                ' each InvokeAsync would receive a new delegate, although the same handler would
                ' still run.
                Me.InsertPaymentTermsOperationCompleted = AddressOf Me.OnInsertPaymentTermsOperationCompleted
            End If
            ' The call returns at once. The Integer the service replies with is not returned here;
            ' it arrives later inside the InsertPaymentTermsCompleted event arguments.
            Me.InvokeAsync("InsertPaymentTerms", New Object() {paymentTerms}, Me.InsertPaymentTermsOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnInsertPaymentTermsOperationCompleted(ByVal arg As Object)
            ' Without an attached InsertPaymentTermsCompleted handler, the Integer returned by the
            ' service and any error from the call are discarded.
            If (Not (Me.InsertPaymentTermsCompletedEvent) Is Nothing) Then
                ' The cast assumes arg is the InvokeCompletedEventArgs built by InvokeAsync, which
                ' is the only way this private handler is reached.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array is handed over. The Integer the synchronous
                ' InsertPaymentTerms returns is the first element of that array.
                RaiseEvent InsertPaymentTermsCompleted(Me, New InsertPaymentTermsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration-hub.example/GetDiscountByStatus", RequestNamespace:="http://www.integration-hub.example/", ResponseNamespace:="http://www.integration-hub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDiscountByStatus(ByVal Status As Integer) As Discount
            ' Status is sent as a plain Integer. The client gives its values no meaning and checks
            ' no range, so any Integer reaches the service.
            Dim results() As Object = Me.Invoke("GetDiscountByStatus", New Object() {Status})
            ' The reply is deserialized into a single Discount, so at most one Discount comes back
            ' per call for a given Status.
            Return CType(results(0),Discount)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDiscountByStatusAsync(ByVal Status As Integer)
            ' The call forwards with userState Nothing, so handlers cannot tell this call from
            ' another GetDiscountByStatusAsync started the same way.
            Me.GetDiscountByStatusAsync(Status, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDiscountByStatusAsync(ByVal Status As Integer, ByVal userState As Object)
            ' The delegate is created lazily on the first asynchronous GetDiscountByStatus call
            ' and then kept for every later call on this client.
            If (Me.GetDiscountByStatusOperationCompleted Is Nothing) Then
                ' AddressOf binds to this instance's handler, so replies raise
                ' GetDiscountByStatusCompleted on the client that made the request.
                Me.GetDiscountByStatusOperationCompleted = AddressOf Me.OnGetDiscountByStatusOperationCompleted
            End If
            ' The single Status value is boxed into a one-element array. Its position must match
            ' the operation's only parameter, just as in the synchronous call above.
            Me.InvokeAsync("GetDiscountByStatus", New Object() {Status}, Me.GetDiscountByStatusOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetDiscountByStatusOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, the Discount from the reply is dropped along with any
            ' error.
            If (Not (Me.GetDiscountByStatusCompletedEvent) Is Nothing) Then
                ' The cast assumes arg is the InvokeCompletedEventArgs that InvokeAsync passes to
                ' its callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Discount arrives as the first element of invokeArgs.Results, wrapped in the
                ' event arguments together with Error, Cancelled and UserState.
                RaiseEvent GetDiscountByStatusCompleted(Me, New GetDiscountByStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration-hub.example/GetDiscounts", RequestNamespace:="http://www.integration-hub.example/", ResponseNamespace:="http://www.integration-hub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDiscounts(ByVal IncludeDiscountItems As Boolean) As Discount()
            ' IncludeDiscountItems is sent as a Boolean. The client casts the reply to a Discount
            ' array the same way for True and False; what the array contains is decided by the
            ' service.
            Dim results() As Object = Me.Invoke("GetDiscounts", New Object() {IncludeDiscountItems})
            ' An absent array in the reply yields Nothing here, not an empty array. Code that
            ' loops over the result must handle both.
            Return CType(results(0),Discount())
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDiscountsAsync(ByVal IncludeDiscountItems As Boolean)
            ' This forwards with no userState to the overload that actually starts the call.
            Me.GetDiscountsAsync(IncludeDiscountItems, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDiscountsAsync(ByVal IncludeDiscountItems As Boolean, ByVal userState As Object)
            ' The delegate field is shared by all asynchronous GetDiscounts calls on this client,
            ' so every reply goes through the one private handler below.
            If (Me.GetDiscountsOperationCompleted Is Nothing) Then
                Me.GetDiscountsOperationCompleted = AddressOf Me.OnGetDiscountsOperationCompleted
            End If
            ' The Boolean is placed in the argument array in the same single position as in the
            ' synchronous GetDiscounts.
            Me.InvokeAsync("GetDiscounts", New Object() {IncludeDiscountItems}, Me.GetDiscountsOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetDiscountsOperationCompleted(ByVal arg As Object)
            ' The handler check runs when the reply arrives. With none attached, the Discount
            ' array and any failure are lost.
            If (Not (Me.GetDiscountsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Discount array is the first element of invokeArgs.Results. Error, Cancelled
                ' and UserState are forwarded unchanged beside it.
                RaiseEvent GetDiscountsCompleted(Me, New GetDiscountsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration-hub.example/GetDiscountItemByStatus", RequestNamespace:="http://www.integration-hub.example/", ResponseNamespace:="http://www.integration-hub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDiscountItemByStatus(ByVal Status As Integer) As DiscountItem
            ' Status is passed as an Integer, exactly as in GetDiscountByStatus, and is not
            ' checked by the client.
            Dim results() As Object = Me.Invoke("GetDiscountItemByStatus", New Object() {Status})
            ' The reply is cast to a single DiscountItem. An empty reply element gives Nothing,
            ' and a reply of another type throws an InvalidCastException.
            Return CType(results(0),DiscountItem)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDiscountItemByStatusAsync(ByVal Status As Integer)
            ' The call forwards with userState Nothing to the two-argument overload.
            Me.GetDiscountItemByStatusAsync(Status, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDiscountItemByStatusAsync(ByVal Status As Integer, ByVal userState As Object)
            ' The callback is created on the first call and reused afterwards.
            If (Me.GetDiscountItemByStatusOperationCompleted Is Nothing) Then
                Me.GetDiscountItemByStatusOperationCompleted = AddressOf Me.OnGetDiscountItemByStatusOperationCompleted
            End If
            ' InvokeAsync finds the operation's SOAP metadata through the name of the synchronous
            ' GetDiscountItemByStatus. Renaming that function without changing this string breaks
            ' the asynchronous path as well.
            Me.InvokeAsync("GetDiscountItemByStatus", New Object() {Status}, Me.GetDiscountItemByStatusOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetDiscountItemByStatusOperationCompleted(ByVal arg As Object)
            ' With no GetDiscountItemByStatusCompleted handler attached, the reply is discarded.
            If (Not (Me.GetDiscountItemByStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DiscountItem sits at the first position of the Results array wrapped here.
                RaiseEvent GetDiscountItemByStatusCompleted(Me, New GetDiscountItemByStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration-hub.example/GetDiscountByID", RequestNamespace:="http://www.integration-hub.example/", ResponseNamespace:="http://www.integration-hub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDiscountByID(ByVal ID As Integer) As Discount
            ' ID is sent as given. The client does not test for zero or negative values.
            Dim results() As Object = Me.Invoke("GetDiscountByID", New Object() {ID})
            ' If the reply carries no Discount element, CType of Nothing gives Nothing, so callers
            ' must test the result before reading its members.
            Return CType(results(0),Discount)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDiscountByIDAsync(ByVal ID As Integer)
            ' The call forwards with no userState to the overload below.
            Me.GetDiscountByIDAsync(ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDiscountByIDAsync(ByVal ID As Integer, ByVal userState As Object)
            ' The lazily created delegate is stored so that every later GetDiscountByIDAsync call
            ' reuses it.
            If (Me.GetDiscountByIDOperationCompleted Is Nothing) Then
                Me.GetDiscountByIDOperationCompleted = AddressOf Me.OnGetDiscountByIDOperationCompleted
            End If
            ' The ID is boxed into a one-element array, matching the synchronous call's argument
            ' layout.
            Me.InvokeAsync("GetDiscountByID", New Object() {ID}, Me.GetDiscountByIDOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetDiscountByIDOperationCompleted(ByVal arg As Object)
            ' The check happens at completion time; if no handler is attached by then, the
            ' Discount and any error are lost.
            If (Not (Me.GetDiscountByIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Discount is the first element of invokeArgs.Results. The other three values
                ' are forwarded unchanged.
                RaiseEvent GetDiscountByIDCompleted(Me, New GetDiscountByIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration-hub.example/GetDiscountByIDWithOffset", RequestNamespace:="http://www.integration-hub.example/", ResponseNamespace:="http://www.integration-hub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDiscountByIDWithOffset(ByVal ID As Integer, ByVal Offset As Integer, ByVal Fetch As Integer) As Discount
            ' ID, Offset and Fetch are sent as given and in this order. The client checks no
            ' range, so zero or negative values reach the service unchanged.
            Dim results() As Object = Me.Invoke("GetDiscountByIDWithOffset", New Object() {ID, Offset, Fetch})
            ' The reply is cast to a single Discount. An empty reply gives Nothing, and a reply of
            ' another type throws an InvalidCastException.
            Return CType(results(0),Discount)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDiscountByIDWithOffsetAsync(ByVal ID As Integer, ByVal Offset As Integer, ByVal Fetch As Integer)
            ' The three Integers are forwarded in the same order, with userState set to Nothing.
            Me.GetDiscountByIDWithOffsetAsync(ID, Offset, Fetch, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDiscountByIDWithOffsetAsync(ByVal ID As Integer, ByVal Offset As Integer, ByVal Fetch As Integer, ByVal userState As Object)
            ' The callback field belongs only to GetDiscountByIDWithOffset, so replies of this
            ' operation never reach another operation's handler.
            If (Me.GetDiscountByIDWithOffsetOperationCompleted Is Nothing) Then
                Me.GetDiscountByIDWithOffsetOperationCompleted = AddressOf Me.OnGetDiscountByIDWithOffsetOperationCompleted
            End If
            ' The array order ID, Offset, Fetch must stay identical to the synchronous call.
            ' Swapping two Integers in only one path would compile but send different values down
            ' that path.
            Me.InvokeAsync("GetDiscountByIDWithOffset", New Object() {ID, Offset, Fetch}, Me.GetDiscountByIDWithOffsetOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetDiscountByIDWithOffsetOperationCompleted(ByVal arg As Object)
            ' Without an attached handler, the reply for this call is dropped along with any
            ' error.
            If (Not (Me.GetDiscountByIDWithOffsetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Discount is the first element of invokeArgs.Results, forwarded with Error,
                ' Cancelled and UserState.
                RaiseEvent GetDiscountByIDWithOffsetCompleted(Me, New GetDiscountByIDWithOffsetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration-hub.example/InsertDiscount", RequestNamespace:="http://www.integration-hub.example/", ResponseNamespace:="http://www.integration-hub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertDiscount(ByVal Discount As Discount) As Discount
            ' The Discount passed in is serialized into the request body. The call blocks until a
            ' reply arrives or the client's Timeout expires, and a SOAP fault surfaces as an
            ' exception.
            Dim results() As Object = Me.Invoke("InsertDiscount", New Object() {Discount})
            ' The returned Discount is a new object built from the reply, not the argument passed
            ' in. Values the service sets appear only in the return value.
            Return CType(results(0),Discount)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertDiscountAsync(ByVal Discount As Discount)
            ' The call forwards with userState Nothing, so the completion cannot be matched to
            ' this particular insert by its state.
            Me.InsertDiscountAsync(Discount, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertDiscountAsync(ByVal Discount As Discount, ByVal userState As Object)
            ' The delegate is created on the first InsertDiscountAsync call and reused for all
            ' later ones on this client.
            If (Me.InsertDiscountOperationCompleted Is Nothing) Then
                Me.InsertDiscountOperationCompleted = AddressOf Me.OnInsertDiscountOperationCompleted
            End If
            ' The argument object is serialized when the request is sent. Changes a caller makes
            ' to it after this call returns may or may not be included, so it should be left
            ' unchanged until the completion arrives.
            Me.InvokeAsync("InsertDiscount", New Object() {Discount}, Me.InsertDiscountOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnInsertDiscountOperationCompleted(ByVal arg As Object)
            ' With no InsertDiscountCompleted handler attached, the Discount built from the reply
            ' is never seen by the caller.
            If (Not (Me.InsertDiscountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Discount returned by the service is the first element of invokeArgs.Results,
                ' separate from the object that was sent.
                RaiseEvent InsertDiscountCompleted(Me, New InsertDiscountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration-hub.example/UpdateDiscount", RequestNamespace:="http://www.integration-hub.example/", ResponseNamespace:="http://www.integration-hub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDiscount(ByVal Discount As Discount) As Discount
            ' Unlike UpdateDiscountNoReturn, this returns the Discount as the service sends it
            ' back. Callers that need values set on the service side must use this call.
            Dim results() As Object = Me.Invoke("UpdateDiscount", New Object() {Discount})
            ' The returned Discount is built from the reply, so the argument object is not updated
            ' with any values the service changed.
            Return CType(results(0),Discount)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateDiscountAsync(ByVal Discount As Discount)
            ' The call forwards with no userState to the overload that starts the request.
            Me.UpdateDiscountAsync(Discount, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateDiscountAsync(ByVal Discount As Discount, ByVal userState As Object)
            ' The callback is created once and kept, so all UpdateDiscountAsync replies go through
            ' the one handler below.
            If (Me.UpdateDiscountOperationCompleted Is Nothing) Then
                Me.UpdateDiscountOperationCompleted = AddressOf Me.OnUpdateDiscountOperationCompleted
            End If
            ' The Discount is sent in the same single position as in the synchronous
            ' UpdateDiscount.
            Me.InvokeAsync("UpdateDiscount", New Object() {Discount}, Me.UpdateDiscountOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnUpdateDiscountOperationCompleted(ByVal arg As Object)
            ' The handler check happens when the reply arrives; with none attached, the updated
            ' Discount and any failure are lost.
            If (Not (Me.UpdateDiscountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The updated Discount is the first element of the Results array wrapped here.
                RaiseEvent UpdateDiscountCompleted(Me, New UpdateDiscountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration-hub.example/UpdateDiscountNoReturn", RequestNamespace:="http://www.integration-hub.example/", ResponseNamespace:="http://www.integration-hub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub UpdateDiscountNoReturn(ByVal Discount As Discount)
            ' The reply carries no value, so the result of Invoke is dropped. A SOAP fault from
            ' the service still surfaces here as an exception.
            Me.Invoke("UpdateDiscountNoReturn", New Object() {Discount})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateDiscountNoReturnAsync(ByVal Discount As Discount)
            ' Even with no return value, the completion event still reports Error and Cancelled.
            ' It is the only way the asynchronous form reveals that an update failed.
            Me.UpdateDiscountNoReturnAsync(Discount, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateDiscountNoReturnAsync(ByVal Discount As Discount, ByVal userState As Object)
            ' Each asynchronous operation keeps its own callback field, and this one serves only
            ' UpdateDiscountNoReturn.
            If (Me.UpdateDiscountNoReturnOperationCompleted Is Nothing) Then
                Me.UpdateDiscountNoReturnOperationCompleted = AddressOf Me.OnUpdateDiscountNoReturnOperationCompleted
            End If
            ' InvokeAsync returns before the service answers. A failure shows up later only as the
            ' Error of UpdateDiscountNoReturnCompleted, not as an exception here.
            Me.InvokeAsync("UpdateDiscountNoReturn", New Object() {Discount}, Me.UpdateDiscountNoReturnOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnUpdateDiscountNoReturnOperationCompleted(ByVal arg As Object)
            ' With no handler attached, a failed update goes unnoticed, since there is no other
            ' channel for its error.
            If (Not (Me.UpdateDiscountNoReturnCompletedEvent) Is Nothing) Then
                ' The cast assumes arg is the InvokeCompletedEventArgs that InvokeAsync supplies.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This operation has no return value, so the plain AsyncCompletedEventArgs is
                ' raised without invokeArgs.Results. Handlers see only Error, Cancelled and
                ' UserState.
                RaiseEvent UpdateDiscountNoReturnCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration-hub.example/GetDiscountByRemote_Code", RequestNamespace:="http://www.integration-hub.example/", ResponseNamespace:="http://www.integration-hub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDiscountByRemote_Code(ByVal Remote_Code As String) As Discount
            ' Remote_Code is passed on as a String without any check by the client, so Nothing or
            ' an empty string reaches the serializer unchanged.
            Dim results() As Object = Me.Invoke("GetDiscountByRemote_Code", New Object() {Remote_Code})
            ' If the reply holds no Discount, the result is Nothing and callers must check it
            ' before use.
            Return CType(results(0),Discount)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDiscountByRemote_CodeAsync(ByVal Remote_Code As String)
            ' The call forwards with userState Nothing.
            Me.GetDiscountByRemote_CodeAsync(Remote_Code, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDiscountByRemote_CodeAsync(ByVal Remote_Code As String, ByVal userState As Object)
            ' The delegate field is filled on the first call and reused afterwards.
            If (Me.GetDiscountByRemote_CodeOperationCompleted Is Nothing) Then
                Me.GetDiscountByRemote_CodeOperationCompleted = AddressOf Me.OnGetDiscountByRemote_CodeOperationCompleted
            End If
            ' The String is boxed into a one-element array in the same position as in the
            ' synchronous call.
            Me.InvokeAsync("GetDiscountByRemote_Code", New Object() {Remote_Code}, Me.GetDiscountByRemote_CodeOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetDiscountByRemote_CodeOperationCompleted(ByVal arg As Object)
            ' Without an attached handler, the Discount returned for this code is dropped.
            If (Not (Me.GetDiscountByRemote_CodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Discount is the first element of invokeArgs.Results, forwarded together with
                ' the error and state values.
                RaiseEvent GetDiscountByRemote_CodeCompleted(Me, New GetDiscountByRemote_CodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration-hub.example/SetDiscountStatusByByRemote_Codes", RequestNamespace:="http://www.integration-hub.example/", ResponseNamespace:="http://www.integration-hub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SetDiscountStatusByByRemote_Codes(ByVal Remote_Codes() As String, ByRef Status As Integer, ByVal NotIn As Boolean)
            ' Status is sent in, then overwritten with the first element of the reply, so the
            ' caller's variable changes only if Invoke returns without throwing. The array order
            ' Remote_Codes, Status, NotIn must match the operation's parameter order.
            Dim results() As Object = Me.Invoke("SetDiscountStatusByByRemote_Codes", New Object() {Remote_Codes, Status, NotIn})
            ' If results(0) is Nothing, CType gives 0, so the caller's Status becomes 0 rather
            ' than keeping the value it passed in.
            Status = CType(results(0),Integer)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetDiscountStatusByByRemote_CodesAsync(ByVal Remote_Codes() As String, ByVal Status As Integer, ByVal NotIn As Boolean)
            ' This overload receives Status as a copy and forwards it with no userState. Only the
            ' four-argument overload starts the request.
            Me.SetDiscountStatusByByRemote_CodesAsync(Remote_Codes, Status, NotIn, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetDiscountStatusByByRemote_CodesAsync(ByVal Remote_Codes() As String, ByVal Status As Integer, ByVal NotIn As Boolean, ByVal userState As Object)
            ' The callback for this operation is created once and then shared by all later
            ' asynchronous calls on this client.
            If (Me.SetDiscountStatusByByRemote_CodesOperationCompleted Is Nothing) Then
                Me.SetDiscountStatusByByRemote_CodesOperationCompleted = AddressOf Me.OnSetDiscountStatusByByRemote_CodesOperationCompleted
            End If
            ' The async form takes Status by value, so nothing is written back to the caller's
            ' variable. The reply's Status is only available through the completed event arguments
            ' built from invokeArgs.Results.
            Me.InvokeAsync("SetDiscountStatusByByRemote_Codes", New Object() {Remote_Codes, Status, NotIn}, Me.SetDiscountStatusByByRemote_CodesOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnSetDiscountStatusByByRemote_CodesOperationCompleted(ByVal arg As Object)
            ' The handler check happens on completion; with none attached, the Status value sent
            ' back by the service is lost.
            If (Not (Me.SetDiscountStatusByByRemote_CodesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments receive the whole Results array. Its first element is the
                ' same value the synchronous call copies into its ByRef Status.
                RaiseEvent SetDiscountStatusByByRemote_CodesCompleted(Me, New SetDiscountStatusByByRemote_CodesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration-hub.example/GetDiscountIDByRemote_Code", RequestNamespace:="http://www.integration-hub.example/", ResponseNamespace:="http://www.integration-hub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDiscountIDByRemote_Code(ByVal Remote_Code As String) As Integer
            ' The Remote_Code is sent as given, and the reply is expected to hold a single
            ' Integer.
            Dim results() As Object = Me.Invoke("GetDiscountIDByRemote_Code", New Object() {Remote_Code})
            ' A reply with no value becomes 0 through CType, and 0 cannot be told apart from a
            ' real ID of 0 by this call alone.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDiscountIDByRemote_CodeAsync(ByVal Remote_Code As String)
            ' The call forwards with no userState to the two-argument overload.
            Me.GetDiscountIDByRemote_CodeAsync(Remote_Code, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDiscountIDByRemote_CodeAsync(ByVal Remote_Code As String, ByVal userState As Object)
            ' The delegate is created lazily and then reused for every later
            ' GetDiscountIDByRemote_CodeAsync call.
            If (Me.GetDiscountIDByRemote_CodeOperationCompleted Is Nothing) Then
                Me.GetDiscountIDByRemote_CodeOperationCompleted = AddressOf Me.OnGetDiscountIDByRemote_CodeOperationCompleted
            End If
            ' The operation name string must match the synchronous GetDiscountIDByRemote_Code,
            ' because InvokeAsync looks up its SOAP metadata by that name.
            Me.InvokeAsync("GetDiscountIDByRemote_Code", New Object() {Remote_Code}, Me.GetDiscountIDByRemote_CodeOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetDiscountIDByRemote_CodeOperationCompleted(ByVal arg As Object)
            ' Without an attached handler, the returned Integer and any error are discarded.
            If (Not (Me.GetDiscountIDByRemote_CodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Integer is the first element of invokeArgs.Results, wrapped together with
                ' Error, Cancelled and UserState.
                RaiseEvent GetDiscountIDByRemote_CodeCompleted(Me, New GetDiscountIDByRemote_CodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration-hub.example/GetOrderTemplateByStatus", RequestNamespace:="http://www.integration-hub.example/", ResponseNamespace:="http://www.integration-hub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOrderTemplateByStatus(ByVal Status As Integer) As OrderTemplate
            ' Status is sent as an Integer and is not range-checked by the client.
            Dim results() As Object = Me.Invoke("GetOrderTemplateByStatus", New Object() {Status})
            ' The reply is cast to a single OrderTemplate. An empty reply gives Nothing, and a
            ' reply of another type throws an InvalidCastException.
            Return CType(results(0),OrderTemplate)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetOrderTemplateByStatusAsync(ByVal Status As Integer)
            ' The call forwards with userState Nothing, so handlers cannot match the reply to this
            ' particular call.
            Me.GetOrderTemplateByStatusAsync(Status, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetOrderTemplateByStatusAsync(ByVal Status As Integer, ByVal userState As Object)
            ' The callback field is filled once, on the first asynchronous
            ' GetOrderTemplateByStatus call.
            If (Me.GetOrderTemplateByStatusOperationCompleted Is Nothing) Then
                Me.GetOrderTemplateByStatusOperationCompleted = AddressOf Me.OnGetOrderTemplateByStatusOperationCompleted
            End If
            ' Status sits in the same single position as in the synchronous call, as the
            ' operation's parameter order requires.
            Me.InvokeAsync("GetOrderTemplateByStatus", New Object() {Status}, Me.GetOrderTemplateByStatusOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetOrderTemplateByStatusOperationCompleted(ByVal arg As Object)
            ' The check runs when the reply arrives; with no handler attached, the OrderTemplate
            ' and any error are lost.
            If (Not (Me.GetOrderTemplateByStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The OrderTemplate is the first element of the Results array handed to the event
                ' arguments.
                RaiseEvent GetOrderTemplateByStatusCompleted(Me, New GetOrderTemplateByStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration-hub.example/GetOrderTemplateItemByStatus", RequestNamespace:="http://www.integration-hub.example/", ResponseNamespace:="http://www.integration-hub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOrderTemplateItemByStatus(ByVal Status As Integer) As OrderTemplateItem
            ' Status is sent unchecked as an Integer, in the operation's only parameter position.
            Dim results() As Object = Me.Invoke("GetOrderTemplateItemByStatus", New Object() {Status})
            ' An empty reply gives Nothing here, so callers must test the OrderTemplateItem before
            ' using it.
            Return CType(results(0),OrderTemplateItem)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetOrderTemplateItemByStatusAsync(ByVal Status As Integer)
            ' The call forwards with userState set to Nothing, so the completion cannot be tied to
            ' this specific call by its state.
            Me.GetOrderTemplateItemByStatusAsync(Status, Nothing)
        End Sub
        
    End Class
    
End Namespace
