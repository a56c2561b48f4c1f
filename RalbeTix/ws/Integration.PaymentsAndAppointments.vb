' Wraps remote SOAP operations for order-type syncing, order payments, appointments and
' appointment users behind the proxy's Invoke and InvokeAsync calls. An operation can have three
' kinds of entry point. A blocking function sends the arguments and casts the first returned
' value. A pair of Async subs starts the same call without waiting. A private completion routine
' turns the raw completion data into a typed event. The Async path creates one callback delegate
' per operation on first use, keeps it in a field and reuses it on every later call. The
' Get...ForSync queries send an integer exclusion list plus a last-sync timestamp, while insert
' and update calls send one whole record and get back an integer, a Boolean or a record.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws
    
    Partial Public Class Integration
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts the call with a Nothing user state, so a handler cannot use UserState to tell
        ''' apart two pending calls of this operation started through this overload.
        ''' </summary>
        Public Overloads Sub GetOrderTypeFieldsForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
            Me.GetOrderTypeFieldsForSyncAsync(excludeList, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns as soon as the request is queued; the outcome arrives later only through the
        ''' GetOrderTypeFieldsForSyncCompleted event, never as a return value.
        ''' </summary>
        Public Overloads Sub GetOrderTypeFieldsForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
            ' The delegate is built on the first async call only and then kept in the field, so
            ' every later call reuses that one delegate instead of allocating a new one.
            If (Me.GetOrderTypeFieldsForSyncOperationCompleted Is Nothing) Then
                Me.GetOrderTypeFieldsForSyncOperationCompleted = AddressOf Me.OnGetOrderTypeFieldsForSyncOperationCompleted
            End If
            ' The argument array must follow the remote parameter order, exclusion list first and
            ' timestamp second; userState is carried through unchanged, comes back on the
            ' completion event, and is the key CancelAsync takes to cancel this pending call.
            Me.InvokeAsync("GetOrderTypeFieldsForSync", New Object() {excludeList, lastSync}, Me.GetOrderTypeFieldsForSyncOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives control from InvokeAsync once the call ends, whether it succeeded, failed or
        ''' was cancelled; InvokeAsync posts it through the synchronization context captured when
        ''' the call started, so a UI caller gets it on its UI thread.
        ''' </summary>
        Private Sub OnGetOrderTypeFieldsForSyncOperationCompleted(ByVal arg As Object)
            ' In Visual Basic the hidden field behind an event, named with an Event suffix, stays
            ' Nothing while no handler is attached, so the outcome is quietly dropped when nobody
            ' has subscribed.
            If (Not (Me.GetOrderTypeFieldsForSyncCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands its callback an InvokeCompletedEventArgs, so this cast holds;
                ' it bundles the raw results array, any exception, the cancelled flag and the
                ' caller's user state.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event is raised even when Error is set or Cancelled is true, so handlers
                ' should check those two before reading any result.
                RaiseEvent GetOrderTypeFieldsForSyncCompleted(Me, New GetOrderTypeFieldsForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The SoapHeader attribute makes the proxy send whatever object the AuthenticationValue
        ''' member holds as a header on this request; Literal use with Wrapped style puts the
        ''' parameters as child elements of a single element named after the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetOrderTypeChangesForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOrderTypeChangesForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As OrderTypeChange()
            ' Invoke blocks until the response arrives; a SOAP fault or a transport failure
            ' surfaces here as an exception instead of an empty result, so callers on a UI thread
            ' freeze for the whole round trip.
            Dim results() As Object = Me.Invoke("GetOrderTypeChangesForSync", New Object() {excludeList, lastSync})
            ' Element 0 of Invoke's result array holds the return value; if that element is
            ' Nothing the method returns Nothing, so callers should not assume an empty array when
            ' nothing changed.
            Return CType(results(0),OrderTypeChange())
        End Function
        
        ''' <summary>
        ''' Same as the three-argument overload with a Nothing user state.
        ''' </summary>
        Public Overloads Sub GetOrderTypeChangesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
            Me.GetOrderTypeChangesForSyncAsync(excludeList, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of GetOrderTypeChangesForSync; results come through
        ''' GetOrderTypeChangesForSyncCompleted.
        ''' </summary>
        Public Overloads Sub GetOrderTypeChangesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
            ' Lazily binds the completion routine once; later calls skip this and pass the stored
            ' delegate.
            If (Me.GetOrderTypeChangesForSyncOperationCompleted Is Nothing) Then
                Me.GetOrderTypeChangesForSyncOperationCompleted = AddressOf Me.OnGetOrderTypeChangesForSyncOperationCompleted
            End If
            ' The operation name string must match the one in the SoapDocumentMethod attribute of
            ' the blocking function, because InvokeAsync looks up the serialization rules by this
            ' name.
            Me.InvokeAsync("GetOrderTypeChangesForSync", New Object() {excludeList, lastSync}, Me.GetOrderTypeChangesForSyncOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the untyped completion data for this operation into the typed
        ''' GetOrderTypeChangesForSyncCompleted event.
        ''' </summary>
        Private Sub OnGetOrderTypeChangesForSyncOperationCompleted(ByVal arg As Object)
            ' Skips all work when no handler is attached.
            If (Not (Me.GetOrderTypeChangesForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array goes to the event args unchanged, together with the error,
                ' cancel flag and user state.
                RaiseEvent GetOrderTypeChangesForSyncCompleted(Me, New GetOrderTypeChangesForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the AuthenticationValue header like the other operations and posts the exclusion
        ''' list and timestamp as wrapped literal parameters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetPaymentsForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPaymentsForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As OrderPayment()
            ' Blocks until the service answers; faults arrive as exceptions.
            Dim results() As Object = Me.Invoke("GetPaymentsForSync", New Object() {excludeList, lastSync})
            ' Returns Nothing rather than an empty array if the first result element is Nothing.
            Return CType(results(0),OrderPayment())
        End Function
        
        ''' <summary>
        ''' Starts the payments query with no user state.
        ''' </summary>
        Public Overloads Sub GetPaymentsForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
            Me.GetPaymentsForSyncAsync(excludeList, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' With a distinct userState per call, several payment queries can run at once and a
        ''' handler can match each completion to its request.
        ''' </summary>
        Public Overloads Sub GetPaymentsForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
            ' One cached delegate serves every async payments query made on this proxy instance.
            If (Me.GetPaymentsForSyncOperationCompleted Is Nothing) Then
                Me.GetPaymentsForSyncOperationCompleted = AddressOf Me.OnGetPaymentsForSyncOperationCompleted
            End If
            ' The parameters are packed in the same order as the blocking call, exclusion list
            ' then timestamp.
            Me.InvokeAsync("GetPaymentsForSync", New Object() {excludeList, lastSync}, Me.GetPaymentsForSyncOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetPaymentsForSyncCompleted from the completion data InvokeAsync supplies.
        ''' </summary>
        Private Sub OnGetPaymentsForSyncOperationCompleted(ByVal arg As Object)
            ' No subscribers means nothing is raised and the results are discarded.
            If (Not (Me.GetPaymentsForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState pass straight through, so a handler can see a
                ' failure without an exception being thrown here.
                RaiseEvent GetPaymentsForSyncCompleted(Me, New GetPaymentsForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no parameters, so the request body is only the wrapped operation element, still
        ''' sent with the AuthenticationValue header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetOrderPaymentsWithNoRemoteCode", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOrderPaymentsWithNoRemoteCode() As OrderPayment()
            ' New Object(-1) {} has upper bound -1 and so zero elements, which sends the operation
            ' with no arguments.
            Dim results() As Object = Me.Invoke("GetOrderPaymentsWithNoRemoteCode", New Object(-1) {})
            ' The first result element is cast to an OrderPayment array; a Nothing element yields
            ' Nothing.
            Return CType(results(0),OrderPayment())
        End Function
        
        ''' <summary>
        ''' Starts the parameterless query with no user state.
        ''' </summary>
        Public Overloads Sub GetOrderPaymentsWithNoRemoteCodeAsync()
            Me.GetOrderPaymentsWithNoRemoteCodeAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the parameterless query without blocking; results arrive through
        ''' GetOrderPaymentsWithNoRemoteCodeCompleted.
        ''' </summary>
        Public Overloads Sub GetOrderPaymentsWithNoRemoteCodeAsync(ByVal userState As Object)
            ' Binds the completion routine on first use only.
            If (Me.GetOrderPaymentsWithNoRemoteCodeOperationCompleted Is Nothing) Then
                Me.GetOrderPaymentsWithNoRemoteCodeOperationCompleted = AddressOf Me.OnGetOrderPaymentsWithNoRemoteCodeOperationCompleted
            End If
            ' The zero-length argument array matches the blocking call, so both paths send the
            ' same request.
            Me.InvokeAsync("GetOrderPaymentsWithNoRemoteCode", New Object(-1) {}, Me.GetOrderPaymentsWithNoRemoteCodeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the completion data into the typed event for this query.
        ''' </summary>
        Private Sub OnGetOrderPaymentsWithNoRemoteCodeOperationCompleted(ByVal arg As Object)
            ' Does nothing when no handler is attached.
            If (Not (Me.GetOrderPaymentsWithNoRemoteCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the raw results, error, cancel flag and user state in the operation's own
                ' event args type.
                RaiseEvent GetOrderPaymentsWithNoRemoteCodeCompleted(Me, New GetOrderPaymentsWithNoRemoteCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same header and wrapping as the parameterless query, with one integer parameter added.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetOrderPaymentsWithNoRemoteCodeAndOrderTypeID", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOrderPaymentsWithNoRemoteCodeAndOrderTypeID(ByVal OrderTypeID As Integer) As OrderPayment()
            ' OrderTypeID is boxed into a one-element argument array; being an Integer it cannot
            ' be Nothing, so a value is always sent, 0 included.
            Dim results() As Object = Me.Invoke("GetOrderPaymentsWithNoRemoteCodeAndOrderTypeID", New Object() {OrderTypeID})
            ' Returns Nothing if the first result element is Nothing.
            Return CType(results(0),OrderPayment())
        End Function
        
        ''' <summary>
        ''' Starts the filtered query with no user state.
        ''' </summary>
        Public Overloads Sub GetOrderPaymentsWithNoRemoteCodeAndOrderTypeIDAsync(ByVal OrderTypeID As Integer)
            Me.GetOrderPaymentsWithNoRemoteCodeAndOrderTypeIDAsync(OrderTypeID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the filtered query without blocking; results arrive through
        ''' GetOrderPaymentsWithNoRemoteCodeAndOrderTypeIDCompleted.
        ''' </summary>
        Public Overloads Sub GetOrderPaymentsWithNoRemoteCodeAndOrderTypeIDAsync(ByVal OrderTypeID As Integer, ByVal userState As Object)
            ' The delegate is created once and then reused for every later call.
            If (Me.GetOrderPaymentsWithNoRemoteCodeAndOrderTypeIDOperationCompleted Is Nothing) Then
                Me.GetOrderPaymentsWithNoRemoteCodeAndOrderTypeIDOperationCompleted = AddressOf Me.OnGetOrderPaymentsWithNoRemoteCodeAndOrderTypeIDOperationCompleted
            End If
            ' Sends the single OrderTypeID argument exactly as the blocking call does.
            Me.InvokeAsync("GetOrderPaymentsWithNoRemoteCodeAndOrderTypeID", New Object() {OrderTypeID}, Me.GetOrderPaymentsWithNoRemoteCodeAndOrderTypeIDOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the typed completion event for the filtered query.
        ''' </summary>
        Private Sub OnGetOrderPaymentsWithNoRemoteCodeAndOrderTypeIDOperationCompleted(ByVal arg As Object)
            ' Skips the event when no handler is attached.
            If (Not (Me.GetOrderPaymentsWithNoRemoteCodeAndOrderTypeIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the raw results array on unchanged.
                RaiseEvent GetOrderPaymentsWithNoRemoteCodeAndOrderTypeIDCompleted(Me, New GetOrderPaymentsWithNoRemoteCodeAndOrderTypeIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one OrderPayment record, serialized as XML inside the wrapped operation element,
        ''' with the AuthenticationValue header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/InsertPayment", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertPayment(ByVal payment As OrderPayment) As Integer
            ' The payment object is serialized into the request; the object is not updated from
            ' the response, so only the returned integer carries the service's answer.
            Dim results() As Object = Me.Invoke("InsertPayment", New Object() {payment})
            ' If the first result element were Nothing, CType to Integer would yield 0 in Visual
            ' Basic, so a 0 here cannot be told apart from a returned 0.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Starts the insert with no user state.
        ''' </summary>
        Public Overloads Sub InsertPaymentAsync(ByVal payment As OrderPayment)
            Me.InsertPaymentAsync(payment, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the insert without blocking; the integer result arrives through
        ''' InsertPaymentCompleted.
        ''' </summary>
        Public Overloads Sub InsertPaymentAsync(ByVal payment As OrderPayment, ByVal userState As Object)
            ' Binds the completion routine once and keeps it for later inserts.
            If (Me.InsertPaymentOperationCompleted Is Nothing) Then
                Me.InsertPaymentOperationCompleted = AddressOf Me.OnInsertPaymentOperationCompleted
            End If
            ' The payment is captured into the argument array now, but it is serialized when the
            ' request is sent, so it should not be changed until the call completes.
            Me.InvokeAsync("InsertPayment", New Object() {payment}, Me.InsertPaymentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises InsertPaymentCompleted from the completion data.
        ''' </summary>
        Private Sub OnInsertPaymentOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when no handler is attached, so the insert result is lost unless
            ' someone subscribes first.
            If (Not (Me.InsertPaymentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw results are passed on; a handler should check Error and Cancelled before
                ' reading the returned integer.
                RaiseEvent InsertPaymentCompleted(Me, New InsertPaymentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one OrderPayment record with the AuthenticationValue header and expects a Boolean
        ''' back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdatePayment", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdatePayment(ByVal payment As OrderPayment) As Boolean
            ' Blocks until the service answers; a fault is thrown as an exception, not returned as
            ' False.
            Dim results() As Object = Me.Invoke("UpdatePayment", New Object() {payment})
            ' CType turns a Nothing first element into False, so False covers both a returned
            ' false and a missing value.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts the update with no user state.
        ''' </summary>
        Public Overloads Sub UpdatePaymentAsync(ByVal payment As OrderPayment)
            Me.UpdatePaymentAsync(payment, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the update without blocking; the Boolean arrives through UpdatePaymentCompleted.
        ''' </summary>
        Public Overloads Sub UpdatePaymentAsync(ByVal payment As OrderPayment, ByVal userState As Object)
            ' Reuses one delegate for every async update on this instance.
            If (Me.UpdatePaymentOperationCompleted Is Nothing) Then
                Me.UpdatePaymentOperationCompleted = AddressOf Me.OnUpdatePaymentOperationCompleted
            End If
            ' Sends the payment as the only argument, as the blocking call does.
            Me.InvokeAsync("UpdatePayment", New Object() {payment}, Me.UpdatePaymentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UpdatePaymentCompleted with the outcome of the async update.
        ''' </summary>
        Private Sub OnUpdatePaymentOperationCompleted(ByVal arg As Object)
            ' Skips the event when no handler is attached.
            If (Not (Me.UpdatePaymentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState pass straight through to the handler.
                RaiseEvent UpdatePaymentCompleted(Me, New UpdatePaymentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request shape as the other Get...ForSync queries: exclusion list and timestamp,
        ''' wrapped, with the AuthenticationValue header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetAppointmentsForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAppointmentsForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As Appointment()
            ' Blocks for the whole round trip and throws on faults.
            Dim results() As Object = Me.Invoke("GetAppointmentsForSync", New Object() {excludeList, lastSync})
            ' Returns Nothing, not an empty array, when the first result element is Nothing.
            Return CType(results(0),Appointment())
        End Function
        
        ''' <summary>
        ''' Starts the appointments query with no user state.
        ''' </summary>
        Public Overloads Sub GetAppointmentsForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
            Me.GetAppointmentsForSyncAsync(excludeList, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the appointments query without blocking; results arrive through
        ''' GetAppointmentsForSyncCompleted.
        ''' </summary>
        Public Overloads Sub GetAppointmentsForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
            ' The completion delegate is built once and cached.
            If (Me.GetAppointmentsForSyncOperationCompleted Is Nothing) Then
                Me.GetAppointmentsForSyncOperationCompleted = AddressOf Me.OnGetAppointmentsForSyncOperationCompleted
            End If
            ' Parameter order must stay exclusion list then timestamp to match the remote
            ' operation.
            Me.InvokeAsync("GetAppointmentsForSync", New Object() {excludeList, lastSync}, Me.GetAppointmentsForSyncOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the typed completion event for the appointments query.
        ''' </summary>
        Private Sub OnGetAppointmentsForSyncOperationCompleted(ByVal arg As Object)
            ' Does nothing when no handler is attached.
            If (Not (Me.GetAppointmentsForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the raw results array, error, cancel flag and user state to the event
                ' args.
                RaiseEvent GetAppointmentsForSyncCompleted(Me, New GetAppointmentsForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one Appointment record with the AuthenticationValue header and expects an
        ''' Appointment back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/InsertAppointment", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertAppointment(ByVal appointment As Appointment) As Appointment
            ' The appointment argument is serialized into the request; a fault is thrown as an
            ' exception.
            Dim results() As Object = Me.Invoke("InsertAppointment", New Object() {appointment})
            ' The returned Appointment is built from the response XML, so it is a separate object
            ' from the argument; any values the service sets appear only on the returned object.
            Return CType(results(0),Appointment)
        End Function
        
        ''' <summary>
        ''' Starts the insert with no user state.
        ''' </summary>
        Public Overloads Sub InsertAppointmentAsync(ByVal appointment As Appointment)
            Me.InsertAppointmentAsync(appointment, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the insert without blocking; the returned Appointment arrives through
        ''' InsertAppointmentCompleted.
        ''' </summary>
        Public Overloads Sub InsertAppointmentAsync(ByVal appointment As Appointment, ByVal userState As Object)
            ' Binds the completion routine on first use only.
            If (Me.InsertAppointmentOperationCompleted Is Nothing) Then
                Me.InsertAppointmentOperationCompleted = AddressOf Me.OnInsertAppointmentOperationCompleted
            End If
            ' Sends the appointment as the single argument, as the blocking call does.
            Me.InvokeAsync("InsertAppointment", New Object() {appointment}, Me.InsertAppointmentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises InsertAppointmentCompleted when the async insert ends.
        ''' </summary>
        Private Sub OnInsertAppointmentOperationCompleted(ByVal arg As Object)
            ' No handler attached means the returned record is discarded.
            If (Not (Me.InsertAppointmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the raw results on, so a handler should check Error and Cancelled first.
                RaiseEvent InsertAppointmentCompleted(Me, New InsertAppointmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as the insert: one Appointment record in, one Appointment out, with the
        ''' AuthenticationValue header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateAppointment", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateAppointment(ByVal appointment As Appointment) As Appointment
            ' Blocks until the service answers; faults become exceptions.
            Dim results() As Object = Me.Invoke("UpdateAppointment", New Object() {appointment})
            ' Callers should use this returned Appointment rather than the argument, since the
            ' argument is not refreshed from the response.
            Return CType(results(0),Appointment)
        End Function
        
        ''' <summary>
        ''' Starts the update with no user state.
        ''' </summary>
        Public Overloads Sub UpdateAppointmentAsync(ByVal appointment As Appointment)
            Me.UpdateAppointmentAsync(appointment, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the update without blocking; the result arrives through
        ''' UpdateAppointmentCompleted.
        ''' </summary>
        Public Overloads Sub UpdateAppointmentAsync(ByVal appointment As Appointment, ByVal userState As Object)
            ' The delegate is built once and reused afterwards.
            If (Me.UpdateAppointmentOperationCompleted Is Nothing) Then
                Me.UpdateAppointmentOperationCompleted = AddressOf Me.OnUpdateAppointmentOperationCompleted
            End If
            ' Sends the appointment as the only argument.
            Me.InvokeAsync("UpdateAppointment", New Object() {appointment}, Me.UpdateAppointmentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UpdateAppointmentCompleted from the completion data.
        ''' </summary>
        Private Sub OnUpdateAppointmentOperationCompleted(ByVal arg As Object)
            ' Skips the event when no handler is attached.
            If (Not (Me.UpdateAppointmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState pass straight through to the handler.
                RaiseEvent UpdateAppointmentCompleted(Me, New UpdateAppointmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Like UpdateAppointment but also sends a last-sync timestamp as a second wrapped
        ''' parameter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateAppointmentForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateAppointmentForSync(ByVal appointment As Appointment, ByVal lastSync As Date) As Appointment
            ' Date is a value type, so a timestamp is always sent; an unset Date goes as
            ' Date.MinValue rather than being left out.
            Dim results() As Object = Me.Invoke("UpdateAppointmentForSync", New Object() {appointment, lastSync})
            ' Returns the Appointment deserialized from the response, or Nothing if the first
            ' result element is Nothing.
            Return CType(results(0),Appointment)
        End Function
        
        ''' <summary>
        ''' Starts the sync update with no user state.
        ''' </summary>
        Public Overloads Sub UpdateAppointmentForSyncAsync(ByVal appointment As Appointment, ByVal lastSync As Date)
            Me.UpdateAppointmentForSyncAsync(appointment, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the sync update without blocking; the result arrives through
        ''' UpdateAppointmentForSyncCompleted.
        ''' </summary>
        Public Overloads Sub UpdateAppointmentForSyncAsync(ByVal appointment As Appointment, ByVal lastSync As Date, ByVal userState As Object)
            ' Binds the completion routine once per proxy instance.
            If (Me.UpdateAppointmentForSyncOperationCompleted Is Nothing) Then
                Me.UpdateAppointmentForSyncOperationCompleted = AddressOf Me.OnUpdateAppointmentForSyncOperationCompleted
            End If
            ' Record first, timestamp second, matching the blocking call's parameter order.
            Me.InvokeAsync("UpdateAppointmentForSync", New Object() {appointment, lastSync}, Me.UpdateAppointmentForSyncOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the typed completion event for the sync update.
        ''' </summary>
        Private Sub OnUpdateAppointmentForSyncOperationCompleted(ByVal arg As Object)
            ' Does nothing when no handler is attached.
            If (Not (Me.UpdateAppointmentForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the raw results on unchanged.
                RaiseEvent UpdateAppointmentForSyncCompleted(Me, New UpdateAppointmentForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request shape as the other Get...ForSync queries, returning an AppointmentJSUser
        ''' array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetAppointmentJSUsersForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAppointmentJSUsersForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As AppointmentJSUser()
            ' Blocks for the whole round trip and throws on faults.
            Dim results() As Object = Me.Invoke("GetAppointmentJSUsersForSync", New Object() {excludeList, lastSync})
            ' A Nothing first result element gives Nothing, not an empty array.
            Return CType(results(0),AppointmentJSUser())
        End Function
        
        ''' <summary>
        ''' Starts the query with no user state.
        ''' </summary>
        Public Overloads Sub GetAppointmentJSUsersForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
            Me.GetAppointmentJSUsersForSyncAsync(excludeList, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the query without blocking; results arrive through
        ''' GetAppointmentJSUsersForSyncCompleted.
        ''' </summary>
        Public Overloads Sub GetAppointmentJSUsersForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
            ' The completion delegate is created on first use and cached.
            If (Me.GetAppointmentJSUsersForSyncOperationCompleted Is Nothing) Then
                Me.GetAppointmentJSUsersForSyncOperationCompleted = AddressOf Me.OnGetAppointmentJSUsersForSyncOperationCompleted
            End If
            ' Exclusion list first, timestamp second, as the remote operation expects.
            Me.InvokeAsync("GetAppointmentJSUsersForSync", New Object() {excludeList, lastSync}, Me.GetAppointmentJSUsersForSyncOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the typed completion event for this query.
        ''' </summary>
        Private Sub OnGetAppointmentJSUsersForSyncOperationCompleted(ByVal arg As Object)
            ' Skips the event when no handler is attached.
            If (Not (Me.GetAppointmentJSUsersForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the raw results, error, cancel flag and user state in the event args.
                RaiseEvent GetAppointmentJSUsersForSyncCompleted(Me, New GetAppointmentJSUsersForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one AppointmentJSUser record and expects one back, with the AuthenticationValue
        ''' header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/InsertAppointmentJSUser", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertAppointmentJSUser(ByVal appointmentJSUser As AppointmentJSUser) As AppointmentJSUser
            ' The record is serialized into the request; faults surface as exceptions.
            Dim results() As Object = Me.Invoke("InsertAppointmentJSUser", New Object() {appointmentJSUser})
            ' The returned object is a separate instance deserialized from the response, not the
            ' argument.
            Return CType(results(0),AppointmentJSUser)
        End Function
        
        ''' <summary>
        ''' Starts the insert with no user state.
        ''' </summary>
        Public Overloads Sub InsertAppointmentJSUserAsync(ByVal appointmentJSUser As AppointmentJSUser)
            Me.InsertAppointmentJSUserAsync(appointmentJSUser, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the insert without blocking; the result arrives through
        ''' InsertAppointmentJSUserCompleted.
        ''' </summary>
        Public Overloads Sub InsertAppointmentJSUserAsync(ByVal appointmentJSUser As AppointmentJSUser, ByVal userState As Object)
            ' Binds the completion routine once and reuses it.
            If (Me.InsertAppointmentJSUserOperationCompleted Is Nothing) Then
                Me.InsertAppointmentJSUserOperationCompleted = AddressOf Me.OnInsertAppointmentJSUserOperationCompleted
            End If
            ' Sends the record as the single argument.
            Me.InvokeAsync("InsertAppointmentJSUser", New Object() {appointmentJSUser}, Me.InsertAppointmentJSUserOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises InsertAppointmentJSUserCompleted when the async insert ends.
        ''' </summary>
        Private Sub OnInsertAppointmentJSUserOperationCompleted(ByVal arg As Object)
            ' No handler attached means the returned record is discarded.
            If (Not (Me.InsertAppointmentJSUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers should check Error and Cancelled before reading the result.
                RaiseEvent InsertAppointmentJSUserCompleted(Me, New InsertAppointmentJSUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' One AppointmentJSUser record in, one out, with the AuthenticationValue header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateAppointmentJSUser", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateAppointmentJSUser(ByVal appointmentJSUser As AppointmentJSUser) As AppointmentJSUser
            ' Blocks until the service answers; faults become exceptions.
            Dim results() As Object = Me.Invoke("UpdateAppointmentJSUser", New Object() {appointmentJSUser})
            ' The argument is not refreshed, so use this returned record for values the service
            ' sets.
            Return CType(results(0),AppointmentJSUser)
        End Function
        
        ''' <summary>
        ''' Starts the update with no user state.
        ''' </summary>
        Public Overloads Sub UpdateAppointmentJSUserAsync(ByVal appointmentJSUser As AppointmentJSUser)
            Me.UpdateAppointmentJSUserAsync(appointmentJSUser, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the update without blocking; the result arrives through
        ''' UpdateAppointmentJSUserCompleted.
        ''' </summary>
        Public Overloads Sub UpdateAppointmentJSUserAsync(ByVal appointmentJSUser As AppointmentJSUser, ByVal userState As Object)
            ' Reuses one cached delegate per proxy instance.
            If (Me.UpdateAppointmentJSUserOperationCompleted Is Nothing) Then
                Me.UpdateAppointmentJSUserOperationCompleted = AddressOf Me.OnUpdateAppointmentJSUserOperationCompleted
            End If
            ' Sends the record as the only argument.
            Me.InvokeAsync("UpdateAppointmentJSUser", New Object() {appointmentJSUser}, Me.UpdateAppointmentJSUserOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UpdateAppointmentJSUserCompleted from the completion data.
        ''' </summary>
        Private Sub OnUpdateAppointmentJSUserOperationCompleted(ByVal arg As Object)
            ' Skips the event when no handler is attached.
            If (Not (Me.UpdateAppointmentJSUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState pass straight through.
                RaiseEvent UpdateAppointmentJSUserCompleted(Me, New UpdateAppointmentJSUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Like UpdateAppointmentJSUser with a last-sync timestamp added as a second wrapped
        ''' parameter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateAppointmentJSUserForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateAppointmentJSUserForSync(ByVal appointmentJSUser As AppointmentJSUser, ByVal lastSync As Date) As AppointmentJSUser
            ' The timestamp is always sent because Date cannot be Nothing; record first, timestamp
            ' second.
            Dim results() As Object = Me.Invoke("UpdateAppointmentJSUserForSync", New Object() {appointmentJSUser, lastSync})
            ' Returns the deserialized record, or Nothing if the first result element is Nothing.
            Return CType(results(0),AppointmentJSUser)
        End Function
        
        ''' <summary>
        ''' Starts the sync update with no user state.
        ''' </summary>
        Public Overloads Sub UpdateAppointmentJSUserForSyncAsync(ByVal appointmentJSUser As AppointmentJSUser, ByVal lastSync As Date)
            Me.UpdateAppointmentJSUserForSyncAsync(appointmentJSUser, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the sync update without blocking; the result arrives through
        ''' UpdateAppointmentJSUserForSyncCompleted.
        ''' </summary>
        Public Overloads Sub UpdateAppointmentJSUserForSyncAsync(ByVal appointmentJSUser As AppointmentJSUser, ByVal lastSync As Date, ByVal userState As Object)
            ' Binds the completion routine on first use only.
            If (Me.UpdateAppointmentJSUserForSyncOperationCompleted Is Nothing) Then
                Me.UpdateAppointmentJSUserForSyncOperationCompleted = AddressOf Me.OnUpdateAppointmentJSUserForSyncOperationCompleted
            End If
            ' Argument order matches the blocking call: record, then timestamp.
            Me.InvokeAsync("UpdateAppointmentJSUserForSync", New Object() {appointmentJSUser, lastSync}, Me.UpdateAppointmentJSUserForSyncOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the typed completion event for the sync update.
        ''' </summary>
        Private Sub OnUpdateAppointmentJSUserForSyncOperationCompleted(ByVal arg As Object)
            ' Does nothing when no handler is attached.
            If (Not (Me.UpdateAppointmentJSUserForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the raw results array on unchanged with the error, cancel flag and user
                ' state.
                RaiseEvent UpdateAppointmentJSUserForSyncCompleted(Me, New UpdateAppointmentJSUserForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
