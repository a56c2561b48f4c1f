' Holds an order record as plain data for exchange through XML serialization. Order carries the
' scalar order details, separate customer, delivery and billing contact blocks, ten slots each of
' custom text, number, date, flag and list values, and arrays of OrderItem and OrderPayment.
' Data_List carries the two strings used by each custom list slot. Every property passes straight
' through to a private backing field, with no validation, computation or cross-field check, so
' keeping related values consistent is up to the code that fills the object. The IsNullable flags
' decide whether an unset nullable value travels as an explicit nil element or is left out. No
' member depends on call order, so an instance can be filled in any sequence before it is
' serialized.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws
    
    ''' <summary>
    ''' Serializable lets runtime serializers copy the private backing fields directly, while
    ''' XmlSerializer works only through the public read/write properties, so a new member needs
    ''' both a field and a property to travel both ways. DebuggerStepThrough makes the debugger step
    ''' over these accessors rather than into them. The XmlType namespace qualifies the Order type,
    ''' and changing it changes the qualified names the serializer writes and accepts.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.jobsync.com.au/")>  _
    Public Class Order
        
        ''' <summary>
        ''' Backing fields hold exactly what the setters receive. Until they are assigned or
        ''' deserialized, value-type fields keep their defaults (0, False, or Nothing for the
        ''' nullable ones), Date fields hold Date.MinValue, and reference fields hold Nothing.
        ''' </summary>
        Private idField As Integer
        
        Private customerIDField As Integer
        
        Private signature_NameField As String
        
        ''' <summary>
        ''' This is a plain Date rather than a Nullable, so it has no unset state. A new Order
        ''' reports 0001-01-01 00:00:00 here until it is assigned, and that value is serialized like
        ''' any real date.
        ''' </summary>
        Private date_CreatedField As Date
        
        ''' <summary>
        ''' This is Nullable, so an order can carry no closing date at all. Date_Due cannot do that,
        ''' because it is a plain Date.
        ''' </summary>
        Private date_ClosedField As System.Nullable(Of Date)
        
        Private tax_PayableField As Boolean
        
        Private paymentTermsIDField As Integer
        
        Private jSUserIDField As Integer
        
        ''' <summary>
        ''' This is stored as Decimal, while the freight amount and the item totals use Double. In
        ''' Visual Basic an expression that mixes the two widens to Double, so Discount_Amount +
        ''' Freight_Amount is computed in binary floating point.
        ''' </summary>
        Private discount_AmountField As Decimal
        
        Private conditionsField As String
        
        Private delivery_DateField As System.Nullable(Of Date)
        
        Private commentsField As String
        
        Private purchase_Order_NoField As String
        
        Private jobStatusIDField As Integer
        
        Private freightIDField As Integer
        
        Private orderTypeIDField As Integer
        
        Private orderTypeNameField As String
        
        ''' <summary>
        ''' Double cannot hold most decimal fractions exactly. Storing 0.1 and adding 0.2 gives
        ''' 0.30000000000000004, while the same sum in Decimal is exactly 0.3.
        ''' </summary>
        Private freight_AmountField As Double
        
        Private freight_Tax_AmountField As Decimal
        
        Private created_ByField As Integer
        
        Private remote_CodeField As String
        
        Private freight_NameField As String
        
        Private paymentTerms_NameField As String
        
        Private date_DueField As Date
        
        Private customer_NameField As String
        
        Private customer_First_NameField As String
        
        Private customer_Last_NameField As String
        
        Private customer_Delivery_NameField As String
        
        Private customer_Delivery_First_NameField As String
        
        Private customer_Delivery_Last_NameField As String
        
        Private customer_Delivery_EmailField As String
        
        Private customer_Delivery_PhoneField As String
        
        Private customer_Delivery_Address_Line_1Field As String
        
        Private customer_Delivery_Address_Line_2Field As String
        
        Private customer_Delivery_SuburbField As String
        
        Private customer_Delivery_StateField As String
        
        Private customer_Delivery_CountryField As String
        
        Private customer_Delivery_PostcodeField As String
        
        Private customer_Billing_NameField As String
        
        Private customer_Billing_First_NameField As String
        
        Private customer_Billing_Last_NameField As String
        
        Private customer_Billing_EmailField As String
        
        Private customer_Billing_PhoneField As String
        
        Private customer_Billing_Address_Line_1Field As String
        
        Private customer_Billing_Address_Line_2Field As String
        
        Private customer_Billing_SuburbField As String
        
        Private customer_Billing_StateField As String
        
        Private customer_Billing_CountryField As String
        
        Private customer_Billing_PostcodeField As String
        
        Private customer_Remote_CodeField As String
        
        Private last_Modified_ByField As Integer
        
        ''' <summary>
        ''' This is a stored value only. Nothing in the class derives it from orderItemsField, so it
        ''' holds whatever the sender or caller last set.
        ''' </summary>
        Private itemAndServiceTotalValueField As Double
        
        Private itemAndServiceTotalTaxField As Double
        
        Private hold_CreditField As Boolean
        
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
        ''' The ten custom numeric slots are Nullable(Of Double), so having no value stays distinct
        ''' from 0. Their properties carry IsNullable, so a Nothing value is written as an element
        ''' marked xsi:nil rather than left out.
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
        ''' The ten custom date slots are nullable for the same reason as the numeric ones: an unset
        ''' date is Nothing rather than Date.MinValue.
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
        ''' Each custom flag has three states: Nothing, False and True. Nothing is not treated as
        ''' False, so reading .Value without checking HasValue throws InvalidOperationException when
        ''' the slot is empty.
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
        ''' Each custom list slot holds one Data_List reference, not an array. Its property carries
        ''' no IsNullable flag, so a Nothing value leaves the element out of the XML entirely.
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
        ''' An array is serialized as a wrapper element named after the property, with one child
        ''' element per entry named after the item type. An array of length 0 still writes the empty
        ''' wrapper, while Nothing writes no wrapper at all.
        ''' </summary>
        Private orderItemsField() As OrderItem
        
        ''' <summary>
        ''' Payments follow the same wrapper rule as orderItemsField. The class keeps no link
        ''' between payment amounts and any total field.
        ''' </summary>
        Private orderPaymentsField() As OrderPayment
        
        ''' <summary>
        ''' This integer is separate from jobStatusIDField, and the class keeps no link between the
        ''' two, so setting one leaves the other unchanged.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' This is a plain Date, so it is always serialized. An instance that never had it assigned
        ''' sends Date.MinValue.
        ''' </summary>
        Private modifiedField As Date
        
        ''' <summary>
        ''' This flag is nullable, so an order can leave it undetermined. On the wire, undetermined
        ''' appears as a nil element rather than false.
        ''' </summary>
        Private isWebOrderField As System.Nullable(Of Boolean)
        
        Private numberField As String
        
        Private currencyCodeField As String
        
        Private currencySymbolField As String
        
        ''' <summary>
        ''' Each accessor pair below only reads or writes its backing field. A setter accepts any
        ''' value, including zero or negative IDs. The XmlSerializer calls these setters while
        ''' reading XML, so any check added to a setter also runs during deserialization and can
        ''' make reading fail.
        ''' </summary>
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This holds only the key. The customer name and address properties are separate copies
        ''' and are not refreshed when this value changes.
        ''' </summary>
        Public Property CustomerID() As Integer
            Get
                Return Me.customerIDField
            End Get
            Set
                Me.customerIDField = value
            End Set
        End Property
        
        Public Property Signature_Name() As String
            Get
                Return Me.signature_NameField
            End Get
            Set
                Me.signature_NameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The serializer writes a Date together with its Kind: a Utc value gets a trailing Z, a
        ''' Local value gets the local offset, and an Unspecified value gets no zone. The same
        ''' instant can therefore travel in different forms depending on how the Date was created.
        ''' </summary>
        Public Property Date_Created() As Date
            Get
                Return Me.date_CreatedField
            End Get
            Set
                Me.date_CreatedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsNullable makes a Nothing value serialize as an explicit nil element. When reading, a
        ''' nil element sets the property back to Nothing, while an absent element leaves the field
        ''' as it was, which for a new instance is Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Date_Closed() As System.Nullable(Of Date)
            Get
                Return Me.date_ClosedField
            End Get
            Set
                Me.date_ClosedField = value
            End Set
        End Property
        
        Public Property Tax_Payable() As Boolean
            Get
                Return Me.tax_PayableField
            End Get
            Set
                Me.tax_PayableField = value
            End Set
        End Property
        
        Public Property PaymentTermsID() As Integer
            Get
                Return Me.paymentTermsIDField
            End Get
            Set
                Me.paymentTermsIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is an integer distinct from Created_By and Last_Modified_By, and the class does not
        ''' relate the three.
        ''' </summary>
        Public Property JSUserID() As Integer
            Get
                Return Me.jSUserIDField
            End Get
            Set
                Me.jSUserIDField = value
            End Set
        End Property
        
        Public Property Discount_Amount() As Decimal
            Get
                Return Me.discount_AmountField
            End Get
            Set
                Me.discount_AmountField = value
            End Set
        End Property
        
        Public Property Conditions() As String
            Get
                Return Me.conditionsField
            End Get
            Set
                Me.conditionsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This follows the same nil rule as Date_Closed: an order with no delivery date sends an
        ''' element marked nil, not an omitted one and not Date.MinValue.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Delivery_Date() As System.Nullable(Of Date)
            Get
                Return Me.delivery_DateField
            End Get
            Set
                Me.delivery_DateField = value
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
        
        Public Property Purchase_Order_No() As String
            Get
                Return Me.purchase_Order_NoField
            End Get
            Set
                Me.purchase_Order_NoField = value
            End Set
        End Property
        
        Public Property JobStatusID() As Integer
            Get
                Return Me.jobStatusIDField
            End Get
            Set
                Me.jobStatusIDField = value
            End Set
        End Property
        
        Public Property FreightID() As Integer
            Get
                Return Me.freightIDField
            End Get
            Set
                Me.freightIDField = value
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
        
        Public Property OrderTypeName() As String
            Get
                Return Me.orderTypeNameField
            End Get
            Set
                Me.orderTypeNameField = value
            End Set
        End Property
        
        Public Property Freight_Amount() As Double
            Get
                Return Me.freight_AmountField
            End Get
            Set
                Me.freight_AmountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is Decimal, unlike Freight_Amount, which is Double. The sum Freight_Amount +
        ''' Freight_Tax_Amount therefore evaluates as Double unless one side is converted first.
        ''' </summary>
        Public Property Freight_Tax_Amount() As Decimal
            Get
                Return Me.freight_Tax_AmountField
            End Get
            Set
                Me.freight_Tax_AmountField = value
            End Set
        End Property
        
        Public Property Created_By() As Integer
            Get
                Return Me.created_ByField
            End Get
            Set
                Me.created_ByField = value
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
        
        Public Property Freight_Name() As String
            Get
                Return Me.freight_NameField
            End Get
            Set
                Me.freight_NameField = value
            End Set
        End Property
        
        Public Property PaymentTerms_Name() As String
            Get
                Return Me.paymentTerms_NameField
            End Get
            Set
                Me.paymentTerms_NameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike Date_Closed and Delivery_Date, this is not nullable, so it is always written. An
        ''' unassigned due date goes out as 0001-01-01.
        ''' </summary>
        Public Property Date_Due() As Date
            Get
                Return Me.date_DueField
            End Get
            Set
                Me.date_DueField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The customer, delivery and billing name groups are independent strings, and none is
        ''' derived from another. Changing the billing details leaves the delivery details
        ''' untouched.
        ''' </summary>
        Public Property Customer_Name() As String
            Get
                Return Me.customer_NameField
            End Get
            Set
                Me.customer_NameField = value
            End Set
        End Property
        
        Public Property Customer_First_Name() As String
            Get
                Return Me.customer_First_NameField
            End Get
            Set
                Me.customer_First_NameField = value
            End Set
        End Property
        
        Public Property Customer_Last_Name() As String
            Get
                Return Me.customer_Last_NameField
            End Get
            Set
                Me.customer_Last_NameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A string left as Nothing is omitted from the XML, because these properties lack
        ''' IsNullable. When reading, a missing element leaves Nothing, while an element that is
        ''' present but empty gives an empty string, so callers can see either.
        ''' </summary>
        Public Property Customer_Delivery_Name() As String
            Get
                Return Me.customer_Delivery_NameField
            End Get
            Set
                Me.customer_Delivery_NameField = value
            End Set
        End Property
        
        Public Property Customer_Delivery_First_Name() As String
            Get
                Return Me.customer_Delivery_First_NameField
            End Get
            Set
                Me.customer_Delivery_First_NameField = value
            End Set
        End Property
        
        Public Property Customer_Delivery_Last_Name() As String
            Get
                Return Me.customer_Delivery_Last_NameField
            End Get
            Set
                Me.customer_Delivery_Last_NameField = value
            End Set
        End Property
        
        Public Property Customer_Delivery_Email() As String
            Get
                Return Me.customer_Delivery_EmailField
            End Get
            Set
                Me.customer_Delivery_EmailField = value
            End Set
        End Property
        
        Public Property Customer_Delivery_Phone() As String
            Get
                Return Me.customer_Delivery_PhoneField
            End Get
            Set
                Me.customer_Delivery_PhoneField = value
            End Set
        End Property
        
        Public Property Customer_Delivery_Address_Line_1() As String
            Get
                Return Me.customer_Delivery_Address_Line_1Field
            End Get
            Set
                Me.customer_Delivery_Address_Line_1Field = value
            End Set
        End Property
        
        Public Property Customer_Delivery_Address_Line_2() As String
            Get
                Return Me.customer_Delivery_Address_Line_2Field
            End Get
            Set
                Me.customer_Delivery_Address_Line_2Field = value
            End Set
        End Property
        
        Public Property Customer_Delivery_Suburb() As String
            Get
                Return Me.customer_Delivery_SuburbField
            End Get
            Set
                Me.customer_Delivery_SuburbField = value
            End Set
        End Property
        
        Public Property Customer_Delivery_State() As String
            Get
                Return Me.customer_Delivery_StateField
            End Get
            Set
                Me.customer_Delivery_StateField = value
            End Set
        End Property
        
        Public Property Customer_Delivery_Country() As String
            Get
                Return Me.customer_Delivery_CountryField
            End Get
            Set
                Me.customer_Delivery_CountryField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Postcodes are kept as String, so leading zeros and non-digit characters survive the
        ''' round trip. Converting to a number would lose the leading zero in 0800, for example.
        ''' </summary>
        Public Property Customer_Delivery_Postcode() As String
            Get
                Return Me.customer_Delivery_PostcodeField
            End Get
            Set
                Me.customer_Delivery_PostcodeField = value
            End Set
        End Property
        
        Public Property Customer_Billing_Name() As String
            Get
                Return Me.customer_Billing_NameField
            End Get
            Set
                Me.customer_Billing_NameField = value
            End Set
        End Property
        
        Public Property Customer_Billing_First_Name() As String
            Get
                Return Me.customer_Billing_First_NameField
            End Get
            Set
                Me.customer_Billing_First_NameField = value
            End Set
        End Property
        
        Public Property Customer_Billing_Last_Name() As String
            Get
                Return Me.customer_Billing_Last_NameField
            End Get
            Set
                Me.customer_Billing_Last_NameField = value
            End Set
        End Property
        
        Public Property Customer_Billing_Email() As String
            Get
                Return Me.customer_Billing_EmailField
            End Get
            Set
                Me.customer_Billing_EmailField = value
            End Set
        End Property
        
        Public Property Customer_Billing_Phone() As String
            Get
                Return Me.customer_Billing_PhoneField
            End Get
            Set
                Me.customer_Billing_PhoneField = value
            End Set
        End Property
        
        Public Property Customer_Billing_Address_Line_1() As String
            Get
                Return Me.customer_Billing_Address_Line_1Field
            End Get
            Set
                Me.customer_Billing_Address_Line_1Field = value
            End Set
        End Property
        
        Public Property Customer_Billing_Address_Line_2() As String
            Get
                Return Me.customer_Billing_Address_Line_2Field
            End Get
            Set
                Me.customer_Billing_Address_Line_2Field = value
            End Set
        End Property
        
        Public Property Customer_Billing_Suburb() As String
            Get
                Return Me.customer_Billing_SuburbField
            End Get
            Set
                Me.customer_Billing_SuburbField = value
            End Set
        End Property
        
        Public Property Customer_Billing_State() As String
            Get
                Return Me.customer_Billing_StateField
            End Get
            Set
                Me.customer_Billing_StateField = value
            End Set
        End Property
        
        Public Property Customer_Billing_Country() As String
            Get
                Return Me.customer_Billing_CountryField
            End Get
            Set
                Me.customer_Billing_CountryField = value
            End Set
        End Property
        
        Public Property Customer_Billing_Postcode() As String
            Get
                Return Me.customer_Billing_PostcodeField
            End Get
            Set
                Me.customer_Billing_PostcodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is a separate value from Remote_Code on the order itself. Setting one does not set
        ''' the other.
        ''' </summary>
        Public Property Customer_Remote_Code() As String
            Get
                Return Me.customer_Remote_CodeField
            End Get
            Set
                Me.customer_Remote_CodeField = value
            End Set
        End Property
        
        Public Property Last_Modified_By() As Integer
            Get
                Return Me.last_Modified_ByField
            End Get
            Set
                Me.last_Modified_ByField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter returns the stored value only. If OrderItems changes, this total does not
        ''' follow it.
        ''' </summary>
        Public Property ItemAndServiceTotalValue() As Double
            Get
                Return Me.itemAndServiceTotalValueField
            End Get
            Set
                Me.itemAndServiceTotalValueField = value
            End Set
        End Property
        
        Public Property ItemAndServiceTotalTax() As Double
            Get
                Return Me.itemAndServiceTotalTaxField
            End Get
            Set
                Me.itemAndServiceTotalTaxField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is a plain Boolean, so it is always serialized. It defaults to False when it is
        ''' never set or the element is absent.
        ''' </summary>
        Public Property Hold_Credit() As Boolean
            Get
                Return Me.hold_CreditField
            End Get
            Set
                Me.hold_CreditField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The ten numbered text slots follow the same pattern. The slot number is part of the
        ''' element name, so renaming or renumbering a property changes which element it binds to.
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
        ''' With IsNullable, an empty custom number travels as a nil element. On reading, nil gives
        ''' Nothing and a number gives that Double, so 0 and "no value" stay apart.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Custom_Float_1() As System.Nullable(Of Double)
            Get
                Return Me.custom_Float_1Field
            End Get
            Set
                Me.custom_Float_1Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Custom_Float_2() As System.Nullable(Of Double)
            Get
                Return Me.custom_Float_2Field
            End Get
            Set
                Me.custom_Float_2Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Custom_Float_3() As System.Nullable(Of Double)
            Get
                Return Me.custom_Float_3Field
            End Get
            Set
                Me.custom_Float_3Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Custom_Float_4() As System.Nullable(Of Double)
            Get
                Return Me.custom_Float_4Field
            End Get
            Set
                Me.custom_Float_4Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Custom_Float_5() As System.Nullable(Of Double)
            Get
                Return Me.custom_Float_5Field
            End Get
            Set
                Me.custom_Float_5Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Custom_Float_6() As System.Nullable(Of Double)
            Get
                Return Me.custom_Float_6Field
            End Get
            Set
                Me.custom_Float_6Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Custom_Float_7() As System.Nullable(Of Double)
            Get
                Return Me.custom_Float_7Field
            End Get
            Set
                Me.custom_Float_7Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Custom_Float_8() As System.Nullable(Of Double)
            Get
                Return Me.custom_Float_8Field
            End Get
            Set
                Me.custom_Float_8Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Custom_Float_9() As System.Nullable(Of Double)
            Get
                Return Me.custom_Float_9Field
            End Get
            Set
                Me.custom_Float_9Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Custom_Float_10() As System.Nullable(Of Double)
            Get
                Return Me.custom_Float_10Field
            End Get
            Set
                Me.custom_Float_10Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' An empty custom date travels as a nil element under the same rule, and a set date
        ''' follows the same Kind-dependent format as Date_Created.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Custom_DateTime_1() As System.Nullable(Of Date)
            Get
                Return Me.custom_DateTime_1Field
            End Get
            Set
                Me.custom_DateTime_1Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Custom_DateTime_2() As System.Nullable(Of Date)
            Get
                Return Me.custom_DateTime_2Field
            End Get
            Set
                Me.custom_DateTime_2Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Custom_DateTime_3() As System.Nullable(Of Date)
            Get
                Return Me.custom_DateTime_3Field
            End Get
            Set
                Me.custom_DateTime_3Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Custom_DateTime_4() As System.Nullable(Of Date)
            Get
                Return Me.custom_DateTime_4Field
            End Get
            Set
                Me.custom_DateTime_4Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Custom_DateTime_5() As System.Nullable(Of Date)
            Get
                Return Me.custom_DateTime_5Field
            End Get
            Set
                Me.custom_DateTime_5Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Custom_DateTime_6() As System.Nullable(Of Date)
            Get
                Return Me.custom_DateTime_6Field
            End Get
            Set
                Me.custom_DateTime_6Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Custom_DateTime_7() As System.Nullable(Of Date)
            Get
                Return Me.custom_DateTime_7Field
            End Get
            Set
                Me.custom_DateTime_7Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Custom_DateTime_8() As System.Nullable(Of Date)
            Get
                Return Me.custom_DateTime_8Field
            End Get
            Set
                Me.custom_DateTime_8Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Custom_DateTime_9() As System.Nullable(Of Date)
            Get
                Return Me.custom_DateTime_9Field
            End Get
            Set
                Me.custom_DateTime_9Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Custom_DateTime_10() As System.Nullable(Of Date)
            Get
                Return Me.custom_DateTime_10Field
            End Get
            Set
                Me.custom_DateTime_10Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' An empty custom flag travels as nil, so a receiver can tell "not answered" from false.
        ''' When reading, an absent element leaves Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Custom_Bit_1() As System.Nullable(Of Boolean)
            Get
                Return Me.custom_Bit_1Field
            End Get
            Set
                Me.custom_Bit_1Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Custom_Bit_2() As System.Nullable(Of Boolean)
            Get
                Return Me.custom_Bit_2Field
            End Get
            Set
                Me.custom_Bit_2Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Custom_Bit_3() As System.Nullable(Of Boolean)
            Get
                Return Me.custom_Bit_3Field
            End Get
            Set
                Me.custom_Bit_3Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Custom_Bit_4() As System.Nullable(Of Boolean)
            Get
                Return Me.custom_Bit_4Field
            End Get
            Set
                Me.custom_Bit_4Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Custom_Bit_5() As System.Nullable(Of Boolean)
            Get
                Return Me.custom_Bit_5Field
            End Get
            Set
                Me.custom_Bit_5Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Custom_Bit_6() As System.Nullable(Of Boolean)
            Get
                Return Me.custom_Bit_6Field
            End Get
            Set
                Me.custom_Bit_6Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Custom_Bit_7() As System.Nullable(Of Boolean)
            Get
                Return Me.custom_Bit_7Field
            End Get
            Set
                Me.custom_Bit_7Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Custom_Bit_8() As System.Nullable(Of Boolean)
            Get
                Return Me.custom_Bit_8Field
            End Get
            Set
                Me.custom_Bit_8Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Custom_Bit_9() As System.Nullable(Of Boolean)
            Get
                Return Me.custom_Bit_9Field
            End Get
            Set
                Me.custom_Bit_9Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Custom_Bit_10() As System.Nullable(Of Boolean)
            Get
                Return Me.custom_Bit_10Field
            End Get
            Set
                Me.custom_Bit_10Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter returns the stored Data_List reference itself. Editing its Text or Code
        ''' through this property changes the order's own value, and assigning one Data_List to two
        ''' slots makes them share it.
        ''' </summary>
        Public Property Custom_List_1() As Data_List
            Get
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
        ''' The getter returns the array itself, not a copy. Writing an element through the result
        ''' changes this order, and an array assigned here stays shared with the caller. Arrays have
        ''' a fixed length, so adding an item means building a new array and assigning it.
        ''' </summary>
        Public Property OrderItems() As OrderItem()
            Get
                Return Me.orderItemsField
            End Get
            Set
                Me.orderItemsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is shared by reference in the same way as OrderItems, and it is independent of any
        ''' total on the order.
        ''' </summary>
        Public Property OrderPayments() As OrderPayment()
            Get
                Return Me.orderPaymentsField
            End Get
            Set
                Me.orderPaymentsField = value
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
        ''' This is a plain Date, so it is always sent. An unset value goes out as 0001-01-01 rather
        ''' than being left out.
        ''' </summary>
        Public Property Modified() As Date
            Get
                Return Me.modifiedField
            End Get
            Set
                Me.modifiedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is a three-state flag, so an unknown value is sent as nil rather than false.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IsWebOrder() As System.Nullable(Of Boolean)
            Get
                Return Me.isWebOrderField
            End Get
            Set
                Me.isWebOrderField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is a string kept apart from the integer ID. The class neither generates it nor
        ''' checks that it matches ID.
        ''' </summary>
        Public Property Number() As String
            Get
                Return Me.numberField
            End Get
            Set
                Me.numberField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The code and the symbol are independent strings. Nothing ties one to the other, and no
        ''' amount property in the class refers to either.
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
    End Class
    
    ''' <summary>
    ''' This class carries the same serialization attributes and namespace as Order, so a Data_List
    ''' nested under any Custom_List element is read and written with the same qualified names. It
    ''' holds two strings and has no behaviour.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.jobsync.com.au/")>  _
    Public Class Data_List
        
        ''' <summary>
        ''' Both fields start as Nothing, and either may stay Nothing independently of the other.
        ''' </summary>
        Private textField As String
        
        Private codeField As String
        
        ''' <summary>
        ''' A Nothing value is left out of the XML. An instance with both strings unset still writes
        ''' its enclosing element whenever a parent slot holds it, and that is distinct from the
        ''' slot itself being Nothing.
        ''' </summary>
        Public Property Text() As String
            Get
                Return Me.textField
            End Get
            Set
                Me.textField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is stored and returned unchanged. The class neither checks it against Text nor
        ''' requires it to be unique across slots.
        ''' </summary>
        Public Property Code() As String
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
            End Set
        End Property
    End Class
End Namespace
