' Carries an order line, an order payment and an item image between this program and a SOAP web
' service through XmlSerializer. Each class holds only private fields behind get/set properties,
' with no logic. Whatever a caller assigns is exactly what is written to XML, and whatever a
' response holds is exactly what the properties return. The serializer builds instances through
' the implicit parameterless constructor and fills them one property at a time, so no call order
' is required. Nullable properties marked IsNullable travel as nil elements, while plain
' value-type properties are always written and default to zero or Date.MinValue. Option Strict Off
' lets this file convert between Double, Decimal and Integer implicitly.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws
    
    ''' <summary>
    ''' One order line in the shape the service exchanges. The XmlType namespace qualifies every
    ''' child element. If an incoming element uses a different namespace, it is not matched to these
    ''' properties, and the property keeps its default. Serializable lets runtime formatters copy an
    ''' instance field by field. DesignerCategory("code") makes the designer open the class as code
    ''' rather than as a design surface.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.jobsync.com.au/")>  _
    Public Class OrderItem
        
        ''' <summary>
        ''' This is an Integer, so an unset ID is 0 and is still written as an ID element holding 0.
        ''' A plain Integer has no nil form.
        ''' </summary>
        Private idField As Integer
        
        ''' <summary>
        ''' Strings carry no IsNullable flag here. A Nothing Name leaves the element out entirely,
        ''' while an empty string writes an empty element, so the two cases produce different XML.
        ''' </summary>
        Private nameField As String
        
        ''' <summary>
        ''' Links the line to an order by number only. Nothing here checks it against any
        ''' OrderPayment.OrderID or against a real order.
        ''' </summary>
        Private orderIDField As Integer
        
        Private itemIDField As Integer
        
        ''' <summary>
        ''' Decimal keeps base-ten amounts exact. For example, 0.1 plus 0.2 as Decimal is exactly
        ''' 0.3, whereas as Double it is 0.30000000000000004.
        ''' </summary>
        Private priceField As System.Nullable(Of Decimal)
        
        ''' <summary>
        ''' Quantity is a Double while Price is a Decimal. Multiplying them gives a Double, and with
        ''' Option Strict Off, assigning that product back to a Decimal compiles with a silent
        ''' conversion. For example, 19.99 times 3 first becomes the Double nearest 59.97 and then
        ''' becomes a Decimal.
        ''' </summary>
        Private quantityField As Double
        
        ''' <summary>
        ''' Unlike Price and Cost, this amount cannot be Nothing, so a line with no tax set is sent
        ''' as 0 rather than nil.
        ''' </summary>
        Private tax_AmountField As Decimal
        
        Private commentsField As String
        
        Private remote_CodeField As String
        
        Private taxCode_NameField As String
        
        ''' <summary>
        ''' Stored on its own and never derived from Tax_Amount or Price. The class does not
        ''' recompute one from the other, so keeping them consistent is left to whoever sets them.
        ''' </summary>
        Private taxCode_PercentageField As Double
        
        Private item_Unit_Of_SaleField As String
        
        ''' <summary>
        ''' This is a Decimal, while Quantity is a Double. Comparing or combining the two crosses
        ''' number types, and Option Strict Off lets that happen without an explicit conversion.
        ''' </summary>
        Private item_Sales_UnitsField As Decimal
        
        Private item_CodeField As String
        
        ''' <summary>
        ''' Discount_Value and Discount_Type are set independently. This class applies neither of
        ''' them to Applicable_Price, which is just another stored number.
        ''' </summary>
        Private discount_ValueField As Double
        
        Private discount_TypeField As Discount_Type
        
        Private applicable_PriceField As Double
        
        Private item_Remote_CodeField As String
        
        Private costField As System.Nullable(Of Decimal)
        
        ''' <summary>
        ''' This is the first of ten free-text slots that the class treats alike. Each slot goes out
        ''' under its own element name, such as Custom_Text_3, so moving a value to another slot
        ''' changes which element carries it.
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
        ''' This is the first of ten optional Double slots. Because they are Nullable, "no value"
        ''' and 0 stay distinct on the wire.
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
        ''' An optional Date slot. Unlike Modified, which always carries a date, an unset slot is
        ''' sent as nil.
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
        ''' A three-state flag that can be True, False or Nothing. Nothing is sent as nil, and code
        ''' that wants Nothing treated as False must do so itself, for example with
        ''' GetValueOrDefault(), which returns False.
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
        ''' Holds whatever Data_List instance the setter received. It is serialized using that
        ''' type's own mapping, under the element name Custom_List_1.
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
        ''' A bare Integer with no defined or checked values. Any number a caller sets is sent as
        ''' is.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' Not Nullable, so an unset value is Date.MinValue. XmlSerializer writes a Date as
        ''' xs:dateTime and adds a Z for Utc kind, the local offset for Local kind, or no offset for
        ''' Unspecified kind. The Kind of the assigned value therefore changes the text the service
        ''' receives.
        ''' </summary>
        Private modifiedField As Date
        
        ''' <summary>
        ''' Nothing is distinct from 0 here and is sent as nil. Code that sorts by reading .Value on
        ''' a Nothing Sort_Order throws InvalidOperationException.
        ''' </summary>
        Private sort_OrderField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Element names come from the property names, not the field names, so renaming a property
        ''' renames its XML element and stops it from matching the service. The serializer also
        ''' writes elements in the order the properties appear, so reordering them changes the
        ''' element sequence.
        ''' </summary>
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                ' Setters store the value without validation. Zero, negative or duplicate IDs are
                ' all accepted here.
                Me.idField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A Nothing Name is returned as Nothing; the getter does not substitute an empty string.
        ''' </summary>
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        Public Property OrderID() As Integer
            Get
                Return Me.orderIDField
            End Get
            Set
                Me.orderIDField = value
            End Set
        End Property
        
        Public Property ItemID() As Integer
            Get
                Return Me.itemIDField
            End Get
            Set
                Me.itemIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With IsNullable, a Nothing Price is written as an element marked xsi:nil="true" rather
        ''' than being dropped, and an incoming nil element reads back as Nothing. Reading
        ''' Price.Value while it is Nothing throws InvalidOperationException. HasValue checks for a
        ''' value first, and GetValueOrDefault returns 0 instead.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Price() As System.Nullable(Of Decimal)
            Get
                Return Me.priceField
            End Get
            Set
                ' There is no range check, so a negative price is stored and sent unchanged.
                Me.priceField = value
            End Set
        End Property
        
        Public Property Quantity() As Double
            Get
                Return Me.quantityField
            End Get
            Set
                ' A Double accepts NaN and infinity. They are stored as given, and the serializer
                ' writes them as NaN, INF or -INF.
                Me.quantityField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Always present in the XML. Because a Decimal has no Nothing state, 0 is the only way to
        ''' say "no tax" here.
        ''' </summary>
        Public Property Tax_Amount() As Decimal
            Get
                Return Me.tax_AmountField
            End Get
            Set
                Me.tax_AmountField = value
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
        
        ''' <summary>
        ''' A plain string with no link to Item_Remote_Code. The two are stored and sent
        ''' independently.
        ''' </summary>
        Public Property Remote_Code() As String
            Get
                Return Me.remote_CodeField
            End Get
            Set
                Me.remote_CodeField = value
            End Set
        End Property
        
        Public Property TaxCode_Name() As String
            Get
                Return Me.taxCode_NameField
            End Get
            Set
                Me.taxCode_NameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The class never applies this percentage, so the service receives it alongside Tax_Amount
        ''' exactly as set.
        ''' </summary>
        Public Property TaxCode_Percentage() As Double
            Get
                Return Me.taxCode_PercentageField
            End Get
            Set
                Me.taxCode_PercentageField = value
            End Set
        End Property
        
        Public Property Item_Unit_Of_Sale() As String
            Get
                Return Me.item_Unit_Of_SaleField
            End Get
            Set
                Me.item_Unit_Of_SaleField = value
            End Set
        End Property
        
        Public Property Item_Sales_Units() As Decimal
            Get
                Return Me.item_Sales_UnitsField
            End Get
            Set
                Me.item_Sales_UnitsField = value
            End Set
        End Property
        
        Public Property Item_Code() As String
            Get
                Return Me.item_CodeField
            End Get
            Set
                Me.item_CodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as a Double. The class never interprets it together with Discount_Type or
        ''' subtracts it from any price.
        ''' </summary>
        Public Property Discount_Value() As Double
            Get
                Return Me.discount_ValueField
            End Get
            Set
                Me.discount_ValueField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written under an element named Discount_Type, using whatever mapping that type has for
        ''' XML serialization.
        ''' </summary>
        Public Property Discount_Type() As Discount_Type
            Get
                Return Me.discount_TypeField
            End Get
            Set
                Me.discount_TypeField = value
            End Set
        End Property
        
        Public Property Applicable_Price() As Double
            Get
                Return Me.applicable_PriceField
            End Get
            Set
                Me.applicable_PriceField = value
            End Set
        End Property
        
        Public Property Item_Remote_Code() As String
            Get
                Return Me.item_Remote_CodeField
            End Get
            Set
                Me.item_Remote_CodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Works like Price: Nothing is sent as nil, and reading .Value while it is Nothing throws.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Cost() As System.Nullable(Of Decimal)
            Get
                Return Me.costField
            End Get
            Set
                Me.costField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing omits the element, and an empty string writes an empty one, as with Name.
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
        ''' IsNullable makes a Nothing slot appear as a nil element instead of disappearing, so the
        ''' receiver can tell "sent as empty" apart from "not sent".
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
        ''' A Nothing date is sent as nil. A set date follows the same Kind-dependent offset rules
        ''' as Modified.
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
        ''' Nothing is sent as nil. True and False are sent as the XML boolean text true and false.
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
        ''' The setter keeps the reference it is given. Changes a caller makes to that Data_List
        ''' afterwards show up here and in any later serialization.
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
        ''' The getter returns the stored number with no mapping, so callers see exactly what the
        ''' service sent.
        ''' </summary>
        Public Property Status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Always written. An item that was never assigned a value goes out as Date.MinValue rather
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
        ''' IsNullable sends Nothing as nil, so an unset order cannot be confused with an explicit
        ''' 0.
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
    ''' One payment against an order, linked by the OrderID and PaymentMethodID numbers.
    ''' PaymentMethod_Name is a separate string, and nothing here keeps it in step with
    ''' PaymentMethodID. Its attributes have the same effects as OrderItem's, including the
    ''' namespace match required for elements to bind.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.jobsync.com.au/")>  _
    Public Class OrderPayment
        
        ''' <summary>
        ''' Defaults to 0 when unset and is always written, like OrderItem.ID.
        ''' </summary>
        Private idField As Integer
        
        Private nameField As String
        
        Private paymentMethodIDField As Integer
        
        Private orderIDField As Integer
        
        ''' <summary>
        ''' Amount is a Double, so summing many payments builds up binary rounding error. For
        ''' example, ten payments of 0.1 add up to 0.9999999999999999, not 1. Converting each amount
        ''' to Decimal before summing keeps the total exact.
        ''' </summary>
        Private amountField As Double
        
        ''' <summary>
        ''' Stored separately from Amount. This class neither adds it to Amount nor checks its size.
        ''' </summary>
        Private cash_RoundingField As Double
        
        ''' <summary>
        ''' Optional, unlike Amount and Cash_Rounding. A Nothing surcharge is not the same as 0, and
        ''' code that adds it to totals must decide how to treat Nothing.
        ''' </summary>
        Private surcharge_AmountField As System.Nullable(Of Double)
        
        Private commentsField As String
        
        ''' <summary>
        ''' Not Nullable, so a payment built without setting this goes out as Date.MinValue rather
        ''' than as an empty or nil element.
        ''' </summary>
        Private date_ReceivedField As Date
        
        Private remote_CodeField As String
        
        Private paymentMethod_NameField As String
        
        Private statusField As Integer
        
        Private modifiedField As Date
        
        ''' <summary>
        ''' Optional. Nothing is sent as nil, which is distinct from a user number of 0.
        ''' </summary>
        Private modifiedUserIDField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' A free string with no format check. Nothing omits the element, and an empty string
        ''' writes an empty one.
        ''' </summary>
        Private reference_NumberField As String
        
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
        ''' Only the number is stored. Changing it does not update PaymentMethod_Name, and the
        ''' reverse is also true.
        ''' </summary>
        Public Property PaymentMethodID() As Integer
            Get
                Return Me.paymentMethodIDField
            End Get
            Set
                Me.paymentMethodIDField = value
            End Set
        End Property
        
        Public Property OrderID() As Integer
            Get
                Return Me.orderIDField
            End Get
            Set
                Me.orderIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No sign or range check. Negative and zero amounts are stored and sent unchanged.
        ''' </summary>
        Public Property Amount() As Double
            Get
                Return Me.amountField
            End Get
            Set
                Me.amountField = value
            End Set
        End Property
        
        Public Property Cash_Rounding() As Double
            Get
                Return Me.cash_RoundingField
            End Get
            Set
                Me.cash_RoundingField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With IsNullable, a Nothing surcharge is written as a nil element, and a nil element
        ''' coming back reads as Nothing, not 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Surcharge_Amount() As System.Nullable(Of Double)
            Get
                Return Me.surcharge_AmountField
            End Get
            Set
                Me.surcharge_AmountField = value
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
        
        ''' <summary>
        ''' Written using the same Kind-dependent xs:dateTime rules as Modified, so a Local date
        ''' includes the machine's offset.
        ''' </summary>
        Public Property Date_Received() As Date
            Get
                Return Me.date_ReceivedField
            End Get
            Set
                Me.date_ReceivedField = value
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
        
        Public Property PaymentMethod_Name() As String
            Get
                Return Me.paymentMethod_NameField
            End Get
            Set
                Me.paymentMethod_NameField = value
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
        ''' A nil element in a response reads back as Nothing, so .Value needs a HasValue check
        ''' first.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ModifiedUserID() As System.Nullable(Of Integer)
            Get
                Return Me.modifiedUserIDField
            End Get
            Set
                Me.modifiedUserIDField = value
            End Set
        End Property
        
        Public Property Reference_Number() As String
            Get
                Return Me.reference_NumberField
            End Get
            Set
                Me.reference_NumberField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' An image attached to an item, linked by ItemID and CompanyID numbers. The file bytes travel
    ''' inline in the message, so each instance holds the whole file in memory while it is written
    ''' or read back.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.jobsync.com.au/")>  _
    Public Class ItemImage
        
        Private idField As Integer
        
        ''' <summary>
        ''' A plain number with no check against ItemID or any company record here.
        ''' </summary>
        Private companyIDField As Integer
        
        Private itemIDField As Integer
        
        ''' <summary>
        ''' Holds the array reference given to the setter, not a copy. Changing the caller's array
        ''' after assignment changes what is later serialized.
        ''' </summary>
        Private file_DataField() As Byte
        
        ''' <summary>
        ''' Not derived from File_Data. Assigning a 2048-byte array leaves File_Size unchanged (0 on
        ''' a new instance) until a caller sets it.
        ''' </summary>
        Private file_SizeField As Long
        
        Private remote_CodeField As String
        
        Private statusField As Integer
        
        Private modifiedField As Date
        
        ''' <summary>
        ''' Optional ordering value. Nothing is sent as nil and stays distinct from 0.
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
        
        Public Property ItemID() As Integer
            Get
                Return Me.itemIDField
            End Get
            Set
                Me.itemIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' base64Binary writes the bytes as Base64 text, four characters for every three bytes,
        ''' rounded up. For example, a 2048-byte image needs 683 groups, which makes 2732
        ''' characters. A Nothing array leaves the element out, and an empty array writes an empty
        ''' element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property File_Data() As Byte()
            Get
                Return Me.file_DataField
            End Get
            Set
                ' Stores the incoming reference directly. A response's decoded bytes become this
                ' array without further checks on length or content.
                Me.file_DataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A Long, so sizes above the Integer maximum of 2147483647 still fit. Nothing compares it
        ''' with File_Data.Length.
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
        
        ''' <summary>
        ''' Stored and returned as is, with no defined set of values.
        ''' </summary>
        Public Property Status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Always written, defaulting to Date.MinValue when unset, using the same Kind-dependent
        ''' offset rules as the other classes' Modified.
        ''' </summary>
        Public Property Modified() As Date
            Get
                Return Me.modifiedField
            End Get
            Set
                Me.modifiedField = value
            End Set
        End Property
        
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
    
End Namespace
