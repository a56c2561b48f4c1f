' Defines the XML-serializable data classes exchanged with a web service: appointments and their
' links to users, order types with their fields and type changes, order signatures, order item
' images and a width/height pair. It also defines the completion event arguments that carry
' results back from asynchronous service calls. The data classes hold no logic; each public
' property maps to an XML element in the service namespace, and each Nullable property marked
' IsNullable is written as an xsi:nil element when it has no value. Each *CompletedEventArgs class
' receives the raw results array through its Friend constructor. Reading its Result property first
' rethrows any failure or cancellation, then converts element 0 to the expected type.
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
    ''' Holds one link between an appointment and a user, with its own ID and a CompanyID.
    ''' Serializable lets the field values pass through runtime serialization as well as XML.
    ''' DebuggerStepThrough makes the debugger step over these one-line accessors instead of
    ''' stopping in them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.servicehost.example/")>  _
    Public Class AppointmentJSUser
        
        ''' <summary>
        ''' Integer keys default to 0 and are always written to the XML, so an ID that was never set
        ''' goes out as 0 rather than being left out.
        ''' </summary>
        Private idField As Integer
        
        Private companyIDField As Integer
        
        Private appointmentIDField As Integer
        
        ''' <summary>
        ''' Stored only as a plain number; nothing here checks that it refers to an existing user or
        ''' matches CompanyID.
        ''' </summary>
        Private jSUserIDField As Integer
        
        ''' <summary>
        ''' Defaults to False and, as a value type, is always serialized; the XML cannot tell an
        ''' unset flag from one that was set to False.
        ''' </summary>
        Private assignedField As Boolean
        
        ''' <summary>
        ''' Nothing means no value, and it stays distinct from every real date because the element
        ''' is sent as nil rather than as a default date.
        ''' </summary>
        Private readField As System.Nullable(Of Date)
        
        Private startField As System.Nullable(Of Date)
        
        Private finishField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' Integer here, as in Appointment and OrderItemImage, whereas the order type classes keep
        ''' Status as a String; code that compares status values across types must convert between
        ''' the two.
        ''' </summary>
        Private statusField As Integer
        
        Private modifiedField As System.Nullable(Of Date)
        
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        Public Property CompanyID() As Integer
            Get
                Return Me.companyIDField
            End Get
            Set
                Me.companyIDField = value
            End Set
        End Property
        
        Public Property AppointmentID() As Integer
            Get
                Return Me.appointmentIDField
            End Get
            Set
                Me.appointmentIDField = value
            End Set
        End Property
        
        Public Property JSUserID() As Integer
            Get
                Return Me.jSUserIDField
            End Get
            Set
                Me.jSUserIDField = value
            End Set
        End Property
        
        Public Property Assigned() As Boolean
            Get
                Return Me.assignedField
            End Get
            Set
                Me.assignedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsNullable:=true makes XmlSerializer write an element with xsi:nil="true" when HasValue
        ''' is False and read such an element back as Nothing. The element is therefore always
        ''' present, holding either a date or the nil marker.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Read() As System.Nullable(Of Date)
            Get
                Return Me.readField
            End Get
            Set
                Me.readField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Start and Finish are nullable on this class, unlike on Appointment, so either one can be
        ''' absent on its own; nothing checks that Finish falls after Start.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Start() As System.Nullable(Of Date)
            Get
                Return Me.startField
            End Get
            Set
                Me.startField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Finish() As System.Nullable(Of Date)
            Get
                Return Me.finishField
            End Get
            Set
                Me.finishField = value
            End Set
        End Property
        
        Public Property Status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Uses the same nil handling as Read; the value is only carried here, and nothing in this
        ''' class stamps it when other properties change.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Modified() As System.Nullable(Of Date)
            Get
                Return Me.modifiedField
            End Get
            Set
                Me.modifiedField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds one appointment record: times, reminder settings, a set of recurrence parameters, an
    ''' address, and links to a customer, a job and other appointments. Every property is an
    ''' independent field with no cross-checks, so keeping the values consistent with each other is
    ''' left to whoever fills the object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.servicehost.example/")>  _
    Public Class Appointment
        
        ''' <summary>
        ''' Defaults to 0 and is always sent, so a new appointment that has not been given an ID is
        ''' serialized with ID 0.
        ''' </summary>
        Private idField As Integer
        
        ''' <summary>
        ''' String fields default to Nothing. XmlSerializer leaves a Nothing string out of the XML
        ''' entirely but writes an empty string as an empty element, so a receiver can tell the two
        ''' apart.
        ''' </summary>
        Private nameField As String
        
        Private companyIDField As Integer
        
        ''' <summary>
        ''' Nullable so that an appointment can exist with no customer; Nothing travels as nil, not
        ''' as 0.
        ''' </summary>
        Private customerIDField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Non-nullable Date, so it is always sent; if it is never assigned it holds Date.MinValue,
        ''' which the receiver gets as a real value.
        ''' </summary>
        Private startField As Date
        
        ''' <summary>
        ''' Nothing in this class keeps Finish at or after Start; a reversed pair is stored and sent
        ''' unchanged.
        ''' </summary>
        Private finishField As Date
        
        Private commentsField As String
        
        Private reminderField As Boolean
        
        ''' <summary>
        ''' Reminder_Interval and Reminder_Period are stored separately from the Reminder flag.
        ''' Setting Reminder to False does not clear them, so stale values can still be sent.
        ''' </summary>
        Private reminder_IntervalField As System.Nullable(Of Integer)
        
        Private reminder_PeriodField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' The flag does not alter Start or Finish; their time parts are kept and serialized
        ''' whatever All_Day holds.
        ''' </summary>
        Private all_DayField As Boolean
        
        ''' <summary>
        ''' Every recurrence field is a separate Nullable. Nothing ensures that only one of the
        ''' daily, weekly, monthly or yearly groups is filled, so deciding which group applies is
        ''' left to the code that reads them.
        ''' </summary>
        Private recurrence_StartField As System.Nullable(Of Date)
        
        Private recurrence_FinishField As System.Nullable(Of Date)
        
        Private recurrence_Daily_DaysField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Three-state value: True, False, or Nothing, which is sent as nil.
        ''' </summary>
        Private recurrence_Daily_WeekdayField As System.Nullable(Of Boolean)
        
        Private recurrence_Weekly_WeeksField As System.Nullable(Of Integer)
        
        Private recurrence_Weekly_DaysField As System.Nullable(Of Integer)
        
        Private recurrence_Monthly_DayField As System.Nullable(Of Integer)
        
        Private recurrence_Monthly_MonthsField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' The property name, spelling included, becomes the XML element name. Changing it would
        ''' change the element the service expects and silently drop the value on one side.
        ''' </summary>
        Private recurrence_Monthly_Day_OccurenceField As System.Nullable(Of Integer)
        
        Private recurrence_Monthly_Day_TypeField As System.Nullable(Of Integer)
        
        Private recurrence_Yearly_MonthField As System.Nullable(Of Integer)
        
        Private recurrence_Yearly_DayField As System.Nullable(Of Integer)
        
        Private recurrence_Yearly_Day_OccurenceField As System.Nullable(Of Integer)
        
        Private recurrence_Yearly_Day_TypeField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' A plain nullable number; nothing here loads or checks the appointment it names.
        ''' </summary>
        Private recurrence_AppointmentIDField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Unlike the other recurrence fields this is a non-nullable Boolean, so it is always sent
        ''' and defaults to False.
        ''' </summary>
        Private recurrence_DeletedField As Boolean
        
        Private jobIDField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Free text that is omitted from the XML while it is Nothing.
        ''' </summary>
        Private remote_CodeField As String
        
        ''' <summary>
        ''' Kept apart from AppointmentStatusID; the two are never synchronized here, so updating
        ''' one leaves the other unchanged.
        ''' </summary>
        Private statusField As Integer
        
        Private modifiedField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' The address lines, suburb, state, country and postcode are all unvalidated strings; each
        ''' one that is Nothing is left out of the XML on its own.
        ''' </summary>
        Private address_Line_1Field As String
        
        Private address_Line_2Field As String
        
        Private suburbField As String
        
        Private stateField As String
        
        Private countryField As String
        
        Private postcodeField As String
        
        ''' <summary>
        ''' Nullable, so an appointment may carry no status ID at all, while the Integer Status is
        ''' always sent.
        ''' </summary>
        Private appointmentStatusIDField As System.Nullable(Of Integer)
        
        Private modified_JSUserIDField As System.Nullable(Of Integer)
        
        Private deletion_AppointmentIDField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Three-state flag: True, False, or Nothing, sent as nil; code reading it must handle all
        ''' three.
        ''' </summary>
        Private mark_As_UnreadField As System.Nullable(Of Boolean)
        
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        Public Property CompanyID() As Integer
            Get
                Return Me.companyIDField
            End Get
            Set
                Me.companyIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Marked IsNullable so that a missing customer is written as an explicit nil element,
        ''' which the serializer reads back as Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property CustomerID() As System.Nullable(Of Integer)
            Get
                Return Me.customerIDField
            End Get
            Set
                Me.customerIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No IsNullable attribute is needed because Date cannot be Nothing; the element is always
        ''' written.
        ''' </summary>
        Public Property Start() As Date
            Get
                Return Me.startField
            End Get
            Set
                Me.startField = value
            End Set
        End Property
        
        Public Property Finish() As Date
            Get
                Return Me.finishField
            End Get
            Set
                Me.finishField = value
            End Set
        End Property
        
        Public Property Comments() As String
            Get
                Return Me.commentsField
            End Get
            Set
                Me.commentsField = value
            End Set
        End Property
        
        Public Property Reminder() As Boolean
            Get
                Return Me.reminderField
            End Get
            Set
                Me.reminderField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written as nil when empty; the Reminder flag has no effect on whether a value is
        ''' present.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Reminder_Interval() As System.Nullable(Of Integer)
            Get
                Return Me.reminder_IntervalField
            End Get
            Set
                Me.reminder_IntervalField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Reminder_Period() As System.Nullable(Of Integer)
            Get
                Return Me.reminder_PeriodField
            End Get
            Set
                Me.reminder_PeriodField = value
            End Set
        End Property
        
        Public Property All_Day() As Boolean
            Get
                Return Me.all_DayField
            End Get
            Set
                Me.all_DayField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Recurrence_Start and Recurrence_Finish are unrelated to Start and Finish, and nothing
        ''' checks their order against each other or against the appointment times.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Recurrence_Start() As System.Nullable(Of Date)
            Get
                Return Me.recurrence_StartField
            End Get
            Set
                Me.recurrence_StartField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Recurrence_Finish() As System.Nullable(Of Date)
            Get
                Return Me.recurrence_FinishField
            End Get
            Set
                Me.recurrence_FinishField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Recurrence_Daily_Days() As System.Nullable(Of Integer)
            Get
                Return Me.recurrence_Daily_DaysField
            End Get
            Set
                Me.recurrence_Daily_DaysField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A nil element is read back as Nothing, not False, so this check must test HasValue
        ''' before Value or it will throw.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Recurrence_Daily_Weekday() As System.Nullable(Of Boolean)
            Get
                Return Me.recurrence_Daily_WeekdayField
            End Get
            Set
                Me.recurrence_Daily_WeekdayField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Recurrence_Weekly_Weeks() As System.Nullable(Of Integer)
            Get
                Return Me.recurrence_Weekly_WeeksField
            End Get
            Set
                Me.recurrence_Weekly_WeeksField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Recurrence_Weekly_Days() As System.Nullable(Of Integer)
            Get
                Return Me.recurrence_Weekly_DaysField
            End Get
            Set
                Me.recurrence_Weekly_DaysField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Recurrence_Monthly_Day() As System.Nullable(Of Integer)
            Get
                Return Me.recurrence_Monthly_DayField
            End Get
            Set
                Me.recurrence_Monthly_DayField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Recurrence_Monthly_Months() As System.Nullable(Of Integer)
            Get
                Return Me.recurrence_Monthly_MonthsField
            End Get
            Set
                Me.recurrence_Monthly_MonthsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Goes out under this exact element name; a value present without the rest of its monthly
        ''' group is still sent as is.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Recurrence_Monthly_Day_Occurence() As System.Nullable(Of Integer)
            Get
                Return Me.recurrence_Monthly_Day_OccurenceField
            End Get
            Set
                Me.recurrence_Monthly_Day_OccurenceField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Recurrence_Monthly_Day_Type() As System.Nullable(Of Integer)
            Get
                Return Me.recurrence_Monthly_Day_TypeField
            End Get
            Set
                Me.recurrence_Monthly_Day_TypeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Recurrence_Yearly_Month() As System.Nullable(Of Integer)
            Get
                Return Me.recurrence_Yearly_MonthField
            End Get
            Set
                Me.recurrence_Yearly_MonthField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Recurrence_Yearly_Day() As System.Nullable(Of Integer)
            Get
                Return Me.recurrence_Yearly_DayField
            End Get
            Set
                Me.recurrence_Yearly_DayField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Recurrence_Yearly_Day_Occurence() As System.Nullable(Of Integer)
            Get
                Return Me.recurrence_Yearly_Day_OccurenceField
            End Get
            Set
                Me.recurrence_Yearly_Day_OccurenceField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Recurrence_Yearly_Day_Type() As System.Nullable(Of Integer)
            Get
                Return Me.recurrence_Yearly_Day_TypeField
            End Get
            Set
                Me.recurrence_Yearly_Day_TypeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Recurrence_AppointmentID() As System.Nullable(Of Integer)
            Get
                Return Me.recurrence_AppointmentIDField
            End Get
            Set
                Me.recurrence_AppointmentIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Always serialized; False is sent both when the flag was cleared and when it was never
        ''' set.
        ''' </summary>
        Public Property Recurrence_Deleted() As Boolean
            Get
                Return Me.recurrence_DeletedField
            End Get
            Set
                Me.recurrence_DeletedField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property JobID() As System.Nullable(Of Integer)
            Get
                Return Me.jobIDField
            End Get
            Set
                Me.jobIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Omitted from the XML while it is Nothing, unlike the Nullable properties, which always
        ''' appear, even if only as nil.
        ''' </summary>
        Public Property Remote_Code() As String
            Get
                Return Me.remote_CodeField
            End Get
            Set
                Me.remote_CodeField = value
            End Set
        End Property
        
        Public Property Status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Sent as nil when unset; nothing in this class updates it when other properties change.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Modified() As System.Nullable(Of Date)
            Get
                Return Me.modifiedField
            End Get
            Set
                Me.modifiedField = value
            End Set
        End Property
        
        Public Property Address_Line_1() As String
            Get
                Return Me.address_Line_1Field
            End Get
            Set
                Me.address_Line_1Field = value
            End Set
        End Property
        
        Public Property Address_Line_2() As String
            Get
                Return Me.address_Line_2Field
            End Get
            Set
                Me.address_Line_2Field = value
            End Set
        End Property
        
        Public Property Suburb() As String
            Get
                Return Me.suburbField
            End Get
            Set
                Me.suburbField = value
            End Set
        End Property
        
        Public Property State() As String
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
            End Set
        End Property
        
        Public Property Country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property
        
        Public Property Postcode() As String
            Get
                Return Me.postcodeField
            End Get
            Set
                Me.postcodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Sent as nil when unset, so the receiver gets an explicit empty status rather than 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property AppointmentStatusID() As System.Nullable(Of Integer)
            Get
                Return Me.appointmentStatusIDField
            End Get
            Set
                Me.appointmentStatusIDField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Modified_JSUserID() As System.Nullable(Of Integer)
            Get
                Return Me.modified_JSUserIDField
            End Get
            Set
                Me.modified_JSUserIDField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Deletion_AppointmentID() As System.Nullable(Of Integer)
            Get
                Return Me.deletion_AppointmentIDField
            End Get
            Set
                Me.deletion_AppointmentIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A nil element comes back as Nothing, so callers must test HasValue before reading Value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Mark_As_Unread() As System.Nullable(Of Boolean)
            Get
                Return Me.mark_As_UnreadField
            End Get
            Set
                Me.mark_As_UnreadField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Records that one order type changes into another, as a pair of integer IDs with a text
    ''' Status. Nothing checks that From and To differ or that either ID exists.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.servicehost.example/")>  _
    Public Class OrderTypeChange
        
        ''' <summary>
        ''' Defaults to 0 and is always serialized.
        ''' </summary>
        Private idField As Integer
        
        Private from_OrderTypeIDField As Integer
        
        Private to_OrderTypeIDField As Integer
        
        ''' <summary>
        ''' A String here, unlike the Integer Status on the appointment classes; a Nothing value is
        ''' left out of the XML.
        ''' </summary>
        Private statusField As String
        
        Private modifiedField As System.Nullable(Of Date)
        
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A non-nullable Integer, so an unset source type is sent as 0 rather than left out.
        ''' </summary>
        Public Property From_OrderTypeID() As Integer
            Get
                Return Me.from_OrderTypeIDField
            End Get
            Set
                Me.from_OrderTypeIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Also defaults to 0 and is always sent; a pair with equal From and To values is kept
        ''' without complaint.
        ''' </summary>
        Public Property To_OrderTypeID() As Integer
            Get
                Return Me.to_OrderTypeIDField
            End Get
            Set
                Me.to_OrderTypeIDField = value
            End Set
        End Property
        
        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Sent as nil when unset.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Modified() As System.Nullable(Of Date)
            Get
                Return Me.modifiedField
            End Get
            Set
                Me.modifiedField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Ties a field name and a behaviour text to one order type through OrderTypeID. Both texts are
    ''' free strings that this class does not check.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.servicehost.example/")>  _
    Public Class OrderTypeField
        
        Private idField As Integer
        
        ''' <summary>
        ''' Plain integer reference; the OrderType it names is not loaded or checked here.
        ''' </summary>
        Private orderTypeIDField As Integer
        
        ''' <summary>
        ''' Free text used as a key by whatever reads it; the class does not enforce uniqueness per
        ''' OrderTypeID, so duplicates are kept as given.
        ''' </summary>
        Private field_NameField As String
        
        ''' <summary>
        ''' Omitted from the XML while it is Nothing; an empty string is sent as an empty element.
        ''' </summary>
        Private behaviourField As String
        
        Private statusField As String
        
        Private modifiedField As System.Nullable(Of Date)
        
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        Public Property OrderTypeID() As Integer
            Get
                Return Me.orderTypeIDField
            End Get
            Set
                Me.orderTypeIDField = value
            End Set
        End Property
        
        Public Property Field_Name() As String
            Get
                Return Me.field_NameField
            End Get
            Set
                Me.field_NameField = value
            End Set
        End Property
        
        Public Property Behaviour() As String
            Get
                Return Me.behaviourField
            End Get
            Set
                Me.behaviourField = value
            End Set
        End Property
        
        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Sent as nil when unset.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Modified() As System.Nullable(Of Date)
            Get
                Return Me.modifiedField
            End Get
            Set
                Me.modifiedField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds one order type's settings: display and popup flags, a stock mode, report header and
    ''' footer texts, default job status and freight IDs, and email texts. Each setting is
    ''' independent, and nothing checks the values against one another.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.servicehost.example/")>  _
    Public Class OrderType
        
        Private idField As Integer
        
        Private nameField As String
        
        ''' <summary>
        ''' Each Pref_ Boolean defaults to False, so a newly created OrderType has every preference
        ''' off until it is set, and all of them are always serialized.
        ''' </summary>
        Private pref_ShowItemsField As Boolean
        
        Private pref_ShowSummaryField As Boolean
        
        Private pref_ShowSignatureField As Boolean
        
        Private pref_ShowPaymentsField As Boolean
        
        Private pref_ShowTransactionsField As Boolean
        
        Private pref_Popup_ActivityNotesField As Boolean
        
        Private pref_Popup_SurveyField As Boolean
        
        Private pref_Minimum_Order_ValueField As Boolean
        
        ''' <summary>
        ''' Nullable, so the stock mode may be absent (sent as nil) rather than forced to 0.
        ''' </summary>
        Private stock_ModeField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' The header and footer are strings that are omitted when Nothing; any markup they contain
        ''' is carried as text and escaped by the XML writer.
        ''' </summary>
        Private singleJobReportHeaderField As String
        
        Private singleJobReportFooterField As String
        
        Private job_ConditionsField As String
        
        ''' <summary>
        ''' Nullable default IDs: Nothing is sent as nil, which lets a receiver distinguish "no
        ''' default" from ID 0.
        ''' </summary>
        Private default_JobStatusIDField As System.Nullable(Of Integer)
        
        Private default_FreightIDField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' The body and subject are stored and sent unchanged; no placeholder handling happens in
        ''' this class.
        ''' </summary>
        Private customer_Order_Email_BodyField As String
        
        Private customer_Order_Email_SubjectField As String
        
        ''' <summary>
        ''' A plain string with no format check.
        ''' </summary>
        Private job_Email_AddressField As String
        
        Private statusField As String
        
        Private modifiedField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' Independent of the Pref_Show flags; nothing stops both Pref_HidePricing and
        ''' Pref_ShowItems from being True at once.
        ''' </summary>
        Private pref_HidePricingField As Boolean
        
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        Public Property Pref_ShowItems() As Boolean
            Get
                Return Me.pref_ShowItemsField
            End Get
            Set
                Me.pref_ShowItemsField = value
            End Set
        End Property
        
        Public Property Pref_ShowSummary() As Boolean
            Get
                Return Me.pref_ShowSummaryField
            End Get
            Set
                Me.pref_ShowSummaryField = value
            End Set
        End Property
        
        Public Property Pref_ShowSignature() As Boolean
            Get
                Return Me.pref_ShowSignatureField
            End Get
            Set
                Me.pref_ShowSignatureField = value
            End Set
        End Property
        
        Public Property Pref_ShowPayments() As Boolean
            Get
                Return Me.pref_ShowPaymentsField
            End Get
            Set
                Me.pref_ShowPaymentsField = value
            End Set
        End Property
        
        Public Property Pref_ShowTransactions() As Boolean
            Get
                Return Me.pref_ShowTransactionsField
            End Get
            Set
                Me.pref_ShowTransactionsField = value
            End Set
        End Property
        
        Public Property Pref_Popup_ActivityNotes() As Boolean
            Get
                Return Me.pref_Popup_ActivityNotesField
            End Get
            Set
                Me.pref_Popup_ActivityNotesField = value
            End Set
        End Property
        
        Public Property Pref_Popup_Survey() As Boolean
            Get
                Return Me.pref_Popup_SurveyField
            End Get
            Set
                Me.pref_Popup_SurveyField = value
            End Set
        End Property
        
        Public Property Pref_Minimum_Order_Value() As Boolean
            Get
                Return Me.pref_Minimum_Order_ValueField
            End Get
            Set
                Me.pref_Minimum_Order_ValueField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written as nil when empty and read back as Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Stock_Mode() As System.Nullable(Of Integer)
            Get
                Return Me.stock_ModeField
            End Get
            Set
                Me.stock_ModeField = value
            End Set
        End Property
        
        Public Property SingleJobReportHeader() As String
            Get
                Return Me.singleJobReportHeaderField
            End Get
            Set
                Me.singleJobReportHeaderField = value
            End Set
        End Property
        
        Public Property SingleJobReportFooter() As String
            Get
                Return Me.singleJobReportFooterField
            End Get
            Set
                Me.singleJobReportFooterField = value
            End Set
        End Property
        
        Public Property Job_Conditions() As String
            Get
                Return Me.job_ConditionsField
            End Get
            Set
                Me.job_ConditionsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Both default ID properties are marked IsNullable, so each appears in the XML either with
        ''' a number or as nil.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Default_JobStatusID() As System.Nullable(Of Integer)
            Get
                Return Me.default_JobStatusIDField
            End Get
            Set
                Me.default_JobStatusIDField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Default_FreightID() As System.Nullable(Of Integer)
            Get
                Return Me.default_FreightIDField
            End Get
            Set
                Me.default_FreightIDField = value
            End Set
        End Property
        
        Public Property Customer_Order_Email_Body() As String
            Get
                Return Me.customer_Order_Email_BodyField
            End Get
            Set
                Me.customer_Order_Email_BodyField = value
            End Set
        End Property
        
        Public Property Customer_Order_Email_Subject() As String
            Get
                Return Me.customer_Order_Email_SubjectField
            End Get
            Set
                Me.customer_Order_Email_SubjectField = value
            End Set
        End Property
        
        Public Property Job_Email_Address() As String
            Get
                Return Me.job_Email_AddressField
            End Get
            Set
                Me.job_Email_AddressField = value
            End Set
        End Property
        
        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Modified() As System.Nullable(Of Date)
            Get
                Return Me.modifiedField
            End Get
            Set
                Me.modifiedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Always serialized and defaults to False, like the other Pref_ flags.
        ''' </summary>
        Public Property Pref_HidePricing() As Boolean
            Get
                Return Me.pref_HidePricingField
            End Get
            Set
                Me.pref_HidePricingField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds one signature image for an order, identified by OrderID and CompanyID with no separate
    ''' ID of its own. The image bytes travel as base64 text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.servicehost.example/")>  _
    Public Class OrderSignature
        
        Private orderIDField As Integer
        
        Private companyIDField As Integer
        
        ''' <summary>
        ''' Raw image bytes. The array is shared by reference, so a caller that changes it after
        ''' assignment changes what is later serialized.
        ''' </summary>
        Private file_DataField() As Byte
        
        ''' <summary>
        ''' Stored separately from the array. Nothing ties it to File_Data.Length, so whoever fills
        ''' the object must set both; a 3000-byte image should carry File_Size 3000.
        ''' </summary>
        Private file_SizeField As Long
        
        ''' <summary>
        ''' Non-nullable, unlike Modified on most other classes: it is always sent and holds
        ''' Date.MinValue if never set.
        ''' </summary>
        Private modifiedField As Date
        
        Public Property OrderID() As Integer
            Get
                Return Me.orderIDField
            End Get
            Set
                Me.orderIDField = value
            End Set
        End Property
        
        Public Property CompanyID() As Integer
            Get
                Return Me.companyIDField
            End Get
            Set
                Me.companyIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataType base64Binary makes the serializer encode the bytes as base64 text, four
        ''' characters for every three bytes; a 3000-byte array becomes 4000 characters. A Nothing
        ''' array is left out of the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property File_Data() As Byte()
            Get
                Return Me.file_DataField
            End Get
            Set
                Me.file_DataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Long allows sizes beyond the Integer range, although a single byte array is limited to
        ''' far fewer elements.
        ''' </summary>
        Public Property File_Size() As Long
            Get
                Return Me.file_SizeField
            End Get
            Set
                Me.file_SizeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Always written; an unassigned value goes out as Date.MinValue, not as nil.
        ''' </summary>
        Public Property Modified() As Date
            Get
                Return Me.modifiedField
            End Get
            Set
                Me.modifiedField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A width and height pair of Integers, both 0 by default. Nothing checks that they are
    ''' positive, so a zero or negative size is stored and sent as given.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.servicehost.example/")>  _
    Public Class Size
        
        Private widthField As Integer
        
        Private heightField As Integer
        
        ''' <summary>
        ''' Independent of Height; nothing keeps the two values in proportion.
        ''' </summary>
        Public Property Width() As Integer
            Get
                Return Me.widthField
            End Get
            Set
                Me.widthField = value
            End Set
        End Property
        
        Public Property Height() As Integer
            Get
                Return Me.heightField
            End Get
            Set
                Me.heightField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds one image for an order item: raw bytes sent as base64, a size, a remote code, an
    ''' Integer status and an optional sort position. It has its own ID as well as OrderItemID.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.servicehost.example/")>  _
    Public Class OrderItemImage
        
        Private idField As Integer
        
        Private companyIDField As Integer
        
        ''' <summary>
        ''' Plain integer link to the order item; it is not checked against anything here.
        ''' </summary>
        Private orderItemIDField As Integer
        
        ''' <summary>
        ''' The array is shared by reference, so modifying it after assignment changes the
        ''' serialized content.
        ''' </summary>
        Private file_DataField() As Byte
        
        ''' <summary>
        ''' Kept by hand alongside the array: assigning new bytes to File_Data leaves this value
        ''' unchanged.
        ''' </summary>
        Private file_SizeField As Long
        
        Private remote_CodeField As String
        
        Private statusField As Integer
        
        ''' <summary>
        ''' Non-nullable, so it is always sent, as Date.MinValue when never set.
        ''' </summary>
        Private modifiedField As Date
        
        ''' <summary>
        ''' Nothing means no position and is sent as nil; code that sorts images by this value must
        ''' decide where the unset ones go.
        ''' </summary>
        Private sort_OrderField As System.Nullable(Of Integer)
        
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        Public Property CompanyID() As Integer
            Get
                Return Me.companyIDField
            End Get
            Set
                Me.companyIDField = value
            End Set
        End Property
        
        Public Property OrderItemID() As Integer
            Get
                Return Me.orderItemIDField
            End Get
            Set
                Me.orderItemIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Encoded as base64 text, so the XML grows by about a third: 6 bytes become 8 characters.
        ''' A Nothing array is left out entirely.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property File_Data() As Byte()
            Get
                Return Me.file_DataField
            End Get
            Set
                Me.file_DataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Must be updated together with File_Data, since neither property touches the other.
        ''' </summary>
        Public Property File_Size() As Long
            Get
                Return Me.file_SizeField
            End Get
            Set
                Me.file_SizeField = value
            End Set
        End Property
        
        Public Property Remote_Code() As String
            Get
                Return Me.remote_CodeField
            End Get
            Set
                Me.remote_CodeField = value
            End Set
        End Property
        
        Public Property Status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        Public Property Modified() As Date
            Get
                Return Me.modifiedField
            End Get
            Set
                Me.modifiedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A nil element comes back as Nothing, so callers must test HasValue before comparing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Sort_Order() As System.Nullable(Of Integer)
            Get
                Return Me.sort_OrderField
            End Get
            Set
                Me.sort_OrderField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the outcome of an asynchronous call whose first return value is a String array. The
    ''' error, cancellation and user state are stored by the base class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetOrderRemoteCodesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The raw return values in call order; only element 0 is ever read. It must be non-empty
        ''' when Result is read, or indexing fails.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in the same assembly can create it. MyBase.New must come first in
        ''' the constructor to store the error, cancellation flag and user state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array reference is kept as passed, not copied.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' RaiseExceptionIfNecessary throws a TargetInvocationException wrapping Error when the
        ''' call failed, or an InvalidOperationException when it was cancelled, so a failed call
        ''' never yields a value.
        ''' </summary>
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary
                ' CType leaves Nothing as Nothing for an array type; an element of any other type
                ' throws InvalidCastException.
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetOrderItemsForSyncCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is expected to hold an OrderItem array.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Any error or cancellation is thrown before the cast; a Nothing result is passed through
        ''' as Nothing, so callers must check before looping over it.
        ''' </summary>
        Public ReadOnly Property Result() As OrderItem()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),OrderItem())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertOrderItemCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is expected to hold the Integer returned by the call.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' After the error check, CType converts element 0 to an Integer. A Nothing element yields
        ''' 0 rather than an error, so 0 cannot tell a missing value from a real zero.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateOrderItemCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is expected to hold the Boolean returned by the call.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' CType turns a Nothing element into False, so an absent value reads the same as an
        ''' explicit False once the error check has passed.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetOrderItemImagesForSyncCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is expected to hold an OrderItemImage array.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Rethrows any failure first, then casts; an empty service response can arrive as Nothing,
        ''' not as a zero-length array.
        ''' </summary>
        Public ReadOnly Property Result() As OrderItemImage()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),OrderItemImage())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertOrderItemImageCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is expected to hold an Integer.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' As with the other Integer results, a Nothing element becomes 0 after the error check.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateOrderItemImageCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is expected to hold a Boolean.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A Nothing element becomes False once RaiseExceptionIfNecessary has passed.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetOrderItemImageByIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is expected to hold a single OrderItemImage.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns Nothing when element 0 is Nothing, so callers must test for it before reading
        ''' File_Data.
        ''' </summary>
        Public ReadOnly Property Result() As OrderItemImage
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),OrderItemImage)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetOrderItemImagesByJobItemIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is expected to hold an OrderItemImage array.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Errors and cancellation are thrown before the cast, and a Nothing array is returned
        ''' unchanged.
        ''' </summary>
        Public ReadOnly Property Result() As OrderItemImage()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),OrderItemImage())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFirstOrderItemImageThumbnailByItemIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is expected to hold a single OrderItemImage.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns Nothing when element 0 is Nothing; a value of any other type throws
        ''' InvalidCastException.
        ''' </summary>
        Public ReadOnly Property Result() As OrderItemImage
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),OrderItemImage)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSignatureImagesForSyncCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is expected to hold an OrderSignature array.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Throws on failure or cancellation before casting; each returned signature's File_Size is
        ''' only as accurate as the value that was sent with it.
        ''' </summary>
        Public ReadOnly Property Result() As OrderSignature()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),OrderSignature())
            End Get
        End Property
    End Class
    
End Namespace
