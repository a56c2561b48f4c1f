' Exposes a remote SOAP service as typed calls for devices, emails, surveys, survey questions,
' result statuses, results, answers and result images. Each operation has a blocking method and a
' pair of Async overloads. The blocking method passes its arguments to the base class Invoke and
' casts the first element of the returned array. The Async overloads hand the same arguments to
' InvokeAsync together with a completion delegate that is created once and cached on the instance.
' That delegate's private handler repackages the outcome into operation-specific event args and
' raises the matching Completed event. Every operation reads the AuthenticationValue member as its
' SOAP header, so that shared state should be set before any call.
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
        ''' The header attribute serializes whatever object the AuthenticationValue member holds
        ''' into this request's SOAP header. The method attribute fixes the SOAPAction, the request
        ''' and response namespaces, and literal, wrapped encoding. Because the style is wrapped,
        ''' the parameter name device becomes the XML element name inside the request wrapper, so
        ''' renaming the parameter changes the message the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateDevice", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDevice(ByVal device As Device) As Device
            ' Invoke finds this method's SOAP metadata by the name string, so the string must
            ' match the method name exactly. It blocks until the response arrives. On a SOAP fault
            ' or a transport failure it throws rather than returning.
            Dim results() As Object = Me.Invoke("UpdateDevice", New Object() {device})
            ' Element 0 of the results is the deserialized return value, so the returned Device is
            ' built from the response XML and is not the object that was passed in.
            Return CType(results(0),Device)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateDeviceAsync(ByVal device As Device)
            ' Forwards with a Nothing user state, so the Completed event reports Nothing as
            ' UserState. Callers running several UpdateDevice calls at once must use the other
            ' overload to match each result to its request.
            Me.UpdateDeviceAsync(device, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateDeviceAsync(ByVal device As Device, ByVal userState As Object)
            ' The completion delegate is built only on the first asynchronous call and then
            ' stored, so every later call on this instance reuses the same SendOrPostCallback
            ' instead of allocating another.
            If (Me.UpdateDeviceOperationCompleted Is Nothing) Then
                Me.UpdateDeviceOperationCompleted = AddressOf Me.OnUpdateDeviceOperationCompleted
            End If
            ' InvokeAsync returns at once and performs the request in the background. It posts the
            ' callback through the synchronization context captured at this call, so in a UI
            ' application the handler and the Completed event run on the calling thread. The
            ' userState is also the token that CancelAsync accepts for this call.
            Me.InvokeAsync("UpdateDevice", New Object() {device}, Me.UpdateDeviceOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called once for each finished UpdateDevice request, whether it succeeded, failed or was
        ''' cancelled.
        ''' </summary>
        Private Sub OnUpdateDeviceOperationCompleted(ByVal arg As Object)
            ' Testing the event's backing delegate skips all work when nobody is subscribed. In
            ' that case the results and any error of the finished call are discarded without being
            ' seen.
            If (Not (Me.UpdateDeviceCompletedEvent) Is Nothing) Then
                ' The base class supplies InvokeCompletedEventArgs as the callback argument. These
                ' hold the raw results array together with the error, the cancelled flag and the
                ' user state given to the Async call.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are copied across unchanged, so subscribers can
                ' check for a failure or a cancellation before touching the results.
                RaiseEvent UpdateDeviceCompleted(Me, New UpdateDeviceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Uses the same header and binding as every other operation here; only the action and the
        ''' wrapper element differ. The single argument travels as an element named email.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/InsertEmail", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertEmail(ByVal email As Email) As Integer
            ' Invoke maps the argument array to the declared parameters by position, so the array
            ' must list values in the same order as the signature.
            Dim results() As Object = Me.Invoke("InsertEmail", New Object() {email})
            ' CType unboxes the Integer the service returns; this proxy does not interpret the
            ' number.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertEmailAsync(ByVal email As Email)
            ' Forwards with no user state, exactly as the other single-argument Async overloads
            ' do.
            Me.InsertEmailAsync(email, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertEmailAsync(ByVal email As Email, ByVal userState As Object)
            ' The delegate is created lazily and reused, so the handler is attached once per
            ' instance however many emails are sent.
            If (Me.InsertEmailOperationCompleted Is Nothing) Then
                Me.InsertEmailOperationCompleted = AddressOf Me.OnInsertEmailOperationCompleted
            End If
            ' The callback and the userState go to the base class. The userState comes back
            ' unchanged in the completion arguments.
            Me.InvokeAsync("InsertEmail", New Object() {email}, Me.InsertEmailOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertEmailOperationCompleted(ByVal arg As Object)
            ' No event args object is built unless InsertEmailCompleted has a subscriber.
            If (Not (Me.InsertEmailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw results array is passed on, and the typed args built from it carry the
                ' Integer result to subscribers.
                RaiseEvent InsertEmailCompleted(Me, New InsertEmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The two parameters are written in declaration order as excludeList and lastSync elements
        ''' inside the wrapper. Changing either name or their order changes the request the server
        ''' parses.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetSurveysForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSurveysForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As Survey()
            ' Date is a value type, so lastSync is boxed into the argument array beside the
            ' Integer array reference, in the same order as the parameters.
            Dim results() As Object = Me.Invoke("GetSurveysForSync", New Object() {excludeList, lastSync})
            ' The declared return type drives deserialization into a Survey array. CType passes a
            ' Nothing element through unchanged, so callers should not assume a non-Nothing array
            ' comes back.
            Return CType(results(0),Survey())
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSurveysForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
            ' Supplies Nothing as the user state and keeps the same argument order as the blocking
            ' call.
            Me.GetSurveysForSyncAsync(excludeList, lastSync, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSurveysForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
            ' Lazily binds the completion handler for this operation; each operation keeps its own
            ' delegate, so completions never go to another operation's event.
            If (Me.GetSurveysForSyncOperationCompleted Is Nothing) Then
                Me.GetSurveysForSyncOperationCompleted = AddressOf Me.OnGetSurveysForSyncOperationCompleted
            End If
            ' The argument array here must match the blocking method's array, because both are
            ' bound to the same SOAP method metadata by name.
            Me.InvokeAsync("GetSurveysForSync", New Object() {excludeList, lastSync}, Me.GetSurveysForSyncOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSurveysForSyncOperationCompleted(ByVal arg As Object)
            ' With no subscriber the completion is ignored, so a failed asynchronous sync request
            ' goes unreported.
            If (Not (Me.GetSurveysForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetSurveysForSyncCompleted with the results array still untyped, together
                ' with the error, cancellation and state of the call.
                RaiseEvent GetSurveysForSyncCompleted(Me, New GetSurveysForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Follows the same calling shape as the survey sync operation, an Integer array plus a
        ''' Date. It differs only in the action and in the element type of the returned array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetSurveyQuestionsForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSurveyQuestionsForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As SurveyQuestion()
            ' Blocks until the question list arrives; the arguments are boxed in declaration
            ' order.
            Dim results() As Object = Me.Invoke("GetSurveyQuestionsForSync", New Object() {excludeList, lastSync})
            ' If the response element is absent, the cast yields Nothing, not an empty
            ' SurveyQuestion array.
            Return CType(results(0),SurveyQuestion())
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSurveyQuestionsForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
            ' Delegates to the three-argument overload with a Nothing user state.
            Me.GetSurveyQuestionsForSyncAsync(excludeList, lastSync, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSurveyQuestionsForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
            ' Creates the completion delegate once; later calls on the same instance skip this
            ' assignment.
            If (Me.GetSurveyQuestionsForSyncOperationCompleted Is Nothing) Then
                Me.GetSurveyQuestionsForSyncOperationCompleted = AddressOf Me.OnGetSurveyQuestionsForSyncOperationCompleted
            End If
            ' Returns without waiting, and the result arrives only through
            ' GetSurveyQuestionsForSyncCompleted.
            Me.InvokeAsync("GetSurveyQuestionsForSync", New Object() {excludeList, lastSync}, Me.GetSurveyQuestionsForSyncOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSurveyQuestionsForSyncOperationCompleted(ByVal arg As Object)
            ' Skips building event arguments when nothing listens.
            If (Not (Me.GetSurveyQuestionsForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion data for subscribers of the questions event.
                RaiseEvent GetSurveyQuestionsForSyncCompleted(Me, New GetSurveyQuestionsForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same binding as the other sync queries; the response wrapper is expected in the same
        ''' namespace as the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetSurveyResultStatusesForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSurveyResultStatusesForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As SurveyResultStatus()
            ' For example, a call with an empty Integer array and a given Date sends the argument
            ' array of those two values, and Invoke matches them to excludeList and lastSync by
            ' position.
            Dim results() As Object = Me.Invoke("GetSurveyResultStatusesForSync", New Object() {excludeList, lastSync})
            ' Casts the deserialized array of result statuses; a Nothing element stays Nothing.
            Return CType(results(0),SurveyResultStatus())
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSurveyResultStatusesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
            ' Forwards with no user state, so concurrent calls cannot be told apart in the
            ' handler.
            Me.GetSurveyResultStatusesForSyncAsync(excludeList, lastSync, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSurveyResultStatusesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
            ' Binds the status handler only on first use.
            If (Me.GetSurveyResultStatusesForSyncOperationCompleted Is Nothing) Then
                Me.GetSurveyResultStatusesForSyncOperationCompleted = AddressOf Me.OnGetSurveyResultStatusesForSyncOperationCompleted
            End If
            ' Starts the background request. The callback runs later through the captured
            ' synchronization context.
            Me.InvokeAsync("GetSurveyResultStatusesForSync", New Object() {excludeList, lastSync}, Me.GetSurveyResultStatusesForSyncOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSurveyResultStatusesForSyncOperationCompleted(ByVal arg As Object)
            ' Proceeds only if GetSurveyResultStatusesForSyncCompleted has a handler attached.
            If (Not (Me.GetSurveyResultStatusesForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results array, error, cancelled flag and user state move into the typed args
                ' unchanged.
                RaiseEvent GetSurveyResultStatusesForSyncCompleted(Me, New GetSurveyResultStatusesForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Another Integer array and Date query. Its element names come from the parameter names,
        ''' as with the other sync methods.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetSurveyResultsForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSurveyResultsForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As SurveyResult()
            ' Throws instead of returning when the service reports a fault, so callers must catch
            ' failures rather than test the result.
            Dim results() As Object = Me.Invoke("GetSurveyResultsForSync", New Object() {excludeList, lastSync})
            ' Yields the SurveyResult array exactly as deserialized, in the order the response
            ' listed it.
            Return CType(results(0),SurveyResult())
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSurveyResultsForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
            ' Uses a Nothing user state by default.
            Me.GetSurveyResultsForSyncAsync(excludeList, lastSync, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSurveyResultsForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
            ' Ensures the completion delegate exists before it is passed to InvokeAsync; passing
            ' an unset delegate would leave the completion without a handler.
            If (Me.GetSurveyResultsForSyncOperationCompleted Is Nothing) Then
                Me.GetSurveyResultsForSyncOperationCompleted = AddressOf Me.OnGetSurveyResultsForSyncOperationCompleted
            End If
            ' Queues the results query and returns immediately.
            Me.InvokeAsync("GetSurveyResultsForSync", New Object() {excludeList, lastSync}, Me.GetSurveyResultsForSyncOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSurveyResultsForSyncOperationCompleted(ByVal arg As Object)
            ' Avoids raising GetSurveyResultsForSyncCompleted when it has no subscribers.
            If (Not (Me.GetSurveyResultsForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands subscribers the outcome of the asynchronous results query.
                RaiseEvent GetSurveyResultsForSyncCompleted(Me, New GetSurveyResultsForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape again: the operation differs from the other sync queries only in action and
        ''' returned element type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetSurveyResultAnswersForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSurveyResultAnswersForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As SurveyResultAnswer()
            ' Boxes the two arguments in parameter order and waits for the answers.
            Dim results() As Object = Me.Invoke("GetSurveyResultAnswersForSync", New Object() {excludeList, lastSync})
            ' Returns the SurveyResultAnswer array from element 0; a Nothing element passes
            ' through.
            Return CType(results(0),SurveyResultAnswer())
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSurveyResultAnswersForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
            ' Default overload without a user state.
            Me.GetSurveyResultAnswersForSyncAsync(excludeList, lastSync, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSurveyResultAnswersForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
            ' Lazily creates the answers completion delegate and keeps it for reuse.
            If (Me.GetSurveyResultAnswersForSyncOperationCompleted Is Nothing) Then
                Me.GetSurveyResultAnswersForSyncOperationCompleted = AddressOf Me.OnGetSurveyResultAnswersForSyncOperationCompleted
            End If
            ' The base class runs the request and later calls
            ' OnGetSurveyResultAnswersForSyncOperationCompleted.
            Me.InvokeAsync("GetSurveyResultAnswersForSync", New Object() {excludeList, lastSync}, Me.GetSurveyResultAnswersForSyncOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSurveyResultAnswersForSyncOperationCompleted(ByVal arg As Object)
            ' Returns without action if nobody handles the answers event.
            If (Not (Me.GetSurveyResultAnswersForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the answers event with the unconverted results and the call's status.
                RaiseEvent GetSurveyResultAnswersForSyncCompleted(Me, New GetSurveyResultAnswersForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The SurveyResult parameter shares its name with its type, and that name is the element
        ''' name sent inside the wrapper.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/InsertSurveyResult", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertSurveyResult(ByVal SurveyResult As SurveyResult) As SurveyResult
            ' The single argument goes in a one-element array matched to the sole parameter.
            Dim results() As Object = Me.Invoke("InsertSurveyResult", New Object() {SurveyResult})
            ' Returns the SurveyResult deserialized from the response, a separate object from the
            ' argument even when the data match.
            Return CType(results(0),SurveyResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertSurveyResultAsync(ByVal SurveyResult As SurveyResult)
            ' Forwards with Nothing as the user state.
            Me.InsertSurveyResultAsync(SurveyResult, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertSurveyResultAsync(ByVal SurveyResult As SurveyResult, ByVal userState As Object)
            ' Builds the completion delegate the first time this operation runs asynchronously.
            If (Me.InsertSurveyResultOperationCompleted Is Nothing) Then
                Me.InsertSurveyResultOperationCompleted = AddressOf Me.OnInsertSurveyResultOperationCompleted
            End If
            ' Sends the insert in the background and returns at once.
            Me.InvokeAsync("InsertSurveyResult", New Object() {SurveyResult}, Me.InsertSurveyResultOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertSurveyResultOperationCompleted(ByVal arg As Object)
            ' Reports the insert's completion only when a handler is attached.
            If (Not (Me.InsertSurveyResultCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the insert result and status for subscribers.
                RaiseEvent InsertSurveyResultCompleted(Me, New InsertSurveyResultCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same binding as the insert operation; only the action and wrapper element differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateSurveyResult", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateSurveyResult(ByVal SurveyResult As SurveyResult) As SurveyResult
            ' Blocks for the updated SurveyResult; the argument array order matches the declared
            ' parameter.
            Dim results() As Object = Me.Invoke("UpdateSurveyResult", New Object() {SurveyResult})
            ' The cast yields the server's copy of the result, not the argument object.
            Return CType(results(0),SurveyResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateSurveyResultAsync(ByVal SurveyResult As SurveyResult)
            ' Delegates with no user state.
            Me.UpdateSurveyResultAsync(SurveyResult, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateSurveyResultAsync(ByVal SurveyResult As SurveyResult, ByVal userState As Object)
            ' Creates and caches the update handler delegate on first use.
            If (Me.UpdateSurveyResultOperationCompleted Is Nothing) Then
                Me.UpdateSurveyResultOperationCompleted = AddressOf Me.OnUpdateSurveyResultOperationCompleted
            End If
            ' Queues the update; the outcome arrives only through UpdateSurveyResultCompleted.
            Me.InvokeAsync("UpdateSurveyResult", New Object() {SurveyResult}, Me.UpdateSurveyResultOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateSurveyResultOperationCompleted(ByVal arg As Object)
            ' Drops the completion if UpdateSurveyResultCompleted has no subscribers.
            If (Not (Me.UpdateSurveyResultCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the update outcome on unchanged.
                RaiseEvent UpdateSurveyResultCompleted(Me, New UpdateSurveyResultCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This update takes a second argument, LastSync, written after SurveyResult inside the
        ''' wrapper under the capitalised element name LastSync, because element names follow the
        ''' parameter names.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateSurveyResultForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateSurveyResultForSync(ByVal SurveyResult As SurveyResult, ByVal LastSync As Date) As SurveyResult
            ' The two arguments are boxed in the order SurveyResult then LastSync, the order the
            ' parameters are declared in.
            Dim results() As Object = Me.Invoke("UpdateSurveyResultForSync", New Object() {SurveyResult, LastSync})
            ' Returns the SurveyResult deserialized from the response.
            Return CType(results(0),SurveyResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateSurveyResultForSyncAsync(ByVal SurveyResult As SurveyResult, ByVal LastSync As Date)
            ' Forwards both arguments in order with a Nothing user state.
            Me.UpdateSurveyResultForSyncAsync(SurveyResult, LastSync, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateSurveyResultForSyncAsync(ByVal SurveyResult As SurveyResult, ByVal LastSync As Date, ByVal userState As Object)
            ' Lazily binds this operation's handler, which is separate from the plain update's
            ' handler.
            If (Me.UpdateSurveyResultForSyncOperationCompleted Is Nothing) Then
                Me.UpdateSurveyResultForSyncOperationCompleted = AddressOf Me.OnUpdateSurveyResultForSyncOperationCompleted
            End If
            ' The argument array must list the two values in the same order as the blocking call's
            ' array.
            Me.InvokeAsync("UpdateSurveyResultForSync", New Object() {SurveyResult, LastSync}, Me.UpdateSurveyResultForSyncOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateSurveyResultForSyncOperationCompleted(ByVal arg As Object)
            ' Skips the event when there are no subscribers.
            If (Not (Me.UpdateSurveyResultForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises UpdateSurveyResultForSyncCompleted with the raw results and call status.
                RaiseEvent UpdateSurveyResultForSyncCompleted(Me, New UpdateSurveyResultForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Image sync query with the same Integer array and Date arguments as the other sync
        ''' methods.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetSurveyResultImagesForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSurveyResultImagesForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As SurveyResultImage()
            ' Blocks until the image list is returned; the arguments are ordered as declared.
            Dim results() As Object = Me.Invoke("GetSurveyResultImagesForSync", New Object() {excludeList, lastSync})
            ' A Nothing response element stays Nothing after the cast.
            Return CType(results(0),SurveyResultImage())
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSurveyResultImagesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
            ' Default overload with no user state.
            Me.GetSurveyResultImagesForSyncAsync(excludeList, lastSync, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSurveyResultImagesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
            ' Creates the images completion delegate once per instance.
            If (Me.GetSurveyResultImagesForSyncOperationCompleted Is Nothing) Then
                Me.GetSurveyResultImagesForSyncOperationCompleted = AddressOf Me.OnGetSurveyResultImagesForSyncOperationCompleted
            End If
            ' Starts the image query in the background.
            Me.InvokeAsync("GetSurveyResultImagesForSync", New Object() {excludeList, lastSync}, Me.GetSurveyResultImagesForSyncOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSurveyResultImagesForSyncOperationCompleted(ByVal arg As Object)
            ' No subscriber means the image query's result and any error are not seen.
            If (Not (Me.GetSurveyResultImagesForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the image results and the call status to subscribers.
                RaiseEvent GetSurveyResultImagesForSyncCompleted(Me, New GetSurveyResultImagesForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The single image argument travels as an element named image.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/InsertSurveyResultImage", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertSurveyResultImage(ByVal image As SurveyResultImage) As Integer
            ' The one-element array is matched to the image parameter by position.
            Dim results() As Object = Me.Invoke("InsertSurveyResultImage", New Object() {image})
            ' Unboxes the Integer returned by the service.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertSurveyResultImageAsync(ByVal image As SurveyResultImage)
            ' Forwards with no user state.
            Me.InsertSurveyResultImageAsync(image, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertSurveyResultImageAsync(ByVal image As SurveyResultImage, ByVal userState As Object)
            ' Binds the insert-image handler on first use.
            If (Me.InsertSurveyResultImageOperationCompleted Is Nothing) Then
                Me.InsertSurveyResultImageOperationCompleted = AddressOf Me.OnInsertSurveyResultImageOperationCompleted
            End If
            ' Queues the image insert and returns.
            Me.InvokeAsync("InsertSurveyResultImage", New Object() {image}, Me.InsertSurveyResultImageOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertSurveyResultImageOperationCompleted(ByVal arg As Object)
            ' Skips the completion when nobody listens.
            If (Not (Me.InsertSurveyResultImageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the insert-image result for subscribers.
                RaiseEvent InsertSurveyResultImageCompleted(Me, New InsertSurveyResultImageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the SurveyResult update, this update returns a Boolean rather than the updated
        ''' object.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateSurveyResultImage", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateSurveyResultImage(ByVal image As SurveyResultImage) As Boolean
            ' Blocks until the service replies; a fault throws instead of returning a value.
            Dim results() As Object = Me.Invoke("UpdateSurveyResultImage", New Object() {image})
            ' Unboxes the Boolean from element 0.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateSurveyResultImageAsync(ByVal image As SurveyResultImage)
            ' Delegates with no user state.
            Me.UpdateSurveyResultImageAsync(image, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateSurveyResultImageAsync(ByVal image As SurveyResultImage, ByVal userState As Object)
            ' Lazily creates and stores the image-update completion delegate.
            If (Me.UpdateSurveyResultImageOperationCompleted Is Nothing) Then
                Me.UpdateSurveyResultImageOperationCompleted = AddressOf Me.OnUpdateSurveyResultImageOperationCompleted
            End If
            ' Sends the image update in the background.
            Me.InvokeAsync("UpdateSurveyResultImage", New Object() {image}, Me.UpdateSurveyResultImageOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateSurveyResultImageOperationCompleted(ByVal arg As Object)
            ' Raises nothing if UpdateSurveyResultImageCompleted is unsubscribed.
            If (Not (Me.UpdateSurveyResultImageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the Boolean outcome and call status to subscribers through the typed
                ' args.
                RaiseEvent UpdateSurveyResultImageCompleted(Me, New UpdateSurveyResultImageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the image plus a Date, written after the image in the wrapper under the element
        ''' name lastSync.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/UpdateSurveyResultImageForSync", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateSurveyResultImageForSync(ByVal image As SurveyResultImage, ByVal lastSync As Date) As Boolean
            ' Boxes the image reference and the Date in the order of the parameters.
            Dim results() As Object = Me.Invoke("UpdateSurveyResultImageForSync", New Object() {image, lastSync})
            ' Returns the Boolean element of the response.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateSurveyResultImageForSyncAsync(ByVal image As SurveyResultImage, ByVal lastSync As Date)
            ' Forwards both arguments with Nothing as the user state.
            Me.UpdateSurveyResultImageForSyncAsync(image, lastSync, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateSurveyResultImageForSyncAsync(ByVal image As SurveyResultImage, ByVal lastSync As Date, ByVal userState As Object)
            ' Caches this operation's own completion delegate on first use.
            If (Me.UpdateSurveyResultImageForSyncOperationCompleted Is Nothing) Then
                Me.UpdateSurveyResultImageForSyncOperationCompleted = AddressOf Me.OnUpdateSurveyResultImageForSyncOperationCompleted
            End If
            ' Keeps the argument order identical to the blocking call.
            Me.InvokeAsync("UpdateSurveyResultImageForSync", New Object() {image, lastSync}, Me.UpdateSurveyResultImageForSyncOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateSurveyResultImageForSyncOperationCompleted(ByVal arg As Object)
            ' Ignores the completion when there is no subscriber.
            If (Not (Me.UpdateSurveyResultImageForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises UpdateSurveyResultImageForSyncCompleted with the raw results.
                RaiseEvent UpdateSurveyResultImageForSyncCompleted(Me, New UpdateSurveyResultImageForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation here that takes two scalar arguments, an Integer identifier and a
        ''' Boolean flag, written as surveyResultImageID and includeBytes elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.com.au/GetSurveyResultImageByID", RequestNamespace:="http://www.lanrivia.com.au/", ResponseNamespace:="http://www.lanrivia.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSurveyResultImageByID(ByVal surveyResultImageID As Integer, ByVal includeBytes As Boolean) As SurveyResultImage
            ' For example, passing 7 and False builds the array {7, False}, which Invoke binds to
            ' surveyResultImageID and includeBytes in that order.
            Dim results() As Object = Me.Invoke("GetSurveyResultImageByID", New Object() {surveyResultImageID, includeBytes})
            ' Returns the single SurveyResultImage from element 0; a Nothing element passes
            ' through unchanged.
            Return CType(results(0),SurveyResultImage)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSurveyResultImageByIDAsync(ByVal surveyResultImageID As Integer, ByVal includeBytes As Boolean)
            ' Default overload that supplies Nothing as the user state.
            Me.GetSurveyResultImageByIDAsync(surveyResultImageID, includeBytes, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSurveyResultImageByIDAsync(ByVal surveyResultImageID As Integer, ByVal includeBytes As Boolean, ByVal userState As Object)
            ' Creates the lookup's completion delegate once and reuses it afterwards.
            If (Me.GetSurveyResultImageByIDOperationCompleted Is Nothing) Then
                Me.GetSurveyResultImageByIDOperationCompleted = AddressOf Me.OnGetSurveyResultImageByIDOperationCompleted
            End If
            ' Both values are boxed into the argument array, and the call returns immediately.
            Me.InvokeAsync("GetSurveyResultImageByID", New Object() {surveyResultImageID, includeBytes}, Me.GetSurveyResultImageByIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSurveyResultImageByIDOperationCompleted(ByVal arg As Object)
            ' Skips the event when GetSurveyResultImageByIDCompleted has no handler.
            If (Not (Me.GetSurveyResultImageByIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the looked-up image and the call status to subscribers through the typed
                ' event args.
                RaiseEvent GetSurveyResultImageByIDCompleted(Me, New GetSurveyResultImageByIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
