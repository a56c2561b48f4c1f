' Client-side calls to a SOAP web service, as one part of a proxy class built on
' SoapHttpClientProtocol. Each operation has three parts. A blocking method calls Invoke and casts
' the first result. A pair of Async starters hands the same arguments to InvokeAsync. A private
' handler turns the library's untyped completion into a typed args object and raises the matching
' event. The class shares two kinds of state: per-operation completion delegates, created on first
' use and cached in fields, and the AuthenticationValue member, which is sent as a header. Assign
' the header and attach event handlers before starting any call.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws
    
    Partial Public Class Integration
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts a thumbnail request and returns at once. The three values go out in this array
        ''' order, which must match the parameters of the service method that InvokeAsync finds by
        ''' the name "GetThumbnailForImage". userState is not examined; it comes back in the
        ''' completed event args, so callers can use it to match replies to overlapping requests.
        ''' </summary>
        Public Overloads Sub GetThumbnailForImageAsync(ByVal imageType As ImageType, ByVal id As Integer, ByVal dimensions As Size, ByVal userState As Object)
            ' The callback delegate is created only on the first call and then kept in a field, so
            ' every later call reuses the same instance instead of allocating one per request.
            If (Me.GetThumbnailForImageOperationCompleted Is Nothing) Then
                ' AddressOf binds the private handler below. InvokeAsync later calls it with an
                ' InvokeCompletedEventArgs passed as Object, posting it to the synchronization
                ' context captured when the call began, typically the caller's UI thread.
                Me.GetThumbnailForImageOperationCompleted = AddressOf Me.OnGetThumbnailForImageOperationCompleted
            End If
            ' Whatever the call produces (a result, an exception in Error, or a cancellation)
            ' reaches the caller only through the GetThumbnailForImageCompleted event, not through
            ' this method.
            Me.InvokeAsync("GetThumbnailForImage", New Object() {imageType, id, dimensions}, Me.GetThumbnailForImageOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Translates the untyped callback into the typed event. It does no work of its own beyond
        ''' unpacking the library's args and rewrapping all four parts.
        ''' </summary>
        Private Sub OnGetThumbnailForImageOperationCompleted(ByVal arg As Object)
            ' Visual Basic generates GetThumbnailForImageCompletedEvent as the hidden field behind
            ' the event. When it is Nothing, no handler is attached and the reply is dropped here,
            ' errors included.
            If (Not (Me.GetThumbnailForImageCompletedEvent) Is Nothing) Then
                ' The cast relies on arg being InvokeCompletedEventArgs, which holds because this
                ' method is reached only through the delegate handed to InvokeAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole raw Results array is passed on without casting anything. Error is
                ' passed along rather than thrown, so a failed call shows up only where a handler
                ' inspects it.
                RaiseEvent GetThumbnailForImageCompleted(Me, New GetThumbnailForImageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Because of the SoapHeader attribute, whatever the AuthenticationValue member holds at
        ''' call time is sent as a SOAP header. The document attribute fixes the SOAPAction and both
        ''' wrapper namespaces. With literal wrapped style, each parameter becomes a child element
        ''' named after it, inside an element named after the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/GetActivitiesForSync", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetActivitiesForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As Activity()
            ' Invoke blocks the calling thread until the whole response has been read. It finds
            ' the method description by this exact name string, so the string has to equal the
            ' method's own name. A SOAP fault surfaces as a thrown SoapException.
            Dim results() As Object = Me.Invoke("GetActivitiesForSync", New Object() {excludeList, lastSync})
            ' Element 0 of the returned array holds the operation's return value. If the service
            ' sends no array at all, the cast yields Nothing rather than an empty array, so check
            ' for Nothing before looping.
            Return CType(results(0),Activity())
        End Function
        
        ''' <summary>
        ''' This convenience overload fixes userState at Nothing. Every call started through it
        ''' therefore reports Nothing in UserState, and such calls cannot be told apart by that
        ''' value.
        ''' </summary>
        Public Overloads Sub GetActivitiesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
            Me.GetActivitiesForSyncAsync(excludeList, lastSync, Nothing)
        End Sub
        
        ''' <summary>
        ''' The excludeList array and lastSync are not copied here; they are serialized later, when
        ''' the request is actually sent.
        ''' </summary>
        Public Overloads Sub GetActivitiesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
            ' Each operation keeps its own cached delegate field, so a completion can only ever
            ' reach its own event, never another operation's.
            If (Me.GetActivitiesForSyncOperationCompleted Is Nothing) Then
                Me.GetActivitiesForSyncOperationCompleted = AddressOf Me.OnGetActivitiesForSyncOperationCompleted
            End If
            ' The argument order must stay the same as in the blocking version above, because both
            ' calls are serialized against one method description.
            Me.InvokeAsync("GetActivitiesForSync", New Object() {excludeList, lastSync}, Me.GetActivitiesForSyncOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same adapter pattern as the thumbnail handler, producing
        ''' GetActivitiesForSyncCompletedEventArgs.
        ''' </summary>
        Private Sub OnGetActivitiesForSyncOperationCompleted(ByVal arg As Object)
            ' If nothing is subscribed, a finished sync fetch is discarded without any trace.
            If (Not (Me.GetActivitiesForSyncCompletedEvent) Is Nothing) Then
                ' InvokeCompletedEventArgs carries the raw results, the error, the cancel flag and
                ' the state.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetActivitiesForSyncCompleted(Me, New GetActivitiesForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ID is declared as String and goes over the wire as text. With Option Strict Off, passing
        ''' an Integer such as 42 compiles and silently sends "42".
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/GetActivityByID", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetActivityByID(ByVal ID As String) As Activity
            ' A single-element array is sent, so the request wrapper holds one child element named
            ' ID.
            Dim results() As Object = Me.Invoke("GetActivityByID", New Object() {ID})
            ' When the service returns no activity for the ID, the cast passes Nothing through
            ' instead of throwing, so callers must test for it.
            Return CType(results(0),Activity)
        End Function
        
        ''' <summary>
        ''' This overload forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GetActivityByIDAsync(ByVal ID As String)
            Me.GetActivityByIDAsync(ID, Nothing)
        End Sub
        
        Public Overloads Sub GetActivityByIDAsync(ByVal ID As String, ByVal userState As Object)
            ' The delegate is checked before use, so the first call on a fresh proxy still gets a
            ' handler.
            If (Me.GetActivityByIDOperationCompleted Is Nothing) Then
                Me.GetActivityByIDOperationCompleted = AddressOf Me.OnGetActivityByIDOperationCompleted
            End If
            ' InvokeAsync returns without waiting for the reply.
            Me.InvokeAsync("GetActivityByID", New Object() {ID}, Me.GetActivityByIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetActivityByIDOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, an ID lookup result, or its failure, is lost.
            If (Not (Me.GetActivityByIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args receive the unconverted results array.
                RaiseEvent GetActivityByIDCompleted(Me, New GetActivityByIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation uses the same authentication header and document/literal wrapped settings
        ''' as the ID lookup, keyed by its own action name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/GetActivityByName", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetActivityByName(ByVal Name As String) As Activity
            ' The name travels exactly as given, with no trimming or case change done here.
            Dim results() As Object = Me.Invoke("GetActivityByName", New Object() {Name})
            ' An unmatched name gives back whatever the service returns, and a missing value
            ' arrives as Nothing.
            Return CType(results(0),Activity)
        End Function
        
        ''' <summary>
        ''' Forwards to the two-argument overload with no state.
        ''' </summary>
        Public Overloads Sub GetActivityByNameAsync(ByVal Name As String)
            Me.GetActivityByNameAsync(Name, Nothing)
        End Sub
        
        Public Overloads Sub GetActivityByNameAsync(ByVal Name As String, ByVal userState As Object)
            ' Creates the delegate once per proxy instance.
            If (Me.GetActivityByNameOperationCompleted Is Nothing) Then
                Me.GetActivityByNameOperationCompleted = AddressOf Me.OnGetActivityByNameOperationCompleted
            End If
            ' Started here, this call completes only by raising GetActivityByNameCompleted.
            Me.InvokeAsync("GetActivityByName", New Object() {Name}, Me.GetActivityByNameOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetActivityByNameOperationCompleted(ByVal arg As Object)
            ' An unsubscribed event means the result is dropped.
            If (Not (Me.GetActivityByNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four pieces of the library args are carried over unchanged.
                RaiseEvent GetActivityByNameCompleted(Me, New GetActivityByNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameter has the same name as its type. Inside the method the name means the
        ''' parameter, and on the wire it names the child element "Activity".
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/InsertActivity", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertActivity(ByVal Activity As Activity) As Integer
            ' The whole Activity object is serialized by XmlSerializer into the request body
            ' before the call blocks.
            Dim results() As Object = Me.Invoke("InsertActivity", New Object() {Activity})
            ' By Visual Basic conversion rules, a Nothing in element 0 converts to 0 rather than
            ' raising an error, so this method by itself cannot distinguish a returned 0 from a
            ' missing value.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Fire-and-forget overload with Nothing state.
        ''' </summary>
        Public Overloads Sub InsertActivityAsync(ByVal Activity As Activity)
            Me.InsertActivityAsync(Activity, Nothing)
        End Sub
        
        Public Overloads Sub InsertActivityAsync(ByVal Activity As Activity, ByVal userState As Object)
            ' The insert callback is cached separately from the update callbacks further down.
            If (Me.InsertActivityOperationCompleted Is Nothing) Then
                Me.InsertActivityOperationCompleted = AddressOf Me.OnInsertActivityOperationCompleted
            End If
            ' If the same Activity object is changed before the request is serialized, those
            ' changes may be sent too, because it is passed by reference.
            Me.InvokeAsync("InsertActivity", New Object() {Activity}, Me.InsertActivityOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertActivityOperationCompleted(ByVal arg As Object)
            ' Insert results with no listener are discarded.
            If (Not (Me.InsertActivityCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The integer result stays boxed inside Results at this point.
                RaiseEvent InsertActivityCompleted(Me, New InsertActivityCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Follows the same exclude-list-and-timestamp shape as GetActivitiesForSync, but returns
        ''' notes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/GetActivityNotesForSync", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetActivityNotesForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As ActivityNote()
            ' The two values are sent as two sibling elements in this order.
            Dim results() As Object = Me.Invoke("GetActivityNotesForSync", New Object() {excludeList, lastSync})
            ' A missing array comes back as Nothing, not as a zero-length array.
            Return CType(results(0),ActivityNote())
        End Function
        
        Public Overloads Sub GetActivityNotesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
            ' Passes Nothing as state.
            Me.GetActivityNotesForSyncAsync(excludeList, lastSync, Nothing)
        End Sub
        
        Public Overloads Sub GetActivityNotesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
            ' The note-sync delegate gets its own field and is built on first use.
            If (Me.GetActivityNotesForSyncOperationCompleted Is Nothing) Then
                Me.GetActivityNotesForSyncOperationCompleted = AddressOf Me.OnGetActivityNotesForSyncOperationCompleted
            End If
            ' The call returns immediately; completion is reported through
            ' GetActivityNotesForSyncCompleted.
            Me.InvokeAsync("GetActivityNotesForSync", New Object() {excludeList, lastSync}, Me.GetActivityNotesForSyncOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetActivityNotesForSyncOperationCompleted(ByVal arg As Object)
            ' No handler, no notification.
            If (Not (Me.GetActivityNotesForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds the typed args from the untouched library values.
                RaiseEvent GetActivityNotesForSyncCompleted(Me, New GetActivityNotesForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Remote_Code is used exactly as spelled; the parameter name becomes the XML element name,
        ''' so renaming it would change the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/GetActivityNoteByRemote_Code", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetActivityNoteByRemote_Code(ByVal Remote_Code As String) As ActivityNote
            ' A single string element is sent in the wrapper.
            Dim results() As Object = Me.Invoke("GetActivityNoteByRemote_Code", New Object() {Remote_Code})
            ' If no note carries this code and the service returns none, the result is Nothing.
            Return CType(results(0),ActivityNote)
        End Function
        
        Public Overloads Sub GetActivityNoteByRemote_CodeAsync(ByVal Remote_Code As String)
            ' Delegates to the overload taking a state value.
            Me.GetActivityNoteByRemote_CodeAsync(Remote_Code, Nothing)
        End Sub
        
        Public Overloads Sub GetActivityNoteByRemote_CodeAsync(ByVal Remote_Code As String, ByVal userState As Object)
            ' The cached delegate is reused after the first call.
            If (Me.GetActivityNoteByRemote_CodeOperationCompleted Is Nothing) Then
                Me.GetActivityNoteByRemote_CodeOperationCompleted = AddressOf Me.OnGetActivityNoteByRemote_CodeOperationCompleted
            End If
            ' Runs without blocking the caller.
            Me.InvokeAsync("GetActivityNoteByRemote_Code", New Object() {Remote_Code}, Me.GetActivityNoteByRemote_CodeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetActivityNoteByRemote_CodeOperationCompleted(ByVal arg As Object)
            ' Dropped when no one listens.
            If (Not (Me.GetActivityNoteByRemote_CodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Rewrapped into the typed args for this lookup.
                RaiseEvent GetActivityNoteByRemote_CodeCompleted(Me, New GetActivityNoteByRemote_CodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same header and binding settings as the other note operations; only the action and
        ''' wrapper name differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/InsertActivityNote", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertActivityNote(ByVal ActivityNote As ActivityNote) As Integer
            ' The note object is serialized whole into the request.
            Dim results() As Object = Me.Invoke("InsertActivityNote", New Object() {ActivityNote})
            ' As with InsertActivity, a missing return value becomes 0 after the cast.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub InsertActivityNoteAsync(ByVal ActivityNote As ActivityNote)
            ' Uses Nothing for userState.
            Me.InsertActivityNoteAsync(ActivityNote, Nothing)
        End Sub
        
        Public Overloads Sub InsertActivityNoteAsync(ByVal ActivityNote As ActivityNote, ByVal userState As Object)
            ' The delegate is set up lazily once.
            If (Me.InsertActivityNoteOperationCompleted Is Nothing) Then
                Me.InsertActivityNoteOperationCompleted = AddressOf Me.OnInsertActivityNoteOperationCompleted
            End If
            ' Completion arrives later through InsertActivityNoteCompleted.
            Me.InvokeAsync("InsertActivityNote", New Object() {ActivityNote}, Me.InsertActivityNoteOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertActivityNoteOperationCompleted(ByVal arg As Object)
            ' Skipped entirely when nobody is subscribed.
            If (Not (Me.InsertActivityNoteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the four values through unchanged.
                RaiseEvent InsertActivityNoteCompleted(Me, New InsertActivityNoteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns Boolean, so the service's answer is only success or failure and carries no
        ''' identifier.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/UpdateActivityNote", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateActivityNote(ByVal ActivityNote As ActivityNote) As Boolean
            ' Sends the note as the only child of the wrapper element.
            Dim results() As Object = Me.Invoke("UpdateActivityNote", New Object() {ActivityNote})
            ' A Nothing result converts to False under Visual Basic rules, so a missing answer
            ' reads the same as a reported failure.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpdateActivityNoteAsync(ByVal ActivityNote As ActivityNote)
            ' Forwards with no state object.
            Me.UpdateActivityNoteAsync(ActivityNote, Nothing)
        End Sub
        
        Public Overloads Sub UpdateActivityNoteAsync(ByVal ActivityNote As ActivityNote, ByVal userState As Object)
            ' The cached delegate is reused on later updates.
            If (Me.UpdateActivityNoteOperationCompleted Is Nothing) Then
                Me.UpdateActivityNoteOperationCompleted = AddressOf Me.OnUpdateActivityNoteOperationCompleted
            End If
            ' Non-blocking; the outcome arrives through UpdateActivityNoteCompleted.
            Me.InvokeAsync("UpdateActivityNote", New Object() {ActivityNote}, Me.UpdateActivityNoteOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateActivityNoteOperationCompleted(ByVal arg As Object)
            ' If there are no subscribers the update result is dropped.
            If (Not (Me.UpdateActivityNoteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean stays boxed in Results here.
                RaiseEvent UpdateActivityNoteCompleted(Me, New UpdateActivityNoteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike UpdateActivityNote, this variant also sends a LastSync timestamp as a second
        ''' element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/UpdateActivityNoteForSync", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateActivityNoteForSync(ByVal ActivityNote As ActivityNote, ByVal LastSync As Date) As Boolean
            ' The order of the note and the timestamp in the array must match the parameter order.
            Dim results() As Object = Me.Invoke("UpdateActivityNoteForSync", New Object() {ActivityNote, LastSync})
            ' As with the plain update, False covers both a refusal and an absent value.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpdateActivityNoteForSyncAsync(ByVal ActivityNote As ActivityNote, ByVal LastSync As Date)
            ' Fills in Nothing as the state.
            Me.UpdateActivityNoteForSyncAsync(ActivityNote, LastSync, Nothing)
        End Sub
        
        Public Overloads Sub UpdateActivityNoteForSyncAsync(ByVal ActivityNote As ActivityNote, ByVal LastSync As Date, ByVal userState As Object)
            ' Gets its own cached completion delegate.
            If (Me.UpdateActivityNoteForSyncOperationCompleted Is Nothing) Then
                Me.UpdateActivityNoteForSyncOperationCompleted = AddressOf Me.OnUpdateActivityNoteForSyncOperationCompleted
            End If
            ' Both values are serialized only when the request is actually sent.
            Me.InvokeAsync("UpdateActivityNoteForSync", New Object() {ActivityNote, LastSync}, Me.UpdateActivityNoteForSyncOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateActivityNoteForSyncOperationCompleted(ByVal arg As Object)
            ' Unobserved completions end here.
            If (Not (Me.UpdateActivityNoteForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Typed args are built from the raw pieces.
                RaiseEvent UpdateActivityNoteForSyncCompleted(Me, New UpdateActivityNoteForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' JSUser records have their own insert operation, separate from plain notes, and return an
        ''' Integer like the other inserts.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/InsertActivityNoteJSUser", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertActivityNoteJSUser(ByVal ActivityNoteJSUser As ActivityNoteJSUser) As Integer
            ' The record is sent as the element ActivityNoteJSUser, taken from the parameter name.
            Dim results() As Object = Me.Invoke("InsertActivityNoteJSUser", New Object() {ActivityNoteJSUser})
            ' A missing value converts to 0.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub InsertActivityNoteJSUserAsync(ByVal ActivityNoteJSUser As ActivityNoteJSUser)
            ' Calls the stateful overload with Nothing.
            Me.InsertActivityNoteJSUserAsync(ActivityNoteJSUser, Nothing)
        End Sub
        
        Public Overloads Sub InsertActivityNoteJSUserAsync(ByVal ActivityNoteJSUser As ActivityNoteJSUser, ByVal userState As Object)
            ' The delegate is created once per proxy.
            If (Me.InsertActivityNoteJSUserOperationCompleted Is Nothing) Then
                Me.InsertActivityNoteJSUserOperationCompleted = AddressOf Me.OnInsertActivityNoteJSUserOperationCompleted
            End If
            ' The call returns at once.
            Me.InvokeAsync("InsertActivityNoteJSUser", New Object() {ActivityNoteJSUser}, Me.InsertActivityNoteJSUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertActivityNoteJSUserOperationCompleted(ByVal arg As Object)
            ' Without handlers the result is thrown away.
            If (Not (Me.InsertActivityNoteJSUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Rewraps all four values.
                RaiseEvent InsertActivityNoteJSUserCompleted(Me, New InsertActivityNoteJSUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Update counterpart of the JSUser insert, reporting only a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/UpdateActivityNoteJSUser", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateActivityNoteJSUser(ByVal ActivityNoteJSUser As ActivityNoteJSUser) As Boolean
            ' Single-element request body.
            Dim results() As Object = Me.Invoke("UpdateActivityNoteJSUser", New Object() {ActivityNoteJSUser})
            ' Nothing converts to False here.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpdateActivityNoteJSUserAsync(ByVal ActivityNoteJSUser As ActivityNoteJSUser)
            ' Stateless forwarding overload.
            Me.UpdateActivityNoteJSUserAsync(ActivityNoteJSUser, Nothing)
        End Sub
        
        Public Overloads Sub UpdateActivityNoteJSUserAsync(ByVal ActivityNoteJSUser As ActivityNoteJSUser, ByVal userState As Object)
            ' Lazy, one-time delegate creation.
            If (Me.UpdateActivityNoteJSUserOperationCompleted Is Nothing) Then
                Me.UpdateActivityNoteJSUserOperationCompleted = AddressOf Me.OnUpdateActivityNoteJSUserOperationCompleted
            End If
            ' Reports through UpdateActivityNoteJSUserCompleted.
            Me.InvokeAsync("UpdateActivityNoteJSUser", New Object() {ActivityNoteJSUser}, Me.UpdateActivityNoteJSUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateActivityNoteJSUserOperationCompleted(ByVal arg As Object)
            ' Dropped when unsubscribed.
            If (Not (Me.UpdateActivityNoteJSUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes everything through.
                RaiseEvent UpdateActivityNoteJSUserCompleted(Me, New UpdateActivityNoteJSUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Pairs the JSUser record with a LastSync timestamp, matching the other ForSync updates.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/UpdateActivityNoteJSUserForSync", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateActivityNoteJSUserForSync(ByVal ActivityNoteJSUser As ActivityNoteJSUser, ByVal LastSync As Date) As Boolean
            ' Record first, timestamp second, as the parameters are declared.
            Dim results() As Object = Me.Invoke("UpdateActivityNoteJSUserForSync", New Object() {ActivityNoteJSUser, LastSync})
            ' A False result does not show whether the service refused the update or sent nothing
            ' back.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpdateActivityNoteJSUserForSyncAsync(ByVal ActivityNoteJSUser As ActivityNoteJSUser, ByVal LastSync As Date)
            ' Forwards with Nothing state.
            Me.UpdateActivityNoteJSUserForSyncAsync(ActivityNoteJSUser, LastSync, Nothing)
        End Sub
        
        Public Overloads Sub UpdateActivityNoteJSUserForSyncAsync(ByVal ActivityNoteJSUser As ActivityNoteJSUser, ByVal LastSync As Date, ByVal userState As Object)
            ' Its own cached delegate field.
            If (Me.UpdateActivityNoteJSUserForSyncOperationCompleted Is Nothing) Then
                Me.UpdateActivityNoteJSUserForSyncOperationCompleted = AddressOf Me.OnUpdateActivityNoteJSUserForSyncOperationCompleted
            End If
            ' Non-blocking start of the sync update.
            Me.InvokeAsync("UpdateActivityNoteJSUserForSync", New Object() {ActivityNoteJSUser, LastSync}, Me.UpdateActivityNoteJSUserForSyncOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateActivityNoteJSUserForSyncOperationCompleted(ByVal arg As Object)
            ' Ignored when no handler exists.
            If (Not (Me.UpdateActivityNoteJSUserForSyncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds the typed completion args.
                RaiseEvent UpdateActivityNoteJSUserForSyncCompleted(Me, New UpdateActivityNoteJSUserForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Notification records get a separate insert operation that returns an Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/InsertActivityNoteNotification", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertActivityNoteNotification(ByVal ActivityNoteNotification As ActivityNoteNotification) As Integer
            ' The parameter name sets the element name ActivityNoteNotification.
            Dim results() As Object = Me.Invoke("InsertActivityNoteNotification", New Object() {ActivityNoteNotification})
            ' Converts a missing value to 0.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub InsertActivityNoteNotificationAsync(ByVal ActivityNoteNotification As ActivityNoteNotification)
            ' No state object is passed.
            Me.InsertActivityNoteNotificationAsync(ActivityNoteNotification, Nothing)
        End Sub
        
        Public Overloads Sub InsertActivityNoteNotificationAsync(ByVal ActivityNoteNotification As ActivityNoteNotification, ByVal userState As Object)
            ' The delegate is built once and reused.
            If (Me.InsertActivityNoteNotificationOperationCompleted Is Nothing) Then
                Me.InsertActivityNoteNotificationOperationCompleted = AddressOf Me.OnInsertActivityNoteNotificationOperationCompleted
            End If
            ' Completes through InsertActivityNoteNotificationCompleted.
            Me.InvokeAsync("InsertActivityNoteNotification", New Object() {ActivityNoteNotification}, Me.InsertActivityNoteNotificationOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertActivityNoteNotificationOperationCompleted(ByVal arg As Object)
            ' No listener means the result is discarded.
            If (Not (Me.InsertActivityNoteNotificationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four values are forwarded.
                RaiseEvent InsertActivityNoteNotificationCompleted(Me, New InsertActivityNoteNotificationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Updates a notification record and returns only a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/UpdateActivityNoteNotification", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateActivityNoteNotification(ByVal ActivityNoteNotification As ActivityNoteNotification) As Boolean
            ' Sends a single element.
            Dim results() As Object = Me.Invoke("UpdateActivityNoteNotification", New Object() {ActivityNoteNotification})
            ' Under the cast, Nothing becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpdateActivityNoteNotificationAsync(ByVal ActivityNoteNotification As ActivityNoteNotification)
            ' Forwards with Nothing.
            Me.UpdateActivityNoteNotificationAsync(ActivityNoteNotification, Nothing)
        End Sub
        
        Public Overloads Sub UpdateActivityNoteNotificationAsync(ByVal ActivityNoteNotification As ActivityNoteNotification, ByVal userState As Object)
            ' Created lazily on first use.
            If (Me.UpdateActivityNoteNotificationOperationCompleted Is Nothing) Then
                Me.UpdateActivityNoteNotificationOperationCompleted = AddressOf Me.OnUpdateActivityNoteNotificationOperationCompleted
            End If
            ' Returns before the reply arrives.
            Me.InvokeAsync("UpdateActivityNoteNotification", New Object() {ActivityNoteNotification}, Me.UpdateActivityNoteNotificationOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateActivityNoteNotificationOperationCompleted(ByVal arg As Object)
            ' Unsubscribed results are lost here.
            If (Not (Me.UpdateActivityNoteNotificationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Typed args wrap the raw results.
                RaiseEvent UpdateActivityNoteNotificationCompleted(Me, New UpdateActivityNoteNotificationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A blocking-only call in this part: it sends the notification and a LastSync timestamp
        ''' under the same authentication header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jobsync.com.au/UpdateActivityNoteNotificationForSync", RequestNamespace:="http://www.jobsync.com.au/", ResponseNamespace:="http://www.jobsync.com.au/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateActivityNoteNotificationForSync(ByVal ActivityNoteNotification As ActivityNoteNotification, ByVal LastSync As Date) As Boolean
            ' The notification and the timestamp go out as two sibling elements, in this order.
            Dim results() As Object = Me.Invoke("UpdateActivityNoteNotificationForSync", New Object() {ActivityNoteNotification, LastSync})
            ' As with the other ForSync updates, a missing value is read as False.
            Return CType(results(0),Boolean)
        End Function
        
    End Class
    
End Namespace
