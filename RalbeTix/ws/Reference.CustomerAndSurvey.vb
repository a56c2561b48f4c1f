' Holds customer, custom-field, print-template and survey data as plain objects that XmlSerializer
' turns into XML elements and reads back, all in one XML namespace. Every class is private fields
' behind get/set properties with no logic, validation or shared state, so whatever a caller or the
' serializer puts in comes back out unchanged. Objects refer to each other mostly by integer IDs,
' such as SurveyResult.CustomerID and SurveyQuestion.SurveyID. Only Customer's Addresses array and
' Data_List slots and SurveyResult's SurveyResultAnswers array nest one object inside another. The
' serialization attributes fix the XML shape. Beyond creating an object and setting its
' properties, no order of calls is needed.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws

    ''' <summary>
    ''' Carries one customer record. GeneratedCode only labels the type for tools. Serializable lets
    ''' runtime formatters copy the private fields. DebuggerStepThrough makes the debugger skip the
    ''' one-line accessors. DesignerCategory("code") keeps Visual Studio from opening a designer for
    ''' the class. XmlType puts the type's elements in the namespace given, and incoming elements in
    ''' any other namespace are ignored on read. The class declares no constructor, so it has an
    ''' implicit public parameterless one, which XmlSerializer needs; adding only constructors with
    ''' parameters would stop the serializer from creating instances.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.mobilesales.example/")>  _
    Public Class Customer

        ''' <summary>
        ''' A new Customer has 0 here, and so does one read from XML without an ID element, so an ID
        ''' of 0 can't be told apart from a missing one.
        ''' </summary>
        Private idField As Integer

        Private nameField As String

        ''' <summary>
        ''' An array of user IDs, Nothing until assigned; SurveyResult has a property of the same
        ''' name that holds a single Integer, so the two elements differ in shape.
        ''' </summary>
        Private jSUserIDField() As Integer

        ''' <summary>
        ''' Every String field starts as Nothing. XmlSerializer leaves out the element for a Nothing
        ''' string and writes an empty element for an empty string. On read, an empty element gives
        ''' an empty string and a missing one leaves Nothing, so readers should handle both.
        ''' </summary>
        Private first_NameField As String

        Private last_NameField As String

        Private home_PhoneField As String

        Private mobile_PhoneField As String

        Private business_PhoneField As String

        Private faxField As String

        Private emailField As String

        Private address_Line_1Field As String

        Private address_Line_2Field As String

        Private suburbField As String

        Private stateField As String

        Private countryField As String

        Private postcodeField As String

        Private commentsField As String

        Private watchOutNotesField As String

        Private discount_GroupField As String

        ''' <summary>
        ''' A plain Boolean, not nullable, so it is always written and a missing element reads back
        ''' as False.
        ''' </summary>
        Private default_Tax_PayableField As Boolean

        ''' <summary>
        ''' Nullable, so "no default location" (Nothing) stays distinct from an ID of 0.
        ''' </summary>
        Private default_ItemLocationIDField As System.Nullable(Of Integer)

        ''' <summary>
        ''' Unlike the other two default IDs in this class, this one is not nullable. It is always
        ''' written, and an absent element reads back as 0.
        ''' </summary>
        Private default_PaymentTermsIDField As Integer

        ''' <summary>
        ''' Nullable, so an unknown count (Nothing) stays distinct from a count of 0.
        ''' </summary>
        Private availableItemsField As System.Nullable(Of Integer)

        ''' <summary>
        ''' An array of Address objects, Nothing until assigned; its property's getter and setter
        ''' pass the array reference through without copying it.
        ''' </summary>
        Private addressesField() As Address

        ''' <summary>
        ''' Hold_Credit and Hold_Freeze are independent flags; nothing here keeps them consistent,
        ''' and both may be True together.
        ''' </summary>
        Private hold_CreditField As Boolean

        Private hold_FreezeField As Boolean

        ''' <summary>
        ''' An Integer, so it holds whole numbers only. Nothing means no value is set, which is
        ''' different from a minimum of 0.
        ''' </summary>
        Private minimum_Order_ValueField As System.Nullable(Of Integer)

        Private remote_CodeField As String

        ''' <summary>
        ''' Accepts any Integer; the class defines no allowed values and checks none.
        ''' </summary>
        Private statusField As Integer

        ''' <summary>
        ''' Ten numbered text slots follow. The digit is part of the element name each one maps to,
        ''' so renaming or renumbering a slot changes the XML it reads and writes.
        ''' </summary>
        Private custom_Text_1Field As String

        Private custom_Text_2Field As String

        Private custom_Text_3Field As String

        Private custom_Text_4Field As String

        Private custom_Text_5Field As String

        Private custom_Text_6Field As String

        Private custom_Text_7Field As String

        Private custom_Text_8Field As String

        Private custom_Text_9Field As String

        Private custom_Text_10Field As String

        ''' <summary>
        ''' The ten float slots are nullable Doubles. A Double keeps about 15 to 17 significant
        ''' digits, and decimal fractions such as 0.1 are not stored exactly.
        ''' </summary>
        Private custom_Float_1Field As System.Nullable(Of Double)

        Private custom_Float_2Field As System.Nullable(Of Double)

        Private custom_Float_3Field As System.Nullable(Of Double)

        Private custom_Float_4Field As System.Nullable(Of Double)

        Private custom_Float_5Field As System.Nullable(Of Double)

        Private custom_Float_6Field As System.Nullable(Of Double)

        Private custom_Float_7Field As System.Nullable(Of Double)

        Private custom_Float_8Field As System.Nullable(Of Double)

        Private custom_Float_9Field As System.Nullable(Of Double)

        Private custom_Float_10Field As System.Nullable(Of Double)

        ''' <summary>
        ''' The ten date slots are nullable, so Nothing means "no date" rather than the
        ''' Date.MinValue a plain Date would default to.
        ''' </summary>
        Private custom_DateTime_1Field As System.Nullable(Of Date)

        Private custom_DateTime_2Field As System.Nullable(Of Date)

        Private custom_DateTime_3Field As System.Nullable(Of Date)

        Private custom_DateTime_4Field As System.Nullable(Of Date)

        Private custom_DateTime_5Field As System.Nullable(Of Date)

        Private custom_DateTime_6Field As System.Nullable(Of Date)

        Private custom_DateTime_7Field As System.Nullable(Of Date)

        Private custom_DateTime_8Field As System.Nullable(Of Date)

        Private custom_DateTime_9Field As System.Nullable(Of Date)

        Private custom_DateTime_10Field As System.Nullable(Of Date)

        ''' <summary>
        ''' Each flag slot has three states: True, False, or Nothing for not set.
        ''' </summary>
        Private custom_Bit_1Field As System.Nullable(Of Boolean)

        Private custom_Bit_2Field As System.Nullable(Of Boolean)

        Private custom_Bit_3Field As System.Nullable(Of Boolean)

        Private custom_Bit_4Field As System.Nullable(Of Boolean)

        Private custom_Bit_5Field As System.Nullable(Of Boolean)

        Private custom_Bit_6Field As System.Nullable(Of Boolean)

        Private custom_Bit_7Field As System.Nullable(Of Boolean)

        Private custom_Bit_8Field As System.Nullable(Of Boolean)

        Private custom_Bit_9Field As System.Nullable(Of Boolean)

        Private custom_Bit_10Field As System.Nullable(Of Boolean)

        ''' <summary>
        ''' The ten list slots hold Data_List object references, Nothing until assigned.
        ''' </summary>
        Private custom_List_1Field As Data_List

        Private custom_List_2Field As Data_List

        Private custom_List_3Field As Data_List

        Private custom_List_4Field As Data_List

        Private custom_List_5Field As Data_List

        Private custom_List_6Field As Data_List

        Private custom_List_7Field As Data_List

        Private custom_List_8Field As Data_List

        Private custom_List_9Field As Data_List

        Private custom_List_10Field As Data_List

        ''' <summary>
        ''' Nullable here, as in PrintTemplate. The survey classes and CustomFields use a plain Date
        ''' that can't be empty.
        ''' </summary>
        Private modifiedField As System.Nullable(Of Date)

        ''' <summary>
        ''' Kept as one String. Any list inside it is not split or checked here.
        ''' </summary>
        Private hidden_ItemCategoryIDsField As String

        ''' <summary>
        ''' CurrencyCode and CurrencySymbol are separate strings; setting one never updates the
        ''' other.
        ''' </summary>
        Private currencyCodeField As String

        Private currencySymbolField As String

        Private default_PaymentMethodIDField As System.Nullable(Of Integer)

        ''' <summary>
        ''' Independent of ID and Remote_Code; no member here derives one from another.
        ''' </summary>
        Private codeField As String

        ''' <summary>
        ''' Held as text, so leading zeros and separators survive the round trip, as a numeric type
        ''' would not allow.
        ''' </summary>
        Private business_Registration_NumberField As String

        ''' <summary>
        ''' Like every property in this file, a pass-through: the setter stores exactly what it is
        ''' given, and nothing raises change notifications.
        ''' </summary>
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

        ''' <summary>
        ''' Written as a JSUserID wrapper element with one int child per entry. A Nothing array is
        ''' left out, while an empty array gives an empty wrapper that reads back as a zero-length
        ''' array.
        ''' </summary>
        Public Property JSUserID() As Integer()
            Get
                ' Returns the stored array itself, so changing an element through the result
                ' changes this Customer.
                Return Me.jSUserIDField
            End Get
            Set
                ' Stores the caller's array reference; changes the caller later makes to that
                ' array are visible here.
                Me.jSUserIDField = value
            End Set
        End Property

        Public Property First_Name() As String
            Get
                Return Me.first_NameField
            End Get
            Set
                Me.first_NameField = value
            End Set
        End Property

        Public Property Last_Name() As String
            Get
                Return Me.last_NameField
            End Get
            Set
                Me.last_NameField = value
            End Set
        End Property

        Public Property Home_Phone() As String
            Get
                Return Me.home_PhoneField
            End Get
            Set
                Me.home_PhoneField = value
            End Set
        End Property

        Public Property Mobile_Phone() As String
            Get
                Return Me.mobile_PhoneField
            End Get
            Set
                Me.mobile_PhoneField = value
            End Set
        End Property

        Public Property Business_Phone() As String
            Get
                Return Me.business_PhoneField
            End Get
            Set
                Me.business_PhoneField = value
            End Set
        End Property

        Public Property Fax() As String
            Get
                Return Me.faxField
            End Get
            Set
                Me.faxField = value
            End Set
        End Property

        Public Property Email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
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

        Public Property Comments() As String
            Get
                Return Me.commentsField
            End Get
            Set
                Me.commentsField = value
            End Set
        End Property

        Public Property WatchOutNotes() As String
            Get
                Return Me.watchOutNotesField
            End Get
            Set
                Me.watchOutNotesField = value
            End Set
        End Property

        Public Property Discount_Group() As String
            Get
                Return Me.discount_GroupField
            End Get
            Set
                Me.discount_GroupField = value
            End Set
        End Property

        Public Property Default_Tax_Payable() As Boolean
            Get
                Return Me.default_Tax_PayableField
            End Get
            Set
                Me.default_Tax_PayableField = value
            End Set
        End Property

        ''' <summary>
        ''' IsNullable makes XmlSerializer write an empty element marked xsi:nil="true" when the
        ''' value is Nothing, instead of leaving the element out, and read such an element back as
        ''' Nothing. Nothing gives a nil element, while 7 gives an element with text 7.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property Default_ItemLocationID() As System.Nullable(Of Integer)
            Get
                Return Me.default_ItemLocationIDField
            End Get
            Set
                Me.default_ItemLocationIDField = value
            End Set
        End Property

        ''' <summary>
        ''' Not nullable, so the property has no IsNullable attribute; 0 is written when the field
        ''' was never set.
        ''' </summary>
        Public Property Default_PaymentTermsID() As Integer
            Get
                Return Me.default_PaymentTermsIDField
            End Get
            Set
                Me.default_PaymentTermsIDField = value
            End Set
        End Property

        ''' <summary>
        ''' Same nil handling as Default_ItemLocationID, so a reader always finds the element,
        ''' either with a number or marked nil.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property AvailableItems() As System.Nullable(Of Integer)
            Get
                Return Me.availableItemsField
            End Get
            Set
                Me.availableItemsField = value
            End Set
        End Property

        ''' <summary>
        ''' Written as an Addresses wrapper with one Address child per entry; Nothing omits the
        ''' wrapper.
        ''' </summary>
        Public Property Addresses() As Address()
            Get
                Return Me.addressesField
            End Get
            Set
                ' Keeps the given array reference, so this Customer and the caller share one
                ' array.
                Me.addressesField = value
            End Set
        End Property

        ''' <summary>
        ''' Written even when False, because non-nullable value types are always serialized.
        ''' </summary>
        Public Property Hold_Credit() As Boolean
            Get
                Return Me.hold_CreditField
            End Get
            Set
                Me.hold_CreditField = value
            End Set
        End Property

        Public Property Hold_Freeze() As Boolean
            Get
                Return Me.hold_FreezeField
            End Get
            Set
                Me.hold_FreezeField = value
            End Set
        End Property

        ''' <summary>
        ''' Because the type is Integer, an incoming value such as 12.5 fails to parse, and
        ''' XmlSerializer throws InvalidOperationException for the whole document instead of
        ''' skipping this element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property Minimum_Order_Value() As System.Nullable(Of Integer)
            Get
                Return Me.minimum_Order_ValueField
            End Get
            Set
                Me.minimum_Order_ValueField = value
            End Set
        End Property

        ''' <summary>
        ''' Passed through as text. Being a reference type, it is left out of the XML when Nothing.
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
        ''' The ten Custom_Text properties differ only in the field they wrap.
        ''' </summary>
        Public Property Custom_Text_1() As String
            Get
                Return Me.custom_Text_1Field
            End Get
            Set
                Me.custom_Text_1Field = value
            End Set
        End Property

        Public Property Custom_Text_2() As String
            Get
                Return Me.custom_Text_2Field
            End Get
            Set
                Me.custom_Text_2Field = value
            End Set
        End Property

        Public Property Custom_Text_3() As String
            Get
                Return Me.custom_Text_3Field
            End Get
            Set
                Me.custom_Text_3Field = value
            End Set
        End Property

        Public Property Custom_Text_4() As String
            Get
                Return Me.custom_Text_4Field
            End Get
            Set
                Me.custom_Text_4Field = value
            End Set
        End Property

        Public Property Custom_Text_5() As String
            Get
                Return Me.custom_Text_5Field
            End Get
            Set
                Me.custom_Text_5Field = value
            End Set
        End Property

        Public Property Custom_Text_6() As String
            Get
                Return Me.custom_Text_6Field
            End Get
            Set
                Me.custom_Text_6Field = value
            End Set
        End Property

        Public Property Custom_Text_7() As String
            Get
                Return Me.custom_Text_7Field
            End Get
            Set
                Me.custom_Text_7Field = value
            End Set
        End Property

        Public Property Custom_Text_8() As String
            Get
                Return Me.custom_Text_8Field
            End Get
            Set
                Me.custom_Text_8Field = value
            End Set
        End Property

        Public Property Custom_Text_9() As String
            Get
                Return Me.custom_Text_9Field
            End Get
            Set
                Me.custom_Text_9Field = value
            End Set
        End Property

        Public Property Custom_Text_10() As String
            Get
                Return Me.custom_Text_10Field
            End Get
            Set
                Me.custom_Text_10Field = value
            End Set
        End Property

        ''' <summary>
        ''' All ten float, date and flag slots carry IsNullable, so empty ones are still written as
        ''' nil elements. Removing the attribute would make empty slots disappear from the output
        ''' instead.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property Custom_Float_1() As System.Nullable(Of Double)
            Get
                ' Returns Nothing when no value is set; callers should check HasValue before
                ' reading Value, which throws InvalidOperationException on an empty Nullable.
                Return Me.custom_Float_1Field
            End Get
            Set
                Me.custom_Float_1Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property Custom_Float_2() As System.Nullable(Of Double)
            Get
                Return Me.custom_Float_2Field
            End Get
            Set
                Me.custom_Float_2Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property Custom_Float_3() As System.Nullable(Of Double)
            Get
                Return Me.custom_Float_3Field
            End Get
            Set
                Me.custom_Float_3Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property Custom_Float_4() As System.Nullable(Of Double)
            Get
                Return Me.custom_Float_4Field
            End Get
            Set
                Me.custom_Float_4Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property Custom_Float_5() As System.Nullable(Of Double)
            Get
                Return Me.custom_Float_5Field
            End Get
            Set
                Me.custom_Float_5Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property Custom_Float_6() As System.Nullable(Of Double)
            Get
                Return Me.custom_Float_6Field
            End Get
            Set
                Me.custom_Float_6Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property Custom_Float_7() As System.Nullable(Of Double)
            Get
                Return Me.custom_Float_7Field
            End Get
            Set
                Me.custom_Float_7Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property Custom_Float_8() As System.Nullable(Of Double)
            Get
                Return Me.custom_Float_8Field
            End Get
            Set
                Me.custom_Float_8Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property Custom_Float_9() As System.Nullable(Of Double)
            Get
                Return Me.custom_Float_9Field
            End Get
            Set
                Me.custom_Float_9Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property Custom_Float_10() As System.Nullable(Of Double)
            Get
                Return Me.custom_Float_10Field
            End Get
            Set
                Me.custom_Float_10Field = value
            End Set
        End Property

        ''' <summary>
        ''' Written in xs:dateTime form. The Date's Kind decides whether a trailing Z, a local
        ''' offset or no offset is added, so the same clock time can mean different instants to a
        ''' reader in another time zone.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property Custom_DateTime_1() As System.Nullable(Of Date)
            Get
                Return Me.custom_DateTime_1Field
            End Get
            Set
                Me.custom_DateTime_1Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property Custom_DateTime_2() As System.Nullable(Of Date)
            Get
                Return Me.custom_DateTime_2Field
            End Get
            Set
                Me.custom_DateTime_2Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property Custom_DateTime_3() As System.Nullable(Of Date)
            Get
                Return Me.custom_DateTime_3Field
            End Get
            Set
                Me.custom_DateTime_3Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property Custom_DateTime_4() As System.Nullable(Of Date)
            Get
                Return Me.custom_DateTime_4Field
            End Get
            Set
                Me.custom_DateTime_4Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property Custom_DateTime_5() As System.Nullable(Of Date)
            Get
                Return Me.custom_DateTime_5Field
            End Get
            Set
                Me.custom_DateTime_5Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property Custom_DateTime_6() As System.Nullable(Of Date)
            Get
                Return Me.custom_DateTime_6Field
            End Get
            Set
                Me.custom_DateTime_6Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property Custom_DateTime_7() As System.Nullable(Of Date)
            Get
                Return Me.custom_DateTime_7Field
            End Get
            Set
                Me.custom_DateTime_7Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property Custom_DateTime_8() As System.Nullable(Of Date)
            Get
                Return Me.custom_DateTime_8Field
            End Get
            Set
                Me.custom_DateTime_8Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property Custom_DateTime_9() As System.Nullable(Of Date)
            Get
                Return Me.custom_DateTime_9Field
            End Get
            Set
                Me.custom_DateTime_9Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property Custom_DateTime_10() As System.Nullable(Of Date)
            Get
                Return Me.custom_DateTime_10Field
            End Get
            Set
                Me.custom_DateTime_10Field = value
            End Set
        End Property

        ''' <summary>
        ''' Nothing is written as a nil element, not as false, so a reader sees three distinct
        ''' states.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property Custom_Bit_1() As System.Nullable(Of Boolean)
            Get
                Return Me.custom_Bit_1Field
            End Get
            Set
                Me.custom_Bit_1Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property Custom_Bit_2() As System.Nullable(Of Boolean)
            Get
                Return Me.custom_Bit_2Field
            End Get
            Set
                Me.custom_Bit_2Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property Custom_Bit_3() As System.Nullable(Of Boolean)
            Get
                Return Me.custom_Bit_3Field
            End Get
            Set
                Me.custom_Bit_3Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property Custom_Bit_4() As System.Nullable(Of Boolean)
            Get
                Return Me.custom_Bit_4Field
            End Get
            Set
                Me.custom_Bit_4Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property Custom_Bit_5() As System.Nullable(Of Boolean)
            Get
                Return Me.custom_Bit_5Field
            End Get
            Set
                Me.custom_Bit_5Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property Custom_Bit_6() As System.Nullable(Of Boolean)
            Get
                Return Me.custom_Bit_6Field
            End Get
            Set
                Me.custom_Bit_6Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property Custom_Bit_7() As System.Nullable(Of Boolean)
            Get
                Return Me.custom_Bit_7Field
            End Get
            Set
                Me.custom_Bit_7Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property Custom_Bit_8() As System.Nullable(Of Boolean)
            Get
                Return Me.custom_Bit_8Field
            End Get
            Set
                Me.custom_Bit_8Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property Custom_Bit_9() As System.Nullable(Of Boolean)
            Get
                Return Me.custom_Bit_9Field
            End Get
            Set
                Me.custom_Bit_9Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property Custom_Bit_10() As System.Nullable(Of Boolean)
            Get
                Return Me.custom_Bit_10Field
            End Get
            Set
                Me.custom_Bit_10Field = value
            End Set
        End Property

        ''' <summary>
        ''' Has no IsNullable attribute, so a Nothing slot is left out of the XML rather than
        ''' written as nil, unlike the nullable slots above.
        ''' </summary>
        Public Property Custom_List_1() As Data_List
            Get
                ' Returns the same Data_List instance, so changes made through it change this
                ' Customer.
                Return Me.custom_List_1Field
            End Get
            Set
                Me.custom_List_1Field = value
            End Set
        End Property

        Public Property Custom_List_2() As Data_List
            Get
                Return Me.custom_List_2Field
            End Get
            Set
                Me.custom_List_2Field = value
            End Set
        End Property

        Public Property Custom_List_3() As Data_List
            Get
                Return Me.custom_List_3Field
            End Get
            Set
                Me.custom_List_3Field = value
            End Set
        End Property

        Public Property Custom_List_4() As Data_List
            Get
                Return Me.custom_List_4Field
            End Get
            Set
                Me.custom_List_4Field = value
            End Set
        End Property

        Public Property Custom_List_5() As Data_List
            Get
                Return Me.custom_List_5Field
            End Get
            Set
                Me.custom_List_5Field = value
            End Set
        End Property

        Public Property Custom_List_6() As Data_List
            Get
                Return Me.custom_List_6Field
            End Get
            Set
                Me.custom_List_6Field = value
            End Set
        End Property

        Public Property Custom_List_7() As Data_List
            Get
                Return Me.custom_List_7Field
            End Get
            Set
                Me.custom_List_7Field = value
            End Set
        End Property

        Public Property Custom_List_8() As Data_List
            Get
                Return Me.custom_List_8Field
            End Get
            Set
                Me.custom_List_8Field = value
            End Set
        End Property

        Public Property Custom_List_9() As Data_List
            Get
                Return Me.custom_List_9Field
            End Get
            Set
                Me.custom_List_9Field = value
            End Set
        End Property

        Public Property Custom_List_10() As Data_List
            Get
                Return Me.custom_List_10Field
            End Get
            Set
                Me.custom_List_10Field = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable and marked IsNullable, so an unset value is written as nil rather than as
        ''' Date.MinValue.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property Modified() As System.Nullable(Of Date)
            Get
                Return Me.modifiedField
            End Get
            Set
                Me.modifiedField = value
            End Set
        End Property

        ''' <summary>
        ''' Written as a single text element; this class never parses it into IDs.
        ''' </summary>
        Public Property Hidden_ItemCategoryIDs() As String
            Get
                Return Me.hidden_ItemCategoryIDsField
            End Get
            Set
                Me.hidden_ItemCategoryIDsField = value
            End Set
        End Property

        ''' <summary>
        ''' No check ties the code to the symbol; a round trip returns both exactly as set.
        ''' </summary>
        Public Property CurrencyCode() As String
            Get
                Return Me.currencyCodeField
            End Get
            Set
                Me.currencyCodeField = value
            End Set
        End Property

        Public Property CurrencySymbol() As String
            Get
                Return Me.currencySymbolField
            End Get
            Set
                Me.currencySymbolField = value
            End Set
        End Property

        ''' <summary>
        ''' Same nil handling as the other nullable default IDs; Nothing stays distinct from 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public Property Default_PaymentMethodID() As System.Nullable(Of Integer)
            Get
                Return Me.default_PaymentMethodIDField
            End Get
            Set
                Me.default_PaymentMethodIDField = value
            End Set
        End Property

        ''' <summary>
        ''' A reference type without IsNullable, so a Nothing value is left out of the XML rather
        ''' than written as nil.
        ''' </summary>
        Public Property Code() As String
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
            End Set
        End Property

        ''' <summary>
        ''' Passed through unchanged; no format or length is enforced.
        ''' </summary>
        Public Property Business_Registration_Number() As String
            Get
                Return Me.business_Registration_NumberField
            End Get
            Set
                Me.business_Registration_NumberField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Has the same serialization attributes as Customer. It holds one definition record: names, a
    ''' Data_Types value, three Boolean switches, a Data_List string, a status and a modified time.
    ''' It has no nested objects or arrays, so each property maps to a single element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.mobilesales.example/")>  _
    Public Class CustomFields

        ''' <summary>
        ''' A missing ID element reads back as 0, as in Customer.
        ''' </summary>
        Private idField As Integer

        Private nameField As String

        Private table_NameField As String

        Private display_NameField As String

        ''' <summary>
        ''' Typed as Data_Types. The value XmlSerializer reads or writes depends on how that type
        ''' serializes, which this class doesn't change.
        ''' </summary>
        Private data_TypeField As Data_Types

        ''' <summary>
        ''' Recommended, Read_Only and Display are independent flags. Each defaults to False and is
        ''' always written.
        ''' </summary>
        Private recommendedField As Boolean

        Private read_OnlyField As Boolean

        Private displayField As Boolean

        ''' <summary>
        ''' A String, not the Data_List type that Customer's list slots use; only the names match.
        ''' </summary>
        Private data_ListField As String

        Private statusField As Integer

        ''' <summary>
        ''' A plain Date, so it can't be empty. A missing element reads back as Date.MinValue,
        ''' midnight on 1 January of year 1, and an unset value is written as that date.
        ''' </summary>
        Private modifiedField As Date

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

        Public Property Table_Name() As String
            Get
                Return Me.table_NameField
            End Get
            Set
                Me.table_NameField = value
            End Set
        End Property

        Public Property Display_Name() As String
            Get
                Return Me.display_NameField
            End Get
            Set
                Me.display_NameField = value
            End Set
        End Property

        ''' <summary>
        ''' Stores the Data_Types value as given; no conversion or range check happens here.
        ''' </summary>
        Public Property Data_Type() As Data_Types
            Get
                Return Me.data_TypeField
            End Get
            Set
                Me.data_TypeField = value
            End Set
        End Property

        Public Property Recommended() As Boolean
            Get
                Return Me.recommendedField
            End Get
            Set
                Me.recommendedField = value
            End Set
        End Property

        ''' <summary>
        ''' Only stores the flag; none of these setters reads it, so it doesn't stop other
        ''' properties from being changed.
        ''' </summary>
        Public Property Read_Only() As Boolean
            Get
                Return Me.read_OnlyField
            End Get
            Set
                Me.read_OnlyField = value
            End Set
        End Property

        Public Property Display() As Boolean
            Get
                Return Me.displayField
            End Get
            Set
                Me.displayField = value
            End Set
        End Property

        ''' <summary>
        ''' Passed through as text; nothing here looks up or parses a list from it.
        ''' </summary>
        Public Property Data_List() As String
            Get
                Return Me.data_ListField
            End Get
            Set
                Me.data_ListField = value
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
    End Class

    ''' <summary>
    ''' Has the same serialization attributes as Customer. It carries a template's identity plus
    ''' four integer size values and a font code. The class computes nothing from these numbers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.mobilesales.example/")>  _
    Public Class PrintTemplate

        Private idField As Integer

        ''' <summary>
        ''' A plain Integer owner ID; 0 when absent on read.
        ''' </summary>
        Private companyIDField As Integer

        Private nameField As String

        Private displayNameField As String

        ''' <summary>
        ''' Passed through as text; this class doesn't check or interpret it.
        ''' </summary>
        Private fontCodeField As String

        ''' <summary>
        ''' PageWidth, CharacterWidth, CharacterGapWidth and CharacterHeight are independent
        ''' Integers with no checks. A missing element leaves 0, and negative values are accepted as
        ''' they are.
        ''' </summary>
        Private pageWidthField As Integer

        Private characterWidthField As Integer

        Private characterGapWidthField As Integer

        Private characterHeightField As Integer

        Private statusField As Integer

        ''' <summary>
        ''' Nullable here, unlike the survey classes, so an absent date stays Nothing.
        ''' </summary>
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

        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property

        Public Property DisplayName() As String
            Get
                Return Me.displayNameField
            End Get
            Set
                Me.displayNameField = value
            End Set
        End Property

        Public Property FontCode() As String
            Get
                Return Me.fontCodeField
            End Get
            Set
                Me.fontCodeField = value
            End Set
        End Property

        ''' <summary>
        ''' Keeps whatever Integer it receives; no minimum or maximum is applied.
        ''' </summary>
        Public Property PageWidth() As Integer
            Get
                Return Me.pageWidthField
            End Get
            Set
                Me.pageWidthField = value
            End Set
        End Property

        Public Property CharacterWidth() As Integer
            Get
                Return Me.characterWidthField
            End Get
            Set
                Me.characterWidthField = value
            End Set
        End Property

        Public Property CharacterGapWidth() As Integer
            Get
                Return Me.characterGapWidthField
            End Get
            Set
                Me.characterGapWidthField = value
            End Set
        End Property

        Public Property CharacterHeight() As Integer
            Get
                Return Me.characterHeightField
            End Get
            Set
                Me.characterHeightField = value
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
        ''' Same nil handling as Customer.Modified.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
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
    ''' Has the same serialization attributes as Customer. It holds one image's bytes together with
    ''' its size, its owning result's ID, an optional sort position and status fields. The image
    ''' links to a SurveyResult only through the integer SurveyResultID; nothing in either class
    ''' checks that the ID matches.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.mobilesales.example/")>  _
    Public Class SurveyResultImage

        Private idField As Integer

        Private companyIDField As Integer

        ''' <summary>
        ''' Refers to a SurveyResult by number only; 0 when absent on read.
        ''' </summary>
        Private surveyResultIDField As Integer

        ''' <summary>
        ''' The raw image bytes, Nothing until set.
        ''' </summary>
        Private file_DataField() As Byte

        ''' <summary>
        ''' A Long kept apart from File_Data. Setting one never updates the other, so after
        ''' assigning a 2048-byte array, File_Size stays 0 until it is set as well.
        ''' </summary>
        Private file_SizeField As Long

        Private remote_CodeField As String

        Private statusField As Integer

        Private modifiedField As Date

        ''' <summary>
        ''' Nullable, unlike SurveyQuestion.Sort_Order. An image can have no position, which stays
        ''' distinct from position 0.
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

        Public Property SurveyResultID() As Integer
            Get
                Return Me.surveyResultIDField
            End Get
            Set
                Me.surveyResultIDField = value
            End Set
        End Property

        ''' <summary>
        ''' The base64Binary data type writes the bytes as base64 text, four characters per three
        ''' bytes, padded. A 2048-byte image becomes 683 groups of four, or 2732 characters.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property File_Data() As Byte()
            Get
                ' Returns the stored array, not a copy, so editing it changes this image's data
                ' without touching File_Size.
                Return Me.file_DataField
            End Get
            Set
                ' Stores the caller's array reference as it is and leaves File_Size unchanged.
                Me.file_DataField = value
            End Set
        End Property

        ''' <summary>
        ''' Passed through as given; no check compares it with the actual array length.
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
        ''' Same nil handling as Customer's nullable IDs; Nothing is written as a nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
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
    ''' Has the same serialization attributes as Customer. It holds one answer as text, tied to a
    ''' result and a question by two integer IDs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.mobilesales.example/")>  _
    Public Class SurveyResultAnswer

        Private idField As Integer

        ''' <summary>
        ''' Not linked to any containing SurveyResult. An answer inside a result's array keeps
        ''' whatever SurveyResultID it was given.
        ''' </summary>
        Private surveyResultIDField As Integer

        ''' <summary>
        ''' Points at a SurveyQuestion by number; the class holds no reference to the question
        ''' itself.
        ''' </summary>
        Private surveyQuestionIDField As Integer

        ''' <summary>
        ''' Every answer travels as a String whatever the question's Question_Type. This class
        ''' performs no conversion or validation.
        ''' </summary>
        Private answerField As String

        Private statusField As Integer

        Private modifiedField As Date

        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property

        Public Property SurveyResultID() As Integer
            Get
                Return Me.surveyResultIDField
            End Get
            Set
                Me.surveyResultIDField = value
            End Set
        End Property

        Public Property SurveyQuestionID() As Integer
            Get
                Return Me.surveyQuestionIDField
            End Get
            Set
                Me.surveyQuestionIDField = value
            End Set
        End Property

        ''' <summary>
        ''' Stored and returned unchanged; Nothing is left out of the XML, and an empty string is
        ''' written as an empty element.
        ''' </summary>
        Public Property Answer() As String
            Get
                Return Me.answerField
            End Get
            Set
                Me.answerField = value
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
    End Class

    ''' <summary>
    ''' Has the same serialization attributes as Customer. It holds one completed survey for a
    ''' customer, with its answers nested as an array. CustomerID, SurveyID, SurveyResultStatusID
    ''' and JSUserID are plain integers; nothing here checks that they point at existing records.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.mobilesales.example/")>  _
    Public Class SurveyResult

        Private idField As Integer

        ''' <summary>
        ''' The customer link is by number only; 0 when absent on read.
        ''' </summary>
        Private customerIDField As Integer

        Private surveyIDField As Integer

        ''' <summary>
        ''' A plain Date, so a missing element reads back as Date.MinValue rather than Nothing.
        ''' </summary>
        Private date_CreatedField As Date

        Private commentsField As String

        ''' <summary>
        ''' Refers to a SurveyResultStatus by ID. It is separate from the Integer Status field
        ''' further down, and the two are never compared or synchronized.
        ''' </summary>
        Private surveyResultStatusIDField As Integer

        ''' <summary>
        ''' A single user ID here, where Customer's JSUserID is an array.
        ''' </summary>
        Private jSUserIDField As Integer

        ''' <summary>
        ''' The answer objects, Nothing until assigned.
        ''' </summary>
        Private surveyResultAnswersField() As SurveyResultAnswer

        Private statusField As Integer

        Private modifiedField As Date

        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property

        Public Property CustomerID() As Integer
            Get
                Return Me.customerIDField
            End Get
            Set
                Me.customerIDField = value
            End Set
        End Property

        Public Property SurveyID() As Integer
            Get
                Return Me.surveyIDField
            End Get
            Set
                Me.surveyIDField = value
            End Set
        End Property

        Public Property Date_Created() As Date
            Get
                Return Me.date_CreatedField
            End Get
            Set
                Me.date_CreatedField = value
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

        Public Property SurveyResultStatusID() As Integer
            Get
                Return Me.surveyResultStatusIDField
            End Get
            Set
                Me.surveyResultStatusIDField = value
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

        ''' <summary>
        ''' Written as a SurveyResultAnswers wrapper with one SurveyResultAnswer child per entry.
        ''' Each answer carries its own SurveyResultID, which nothing here forces to equal this
        ''' result's ID, so code that builds a result has to keep the two in step itself.
        ''' </summary>
        Public Property SurveyResultAnswers() As SurveyResultAnswer()
            Get
                ' Returns the stored array, so replacing an element through it changes this
                ' result.
                Return Me.surveyResultAnswersField
            End Get
            Set
                Me.surveyResultAnswersField = value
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
        ''' A plain Date; an unset value is written as Date.MinValue.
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
    ''' Has the same serialization attributes as Customer. It holds one named status that
    ''' SurveyResult refers to through SurveyResultStatusID, together with two flags.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.mobilesales.example/")>  _
    Public Class SurveyResultStatus

        Private idField As Integer

        Private nameField As String

        ''' <summary>
        ''' Read_Only and Available_On_Device are separate flags with no rule between them; both
        ''' default to False.
        ''' </summary>
        Private read_OnlyField As Boolean

        Private available_On_DeviceField As Boolean

        Private statusField As Integer

        Private modifiedField As Date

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

        ''' <summary>
        ''' Only holds the flag; nothing in these classes reads it or blocks changes to a
        ''' SurveyResult that uses this status.
        ''' </summary>
        Public Property Read_Only() As Boolean
            Get
                Return Me.read_OnlyField
            End Get
            Set
                Me.read_OnlyField = value
            End Set
        End Property

        Public Property Available_On_Device() As Boolean
            Get
                Return Me.available_On_DeviceField
            End Get
            Set
                Me.available_On_DeviceField = value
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
    End Class

    ''' <summary>
    ''' Has the same serialization attributes as Customer. It holds one question, which belongs to a
    ''' Survey through SurveyID and is placed by an integer Sort_Order. Its type code and drop-down
    ''' options are kept as an Integer and a String without interpretation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.mobilesales.example/")>  _
    Public Class SurveyQuestion

        Private idField As Integer

        Private surveyIDField As Integer

        Private questionField As String

        ''' <summary>
        ''' A plain Integer with no defined set of values here; 0 when absent on read.
        ''' </summary>
        Private question_TypeField As Integer

        ''' <summary>
        ''' A non-nullable Integer. Two questions may share a value, and a missing element reads as
        ''' 0, which sorts it with any other question at 0.
        ''' </summary>
        Private sort_OrderField As Integer

        ''' <summary>
        ''' Kept as one String; this class neither splits it into options nor checks it against
        ''' Question_Type.
        ''' </summary>
        Private dropDownOptionsField As String

        Private statusField As Integer

        Private modifiedField As Date

        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property

        Public Property SurveyID() As Integer
            Get
                Return Me.surveyIDField
            End Get
            Set
                Me.surveyIDField = value
            End Set
        End Property

        Public Property Question() As String
            Get
                Return Me.questionField
            End Get
            Set
                Me.questionField = value
            End Set
        End Property

        Public Property Question_Type() As Integer
            Get
                Return Me.question_TypeField
            End Get
            Set
                Me.question_TypeField = value
            End Set
        End Property

        Public Property Sort_Order() As Integer
            Get
                Return Me.sort_OrderField
            End Get
            Set
                Me.sort_OrderField = value
            End Set
        End Property

        ''' <summary>
        ''' Passed through unchanged; Nothing is omitted from the XML.
        ''' </summary>
        Public Property DropDownOptions() As String
            Get
                Return Me.dropDownOptionsField
            End Get
            Set
                Me.dropDownOptionsField = value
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
    End Class

    ''' <summary>
    ''' Has the same serialization attributes as Customer. It holds only an ID, a name, a status and
    ''' a modified time. It keeps no list of its questions; SurveyQuestion and SurveyResult point
    ''' back to it through their SurveyID values.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.mobilesales.example/")>  _
    Public Class Survey

        Private idField As Integer

        Private nameField As String

        Private statusField As Integer

        ''' <summary>
        ''' A plain Date like the other survey records; Date.MinValue when absent on read.
        ''' </summary>
        Private modifiedField As Date

        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property

        ''' <summary>
        ''' Passed through as text; nothing checks that survey names are unique.
        ''' </summary>
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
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
    End Class

End Namespace
