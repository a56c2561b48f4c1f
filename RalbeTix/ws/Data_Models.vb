' Holds item, tax code, item category, item location and address records as plain data that the
' .NET XmlSerializer can write to and read from XML elements in one fixed namespace. Each class
' keeps private fields behind public read/write properties with no logic, checks or links between
' fields, so whatever a caller or the deserializer sets is exactly what is read back. Value-typed
' members declared as Nullable and marked IsNullable can carry an explicit empty marker, while
' plain Integer, Decimal and Date members always hold a value. An Item embeds a whole TaxCode
' object beside its TaxCodeID, and the two are set separately.
Namespace ws
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.lanrivia.com.au/")>  _
Partial Public Class Item
    
    ''' <summary>
    ''' XmlSerializer reads and writes only the public properties, while the Serializable attribute
    ''' makes runtime serialization store these private fields, so renaming a field changes that
    ''' stored form but not the XML.
    ''' </summary>
    Private idField As Integer
    
    Private nameField As String
    
    Private codeField As String
    
    ''' <summary>
    ''' Price and units are non-nullable Decimals, so they are always written and come back as 0
    ''' when the incoming element is absent, unlike Cost and In_Stock below, which can be Nothing.
    ''' </summary>
    Private sales_Unit_PriceField As Decimal
    
    Private sales_UnitsField As Decimal
    
    Private unit_Of_SaleField As String
    
    Private itemCategoryIDField As Integer
    
    Private barcodeField As String
    
    Private descriptionField As String
    
    Private remote_CodeField As String
    
    ''' <summary>
    ''' The numeric tax code key and the TaxCode object further down are kept in separate fields,
    ''' and nothing here keeps taxCodeIDField equal to taxCodeField.ID, so a caller who changes one
    ''' must update the other.
    ''' </summary>
    Private taxCodeIDField As Integer
    
    ''' <summary>
    ''' SortOrder is the first of several Nullable members on Item, so an item can have no position
    ''' at all rather than a default of 0.
    ''' </summary>
    Private sortOrderField As System.Nullable(Of Integer)
    
    Private watchoutNotesField As String
    
    Private costField As System.Nullable(Of Decimal)
    
    Private itemLocationNameField As String
    
    Private in_StockField As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Holds a full TaxCode record inside the item, so one serialized Item can carry both the tax
    ''' key and its details.
    ''' </summary>
    Private taxCodeField As TaxCode
    
    ''' <summary>
    ''' The location key here and itemLocationNameField above are independent, so a name set for
    ''' display is not looked up or checked against this ID.
    ''' </summary>
    Private itemLocationIDField As Integer
    
    Private showBadge_1Field As System.Nullable(Of Boolean)
    
    Private showBadge_2Field As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Status is a bare Integer with no enum or range check, so any Integer value is accepted and
    ''' written out unchanged.
    ''' </summary>
    Private statusField As Integer
    
    Private modifiedUserIDField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' The custom slots come in fixed groups of ten per kind (text, float, date, bit and list),
    ''' numbered 1 to 10, so adding an eleventh slot means a new field, property and XML element.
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
    ''' Custom floats use Double, not the Decimal used for prices, so a value such as 0.1 is stored
    ''' as a binary approximation and may not compare exactly after arithmetic.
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
    ''' Custom dates are Nullable, so an unset slot stays Nothing instead of defaulting to Date's
    ''' minimum value.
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
    ''' Custom bits are three-state: True, False or Nothing, where Nothing means the slot was never
    ''' set.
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
    ''' The ten list slots hold Data_List values and are the only custom slots that are neither
    ''' wrapped in Nullable nor marked IsNullable.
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
    ''' Item's timestamp is a plain Date, unlike the Nullable(Of Date) Modified in the other four
    ''' classes, so an Item always carries a value and a missing element deserializes to Date's
    ''' default.
    ''' </summary>
    Private modifiedField As Date
    
    ''' <summary>
    ''' No XmlElement name is given, so the element name is the property name itself; renaming a
    ''' public property renames its element and the other side of the exchange would no longer match
    ''' it.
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
    
    Public Property Code() As String
        Get
            Return Me.codeField
        End Get
        Set
            Me.codeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Decimal keeps base-10 amounts exact, so a price of 19.95 round-trips through XML as 19.95
    ''' with no floating-point drift.
    ''' </summary>
    Public Property Sales_Unit_Price() As Decimal
        Get
            Return Me.sales_Unit_PriceField
        End Get
        Set
            Me.sales_Unit_PriceField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Sales_Units is a Decimal, so fractional quantities such as 0.5 are allowed and no minimum is
    ''' enforced.
    ''' </summary>
    Public Property Sales_Units() As Decimal
        Get
            Return Me.sales_UnitsField
        End Get
        Set
            Me.sales_UnitsField = value
        End Set
    End Property
    
    Public Property Unit_Of_Sale() As String
        Get
            Return Me.unit_Of_SaleField
        End Get
        Set
            Me.unit_Of_SaleField = value
        End Set
    End Property
    
    Public Property ItemCategoryID() As Integer
        Get
            Return Me.itemCategoryIDField
        End Get
        Set
            Me.itemCategoryIDField = value
        End Set
    End Property
    
    Public Property Barcode() As String
        Get
            Return Me.barcodeField
        End Get
        Set
            Me.barcodeField = value
        End Set
    End Property
    
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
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
    ''' Setting TaxCodeID leaves the TaxCode property untouched, and the reverse is also true.
    ''' </summary>
    Public Property TaxCodeID() As Integer
        Get
            Return Me.taxCodeIDField
        End Get
        Set
            Me.taxCodeIDField = value
        End Set
    End Property
    
    ''' <summary>
    ''' IsNullable makes a Nothing value go out as an empty element flagged xsi:nil="true" instead
    ''' of being left out, and such an element reads back as Nothing rather than 0.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SortOrder() As System.Nullable(Of Integer)
        Get
            Return Me.sortOrderField
        End Get
        Set
            Me.sortOrderField = value
        End Set
    End Property
    
    Public Property WatchoutNotes() As String
        Get
            Return Me.watchoutNotesField
        End Get
        Set
            Me.watchoutNotesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Because Cost is Nullable, Nothing (no cost recorded) stays distinct from a real cost of 0 in
    ''' both memory and XML.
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
    
    Public Property ItemLocationName() As String
        Get
            Return Me.itemLocationNameField
        End Get
        Set
            Me.itemLocationNameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' In_Stock is a Nullable Decimal, so stock can be fractional (2.5), negative or absent, and
    ''' the class checks none of these.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property In_Stock() As System.Nullable(Of Decimal)
        Get
            Return Me.in_StockField
        End Get
        Set
            Me.in_StockField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A Nothing TaxCode is left out of the XML entirely, because reference members without
    ''' IsNullable are omitted rather than written as nil.
    ''' </summary>
    Public Property TaxCode() As TaxCode
        Get
            Return Me.taxCodeField
        End Get
        Set
            Me.taxCodeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A plain Integer, so the location key is always written, with 0 when never set.
    ''' </summary>
    Public Property ItemLocationID() As Integer
        Get
            Return Me.itemLocationIDField
        End Get
        Set
            Me.itemLocationIDField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Each badge flag has three states; Nothing is sent as a nil element, not as False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ShowBadge_1() As System.Nullable(Of Boolean)
        Get
            Return Me.showBadge_1Field
        End Get
        Set
            Me.showBadge_1Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ShowBadge_2() As System.Nullable(Of Boolean)
        Get
            Return Me.showBadge_2Field
        End Get
        Set
            Me.showBadge_2Field = value
        End Set
    End Property
    
    ''' <summary>
    ''' Accepts any Integer; the meaning of each code is not defined in this class.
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
    ''' Nullable so an item can record no modifying user; Nothing is sent as a nil element.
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
    
    ''' <summary>
    ''' String slots have no IsNullable, so Nothing is omitted from the XML, while "" is written as
    ''' an empty element and reads back as "", which keeps the two distinguishable after a round
    ''' trip.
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
    ''' Nothing is written as a nil element and read back as Nothing, so an unset float never turns
    ''' into 0.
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
    ''' XmlSerializer writes Date values in xs:dateTime form, and the value's Kind decides whether a
    ''' time zone suffix is added, so the same moment can serialize differently depending on how it
    ''' was created.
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
    ''' Nothing, True and False are all kept through serialization because of the nullable wrapper
    ''' and IsNullable.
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
    ''' Returns whatever Data_List value was last assigned, with no default created on first read.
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
    ''' Always serialized because Date cannot be Nothing; callers wanting "unmodified" cannot
    ''' express it here.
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.lanrivia.com.au/")>  _
Partial Public Class TaxCode
    
    ''' <summary>
    ''' TaxCode records are used on their own and also embedded inside Item.TaxCode, where they are
    ''' written with this same element layout.
    ''' </summary>
    Private idField As Integer
    
    Private nameField As String
    
    ''' <summary>
    ''' The percentage is a Double with no scale or range enforced, so both 10 and 0.1 are stored
    ''' exactly as given.
    ''' </summary>
    Private percentageField As Double
    
    Private descriptionField As String
    
    Private remote_CodeField As String
    
    Private statusField As Integer
    
    ''' <summary>
    ''' Nullable here, so a tax code may carry no modification time at all.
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
    
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The setter stores the value as is, with no rounding, so a caller doing money arithmetic must
    ''' convert to Decimal itself.
    ''' </summary>
    Public Property Percentage() As Double
        Get
            Return Me.percentageField
        End Get
        Set
            Me.percentageField = value
        End Set
    End Property
    
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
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
    
    ''' <summary>
    ''' A Nothing timestamp goes out as a nil element rather than being dropped, so the receiver
    ''' sees the field as explicitly empty.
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.lanrivia.com.au/")>  _
Partial Public Class ItemCategory
    
    ''' <summary>
    ''' Categories form a tree through parentIDField, with each category pointing to its parent by
    ''' ID.
    ''' </summary>
    Private idField As Integer
    
    Private nameField As String
    
    Private descriptionField As String
    
    Private remote_CodeField As String
    
    ''' <summary>
    ''' ParentID is a plain Integer, so a category always carries some parent number; nothing here
    ''' checks that it names an existing category or stops a category from naming itself.
    ''' </summary>
    Private parentIDField As Integer
    
    Private sortOrderField As System.Nullable(Of Integer)
    
    Private statusField As Integer
    
    Private modifiedField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Raw file bytes carried inside the category record; an array left as Nothing is omitted from
    ''' the XML.
    ''' </summary>
    Private file_DataField() As Byte
    
    ''' <summary>
    ''' The size is stored separately from file_DataField and is never computed from it, so the two
    ''' can disagree unless the caller sets both.
    ''' </summary>
    Private file_SizeField As Integer
    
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
    
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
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
    ''' Always written as a number, since an Integer cannot be Nothing.
    ''' </summary>
    Public Property ParentID() As Integer
        Get
            Return Me.parentIDField
        End Get
        Set
            Me.parentIDField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Sort order can be Nothing, sent as a nil element, so an unordered category differs from one
    ''' at position 0.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SortOrder() As System.Nullable(Of Integer)
        Get
            Return Me.sortOrderField
        End Get
        Set
            Me.sortOrderField = value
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
    ''' base64Binary makes the bytes travel as base64 text, which grows them by about a third; a
    ''' 3-byte array becomes 4 characters, and decoding restores the exact bytes.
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
    ''' Setting File_Data does not update File_Size, and setting File_Size does not resize
    ''' File_Data.
    ''' </summary>
    Public Property File_Size() As Integer
        Get
            Return Me.file_SizeField
        End Get
        Set
            Me.file_SizeField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.lanrivia.com.au/")>  _
Partial Public Class ItemLocation
    
    ''' <summary>
    ''' Locations follow the same ID, name, description, code, status and nullable Modified shape as
    ''' the other lookup records.
    ''' </summary>
    Private idField As Integer
    
    Private nameField As String
    
    Private descriptionField As String
    
    Private remote_CodeField As String
    
    ''' <summary>
    ''' The email is a free-form String with no format check.
    ''' </summary>
    Private emailField As String
    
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
    
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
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
    ''' Any string is accepted, including Nothing, which leaves the element out.
    ''' </summary>
    Public Property Email() As String
        Get
            Return Me.emailField
        End Get
        Set
            Me.emailField = value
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
    ''' Nothing becomes a nil element, matching the other nullable Modified properties.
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.lanrivia.com.au/")>  _
Partial Public Class Address
    
    ''' <summary>
    ''' An address holds both a company key and a customer key, plus its own contact name, email and
    ''' phone.
    ''' </summary>
    Private idField As Integer
    
    Private nameField As String
    
    ''' <summary>
    ''' companyIDField and customerIDField are both non-nullable, so both are always serialized,
    ''' with 0 for whichever one was never set.
    ''' </summary>
    Private companyIDField As Integer
    
    Private customerIDField As Integer
    
    Private first_NameField As String
    
    Private last_NameField As String
    
    Private emailField As String
    
    Private phoneField As String
    
    Private address_TypeField As Address_Type
    
    Private address_Line_1Field As String
    
    Private address_Line_2Field As String
    
    Private suburbField As String
    
    Private stateField As String
    
    Private countryField As String
    
    Private postcodeField As String
    
    ''' <summary>
    ''' IsDefault is per address only; nothing here makes sure just one address per customer or
    ''' company is flagged True.
    ''' </summary>
    Private isDefaultField As System.Nullable(Of Boolean)
    
    Private remote_CodeField As String
    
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
    
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Always written, even when the address belongs only to a customer, because Integer has no
    ''' empty state.
    ''' </summary>
    Public Property CompanyID() As Integer
        Get
            Return Me.companyIDField
        End Get
        Set
            Me.companyIDField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same rule as CompanyID: always present in the XML, with 0 when not set.
    ''' </summary>
    Public Property CustomerID() As Integer
        Get
            Return Me.customerIDField
        End Get
        Set
            Me.customerIDField = value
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
    
    Public Property Email() As String
        Get
            Return Me.emailField
        End Get
        Set
            Me.emailField = value
        End Set
    End Property
    
    Public Property Phone() As String
        Get
            Return Me.phoneField
        End Get
        Set
            Me.phoneField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The stored value is returned unchanged; this class does not inspect or convert it.
    ''' </summary>
    Public Property Address_Type() As Address_Type
        Get
            Return Me.address_TypeField
        End Get
        Set
            Me.address_TypeField = value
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
    
    ''' <summary>
    ''' Postcode is a String, so leading zeros and letters are kept, which a numeric type would
    ''' lose.
    ''' </summary>
    Public Property Postcode() As String
        Get
            Return Me.postcodeField
        End Get
        Set
            Me.postcodeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Three-state flag; Nothing is sent as a nil element, so "not stated" stays distinct from
    ''' False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDefault() As System.Nullable(Of Boolean)
        Get
            Return Me.isDefaultField
        End Get
        Set
            Me.isDefaultField = value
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
    ''' Any Integer is accepted, the same as Status in the other records.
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
    ''' The last nullable timestamp; Nothing becomes a nil element and reads back as Nothing.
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
End Namespace
