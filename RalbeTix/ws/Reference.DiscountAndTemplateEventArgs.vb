' Carries the outcome of each asynchronous web-service call as a subclass of
' AsyncCompletedEventArgs, one class per call. A class is built inside the assembly from four
' values: the call's results array, any exception, a cancel flag and the caller's user state. The
' base class keeps the last three and exposes them as Error, Cancelled and UserState. Each class
' has one public property, which first calls RaiseExceptionIfNecessary, so a failed or cancelled
' call surfaces as an exception. Only after that check does it convert element 0 of the array to
' the call's return type. A handler should therefore check Error and Cancelled, or be ready to
' catch, before it reads that property.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws
    
    ''' <summary>
    ''' Wraps the completion of a call whose single return value is a Discount.
    ''' DebuggerStepThroughAttribute makes the debugger step over its members, and
    ''' DesignerCategoryAttribute("code") keeps the designer from opening it as a component. Every
    ''' class below follows the same layout: the constructor stores the array, and the property
    ''' validates the outcome before it converts the value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetDiscountByIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Return values of the call, of which only index 0 is ever read. The reference is kept
        ''' exactly as passed and the array is not copied, so any later write to it by the sender
        ''' would show through Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Declared Friend, so only code in the same assembly can create an instance. The
        ''' exception, cancelled and userState arguments go to the base class, and this class keeps
        ''' only the array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' VB requires the base constructor call to come first. It records the error and cancel
            ' state that RaiseExceptionIfNecessary inspects later.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Throws instead of returning when the call failed or was cancelled. Otherwise it returns
        ''' slot 0 as a Discount, or Nothing when that slot holds Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As Discount
            Get
                ' If Error is set, this throws a TargetInvocationException with Error as its inner
                ' exception. If Cancelled is True, it throws InvalidOperationException. Running
                ' this before the array is touched means a failed call is reported as its real
                ' error rather than as an index or cast failure.
                Me.RaiseExceptionIfNecessary
                ' CType from Object to a class type is a reference conversion. An element of an
                ' unrelated type raises InvalidCastException, and an empty array raises
                ' IndexOutOfRangeException.
                Return CType(Me.results(0),Discount)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Also yields a Discount, from a different lookup call. Its constructor takes the same four
    ''' arguments in the same order, so the sender must pass the results array first and userState
    ''' last.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetDiscountByIDWithOffsetCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Each read repeats both the check and the conversion. On an errored call every read
        ''' throws again, and on success every read returns the same instance.
        ''' </summary>
        Public ReadOnly Property Result() As Discount
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Discount)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion of an insert call, with a Discount as the return value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertDiscountCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Discount
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the object held in slot 0 itself, not a copy. All handlers of one event
                ' share the same arguments object, so a change one handler makes to this Discount
                ' is seen by the others.
                Return CType(Me.results(0),Discount)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion of an update call, with the return value typed as Discount.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateDiscountCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Discount
            Get
                ' Cancellation is checked as well. A cancelled call throws
                ' InvalidOperationException here even when Error is Nothing.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Discount)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Discount result of a lookup by remote code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetDiscountByRemote_CodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Discount
            Get
                Me.RaiseExceptionIfNecessary
                ' When slot 0 holds Nothing, the conversion passes it through unchanged. A handler
                ' should test Result against Nothing before using its members.
                Return CType(Me.results(0),Discount)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Unlike every other class here, it exposes its value as Status rather than Result. Handler
    ''' code copied from a neighbouring class must be renamed to compile.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetDiscountStatusByByRemote_CodesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Status() As Integer
            Get
                ' Same guard as elsewhere: Status cannot be read on a failed or cancelled call
                ' without an exception.
                Me.RaiseExceptionIfNecessary
                ' CType from Object to Integer uses the VB runtime conversion, not a plain unbox.
                ' A boxed 7 gives 7, Nothing gives 0, the string "7" gives 7, and a boxed Double
                ' 2.5 rounds to even and gives 2. A non-numeric string throws
                ' InvalidCastException.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Integer result of resolving a remote code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetDiscountIDByRemote_CodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' A zero here is ambiguous, because the conversion yields 0 both for a stored 0
                ' and for Nothing in slot 0.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A single OrderTemplate, returned by a lookup by status.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetOrderTemplateByStatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As OrderTemplate
            Get
                Me.RaiseExceptionIfNecessary
                ' Yields Nothing when slot 0 is Nothing, and InvalidCastException when slot 0 is
                ' not an OrderTemplate.
                Return CType(Me.results(0),OrderTemplate)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A single OrderTemplateItem, returned by a lookup by status.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetOrderTemplateItemByStatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As OrderTemplateItem
            Get
                Me.RaiseExceptionIfNecessary
                ' Same check-then-convert order as the other properties. The element must be an
                ' OrderTemplateItem or Nothing.
                Return CType(Me.results(0),OrderTemplateItem)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The first class whose return value is an array. The conversion to OrderTemplate() succeeds
    ''' when slot 0 is Nothing or an OrderTemplate array, including, through array covariance, an
    ''' array of a type derived from OrderTemplate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetOrderTemplatesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As OrderTemplate()
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing comes back as Nothing, which is not the same as an empty array. A For
                ' Each over Nothing throws NullReferenceException, so a handler should test for
                ' Nothing before iterating.
                Return CType(Me.results(0),OrderTemplate())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A single OrderTemplate, returned by a lookup by ID.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetOrderTemplateByIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As OrderTemplate
            Get
                Me.RaiseExceptionIfNecessary
                ' Guarded like the others, so a lookup that failed on the wire throws here instead
                ' of returning a template.
                Return CType(Me.results(0),OrderTemplate)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' An OrderTemplate array, returned by a lookup by customer ID.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetOrderTemplateByCustomerIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As OrderTemplate()
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the array object itself. Sorting it or overwriting its elements in one
                ' handler changes what every later reader of Result sees.
                Return CType(Me.results(0),OrderTemplate())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion of an insert call whose return value is an OrderTemplate, not a key.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertOrderTemplateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As OrderTemplate
            Get
                Me.RaiseExceptionIfNecessary
                ' The template in slot 0 is the object the call handed back. It is independent of
                ' any object the caller passed in, unless the sender put that same reference into
                ' the array.
                Return CType(Me.results(0),OrderTemplate)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion of an update call, returning an OrderTemplate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateOrderTemplateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As OrderTemplate
            Get
                Me.RaiseExceptionIfNecessary
                ' Same conversion as the insert counterpart: Nothing passes through, and any other
                ' type throws InvalidCastException.
                Return CType(Me.results(0),OrderTemplate)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' OrderTemplate array used for synchronisation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetOrderTemplatesForSyncCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As OrderTemplate()
            Get
                Me.RaiseExceptionIfNecessary
                ' When slot 0 holds an empty array, Result has Length 0, which differs from the
                ' Nothing case.
                Return CType(Me.results(0),OrderTemplate())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' OrderTemplateItem array used for synchronisation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetOrderTemplateItemsForSyncCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As OrderTemplateItem()
            Get
                Me.RaiseExceptionIfNecessary
                ' The conversion checks only the array's runtime type. Elements that are Nothing
                ' stay in the returned array.
                Return CType(Me.results(0),OrderTemplateItem())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A single TaxCode, looked up by ID.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetTaxCodeByIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TaxCode
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing in slot 0 gives Nothing. Any non-TaxCode element throws
                ' InvalidCastException.
                Return CType(Me.results(0),TaxCode)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' TaxCode array for the full list of codes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetTaxCodesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TaxCode()
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the array stored in slot 0 without copying it.
                Return CType(Me.results(0),TaxCode())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A single TaxCode, looked up by remote code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetTaxCodeByRemote_CodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TaxCode
            Get
                Me.RaiseExceptionIfNecessary
                ' The check runs before the conversion, so on failure the handler sees the wrapped
                ' service error and never an InvalidCastException.
                Return CType(Me.results(0),TaxCode)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A single TaxCode, looked up by name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetTaxCodeByNameCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TaxCode
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns slot 0 as a TaxCode, or Nothing when that slot is empty.
                Return CType(Me.results(0),TaxCode)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Insert call whose return value is an Integer, unlike the object-returning inserts above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertTaxCodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' The runtime conversion applies: a boxed 12 gives 12, Nothing gives 0, and a
                ' boxed Long beyond Integer range throws OverflowException.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Update call returning a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateTaxCodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' CType to Boolean also goes through the VB runtime conversion. A boxed True gives
                ' True, Nothing gives False, and a boxed nonzero number gives True while 0 gives
                ' False. The strings "True" and "False" parse, and any other string throws
                ' InvalidCastException. A False therefore cannot tell a stored False from an empty
                ' slot.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' TaxCode array used for synchronisation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetTaxCodesForSyncCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TaxCode()
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns Nothing, an empty array or a populated one, depending only on what slot
                ' 0 holds.
                Return CType(Me.results(0),TaxCode())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Update call that returns a Device.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateDeviceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Device
            Get
                Me.RaiseExceptionIfNecessary
                ' As with the other class-typed results, Nothing passes through and a wrong type
                ' throws InvalidCastException.
                Return CType(Me.results(0),Device)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Insert call whose return value is an Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertEmailCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' A result of 0 comes both from a stored 0 and from Nothing in slot 0. A boxed
                ' Double such as 3.5 rounds to even and gives 4.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Survey array used for synchronisation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSurveysForSyncCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Survey()
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 0 must hold a Survey array or Nothing for the conversion to succeed.
                Return CType(Me.results(0),Survey())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' SurveyQuestion array used for synchronisation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSurveyQuestionsForSyncCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As SurveyQuestion()
            Get
                Me.RaiseExceptionIfNecessary
                ' The returned array is shared with the results field, so changes to it are
                ' visible on later reads.
                Return CType(Me.results(0),SurveyQuestion())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' SurveyResultStatus array used for synchronisation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSurveyResultStatusesForSyncCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As SurveyResultStatus()
            Get
                Me.RaiseExceptionIfNecessary
                ' The guard and the conversion behave as in the other array-returning classes.
                Return CType(Me.results(0),SurveyResultStatus())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' SurveyResult array used for synchronisation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSurveyResultsForSyncCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As SurveyResult()
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing in slot 0 yields Nothing here, not an empty array.
                Return CType(Me.results(0),SurveyResult())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' SurveyResultAnswer array used for synchronisation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSurveyResultAnswersForSyncCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As SurveyResultAnswer()
            Get
                Me.RaiseExceptionIfNecessary
                ' Throws on a failed or cancelled call before the array is read.
                Return CType(Me.results(0),SurveyResultAnswer())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Insert call returning the SurveyResult object rather than a number.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertSurveyResultCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As SurveyResult
            Get
                Me.RaiseExceptionIfNecessary
                ' The object returned is the one stored in slot 0.
                Return CType(Me.results(0),SurveyResult)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Update call returning a SurveyResult.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateSurveyResultCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As SurveyResult
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 0 must hold a SurveyResult or Nothing, or the conversion throws
                ' InvalidCastException.
                Return CType(Me.results(0),SurveyResult)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Update call for synchronisation, returning a SurveyResult.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateSurveyResultForSyncCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As SurveyResult
            Get
                Me.RaiseExceptionIfNecessary
                ' Behaves the same as the non-sync update above, with the same check first and
                ' then the same conversion.
                Return CType(Me.results(0),SurveyResult)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' SurveyResultImage array used for synchronisation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSurveyResultImagesForSyncCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As SurveyResultImage()
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the stored array, not a copy.
                Return CType(Me.results(0),SurveyResultImage())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Insert call returning an Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertSurveyResultImageCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Uses the VB runtime conversion, so Nothing becomes 0 and a numeric string such
                ' as "5" becomes 5.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Update call returning a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateSurveyResultImageCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing becomes False, so a handler cannot tell an empty slot from a stored
                ' False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Update call for synchronisation, returning a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateSurveyResultImageForSyncCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Same Boolean conversion as the non-sync update: a boxed 0 gives False and any
                ' other number gives True.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A single SurveyResultImage, looked up by ID.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSurveyResultImageByIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As SurveyResultImage
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing in slot 0 gives Nothing, and any other type throws InvalidCastException.
                Return CType(Me.results(0),SurveyResultImage)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' SurveyResultImage array for one survey result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSurveyResultImagesBySurveyResultIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As SurveyResultImage()
            Get
                Me.RaiseExceptionIfNecessary
                ' A handler should test for Nothing before iterating, because Nothing and an empty
                ' array are distinct outcomes here.
                Return CType(Me.results(0),SurveyResultImage())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A single SurveyResultImage, which the name says is the first thumbnail for a survey result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFirstSurveyResultImageThumbnailBySurveyResultIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As SurveyResultImage
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns slot 0 as a SurveyResultImage only after the error and cancel check
                ' passes.
                Return CType(Me.results(0),SurveyResultImage)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' PrintTemplate array used for synchronisation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPrintTemplateForSyncCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PrintTemplate()
            Get
                Me.RaiseExceptionIfNecessary
                ' As in every class here, only index 0 of the results array is read, and any
                ' further elements are ignored.
                Return CType(Me.results(0),PrintTemplate())
            End Get
        End Property
    End Class
    
End Namespace
