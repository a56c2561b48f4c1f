' Partial client proxy for a SOAP web service that updates orders: it reassigns an order's user,
' sets or clears hold credit, and reads order remote codes. It also sets order status by remote
' code and fetches order items for syncing. Each synchronous method passes the operation name and
' a positional argument array to the base Invoke, which performs the HTTP call and blocks until
' the reply arrives. Async overloads instead call InvokeAsync with a completion delegate that is
' created once and cached on the instance, and that delegate raises the matching Completed event.
' Every annotated method sends the AuthenticationValue member as a SOAP header.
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
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/UpdateOrderUserID", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub UpdateOrderUserID(ByVal OrderID As Integer, ByVal UserID As Integer)
            ' Invoke looks up this method's SOAP attributes by the name string, so the string must
            ' match the method name exactly. The array order must also match the parameter order,
            ' because arguments are serialized by position.
            Me.Invoke("UpdateOrderUserID", New Object() {OrderID, UserID})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateOrderUserIDAsync(ByVal OrderID As Integer, ByVal UserID As Integer)
            ' Passes Nothing as the user state, so handlers of the completion event cannot tell
            ' concurrent calls of this overload apart.
            Me.UpdateOrderUserIDAsync(OrderID, UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateOrderUserIDAsync(ByVal OrderID As Integer, ByVal UserID As Integer, ByVal userState As Object)
            ' The callback delegate is built only on the first async call and then reused by every
            ' later call on this instance.
            If (Me.UpdateOrderUserIDOperationCompleted Is Nothing) Then
                Me.UpdateOrderUserIDOperationCompleted = AddressOf Me.OnUpdateOrderUserIDOperationCompleted
            End If
            ' Returns at once. The base class calls the cached delegate when the request finishes,
            ' fails or is cancelled.
            Me.InvokeAsync("UpdateOrderUserID", New Object() {OrderID, UserID}, Me.UpdateOrderUserIDOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the base class's InvokeCompletedEventArgs as a plain Object and translates it
        ''' into the public completion event.
        ''' </summary>
        Private Sub OnUpdateOrderUserIDOperationCompleted(ByVal arg As Object)
            ' The hidden event backing field is Nothing while no handler is attached, so the
            ' completion is dropped silently rather than raising to nobody.
            If (Not (Me.UpdateOrderUserIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The operation returns nothing, so only the error, cancel flag and caller state
                ' are forwarded. A server fault arrives here in Error instead of being thrown.
                RaiseEvent UpdateOrderUserIDCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/ClearOrderHoldCredit", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub ClearOrderHoldCredit()
            ' New Object(-1) {} is a zero-length array, which matches the operation having no
            ' parameters.
            Me.Invoke("ClearOrderHoldCredit", New Object(-1) {})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ClearOrderHoldCreditAsync()
            ' Delegates to the overload with a Nothing user state.
            Me.ClearOrderHoldCreditAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ClearOrderHoldCreditAsync(ByVal userState As Object)
            ' Same lazy, one-time creation of the completion delegate as the other async methods.
            If (Me.ClearOrderHoldCreditOperationCompleted Is Nothing) Then
                Me.ClearOrderHoldCreditOperationCompleted = AddressOf Me.OnClearOrderHoldCreditOperationCompleted
            End If
            ' The empty argument array must agree with the synchronous method's empty signature.
            Me.InvokeAsync("ClearOrderHoldCredit", New Object(-1) {}, Me.ClearOrderHoldCreditOperationCompleted, userState)
        End Sub
        
        Private Sub OnClearOrderHoldCreditOperationCompleted(ByVal arg As Object)
            ' Skips raising when no handler is subscribed.
            If (Not (Me.ClearOrderHoldCreditCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ClearOrderHoldCreditCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/SetOrderHoldCredit", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SetOrderHoldCredit(ByVal JobStatusID As Integer)
            ' The single job status ID is sent as the only element of the argument array.
            Me.Invoke("SetOrderHoldCredit", New Object() {JobStatusID})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetOrderHoldCreditAsync(ByVal JobStatusID As Integer)
            ' Forwards with no user state.
            Me.SetOrderHoldCreditAsync(JobStatusID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetOrderHoldCreditAsync(ByVal JobStatusID As Integer, ByVal userState As Object)
            ' Builds the cached completion delegate the first time only.
            If (Me.SetOrderHoldCreditOperationCompleted Is Nothing) Then
                Me.SetOrderHoldCreditOperationCompleted = AddressOf Me.OnSetOrderHoldCreditOperationCompleted
            End If
            ' Argument layout is identical to the synchronous call, so both paths serialize the
            ' same SOAP body.
            Me.InvokeAsync("SetOrderHoldCredit", New Object() {JobStatusID}, Me.SetOrderHoldCreditOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetOrderHoldCreditOperationCompleted(ByVal arg As Object)
            ' Nothing is raised unless a handler is attached.
            If (Not (Me.SetOrderHoldCreditCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetOrderHoldCreditCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/GetOrderRemoteCodes", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOrderRemoteCodes(ByVal CreatedAfter As Date, ByVal OrderTypeIDs() As Integer) As String()
            ' Invoke returns the deserialized response parts as an Object array. For a wrapped,
            ' literal call with one return value, that value is at index 0.
            Dim results() As Object = Me.Invoke("GetOrderRemoteCodes", New Object() {CreatedAfter, OrderTypeIDs})
            ' The cast succeeds only if the reply deserialized to a String array. A Nothing
            ' element converts to Nothing rather than failing.
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetOrderRemoteCodesAsync(ByVal CreatedAfter As Date, ByVal OrderTypeIDs() As Integer)
            ' Forwards with a Nothing user state.
            Me.GetOrderRemoteCodesAsync(CreatedAfter, OrderTypeIDs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetOrderRemoteCodesAsync(ByVal CreatedAfter As Date, ByVal OrderTypeIDs() As Integer, ByVal userState As Object)
            ' The completion delegate is created once and kept for later calls.
            If (Me.GetOrderRemoteCodesOperationCompleted Is Nothing) Then
                Me.GetOrderRemoteCodesOperationCompleted = AddressOf Me.OnGetOrderRemoteCodesOperationCompleted
            End If
            ' The date and the integer array go in the same order as in the synchronous method.
            Me.InvokeAsync("GetOrderRemoteCodes", New Object() {CreatedAfter, OrderTypeIDs}, Me.GetOrderRemoteCodesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOrderRemoteCodesOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, the returned codes are discarded.
            If (Not (Me.GetOrderRemoteCodesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Unlike the void operations, this passes the raw Results array into a dedicated
                ' event-args type so a handler can read the returned codes. Error and Cancelled
                ' travel with it.
                RaiseEvent GetOrderRemoteCodesCompleted(Me, New GetOrderRemoteCodesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/SetOrderStatusForRemoteCodes", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SetOrderStatusForRemoteCodes(ByVal RemoteCode() As String, ByVal Status As Integer)
            ' The whole array of codes and a single status value go out in one request, so one
            ' call updates every listed code.
            Me.Invoke("SetOrderStatusForRemoteCodes", New Object() {RemoteCode, Status})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetOrderStatusForRemoteCodesAsync(ByVal RemoteCode() As String, ByVal Status As Integer)
            ' Delegates with no user state.
            Me.SetOrderStatusForRemoteCodesAsync(RemoteCode, Status, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetOrderStatusForRemoteCodesAsync(ByVal RemoteCode() As String, ByVal Status As Integer, ByVal userState As Object)
            ' Lazily sets up the reusable completion callback.
            If (Me.SetOrderStatusForRemoteCodesOperationCompleted Is Nothing) Then
                Me.SetOrderStatusForRemoteCodesOperationCompleted = AddressOf Me.OnSetOrderStatusForRemoteCodesOperationCompleted
            End If
            ' Argument positions must stay aligned with the synchronous method's parameter list.
            Me.InvokeAsync("SetOrderStatusForRemoteCodes", New Object() {RemoteCode, Status}, Me.SetOrderStatusForRemoteCodesOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetOrderStatusForRemoteCodesOperationCompleted(ByVal arg As Object)
            ' Drops the completion when no handler is subscribed.
            If (Not (Me.SetOrderStatusForRemoteCodesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetOrderStatusForRemoteCodesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/GetOrderItemsForSync", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOrderItemsForSync(ByVal excludeList() As Integer, ByVal canSeeJsUserIdsJobs As String, ByVal lastSync As Date) As OrderItem()
            ' Three arguments go by position: the exclude list, the string of user IDs and the
            ' last-sync date. Reordering the parameters without reordering this array would send
            ' values to the wrong SOAP elements.
            Dim results() As Object = Me.Invoke("GetOrderItemsForSync", New Object() {excludeList, canSeeJsUserIdsJobs, lastSync})
            ' Index 0 holds the deserialized OrderItem array, which is cast back to its typed form
            ' before returning.
            Return CType(results(0),OrderItem())
        End Function
        
    End Class
    
End Namespace
