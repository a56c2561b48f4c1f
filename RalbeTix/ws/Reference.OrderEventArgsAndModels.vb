Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetOrderIDByRemote_CodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the array the creating code passes in, and Result reads only slot 0 of it, so any
        ''' further slots are ignored by this class. The array object itself is kept, not a copy.
        ''' Changes made to that array after construction therefore show up the next time Result is
        ''' read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in the same assembly can build these arguments, and event handlers
        ''' only receive them. The exception and cancelled values decide whether Result may be read
        ''' at all. userState comes back unchanged on UserState, so a handler can match this
        ''' completion to the call that started it when several run at once.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Visual Basic requires the base constructor call to be the first statement. It stores
            ' Error, Cancelled and UserState, which RaiseExceptionIfNecessary consults each time
            ' Result is read.
            MyBase.New(exception, cancelled, userState)
            ' Nothing is checked here, so a Nothing or empty array is accepted. It fails only
            ' later, when Result is read after a clean completion: a Nothing array gives
            ' NullReferenceException and an empty one gives IndexOutOfRangeException.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                ' Throws before the array is touched. When Error is set it throws
                ' TargetInvocationException with Error as the inner exception; otherwise, when
                ' Cancelled is True, it throws InvalidOperationException. Error is checked first,
                ' so a call that both failed and was cancelled surfaces as
                ' TargetInvocationException. To avoid an exception, a handler should test e.Error
                ' and e.Cancelled before reading Result; Error itself can be read freely.
                Me.RaiseExceptionIfNecessary
                ' With Option Strict Off and an Object source, this conversion goes through Visual
                ' Basic's runtime conversion rules. A boxed 42 gives 42, a Nothing slot gives 0,
                ' and a numeric string such as "7" is parsed to 7. Because a Nothing slot and a
                ' genuine zero both come out as 0, a caller cannot tell them apart from Result
                ' alone.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetOrderByCriteriaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The layout matches the other completion argument classes here. Slot 0 holds the reply as
        ''' Object and is cast only when Result is read, so a value of the wrong type shows up at
        ''' that read rather than at construction.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Error, cancellation and user state are fixed here and have no setters, so every handler
        ''' that receives this object sees the same outcome for its whole lifetime.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Hands the three outcome values to AsyncCompletedEventArgs before anything else. The
            ' later gate in Result depends on them being stored there.
            MyBase.New(exception, cancelled, userState)
            ' Nothing is accepted. In that case a clean completion still fails when Result is
            ' read, with NullReferenceException at the index step rather than a cast error.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Order
            Get
                ' Gates on the recorded outcome. A recorded error is rethrown wrapped in
                ' TargetInvocationException, with the original on InnerException, and a
                ' cancellation becomes InvalidOperationException. Only a clean completion reaches
                ' the cast below.
                Me.RaiseExceptionIfNecessary
                ' A cast to a class type: Nothing passes through unchanged, so a missing order
                ' yields Nothing rather than an exception. Any object that is not an Order, or a
                ' type derived from it, raises InvalidCastException. Callers should check for
                ' Nothing before touching members of the returned order.
                Return CType(Me.results(0),Order)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetOrdersByCriteriaAndPaidCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Once cast, slot 0 is expected to carry an Order array. The array is not copied on the
        ''' way in or out, so every read of Result returns the same array instance.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' userState may be Nothing. It is only stored and handed back through UserState, never
        ''' inspected by this class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps the three outcome values that Result checks before casting.
            MyBase.New(exception, cancelled, userState)
            ' Keeps the caller's array reference as it is, without copying. Empty and Nothing
            ' arrays both pass here and only fail later, when Result indexes slot 0.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Order()
            Get
                ' Runs on every read of Result, not just the first, so a failed or cancelled call
                ' throws again each time the property is touched.
                Me.RaiseExceptionIfNecessary
                ' Casts to Order(). Nothing stays Nothing and an empty array stays empty with
                ' Length 0, so callers must handle both. A For Each over a Nothing array throws
                ' NullReferenceException, while over an empty array it simply runs zero times.
                ' Elements come back as stored and may themselves be Nothing.
                Return CType(Me.results(0),Order())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class InsertOrderCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Private, so slot 0 is reachable only through Result and is therefore always subject to
        ''' the error and cancellation check first.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same contract as the other order completions: the array, the outcome and the user state
        ''' are all fixed at construction and cannot change afterwards.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Outcome values go to the base class first, which Visual Basic requires for a base
            ' constructor call.
            MyBase.New(exception, cancelled, userState)
            ' The array reference is stored directly, so whoever built it still shares it with
            ' this object.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Order
            Get
                ' Throws InvalidOperationException when the call was cancelled without an error,
                ' so a handler that reads Result inside a cancelled completion fails at this
                ' point.
                Me.RaiseExceptionIfNecessary
                ' Returns the same Order reference on every read. Edits a handler makes to its
                ' fields are therefore seen by any later reader of Result on this object.
                Return CType(Me.results(0),Order)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class InsertOrderAndUpdateItemStockCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 is the only element used. A longer array is tolerated, and its extra slots are
        ''' never read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Takes the raw reply array plus the async outcome. Only code in this assembly can call
        ''' it, so handlers cannot fabricate results of this type.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Stores Error, Cancelled and UserState through AsyncCompletedEventArgs before the
            ' results are kept.
            MyBase.New(exception, cancelled, userState)
            ' Takes no copy. Replacing slot 0 in the shared array after construction would change
            ' what Result returns.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Order
            Get
                ' When Error holds an exception, it is rethrown wrapped, and the original is
                ' available as InnerException of the TargetInvocationException or directly through
                ' e.Error.
                Me.RaiseExceptionIfNecessary
                ' An object of a type derived from Order passes this cast and is returned as an
                ' Order. Nothing is returned as Nothing.
                Return CType(Me.results(0),Order)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class InsertOrderNoEmailsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the reply as Object, so its type is checked only when Result casts slot 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The userState argument lets one handler serve several outstanding calls by comparing
        ''' UserState against the token it supplied.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps the outcome that decides whether Result throws or casts.
            MyBase.New(exception, cancelled, userState)
            ' A Nothing array is kept as is and surfaces only as a NullReferenceException when
            ' Result is read after a successful call.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Order
            Get
                ' Cancellation is reported only when no error was recorded, because Error is
                ' checked first inside this call.
                Me.RaiseExceptionIfNecessary
                ' A non-Order value in slot 0 raises InvalidCastException here, at the handler's
                ' read, not when the event was raised.
                Return CType(Me.results(0),Order)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class InsertOrderAndUpdateItemStockNoEmailsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same single-slot layout as the other completion arguments. Result looks at index 0 only.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Nothing is validated here. Consistency between the exception, the cancelled flag and the
        ''' results array is left to the code that builds the object.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Error, Cancelled and UserState are read-only on the base class once set by this
            ' call.
            MyBase.New(exception, cancelled, userState)
            ' Holds the reply array by reference for the lifetime of this object.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Order
            Get
                ' Guards every read of Result. A handler that catches the exception and reads
                ' again will see it thrown again.
                Me.RaiseExceptionIfNecessary
                ' The cast returns Nothing when slot 0 holds Nothing, so an empty reply is not an
                ' error at this level.
                Return CType(Me.results(0),Order)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class UpdateOrdersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Once cast, slot 0 is expected to carry an Order array, so Result can return several
        ''' orders from one completion.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the async outcome and the raw reply array. Only same-assembly code can construct
        ''' it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Base constructor first, as required; it records the values RaiseExceptionIfNecessary
            ' tests.
            MyBase.New(exception, cancelled, userState)
            ' Not copied. An empty or Nothing array is stored without complaint.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Order()
            Get
                ' Throws TargetInvocationException or InvalidOperationException before any cast,
                ' so no partial array is returned from a failed or cancelled call.
                Me.RaiseExceptionIfNecessary
                ' Returns the stored array itself, so a handler that sets an element replaces it
                ' for every later reader. The count of orders is the array's Length, which may be
                ' 0; the array may also be Nothing.
                Return CType(Me.results(0),Order())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class UpdateOrderCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply is kept as Object until Result casts it to Order.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Construction only records values. No work, validation or conversion happens until Result
        ''' is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Passes the outcome to AsyncCompletedEventArgs, which exposes it as Error, Cancelled
            ' and UserState.
            MyBase.New(exception, cancelled, userState)
            ' The same array object stays referenced here, so it is not released while this
            ' argument object is alive.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Order
            Get
                ' Reading Result after a failure never returns a default value; it always throws,
                ' so handlers must branch on e.Error or catch.
                Me.RaiseExceptionIfNecessary
                ' Repeated reads perform the cast again, but they return the same Order reference
                ' each time.
                Return CType(Me.results(0),Order)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class UpdateOrderAndUpdateItemStockCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 is the reply. Other slots, if present, are never read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The constructor is Friend, so arguments of this type originate inside this assembly.
        ''' Handlers only receive them.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Records the async outcome on the base class before storing results.
            MyBase.New(exception, cancelled, userState)
            ' Stores the array without checking its length, so an empty array fails only when
            ' Result indexes slot 0.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Order
            Get
                ' For a cancelled call this raises InvalidOperationException, unless an error was
                ' also recorded, in which case TargetInvocationException wins.
                Me.RaiseExceptionIfNecessary
                ' Nothing in slot 0 comes back as Nothing. Any non-Order value raises
                ' InvalidCastException when read.
                Return CType(Me.results(0),Order)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class UpdateOrderNoEmailsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Private field; the only way to reach slot 0 from outside is the guarded Result property.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The exception, cancelled flag and user state come in together with the reply and cannot
        ''' be changed afterwards.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Hands the outcome to AsyncCompletedEventArgs, the first statement as Visual Basic
            ' requires.
            MyBase.New(exception, cancelled, userState)
            ' The reference is kept as given, so Nothing here leads to NullReferenceException on a
            ' clean read of Result.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Order
            Get
                ' Checks the recorded outcome on every read, so caching a failed Result is
                ' impossible; each attempt throws.
                Me.RaiseExceptionIfNecessary
                ' Returns the Order in slot 0, or Nothing if that slot is Nothing; a mismatched
                ' type throws InvalidCastException.
                Return CType(Me.results(0),Order)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class UpdateOrderAndUpdateItemStockNoEmailsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Single-slot reply holder. The cast to Order happens only in Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' userState may be any object or Nothing and is returned untouched through UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class stores the values that make Result throw on error or cancellation.
            MyBase.New(exception, cancelled, userState)
            ' No defensive copy is taken; the object shares the array with its creator.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Order
            Get
                ' The original exception stays reachable as InnerException of the thrown
                ' TargetInvocationException and also through e.Error.
                Me.RaiseExceptionIfNecessary
                ' Casts slot 0 to Order. The same reference comes back on each read, Nothing
                ' passes through, and other types fail with InvalidCastException.
                Return CType(Me.results(0),Order)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateOrderUserIDCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub ClearOrderHoldCreditCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SetOrderHoldCreditCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetOrderRemoteCodesCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrderRemoteCodesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SetOrderStatusForRemoteCodesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetOrderItemsForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrderItemsForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub InsertOrderItemCompletedEventHandler(ByVal sender As Object, ByVal e As InsertOrderItemCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateOrderItemCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateOrderItemCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetOrderItemImagesForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrderItemImagesForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub InsertOrderItemImageCompletedEventHandler(ByVal sender As Object, ByVal e As InsertOrderItemImageCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateOrderItemImageCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateOrderItemImageCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetOrderItemImageByIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrderItemImageByIDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetOrderItemImagesByJobItemIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrderItemImagesByJobItemIDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetFirstOrderItemImageThumbnailByItemIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetFirstOrderItemImageThumbnailByItemIDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetSignatureImagesForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetSignatureImagesForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateSignatureImageCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateSignatureImageCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub InsertUpdateSignatureImageForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As InsertUpdateSignatureImageForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetSignatureImageByIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetSignatureImageByIDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetOrderTypesForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrderTypesForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetOrderTypesCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrderTypesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetOrderTypeFieldsForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrderTypeFieldsForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetOrderTypeChangesForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrderTypeChangesForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetPaymentsForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetPaymentsForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetOrderPaymentsWithNoRemoteCodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrderPaymentsWithNoRemoteCodeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetOrderPaymentsWithNoRemoteCodeAndOrderTypeIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrderPaymentsWithNoRemoteCodeAndOrderTypeIDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub InsertPaymentCompletedEventHandler(ByVal sender As Object, ByVal e As InsertPaymentCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdatePaymentCompletedEventHandler(ByVal sender As Object, ByVal e As UpdatePaymentCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetAppointmentsForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetAppointmentsForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub InsertAppointmentCompletedEventHandler(ByVal sender As Object, ByVal e As InsertAppointmentCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateAppointmentCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateAppointmentCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateAppointmentForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateAppointmentForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetAppointmentJSUsersForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetAppointmentJSUsersForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub InsertAppointmentJSUserCompletedEventHandler(ByVal sender As Object, ByVal e As InsertAppointmentJSUserCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateAppointmentJSUserCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateAppointmentJSUserCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateAppointmentJSUserForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateAppointmentJSUserForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetAppointmentStatusesForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetAppointmentStatusesForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetOrderStatusesForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrderStatusesForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetOrderStatusesCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrderStatusesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetUserByIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserByIDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetUserByRemote_CodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserByRemote_CodeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetUserByRemote_Code_LIKECompletedEventHandler(ByVal sender As Object, ByVal e As GetUserByRemote_Code_LIKECompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetUserByNameCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserByNameCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetUsersCompletedEventHandler(ByVal sender As Object, ByVal e As GetUsersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetUsersForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetUsersForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetFullUserByIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetFullUserByIDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateUserHiddenItemCategoriesCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateUserHiddenItemCategoriesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetUserGroupsForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserGroupsForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetPaymentMethodsForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetPaymentMethodsForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetPaymentMethodsCompletedEventHandler(ByVal sender As Object, ByVal e As GetPaymentMethodsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetPaymentMethodByIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetPaymentMethodByIDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetPaymentMethodByRemote_CodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetPaymentMethodByRemote_CodeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetPaymentTermsForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetPaymentTermsForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetPaymentTermsCompletedEventHandler(ByVal sender As Object, ByVal e As GetPaymentTermsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub InsertPaymentTermsCompletedEventHandler(ByVal sender As Object, ByVal e As InsertPaymentTermsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDiscountByStatusCompletedEventHandler(ByVal sender As Object, ByVal e As GetDiscountByStatusCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDiscountsCompletedEventHandler(ByVal sender As Object, ByVal e As GetDiscountsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDiscountItemByStatusCompletedEventHandler(ByVal sender As Object, ByVal e As GetDiscountItemByStatusCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDiscountByIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetDiscountByIDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDiscountByIDWithOffsetCompletedEventHandler(ByVal sender As Object, ByVal e As GetDiscountByIDWithOffsetCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub InsertDiscountCompletedEventHandler(ByVal sender As Object, ByVal e As InsertDiscountCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateDiscountCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateDiscountCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateDiscountNoReturnCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDiscountByRemote_CodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetDiscountByRemote_CodeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SetDiscountStatusByByRemote_CodesCompletedEventHandler(ByVal sender As Object, ByVal e As SetDiscountStatusByByRemote_CodesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDiscountIDByRemote_CodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetDiscountIDByRemote_CodeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetOrderTemplateByStatusCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrderTemplateByStatusCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetOrderTemplateItemByStatusCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrderTemplateItemByStatusCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetOrderTemplatesCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrderTemplatesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetOrderTemplateByIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrderTemplateByIDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetOrderTemplateByCustomerIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrderTemplateByCustomerIDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub InsertOrderTemplateCompletedEventHandler(ByVal sender As Object, ByVal e As InsertOrderTemplateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateOrderTemplateCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateOrderTemplateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetOrderTemplatesForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrderTemplatesForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetOrderTemplateItemsForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrderTemplateItemsForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetTaxCodeByIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetTaxCodeByIDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetTaxCodesCompletedEventHandler(ByVal sender As Object, ByVal e As GetTaxCodesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetTaxCodeByRemote_CodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetTaxCodeByRemote_CodeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetTaxCodeByNameCompletedEventHandler(ByVal sender As Object, ByVal e As GetTaxCodeByNameCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub InsertTaxCodeCompletedEventHandler(ByVal sender As Object, ByVal e As InsertTaxCodeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateTaxCodeCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateTaxCodeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetTaxCodesForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetTaxCodesForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub RemoveLicenseCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateDeviceCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateDeviceCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub InsertEmailCompletedEventHandler(ByVal sender As Object, ByVal e As InsertEmailCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetSurveysForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetSurveysForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetSurveyQuestionsForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetSurveyQuestionsForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetSurveyResultStatusesForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetSurveyResultStatusesForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetSurveyResultsForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetSurveyResultsForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetSurveyResultAnswersForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetSurveyResultAnswersForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub InsertSurveyResultCompletedEventHandler(ByVal sender As Object, ByVal e As InsertSurveyResultCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateSurveyResultCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateSurveyResultCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateSurveyResultForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateSurveyResultForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetSurveyResultImagesForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetSurveyResultImagesForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub InsertSurveyResultImageCompletedEventHandler(ByVal sender As Object, ByVal e As InsertSurveyResultImageCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateSurveyResultImageCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateSurveyResultImageCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateSurveyResultImageForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateSurveyResultImageForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetSurveyResultImageByIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetSurveyResultImageByIDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetSurveyResultImagesBySurveyResultIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetSurveyResultImagesBySurveyResultIDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetFirstSurveyResultImageThumbnailBySurveyResultIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetFirstSurveyResultImageThumbnailBySurveyResultIDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetPrintTemplateForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetPrintTemplateForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetCustomFieldsForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetCustomFieldsForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDiscountsForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetDiscountsForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDiscountItemsForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetDiscountItemsForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDiscountItemCustomFieldsForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetDiscountItemCustomFieldsForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub ShouldUserRebuildCompletedEventHandler(ByVal sender As Object, ByVal e As ShouldUserRebuildCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateCustomerForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateCustomerForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateAddressForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateAddressForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateItemLocationForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateItemLocationForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateItemCategoryForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateItemCategoryForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateItemForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateItemForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateItemForSyncWithInStockCountCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateItemForSyncWithInStockCountCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateItemInStockCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateItemInStockCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateItemImageForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateItemImageForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateOrderForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateOrderForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateOrderAndUpdateItemStockForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateOrderAndUpdateItemStockForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateOrderItemForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateOrderItemForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateOrderItemImageForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateOrderItemImageForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdatePaymentForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As UpdatePaymentForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateUserForceRebuildCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateUserForceRebuildCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub TestConnectionCompletedEventHandler(ByVal sender As Object, ByVal e As TestConnectionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub TestIntegrationCompletedEventHandler(ByVal sender As Object, ByVal e As TestIntegrationCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetCompanyIDByCredentialsCompletedEventHandler(ByVal sender As Object, ByVal e As GetCompanyIDByCredentialsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub InsertLogCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetIDRemote_CodePairsCompletedEventHandler(ByVal sender As Object, ByVal e As GetIDRemote_CodePairsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SetRecordStatusCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetThumbnailForImageCompletedEventHandler(ByVal sender As Object, ByVal e As GetThumbnailForImageCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetActivitiesForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetActivitiesForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetActivityByIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetActivityByIDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetActivityByNameCompletedEventHandler(ByVal sender As Object, ByVal e As GetActivityByNameCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub InsertActivityCompletedEventHandler(ByVal sender As Object, ByVal e As InsertActivityCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetActivityNotesForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetActivityNotesForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetActivityNoteByRemote_CodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetActivityNoteByRemote_CodeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub InsertActivityNoteCompletedEventHandler(ByVal sender As Object, ByVal e As InsertActivityNoteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateActivityNoteCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateActivityNoteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateActivityNoteForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateActivityNoteForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub InsertActivityNoteJSUserCompletedEventHandler(ByVal sender As Object, ByVal e As InsertActivityNoteJSUserCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateActivityNoteJSUserCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateActivityNoteJSUserCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateActivityNoteJSUserForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateActivityNoteJSUserForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub InsertActivityNoteNotificationCompletedEventHandler(ByVal sender As Object, ByVal e As InsertActivityNoteNotificationCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateActivityNoteNotificationCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateActivityNoteNotificationCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateActivityNoteNotificationForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateActivityNoteNotificationForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetCompanyCompletedEventHandler(ByVal sender As Object, ByVal e As GetCompanyCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateCompanyCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateCompanyCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetCustomersCompletedEventHandler(ByVal sender As Object, ByVal e As GetCustomersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetCustomersWithNoRemote_CodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetCustomersWithNoRemote_CodeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetCustomersWithAddressesCompletedEventHandler(ByVal sender As Object, ByVal e As GetCustomersWithAddressesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetCustomersForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetCustomersForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub IsCustomerNewCompletedEventHandler(ByVal sender As Object, ByVal e As IsCustomerNewCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetCustomerByStatusCompletedEventHandler(ByVal sender As Object, ByVal e As GetCustomerByStatusCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetCustomerByIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetCustomerByIDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetCustomerByRemote_CodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetCustomerByRemote_CodeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetCustomerIDByRemote_CodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetCustomerIDByRemote_CodeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SetCustomerStatusByByRemote_CodesCompletedEventHandler(ByVal sender As Object, ByVal e As SetCustomerStatusByByRemote_CodesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub InsertCustomerCompletedEventHandler(ByVal sender As Object, ByVal e As InsertCustomerCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateCustomerCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateCustomerCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub InsertAddressCompletedEventHandler(ByVal sender As Object, ByVal e As InsertAddressCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateAddressCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateAddressCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetAddressByIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetAddressByIDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDefaultShippingAddressForCustomerCompletedEventHandler(ByVal sender As Object, ByVal e As GetDefaultShippingAddressForCustomerCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDefaultBillingAddressForCustomerCompletedEventHandler(ByVal sender As Object, ByVal e As GetDefaultBillingAddressForCustomerCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetAddressesForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetAddressesForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetAddressesForCustomerCompletedEventHandler(ByVal sender As Object, ByVal e As GetAddressesForCustomerCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetFreightForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetFreightForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SetItemCategoryStatusByByRemote_CodesCompletedEventHandler(ByVal sender As Object, ByVal e As SetItemCategoryStatusByByRemote_CodesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetItemCategoryByIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetItemCategoryByIDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetItemCategoriesCompletedEventHandler(ByVal sender As Object, ByVal e As GetItemCategoriesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetItemCategoriesForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetItemCategoriesForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetItemCategoryByRemote_CodeAndParentIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetItemCategoryByRemote_CodeAndParentIDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetItemCategoryByRemote_CodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetItemCategoryByRemote_CodeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetItemCategoryByNameCompletedEventHandler(ByVal sender As Object, ByVal e As GetItemCategoryByNameCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetItemCategoryIDByRemote_CodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetItemCategoryIDByRemote_CodeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub InsertItemCategoryCompletedEventHandler(ByVal sender As Object, ByVal e As InsertItemCategoryCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateItemCategoryCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateItemCategoryCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetItemLocationByIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetItemLocationByIDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetItemLocationsForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetItemLocationsForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetItemLocationsCompletedEventHandler(ByVal sender As Object, ByVal e As GetItemLocationsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetItemLocationByRemote_CodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetItemLocationByRemote_CodeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetItemLocationIDByRemote_CodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetItemLocationIDByRemote_CodeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub InsertItemLocationCompletedEventHandler(ByVal sender As Object, ByVal e As InsertItemLocationCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateItemLocationCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateItemLocationCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetItemByStatusCompletedEventHandler(ByVal sender As Object, ByVal e As GetItemByStatusCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetItemsWithTaxCodesCompletedEventHandler(ByVal sender As Object, ByVal e As GetItemsWithTaxCodesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetItemsCompletedEventHandler(ByVal sender As Object, ByVal e As GetItemsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetItemsForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetItemsForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetItemsForSyncWithIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetItemsForSyncWithIDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetItemByIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetItemByIDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetItemByRemote_CodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetItemByRemote_CodeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetItemIDByRemote_CodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetItemIDByRemote_CodeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SetItemStatusByByRemote_CodesCompletedEventHandler(ByVal sender As Object, ByVal e As SetItemStatusByByRemote_CodesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub InsertItemCompletedEventHandler(ByVal sender As Object, ByVal e As InsertItemCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateItemCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateItemCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateItemWithInStockCountCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateItemWithInStockCountCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateItemWithoutInStockCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateItemWithoutInStockCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetOrderItemQtyCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrderItemQtyCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetItemIn_StockTotalCompletedEventHandler(ByVal sender As Object, ByVal e As GetItemIn_StockTotalCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetRelatedItemIDsCompletedEventHandler(ByVal sender As Object, ByVal e As GetRelatedItemIDsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SetRelatedItemIDsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub InsertItemsAndRelatedItemsCompletedEventHandler(ByVal sender As Object, ByVal e As InsertItemsAndRelatedItemsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub InsertRelatedItemsCompletedEventHandler(ByVal sender As Object, ByVal e As InsertRelatedItemsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateItemAndRelatedItemsCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateItemAndRelatedItemsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetItemByRemote_CodeAndItemLocationIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetItemByRemote_CodeAndItemLocationIDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetAlternateSalesUnitsForItemByCodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetAlternateSalesUnitsForItemByCodeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetAlternateSalesUnitsForItemsCompletedEventHandler(ByVal sender As Object, ByVal e As GetAlternateSalesUnitsForItemsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub InsertItemImageCompletedEventHandler(ByVal sender As Object, ByVal e As InsertItemImageCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateItemImageCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateItemImageCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetItemImageByIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetItemImageByIDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetItemImageByIDWithDimensionsCompletedEventHandler(ByVal sender As Object, ByVal e As GetItemImageByIDWithDimensionsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetItemImagesByItemIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetItemImagesByItemIDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetFirstItemImageThumbnailByItemIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetFirstItemImageThumbnailByItemIDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetItemImagesForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetItemImagesForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetItemStockHistoriesForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetItemStockHistoriesForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub InsertItemStockHistoryCompletedEventHandler(ByVal sender As Object, ByVal e As InsertItemStockHistoryCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateItemStockHistoryCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateItemStockHistoryCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateItemStockHistoryForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateItemStockHistoryForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub InsertItemStockHistoryAndUpdateItemStockCompletedEventHandler(ByVal sender As Object, ByVal e As InsertItemStockHistoryAndUpdateItemStockCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateItemStockHistoryAndUpdateItemStockCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateItemStockHistoryAndUpdateItemStockCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateItemStockHistoryAndUpdateItemStockForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateItemStockHistoryAndUpdateItemStockForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetStatsCompletedEventHandler(ByVal sender As Object, ByVal e As GetStatsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SetOrderStatusCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetBalanceForOrderCompletedEventHandler(ByVal sender As Object, ByVal e As GetBalanceForOrderCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetOrdersForSyncCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrdersForSyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetOrderByIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrderByIDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetOrderByRemote_CodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrderByRemote_CodeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetOrdersByRemote_CodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrdersByRemote_CodeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetOrdersByPurchase_Order_NoAndDelivery_DateCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrdersByPurchase_Order_NoAndDelivery_DateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetOrdersByOrderStatusIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrdersByOrderStatusIDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetOrdersByOrderTypeIDAndOrderStatusIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrdersByOrderTypeIDAndOrderStatusIDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetOrderIDByRemote_CodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrderIDByRemote_CodeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetOrderByCriteriaCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrderByCriteriaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetOrdersByCriteriaAndPaidCompletedEventHandler(ByVal sender As Object, ByVal e As GetOrdersByCriteriaAndPaidCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub InsertOrderCompletedEventHandler(ByVal sender As Object, ByVal e As InsertOrderCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub InsertOrderAndUpdateItemStockCompletedEventHandler(ByVal sender As Object, ByVal e As InsertOrderAndUpdateItemStockCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub InsertOrderNoEmailsCompletedEventHandler(ByVal sender As Object, ByVal e As InsertOrderNoEmailsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub InsertOrderAndUpdateItemStockNoEmailsCompletedEventHandler(ByVal sender As Object, ByVal e As InsertOrderAndUpdateItemStockNoEmailsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateOrdersCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateOrdersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateOrderCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateOrderCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateOrderAndUpdateItemStockCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateOrderAndUpdateItemStockCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateOrderNoEmailsCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateOrderNoEmailsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateOrderAndUpdateItemStockNoEmailsCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateOrderAndUpdateItemStockNoEmailsCompletedEventArgs)
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
    Public Class Discount
        
        ''' <summary>
        ''' Backing store for ID, 0 on a new instance. A Discount built in code and never assigned
        ''' therefore carries ID 0. XmlSerializer works through the public property, not this
        ''' private field, but the Serializable attribute's field-based serialization does use the
        ''' field by name.
        ''' </summary>
        Private idField As Integer
        
        ''' <summary>
        ''' Nothing until set. When writing, XmlSerializer omits a Nothing string element; when
        ''' reading, it leaves the field Nothing if the element is missing. Readers of Remote_Code
        ''' should therefore allow for Nothing as well as an empty string.
        ''' </summary>
        Private remote_CodeField As String
        
        ''' <summary>
        ''' A plain Integer, so any value is stored, negatives included. The Status enum declared
        ''' below names only 0 and 1, and nothing in this class links the two.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' The nested items travel inside this Discount. The array is Nothing on a new instance;
        ''' after deserialization it is Nothing or an array, depending on the XML, so loops over
        ''' DiscountItems need a Nothing check first.
        ''' </summary>
        Private discountItemsField As DiscountItem()
        
        '''<remarks/>
        Public Property ID() As Integer
            Get
                ' Returns the field as stored. There is no validation or change notification, so
                ' any Integer, including duplicates across instances, can be held.
                Return Me.idField
            End Get
            Set
                ' Renaming this property changes the XML element name XmlSerializer uses, so a
                ' rename breaks the exchange with the other side even though the field can be
                ' renamed freely for XML purposes.
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Remote_Code() As String
            Get
                ' May return Nothing, which is distinct from an empty string, for a Discount whose
                ' code was never set.
                Return Me.remote_CodeField
            End Get
            Set
                ' Stores the string as given. There is no trimming, length limit or uniqueness
                ' check.
                Me.remote_CodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Status() As Integer
            Get
                ' Returns whatever Integer was last assigned, 0 by default.
                Return Me.statusField
            End Get
            Set
                ' Accepts values outside 0 and 1 without complaint. Any meaning attached to them
                ' lies outside this class.
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DiscountItems() As DiscountItem()
            Get
                ' Returns the same array reference held in the field, so changing an element
                ' through the returned array changes this Discount.
                Return Me.discountItemsField
            End Get
            Set
                ' Keeps the caller's array without copying, so later edits the caller makes to
                ' that array show here. Assigning Nothing removes all items at once.
                Me.discountItemsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
    Public Class DiscountItem
        
        ''' <summary>
        ''' 0 on a new instance. Serialized through the ID property below.
        ''' </summary>
        Private idField As Integer
        
        ''' <summary>
        ''' An Integer of its own. Nothing in these classes keeps it equal to the owning Discount's
        ''' ID when the item is placed in that Discount's DiscountItems array, so consistency is up
        ''' to the caller.
        ''' </summary>
        Private discountIDField As Integer
        
        ''' <summary>
        ''' Nothing by default and omitted from XML while Nothing. Any string is accepted.
        ''' </summary>
        Private customer_Discount_GroupField As String
        
        ''' <summary>
        ''' Defaults to 0. The class places no rule on which of CustomerID, ItemCategoryID and
        ''' ItemID may be set together; all three can hold non-zero values at once.
        ''' </summary>
        Private customerIDField As Integer
        
        ''' <summary>
        ''' 0 on a new instance, and serialized as an integer element even when 0, since Integer
        ''' properties are always written.
        ''' </summary>
        Private itemCategoryIDField As Integer
        
        ''' <summary>
        ''' Defaults to 0, like the other ID fields here. The class never cross-checks it against
        ''' anything.
        ''' </summary>
        Private itemIDField As Integer
        
        ''' <summary>
        ''' A new item starts as ByPercentage, because that enum's first member has the implicit
        ''' value 0. XmlSerializer writes the member name as text; an undefined numeric value forced
        ''' into this field cannot be written and makes serialization throw.
        ''' </summary>
        Private discount_TypeField As Discount_Type
        
        ''' <summary>
        ''' A Decimal keeps base-10 values exactly, so 12.345 stays 12.345 with no binary rounding.
        ''' It defaults to 0, and no range check is made, so negatives are stored as given.
        ''' </summary>
        Private discount_ValueField As Decimal
        
        ''' <summary>
        ''' Decimal and 0 by default; fractional quantities such as 1.5 are representable.
        ''' </summary>
        Private quantityField As Decimal
        
        ''' <summary>
        ''' Decimal, 0 by default. No check ensures Quantity stays at or below Max_Quantity; both
        ''' are stored independently.
        ''' </summary>
        Private max_QuantityField As Decimal
        
        ''' <summary>
        ''' False on a new instance; XmlSerializer writes it as true or false.
        ''' </summary>
        Private use_Related_ItemsField As Boolean
        
        ''' <summary>
        ''' An Integer like the other Status fields, so any value is accepted rather than only the
        ''' named members of the Status enum.
        ''' </summary>
        Private statusField As Integer
        
        '''<remarks/>
        Public Property ID() As Integer
            Get
                ' Plain read of the field; no lazy loading or lookup.
                Return Me.idField
            End Get
            Set
                ' Accepts any Integer, including 0 and negatives.
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DiscountID() As Integer
            Get
                ' Returns the stored link value, which may be 0 if it was never set.
                Return Me.discountIDField
            End Get
            Set
                ' Setting this does not move the item into or out of any Discount's DiscountItems
                ' array; the two are unrelated in code.
                Me.discountIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Customer_Discount_Group() As String
            Get
                ' May return Nothing when the element was absent in the XML or never assigned.
                Return Me.customer_Discount_GroupField
            End Get
            Set
                ' Stores the reference as given, so an empty string and Nothing remain distinct
                ' values.
                Me.customer_Discount_GroupField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CustomerID() As Integer
            Get
                ' Returns 0 when unset, the same value as an explicit 0.
                Return Me.customerIDField
            End Get
            Set
                ' No existence check against any customer record happens here.
                Me.customerIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ItemCategoryID() As Integer
            Get
                ' 0 when unset; otherwise the last assigned value.
                Return Me.itemCategoryIDField
            End Get
            Set
                ' Stored without validation; several items may share the same category value.
                Me.itemCategoryIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ItemID() As Integer
            Get
                ' Returns the stored Integer; 0 and unset look alike.
                Return Me.itemIDField
            End Get
            Set
                ' Any Integer is stored; duplicates across items are allowed.
                Me.itemIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Discount_Type() As Discount_Type
            Get
                ' Returns ByPercentage for an item whose type was never set, because that member
                ' is the enum's default.
                Return Me.discount_TypeField
            End Get
            Set
                ' Visual Basic allows assigning any Integer cast to Discount_Type, so values such
                ' as 7 can be stored here even though only three names exist; XmlSerializer cannot
                ' write such a value.
                Me.discount_TypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Discount_Value() As Decimal
            Get
                ' Returns the exact Decimal stored; scale is kept, so 5.00 and 5 are equal but
                ' keep their own scale.
                Return Me.discount_ValueField
            End Get
            Set
                ' No rounding or range limit is applied on assignment.
                Me.discount_ValueField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Quantity() As Decimal
            Get
                ' Returns 0 for a new item.
                Return Me.quantityField
            End Get
            Set
                ' Negative and fractional values are stored as given.
                Me.quantityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Max_Quantity() As Decimal
            Get
                ' Returns 0 for a new item, the same as an explicit zero.
                Return Me.max_QuantityField
            End Get
            Set
                ' Assigned independently of Quantity; no ordering between the two is enforced.
                Me.max_QuantityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Use_Related_Items() As Boolean
            Get
                ' False unless set.
                Return Me.use_Related_ItemsField
            End Get
            Set
                ' Stored as given. The flag has no effect on any other member of this class.
                Me.use_Related_ItemsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Status() As Integer
            Get
                ' Returns the raw Integer; it is not converted to the Status enum.
                Return Me.statusField
            End Get
            Set
                ' Any Integer is accepted, not only the two values the Status enum names.
                Me.statusField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
    Public Class DiscountItemCustomField
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
    Public Class OrderTemplate
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
    Public Class OrderTemplateItem
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
    Public Class User
        
        ''' <summary>
        ''' 0 on a new instance; serialized through the ID property.
        ''' </summary>
        Private idField As Integer
        
        ''' <summary>
        ''' Nothing until set. XmlSerializer omits the element when it is Nothing and leaves it
        ''' Nothing when the element is missing.
        ''' </summary>
        Private firstField As String
        
        ''' <summary>
        ''' Nothing by default. It is independent of First; either may be set without the other.
        ''' </summary>
        Private lastField As String
        
        '''<remarks/>
        Public Property ID() As Integer
            Get
                ' Returns the stored Integer; no lookup of the user happens here.
                Return Me.idField
            End Get
            Set
                ' Accepts any Integer without validation.
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property First() As String
            Get
                ' May return Nothing; code joining First and Last should allow for either being
                ' Nothing.
                Return Me.firstField
            End Get
            Set
                ' Stored as given, with no trimming or length limit.
                Me.firstField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Last() As String
            Get
                ' May be Nothing or empty, and the two are distinct.
                Return Me.lastField
            End Get
            Set
                ' The string reference is stored as given; strings are immutable, so sharing it is
                ' harmless.
                Me.lastField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
    Public Class FullUser
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
    Public Class JSGroup
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
    Public Class PaymentMethod
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
    Public Class PaymentTerms
        
        ''' <summary>
        ''' 0 for a new instance; serialized as an integer element through ID.
        ''' </summary>
        Private idField As Integer
        
        ''' <summary>
        ''' Nothing until assigned, and then omitted from serialized XML.
        ''' </summary>
        Private remote_CodeField As String
        
        ''' <summary>
        ''' Any string, including empty; Nothing by default.
        ''' </summary>
        Private nameField As String
        
        ''' <summary>
        ''' An Integer with no range check, so 0 and negative values are stored as given.
        ''' </summary>
        Private daysField As Integer
        
        ''' <summary>
        ''' False by default. It is stored independently of Days; nothing here combines the two.
        ''' </summary>
        Private end_Of_MonthField As Boolean
        
        ''' <summary>
        ''' An Integer like the other Status members, with no link to the Status enum in code.
        ''' </summary>
        Private statusField As Integer
        
        '''<remarks/>
        Public Property ID() As Integer
            Get
                ' Returns the stored value, 0 if unset.
                Return Me.idField
            End Get
            Set
                ' Any Integer is stored.
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Remote_Code() As String
            Get
                ' Can return Nothing, which callers comparing codes must treat separately from an
                ' empty string.
                Return Me.remote_CodeField
            End Get
            Set
                ' No uniqueness or format check.
                Me.remote_CodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Name() As String
            Get
                ' Returns the stored name or Nothing.
                Return Me.nameField
            End Get
            Set
                ' Stored as given.
                Me.nameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Days() As Integer
            Get
                ' Returns the raw count stored. No calculation is done here.
                Return Me.daysField
            End Get
            Set
                ' A negative value is accepted and stored unchanged.
                Me.daysField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property End_Of_Month() As Boolean
            Get
                ' False unless set.
                Return Me.end_Of_MonthField
            End Get
            Set
                ' Stored as given; setting it changes no other member.
                Me.end_Of_MonthField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Status() As Integer
            Get
                ' Returns the Integer as assigned.
                Return Me.statusField
            End Get
            Set
                ' Accepts values beyond those the Status enum names.
                Me.statusField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
    Public Class OrderStatus
        
        ''' <summary>
        ''' 0 on a new instance.
        ''' </summary>
        Private idField As Integer
        
        ''' <summary>
        ''' Nothing until set and omitted from XML while Nothing.
        ''' </summary>
        Private nameField As String
        
        '''<remarks/>
        Public Property ID() As Integer
            Get
                ' Returns the stored Integer.
                Return Me.idField
            End Get
            Set
                ' Any Integer, with no check against other statuses.
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Name() As String
            Get
                ' May be Nothing.
                Return Me.nameField
            End Get
            Set
                ' Stored as given; duplicate names across instances are allowed.
                Me.nameField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
    Public Class AppointmentStatus
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
    Public Class Device
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
    Public Class Email
        
        ''' <summary>
        ''' 0 on a new instance; serialized even when 0, since Integer elements are always written.
        ''' </summary>
        Private companyIDField As Integer
        
        ''' <summary>
        ''' An Integer, 0 by default; nothing here checks it against any user record.
        ''' </summary>
        Private from_JSUserIDField As Integer
        
        ''' <summary>
        ''' Nothing by default and omitted from XML while Nothing.
        ''' </summary>
        Private nameField As String
        
        ''' <summary>
        ''' Any string, including empty; no length limit in this class.
        ''' </summary>
        Private subjectField As String
        
        ''' <summary>
        ''' May hold long text, since no length limit is applied; XmlSerializer escapes characters
        ''' such as the less-than sign when writing.
        ''' </summary>
        Private bodyField As String
        
        ''' <summary>
        ''' A single string with no format check. Nothing, empty or malformed addresses are all
        ''' stored as given.
        ''' </summary>
        Private to_Email_AddressField As String
        
        ''' <summary>
        ''' An Integer that accepts any value, like the other Status members here.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' Date is a value type, so this field is never Nothing. An unset Modified equals
        ''' Date.MinValue and cannot be told apart from an explicit assignment of that value.
        ''' </summary>
        Private modifiedField As Date
        
        '''<remarks/>
        Public Property CompanyID() As Integer
            Get
                ' Returns the stored Integer, 0 if unset.
                Return Me.companyIDField
            End Get
            Set
                ' Any Integer is accepted.
                Me.companyIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property From_JSUserID() As Integer
            Get
                ' Returns 0 when unset.
                Return Me.from_JSUserIDField
            End Get
            Set
                ' Stored without checking that the user exists.
                Me.from_JSUserIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Name() As String
            Get
                ' May return Nothing.
                Return Me.nameField
            End Get
            Set
                ' Stored as given.
                Me.nameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Subject() As String
            Get
                ' May return Nothing or an empty string, and the two are distinct.
                Return Me.subjectField
            End Get
            Set
                ' Stored without trimming.
                Me.subjectField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Body() As String
            Get
                ' Returns the stored reference; no copy is made.
                Return Me.bodyField
            End Get
            Set
                ' Stored as given. No encoding or escaping happens until XmlSerializer writes the
                ' object.
                Me.bodyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property To_Email_Address() As String
            Get
                ' May return Nothing if the address was never set.
                Return Me.to_Email_AddressField
            End Get
            Set
                ' No validation; any string is accepted.
                Me.to_Email_AddressField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Status() As Integer
            Get
                ' Returns the raw Integer.
                Return Me.statusField
            End Get
            Set
                ' Any Integer, including values the Status enum does not name.
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Modified() As Date
            Get
                ' Returns Date.MinValue for an Email whose Modified was never assigned.
                Return Me.modifiedField
            End Get
            Set
                ' No time zone conversion happens in the setter; the Date is stored exactly as
                ' given.
                Me.modifiedField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
    Public Class Activity
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
    Public Class ActivityNote
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
    Public Class ActivityNoteJSUser
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
    Public Class ActivityNoteNotification
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
    Public Class IDCodePair
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
    Public Enum Status
        
        '''<remarks/>
        Active = 0
        
        '''<remarks/>
        Inactive = 1
        
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
    Public Enum Address_Type
        
        '''<remarks/>
        Delivery
        
        '''<remarks/>
        Billing
        
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
    Public Enum Discount_Type
        
        '''<remarks/>
        ByPercentage
        
        '''<remarks/>
        ByAmount
        
        '''<remarks/>
        ByPriceChange
        
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
    Public Enum Data_Types
        
        '''<remarks/>
        Text
        
        '''<remarks/>
        DateTime
        
        '''<remarks/>
        List
        
        '''<remarks/>
        Float
        
        '''<remarks/>
        Bit
        
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
    Public Enum Conflict_Resolution
        
        '''<remarks/>
        None
        
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
    Public Enum Discount_Modes
        
        '''<remarks/>
        None
        
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
    Public Enum RebuildReason
        
        '''<remarks/>
        None
        
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
    Public Enum ImageType
        
        '''<remarks/>
        None
        
    End Enum
End Namespace
