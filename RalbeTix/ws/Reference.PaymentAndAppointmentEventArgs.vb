' Wraps the outcome of asynchronous web-service calls in event-argument objects, one class per
' operation, each deriving from AsyncCompletedEventArgs. Code in this assembly builds an instance
' from the raw results array plus the error, the cancellation flag and the caller's state. A
' handler then reads Result, which first calls RaiseExceptionIfNecessary so that a failed or
' cancelled call throws instead of yielding data. Only after that check does Result convert the
' first array element to the operation's return type. The classes share no state: each keeps its
' own reference to the array it was given, and nothing here checks the array's length or contents.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws

    ''' <summary>
    ''' Carries the Boolean outcome of the UpdateSignatureImage call. The attributes mark the class
    ''' as tool-generated, make the debugger step over its members, and make the designer open it in
    ''' code view rather than on a visual surface.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateSignatureImageCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Holds the array passed in at construction by reference; it is never copied, resized or
        ''' validated, so Result depends entirely on what the creator placed at index 0.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Declared Friend, so only code in this assembly can build one. The base constructor
        ''' records the error, the cancellation flag and the user state that Error, Cancelled and
        ''' UserState later expose.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' A failure surfaces when this property is read, not in the constructor, so a handler can
        ''' inspect Error or Cancelled first without triggering an exception.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws a TargetInvocationException wrapping Error when an error was recorded, or
                ' an InvalidOperationException when Cancelled is True. Execution reaches the
                ' conversion only if neither holds.
                Me.RaiseExceptionIfNecessary
                ' Uses VB conversion from Object to Boolean: a boxed True gives True, a boxed
                ' Integer 1 also gives True, and Nothing gives False. A Nothing array throws
                ' NullReferenceException and an empty one throws IndexOutOfRangeException before
                ' any conversion happens.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Has the same shape as the class above, but for InsertUpdateSignatureImageForSync; its
    ''' Boolean also comes from the first stored element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertUpdateSignatureImageForSyncCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' The array argument is kept as-is, so a caller that later changes element 0 changes what
        ''' Result returns.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Boolean
            Get
                ' This check runs on every read and the result is never cached, so reading Result
                ' twice on a failed call throws twice.
                Me.RaiseExceptionIfNecessary
                ' If index 0 holds an object that has no Boolean conversion, the cast throws
                ' InvalidCastException here rather than falling back to False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Wraps the single OrderSignature returned by GetSignatureImageByID.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSignatureImageByIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As OrderSignature
            Get
                ' Guards the conversion: an error or a cancellation throws here, so the cast below
                ' never runs on a failed call.
                Me.RaiseExceptionIfNecessary
                ' Unlike the Boolean wrappers, a Nothing at index 0 stays Nothing here, so a
                ' handler must test Result for Nothing before using it. An element of any other
                ' type throws InvalidCastException.
                Return CType(Me.results(0),OrderSignature)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Delivers the OrderType array produced by GetOrderTypesForSync.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetOrderTypesForSyncCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As OrderType()
            Get
                Me.RaiseExceptionIfNecessary
                ' This is an array cast: element 0 must already be an OrderType array, or Nothing.
                ' No copy is made, so changes made through Result are seen by every other holder
                ' of the same array.
                Return CType(Me.results(0),OrderType())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Has the same result type as the ForSync variant above but serves the GetOrderTypes
    ''' operation. The two classes are independent and can be changed separately.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetOrderTypesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' The parameter is typed as an Object array so that one constructor shape fits every
        ''' operation; the typed view is produced only in Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As OrderType()
            Get
                ' Checking here instead of in the constructor lets the same object describe a
                ' failure without throwing until someone asks for data.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),OrderType())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Delivers the OrderTypeField array from GetOrderTypeFieldsForSync.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetOrderTypeFieldsForSyncCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As OrderTypeField()
            Get
                Me.RaiseExceptionIfNecessary
                ' Example: if results holds one element that is a two-item OrderTypeField array,
                ' Result returns that same two-item array. Any elements past index 0 are ignored.
                Return CType(Me.results(0),OrderTypeField())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Delivers the OrderTypeChange array from GetOrderTypeChangesForSync.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetOrderTypeChangesForSyncCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As OrderTypeChange()
            Get
                ' When Cancelled is True and Error is Nothing, this call still throws, so a
                ' cancelled request never exposes a partial OrderTypeChange array.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),OrderTypeChange())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Delivers OrderPayment records for GetPaymentsForSync. Three classes in this namespace return
    ''' this type, each tied to a different operation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPaymentsForSyncCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' The exception, cancelled and userState arguments pass straight to the base class;
        ''' nothing here alters or combines them.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As OrderPayment()
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing at index 0 comes back as Nothing rather than as an empty array, so a
                ' loop over Result needs a null test first.
                Return CType(Me.results(0),OrderPayment())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Returns an OrderPayment array, for the GetOrderPaymentsWithNoRemoteCode operation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetOrderPaymentsWithNoRemoteCodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As OrderPayment()
            Get
                ' Raises the recorded error wrapped in TargetInvocationException; the original
                ' exception is available from its InnerException.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),OrderPayment())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Returns an OrderPayment array, for GetOrderPaymentsWithNoRemoteCodeAndOrderTypeID.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetOrderPaymentsWithNoRemoteCodeAndOrderTypeIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As OrderPayment()
            Get
                Me.RaiseExceptionIfNecessary
                ' Shares the cast rules of the two OrderPayment classes above; a mismatched
                ' element type throws InvalidCastException.
                Return CType(Me.results(0),OrderPayment())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Wraps the Integer returned by InsertPayment.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertPaymentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Integer
            Get
                ' Runs before the cast because the cast below never fails on Nothing, so it cannot
                ' be relied on to signal a failed call.
                Me.RaiseExceptionIfNecessary
                ' Follows VB rules: a boxed 15 yields 15, and Nothing yields 0 with no exception.
                ' A boxed Double 2.5 rounds to even and yields 2, and a value outside the Integer
                ' range throws OverflowException.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Carries the Boolean returned by UpdatePayment.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdatePaymentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Because Nothing converts to False, a handler cannot tell a missing value apart
                ' from a real False through Result alone.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Delivers the Appointment array from GetAppointmentsForSync.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAppointmentsForSyncCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Appointment()
            Get
                Me.RaiseExceptionIfNecessary
                ' The array is returned by reference, so sorting or editing Result in a handler
                ' affects the stored results too.
                Return CType(Me.results(0),Appointment())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Wraps the single Appointment returned by InsertAppointment.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertAppointmentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Appointment
            Get
                ' Any handler reading Result must be ready for TargetInvocationException or
                ' InvalidOperationException, or must check Error and Cancelled before reading.
                Me.RaiseExceptionIfNecessary
                ' A Nothing element passes through unchanged and any other type throws
                ' InvalidCastException; nothing stands in for a default Appointment.
                Return CType(Me.results(0),Appointment)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Wraps the Appointment returned by UpdateAppointment.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateAppointmentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Only the first element of results is ever read; any further entries are kept but unused.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Appointment
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Appointment)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Wraps the Appointment returned by UpdateAppointmentForSync.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateAppointmentForSyncCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Appointment
            Get
                Me.RaiseExceptionIfNecessary
                ' Converts exactly as the UpdateAppointment class above does; the two differ only
                ' in which operation fills them.
                Return CType(Me.results(0),Appointment)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Delivers the AppointmentJSUser array from GetAppointmentJSUsersForSync.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAppointmentJSUsersForSyncCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As AppointmentJSUser()
            Get
                Me.RaiseExceptionIfNecessary
                ' Example: results holding a three-item AppointmentJSUser array returns those
                ' three items, while results holding Nothing at index 0 returns Nothing.
                Return CType(Me.results(0),AppointmentJSUser())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Wraps the single AppointmentJSUser returned by InsertAppointmentJSUser.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertAppointmentJSUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As AppointmentJSUser
            Get
                ' An error recorded with Cancelled also True still surfaces as the wrapped error,
                ' because the error check comes first.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),AppointmentJSUser)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Wraps the AppointmentJSUser returned by UpdateAppointmentJSUser.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateAppointmentJSUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As AppointmentJSUser
            Get
                Me.RaiseExceptionIfNecessary
                ' A reference cast with no copy: the returned object is the same instance stored
                ' in results.
                Return CType(Me.results(0),AppointmentJSUser)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Wraps the AppointmentJSUser returned by UpdateAppointmentJSUserForSync.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateAppointmentJSUserForSyncCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' A Nothing results array is accepted without complaint here; the failure appears only
        ''' when Result indexes it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As AppointmentJSUser
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),AppointmentJSUser)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Delivers the AppointmentStatus array from GetAppointmentStatusesForSync.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAppointmentStatusesForSyncCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As AppointmentStatus()
            Get
                Me.RaiseExceptionIfNecessary
                ' Element 0 must be an AppointmentStatus array or Nothing; an array of any other
                ' element type throws InvalidCastException.
                Return CType(Me.results(0),AppointmentStatus())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Delivers the OrderStatus array from GetOrderStatusesForSync.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetOrderStatusesForSyncCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As OrderStatus()
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the stored array itself, so repeated reads give the same instance.
                Return CType(Me.results(0),OrderStatus())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Delivers the OrderStatus array from GetOrderStatuses, separate from the ForSync variant
    ''' above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetOrderStatusesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As OrderStatus()
            Get
                ' Throws before the cast when the call failed, so a handler never sees a stale or
                ' default status list.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),OrderStatus())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Wraps the single User returned by GetUserByID.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUserByIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As User
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing at index 0 yields Nothing, so a lookup that finds no user must be
                ' handled by a null test, not by catching an exception.
                Return CType(Me.results(0),User)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Wraps the single User returned by GetUserByRemote_Code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUserByRemote_CodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As User
            Get
                Me.RaiseExceptionIfNecessary
                ' Casts the same way as the GetUserByID class above; only the operation that fills
                ' it differs.
                Return CType(Me.results(0),User)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Delivers a User array from GetUserByRemote_Code_LIKE, unlike the single-User lookups beside
    ''' it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUserByRemote_Code_LIKECompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As User()
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast expects an array; a single User at index 0 would throw
                ' InvalidCastException here.
                Return CType(Me.results(0),User())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Wraps the single User returned by GetUserByName.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUserByNameCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As User
            Get
                ' Checks Error before Cancelled, so a call that both failed and was cancelled
                ' reports the error.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),User)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Delivers the User array from GetUsers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUsersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As User()
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the stored array by reference, with any elements past index 0 of results
                ' ignored.
                Return CType(Me.results(0),User())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Delivers a FullUser array from GetUsersForSync, a different element type from the User array
    ''' that GetUsers returns.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUsersForSyncCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As FullUser()
            Get
                Me.RaiseExceptionIfNecessary
                ' An array of User instead of FullUser at index 0 throws InvalidCastException
                ' unless each element's type allows the array conversion.
                Return CType(Me.results(0),FullUser())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Wraps the single FullUser returned by GetFullUserByID.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFullUserByIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As FullUser
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing passes through as Nothing, and a wrong type throws InvalidCastException.
                Return CType(Me.results(0),FullUser)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Carries the Boolean returned by UpdateUserHiddenItemCategories.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateUserHiddenItemCategoriesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Example: a boxed True gives True, a boxed 0 gives False, and Nothing also gives
                ' False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Delivers the JSGroup array from GetUserGroupsForSync.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUserGroupsForSyncCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As JSGroup()
            Get
                Me.RaiseExceptionIfNecessary
                ' A JSGroup array at index 0 is returned unchanged, and Nothing stays Nothing.
                Return CType(Me.results(0),JSGroup())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Delivers the PaymentMethod array from GetPaymentMethodsForSync.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPaymentMethodsForSyncCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As PaymentMethod()
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the same array instance that results holds; nothing is filtered or
                ' copied.
                Return CType(Me.results(0),PaymentMethod())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Delivers the PaymentMethod array from GetPaymentMethods, independent of the ForSync class
    ''' above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPaymentMethodsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As PaymentMethod()
            Get
                ' Prevents a cancelled or failed GetPaymentMethods call from returning data.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PaymentMethod())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Wraps the single PaymentMethod returned by GetPaymentMethodByID.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPaymentMethodByIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As PaymentMethod
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns Nothing when index 0 is Nothing, so a handler should check Result before
                ' reading members from it.
                Return CType(Me.results(0),PaymentMethod)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Wraps the single PaymentMethod returned by GetPaymentMethodByRemote_Code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPaymentMethodByRemote_CodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As PaymentMethod
            Get
                Me.RaiseExceptionIfNecessary
                ' Casts the same way as the ByID class above; the two differ only in the operation
                ' that fills them.
                Return CType(Me.results(0),PaymentMethod)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Delivers the PaymentTerms array from GetPaymentTermsForSync.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPaymentTermsForSyncCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As PaymentTerms()
            Get
                Me.RaiseExceptionIfNecessary
                ' Element 0 must be a PaymentTerms array or Nothing; no other array type is
                ' accepted.
                Return CType(Me.results(0),PaymentTerms())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Delivers the PaymentTerms array from GetPaymentTerms.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPaymentTermsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As PaymentTerms()
            Get
                ' Raises the stored failure every time Result is read, without caching.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PaymentTerms())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Wraps the Integer returned by InsertPaymentTerms.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertPaymentTermsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Follows the same VB rules as InsertPayment: a boxed 3 yields 3, Nothing yields
                ' 0, and an out-of-range value throws OverflowException.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Wraps the single Discount returned by GetDiscountByStatus.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetDiscountByStatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Discount
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing at index 0 comes back as Nothing, so a status that matches no discount
                ' needs a null test.
                Return CType(Me.results(0),Discount)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Delivers the Discount array from GetDiscounts.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetDiscountsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Discount()
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the stored Discount array by reference; any changes made to it are
                ' shared with the results array.
                Return CType(Me.results(0),Discount())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Wraps the single DiscountItem returned by GetDiscountItemByStatus.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetDiscountItemByStatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As DiscountItem
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast throws InvalidCastException for any type other than DiscountItem, and
                ' passes Nothing through unchanged.
                Return CType(Me.results(0),DiscountItem)
            End Get
        End Property
    End Class

End Namespace
