' Defines plain data classes for order lines, line files, payments, signatures, order statuses and
' order templates, each exchanged as XML. Every field is read and written only through a matching
' public property, with no checks or conversions. An XmlSerializer writes each public read/write
' property as a child element, in declaration order, under the namespace set on the class, and
' rebuilds objects from incoming XML by calling the setters. The classes here link to each other
' only through integer keys such as OrderID, ItemID and OrderTemplateID, except that OrderTemplate
' holds its OrderTemplateItem objects directly in an array. No member reads another member's
' value, so the order of calls does not matter.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' The same attribute set sits on every class below. Serializable lets the runtime serializers copy
''' instances, DebuggerStepThrough makes the debugger step over the one-line accessors, and XmlType
''' puts the element names in a fixed XML namespace. Changing that namespace, renaming a property or
''' reordering properties changes the XML these objects read and write, so messages would no longer
''' line up with the other end of the exchange.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://orders.example/")>  _
Public Class OrderItem
    
    ''' <summary>
    ''' Integer keys such as this one default to 0 and are always written, because a non-nullable
    ''' value type cannot be left out of the XML. On a freshly created object, 0 is the only sign
    ''' that a key was never set.
    ''' </summary>
    Private idField As Integer
    
    Private nameField As String
    
    Private orderIDField As Integer
    
    Private itemIDField As Integer
    
    ''' <summary>
    ''' Nullable(Of Decimal) keeps "no price given" (Nothing) apart from a real price of zero.
    ''' Decimal holds currency amounts such as 4.10 exactly, unlike the Double used for Quantity.
    ''' </summary>
    Private priceField As Nullable(Of Decimal)
    
    ''' <summary>
    ''' Quantity is a Double, so fractional amounts such as 2.5 fit. In VB, multiplying Price.Value
    ''' (Decimal) by Quantity (Double) gives a Double: 4.10D * 2.5 yields 10.25 as a Double, which
    ''' may carry binary rounding. Convert Quantity with CDec first to keep the line total in
    ''' Decimal.
    ''' </summary>
    Private quantityField As Double
    
    ''' <summary>
    ''' Tax_Amount is a plain Decimal, so an unset amount goes out as 0 and cannot be told apart
    ''' from a real zero tax. No member here derives it from Price, Quantity or TaxCode_Percentage,
    ''' so code that changes those must update it too.
    ''' </summary>
    Private tax_AmountField As Decimal
    
    Private commentsField As String
    
    Private remote_CodeField As String
    
    Private taxCode_NameField As String
    
    ''' <summary>
    ''' The tax code's name and percentage are copied onto the line as plain values. Nothing links
    ''' them back to a tax code object, and nothing recalculates Tax_Amount when they change.
    ''' </summary>
    Private taxCode_PercentageField As Double
    
    Private item_Unit_Of_SaleField As String
    
    ''' <summary>
    ''' Item_Sales_Units is a Decimal while Quantity is a Double. Code that combines the two must
    ''' convert one of them explicitly, as shown for Price above.
    ''' </summary>
    Private item_Sales_UnitsField As Decimal
    
    Private item_CodeField As String
    
    ''' <summary>
    ''' Discount_Value and Discount_Type are stored independently. Nothing here checks that a value
    ''' suits its type or applies the discount to any price field.
    ''' </summary>
    Private discount_ValueField As Double
    
    Private discount_TypeField As Discount_Type
    
    ''' <summary>
    ''' Applicable_Price is a Double held separately from the Decimal Price. No code here keeps the
    ''' two in step, so a caller that changes one must decide whether to change the other.
    ''' </summary>
    Private applicable_PriceField As Double
    
    Private item_Remote_CodeField As String
    
    ''' <summary>
    ''' Cost follows the same Nothing-versus-zero rule as Price: Nothing means no cost was supplied,
    ''' and 0 is a real zero cost.
    ''' </summary>
    Private costField As Nullable(Of Decimal)
    
    ''' <summary>
    ''' The ten custom text slots are plain strings. A Nothing string has no IsNullable flag, so its
    ''' element is left out and the value reads back as Nothing. An empty string is written as an
    ''' empty element and reads back as an empty string, so the two stay distinct across a round
    ''' trip.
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
    ''' The ten custom number slots are Nullable(Of Double), so each can be unset (Nothing) as well
    ''' as hold 0.
    ''' </summary>
    Private custom_Float_1Field As Nullable(Of Double)
    
    Private custom_Float_2Field As Nullable(Of Double)
    
    Private custom_Float_3Field As Nullable(Of Double)
    
    Private custom_Float_4Field As Nullable(Of Double)
    
    Private custom_Float_5Field As Nullable(Of Double)
    
    Private custom_Float_6Field As Nullable(Of Double)
    
    Private custom_Float_7Field As Nullable(Of Double)
    
    Private custom_Float_8Field As Nullable(Of Double)
    
    Private custom_Float_9Field As Nullable(Of Double)
    
    Private custom_Float_10Field As Nullable(Of Double)
    
    ''' <summary>
    ''' The ten custom date slots are Nullable(Of Date). When a value is present, XmlSerializer
    ''' writes it as an xs:dateTime whose suffix follows the value's Kind: "Z" for Utc, an offset
    ''' for Local, and no suffix for Unspecified. Set the Kind deliberately when the receiver
    ''' compares times.
    ''' </summary>
    Private custom_DateTime_1Field As Nullable(Of Date)
    
    Private custom_DateTime_2Field As Nullable(Of Date)
    
    Private custom_DateTime_3Field As Nullable(Of Date)
    
    Private custom_DateTime_4Field As Nullable(Of Date)
    
    Private custom_DateTime_5Field As Nullable(Of Date)
    
    Private custom_DateTime_6Field As Nullable(Of Date)
    
    Private custom_DateTime_7Field As Nullable(Of Date)
    
    Private custom_DateTime_8Field As Nullable(Of Date)
    
    Private custom_DateTime_9Field As Nullable(Of Date)
    
    Private custom_DateTime_10Field As Nullable(Of Date)
    
    ''' <summary>
    ''' The custom bit slots are three-state: True, False, or Nothing for "not answered". Code that
    ''' tests them with If must first handle Nothing, for example with GetValueOrDefault.
    ''' </summary>
    Private custom_Bit_1Field As Nullable(Of Boolean)
    
    Private custom_Bit_2Field As Nullable(Of Boolean)
    
    Private custom_Bit_3Field As Nullable(Of Boolean)
    
    Private custom_Bit_4Field As Nullable(Of Boolean)
    
    Private custom_Bit_5Field As Nullable(Of Boolean)
    
    Private custom_Bit_6Field As Nullable(Of Boolean)
    
    Private custom_Bit_7Field As Nullable(Of Boolean)
    
    Private custom_Bit_8Field As Nullable(Of Boolean)
    
    Private custom_Bit_9Field As Nullable(Of Boolean)
    
    Private custom_Bit_10Field As Nullable(Of Boolean)
    
    ''' <summary>
    ''' The custom list slots hold Data_List references. Each setter stores the reference it is
    ''' given rather than a copy, so later changes made through the caller's reference are visible
    ''' here too.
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
    ''' Status is a plain Integer with no range check. The meaning of its values is not defined by
    ''' any code here.
    ''' </summary>
    Private statusField As Integer
    
    ''' <summary>
    ''' Modified is a non-nullable Date, so an object that never had it set still sends Date's
    ''' default value. No setter in this class updates it automatically.
    ''' </summary>
    Private modifiedField As Date
    
    ''' <summary>
    ''' Sort_Order is nullable, so "no position given" (Nothing) stays distinct from position 0.
    ''' </summary>
    Private sort_OrderField As Nullable(Of Integer)
    
    '''<remarks/>
    Public Property ID() As Integer
        Get
            ' Every accessor in this file follows this pattern: the getter returns the backing
            ' field and the setter stores value unchanged, with no validation, events or side
            ' effects.
            Return Me.idField
        End Get
        Set
            Me.idField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property OrderID() As Integer
        Get
            Return Me.orderIDField
        End Get
        Set
            Me.orderIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ItemID() As Integer
        Get
            Return Me.itemIDField
        End Get
        Set
            Me.itemIDField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Price() As Nullable(Of Decimal)
        Get
            ' IsNullable:=true makes a Nothing price go out as an empty element marked
            ' xsi:nil="true" instead of being dropped. That element reads back as Nothing, and an
            ' absent element also leaves the field Nothing.
            Return Me.priceField
        End Get
        Set
            Me.priceField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Quantity() As Double
        Get
            ' Quantity has no IsNullable attribute because a Double can never be Nothing. It is
            ' always written, defaulting to 0.
            Return Me.quantityField
        End Get
        Set
            Me.quantityField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Tax_Amount() As Decimal
        Get
            ' Tax_Amount is written even when 0, because non-nullable value types are always
            ' serialized.
            Return Me.tax_AmountField
        End Get
        Set
            Me.tax_AmountField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Comments() As String
        Get
            Return Me.commentsField
        End Get
        Set
            Me.commentsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Remote_Code() As String
        Get
            Return Me.remote_CodeField
        End Get
        Set
            Me.remote_CodeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property TaxCode_Name() As String
        Get
            Return Me.taxCode_NameField
        End Get
        Set
            Me.taxCode_NameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property TaxCode_Percentage() As Double
        Get
            Return Me.taxCode_PercentageField
        End Get
        Set
            Me.taxCode_PercentageField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Item_Unit_Of_Sale() As String
        Get
            Return Me.item_Unit_Of_SaleField
        End Get
        Set
            Me.item_Unit_Of_SaleField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Item_Sales_Units() As Decimal
        Get
            Return Me.item_Sales_UnitsField
        End Get
        Set
            Me.item_Sales_UnitsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Item_Code() As String
        Get
            Return Me.item_CodeField
        End Get
        Set
            Me.item_CodeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Discount_Value() As Double
        Get
            ' The discount value is passed through exactly as set. Whether it reads as an amount
            ' or a proportion depends on Discount_Type, and nothing in this class enforces that
            ' pairing.
            Return Me.discount_ValueField
        End Get
        Set
            Me.discount_ValueField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Discount_Type() As Discount_Type
        Get
            ' The property shares its name with its type, Discount_Type. Inside this class, the
            ' bare name in the As clause still resolves to the type, and Me.Discount_Type refers
            ' to the property.
            Return Me.discount_TypeField
        End Get
        Set
            Me.discount_TypeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Applicable_Price() As Double
        Get
            Return Me.applicable_PriceField
        End Get
        Set
            Me.applicable_PriceField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Item_Remote_Code() As String
        Get
            Return Me.item_Remote_CodeField
        End Get
        Set
            Me.item_Remote_CodeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Cost() As Nullable(Of Decimal)
        Get
            ' Same nil rule as Price: a Nothing cost travels as an xsi:nil element and returns as
            ' Nothing.
            Return Me.costField
        End Get
        Set
            Me.costField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Custom_Text_1() As String
        Get
            ' As with every custom text slot, a Nothing value drops the element entirely when
            ' serialized.
            Return Me.custom_Text_1Field
        End Get
        Set
            Me.custom_Text_1Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Custom_Text_2() As String
        Get
            Return Me.custom_Text_2Field
        End Get
        Set
            Me.custom_Text_2Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Custom_Text_3() As String
        Get
            Return Me.custom_Text_3Field
        End Get
        Set
            Me.custom_Text_3Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Custom_Text_4() As String
        Get
            Return Me.custom_Text_4Field
        End Get
        Set
            Me.custom_Text_4Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Custom_Text_5() As String
        Get
            Return Me.custom_Text_5Field
        End Get
        Set
            Me.custom_Text_5Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Custom_Text_6() As String
        Get
            Return Me.custom_Text_6Field
        End Get
        Set
            Me.custom_Text_6Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Custom_Text_7() As String
        Get
            Return Me.custom_Text_7Field
        End Get
        Set
            Me.custom_Text_7Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Custom_Text_8() As String
        Get
            Return Me.custom_Text_8Field
        End Get
        Set
            Me.custom_Text_8Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Custom_Text_9() As String
        Get
            Return Me.custom_Text_9Field
        End Get
        Set
            Me.custom_Text_9Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Custom_Text_10() As String
        Get
            Return Me.custom_Text_10Field
        End Get
        Set
            Me.custom_Text_10Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Float_1() As Nullable(Of Double)
        Get
            ' The IsNullable attribute here, and on each custom float, date and bit property
            ' below, makes Nothing round-trip as an explicit nil element. Removing the attribute
            ' would change the XML produced for unset values.
            Return Me.custom_Float_1Field
        End Get
        Set
            Me.custom_Float_1Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Float_2() As Nullable(Of Double)
        Get
            Return Me.custom_Float_2Field
        End Get
        Set
            Me.custom_Float_2Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Float_3() As Nullable(Of Double)
        Get
            Return Me.custom_Float_3Field
        End Get
        Set
            Me.custom_Float_3Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Float_4() As Nullable(Of Double)
        Get
            Return Me.custom_Float_4Field
        End Get
        Set
            Me.custom_Float_4Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Float_5() As Nullable(Of Double)
        Get
            Return Me.custom_Float_5Field
        End Get
        Set
            Me.custom_Float_5Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Float_6() As Nullable(Of Double)
        Get
            Return Me.custom_Float_6Field
        End Get
        Set
            Me.custom_Float_6Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Float_7() As Nullable(Of Double)
        Get
            Return Me.custom_Float_7Field
        End Get
        Set
            Me.custom_Float_7Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Float_8() As Nullable(Of Double)
        Get
            Return Me.custom_Float_8Field
        End Get
        Set
            Me.custom_Float_8Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Float_9() As Nullable(Of Double)
        Get
            Return Me.custom_Float_9Field
        End Get
        Set
            Me.custom_Float_9Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Float_10() As Nullable(Of Double)
        Get
            Return Me.custom_Float_10Field
        End Get
        Set
            Me.custom_Float_10Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_DateTime_1() As Nullable(Of Date)
        Get
            ' A custom date of Nothing is sent as nil. A present value keeps its time-of-day and
            ' its Kind-dependent suffix.
            Return Me.custom_DateTime_1Field
        End Get
        Set
            Me.custom_DateTime_1Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_DateTime_2() As Nullable(Of Date)
        Get
            Return Me.custom_DateTime_2Field
        End Get
        Set
            Me.custom_DateTime_2Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_DateTime_3() As Nullable(Of Date)
        Get
            Return Me.custom_DateTime_3Field
        End Get
        Set
            Me.custom_DateTime_3Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_DateTime_4() As Nullable(Of Date)
        Get
            Return Me.custom_DateTime_4Field
        End Get
        Set
            Me.custom_DateTime_4Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_DateTime_5() As Nullable(Of Date)
        Get
            Return Me.custom_DateTime_5Field
        End Get
        Set
            Me.custom_DateTime_5Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_DateTime_6() As Nullable(Of Date)
        Get
            Return Me.custom_DateTime_6Field
        End Get
        Set
            Me.custom_DateTime_6Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_DateTime_7() As Nullable(Of Date)
        Get
            Return Me.custom_DateTime_7Field
        End Get
        Set
            Me.custom_DateTime_7Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_DateTime_8() As Nullable(Of Date)
        Get
            Return Me.custom_DateTime_8Field
        End Get
        Set
            Me.custom_DateTime_8Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_DateTime_9() As Nullable(Of Date)
        Get
            Return Me.custom_DateTime_9Field
        End Get
        Set
            Me.custom_DateTime_9Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_DateTime_10() As Nullable(Of Date)
        Get
            Return Me.custom_DateTime_10Field
        End Get
        Set
            Me.custom_DateTime_10Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Bit_1() As Nullable(Of Boolean)
        Get
            ' A Nothing bit goes out as nil, so the receiver can tell "unset" from False.
            Return Me.custom_Bit_1Field
        End Get
        Set
            Me.custom_Bit_1Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Bit_2() As Nullable(Of Boolean)
        Get
            Return Me.custom_Bit_2Field
        End Get
        Set
            Me.custom_Bit_2Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Bit_3() As Nullable(Of Boolean)
        Get
            Return Me.custom_Bit_3Field
        End Get
        Set
            Me.custom_Bit_3Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Bit_4() As Nullable(Of Boolean)
        Get
            Return Me.custom_Bit_4Field
        End Get
        Set
            Me.custom_Bit_4Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Bit_5() As Nullable(Of Boolean)
        Get
            Return Me.custom_Bit_5Field
        End Get
        Set
            Me.custom_Bit_5Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Bit_6() As Nullable(Of Boolean)
        Get
            Return Me.custom_Bit_6Field
        End Get
        Set
            Me.custom_Bit_6Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Bit_7() As Nullable(Of Boolean)
        Get
            Return Me.custom_Bit_7Field
        End Get
        Set
            Me.custom_Bit_7Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Bit_8() As Nullable(Of Boolean)
        Get
            Return Me.custom_Bit_8Field
        End Get
        Set
            Me.custom_Bit_8Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Bit_9() As Nullable(Of Boolean)
        Get
            Return Me.custom_Bit_9Field
        End Get
        Set
            Me.custom_Bit_9Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Bit_10() As Nullable(Of Boolean)
        Get
            Return Me.custom_Bit_10Field
        End Get
        Set
            Me.custom_Bit_10Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Custom_List_1() As Data_List
        Get
            ' Unlike the custom float, date and bit slots, the list slots carry no IsNullable
            ' flag. A Nothing list is omitted from the XML, not sent as nil.
            Return Me.custom_List_1Field
        End Get
        Set
            Me.custom_List_1Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Custom_List_2() As Data_List
        Get
            Return Me.custom_List_2Field
        End Get
        Set
            Me.custom_List_2Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Custom_List_3() As Data_List
        Get
            Return Me.custom_List_3Field
        End Get
        Set
            Me.custom_List_3Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Custom_List_4() As Data_List
        Get
            Return Me.custom_List_4Field
        End Get
        Set
            Me.custom_List_4Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Custom_List_5() As Data_List
        Get
            Return Me.custom_List_5Field
        End Get
        Set
            Me.custom_List_5Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Custom_List_6() As Data_List
        Get
            Return Me.custom_List_6Field
        End Get
        Set
            Me.custom_List_6Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Custom_List_7() As Data_List
        Get
            Return Me.custom_List_7Field
        End Get
        Set
            Me.custom_List_7Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Custom_List_8() As Data_List
        Get
            Return Me.custom_List_8Field
        End Get
        Set
            Me.custom_List_8Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Custom_List_9() As Data_List
        Get
            Return Me.custom_List_9Field
        End Get
        Set
            Me.custom_List_9Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Custom_List_10() As Data_List
        Get
            Return Me.custom_List_10Field
        End Get
        Set
            Me.custom_List_10Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Status() As Integer
        Get
            ' The getter returns the stored Integer unchanged. Any rule on which values are
            ' allowed lives outside this class.
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Modified() As Date
        Get
            ' Callers are responsible for setting Modified. Reading it from a new object yields
            ' Date's default value.
            Return Me.modifiedField
        End Get
        Set
            Me.modifiedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Sort_Order() As Nullable(Of Integer)
        Get
            Return Me.sort_OrderField
        End Get
        Set
            ' A Nothing sort order is written as a nil element and read back as Nothing, so it
            ' never becomes 0 by accident.
            Me.sort_OrderField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://orders.example/")>  _
Public Class OrderItemImage
    
    ''' <summary>
    ''' OrderItemImage carries a byte payload tied to an order line through OrderItemID, plus
    ''' CompanyID, a size and the usual bookkeeping fields.
    ''' </summary>
    Private idField As Integer
    
    Private companyIDField As Integer
    
    Private orderItemIDField As Integer
    
    ''' <summary>
    ''' The byte array is held by reference. Bytes the caller changes in the same array after
    ''' setting File_Data also change what this object serializes.
    ''' </summary>
    Private file_DataField() As Byte
    
    ''' <summary>
    ''' File_Size is stored separately and never computed from File_Data. Assigning a 2048-byte
    ''' array to File_Data leaves File_Size at its old value until it is set to 2048 as well.
    ''' </summary>
    Private file_SizeField As Long
    
    Private remote_CodeField As String
    
    Private statusField As Integer
    
    Private modifiedField As Date
    
    Private sort_OrderField As Nullable(Of Integer)
    
    '''<remarks/>
    Public Property ID() As Integer
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property CompanyID() As Integer
        Get
            Return Me.companyIDField
        End Get
        Set
            Me.companyIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property OrderItemID() As Integer
        Get
            Return Me.orderItemIDField
        End Get
        Set
            Me.orderItemIDField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
    Public Property File_Data() As Byte()
        Get
            ' DataType base64Binary writes the bytes as base64 text, which takes four characters
            ' per three bytes: a 3000-byte array becomes 4000 characters. A Nothing array has no
            ' IsNullable flag, so its element is omitted and it reads back as Nothing.
            Return Me.file_DataField
        End Get
        Set
            Me.file_DataField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property File_Size() As Long
        Get
            ' The getter returns whatever size was last set, which need not equal
            ' File_Data.Length.
            Return Me.file_SizeField
        End Get
        Set
            Me.file_SizeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Remote_Code() As String
        Get
            Return Me.remote_CodeField
        End Get
        Set
            Me.remote_CodeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Status() As Integer
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Modified() As Date
        Get
            Return Me.modifiedField
        End Get
        Set
            Me.modifiedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Sort_Order() As Nullable(Of Integer)
        Get
            Return Me.sort_OrderField
        End Get
        Set
            Me.sort_OrderField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://orders.example/")>  _
Public Class OrderPayment
    
    ''' <summary>
    ''' OrderPayment records one payment against an order (OrderID) made with a payment method
    ''' (PaymentMethodID). The method's name is copied alongside the ID as a plain string.
    ''' </summary>
    Private idField As Integer
    
    Private nameField As String
    
    Private paymentMethodIDField As Integer
    
    Private orderIDField As Integer
    
    ''' <summary>
    ''' Amount and Cash_Rounding are Doubles, unlike the Decimal prices on OrderItem. Summing them
    ''' carries binary rounding: 0.1 + 0.2 gives 0.30000000000000004 as a Double. Convert with CDec
    ''' before adding to Decimal totals or comparing for equality.
    ''' </summary>
    Private amountField As Double
    
    Private cash_RoundingField As Double
    
    ''' <summary>
    ''' The surcharge is nullable, so "no surcharge recorded" (Nothing) stays distinct from a zero
    ''' surcharge.
    ''' </summary>
    Private surcharge_AmountField As Nullable(Of Double)
    
    Private commentsField As String
    
    ''' <summary>
    ''' Date_Received is non-nullable, so it is always serialized and defaults to Date's default
    ''' value when never set.
    ''' </summary>
    Private date_ReceivedField As Date
    
    Private remote_CodeField As String
    
    ''' <summary>
    ''' The payment method's name sits beside PaymentMethodID as a plain string. Nothing here keeps
    ''' the two consistent.
    ''' </summary>
    Private paymentMethod_NameField As String
    
    Private statusField As Integer
    
    Private modifiedField As Date
    
    ''' <summary>
    ''' ModifiedUserID is nullable, so a record can carry no user at all instead of a placeholder 0.
    ''' </summary>
    Private modifiedUserIDField As Nullable(Of Integer)
    
    ''' <summary>
    ''' A Nothing reference number is omitted from the XML, while an empty string is sent as an
    ''' empty element.
    ''' </summary>
    Private reference_NumberField As String
    
    '''<remarks/>
    Public Property ID() As Integer
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PaymentMethodID() As Integer
        Get
            Return Me.paymentMethodIDField
        End Get
        Set
            Me.paymentMethodIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property OrderID() As Integer
        Get
            Return Me.orderIDField
        End Get
        Set
            Me.orderIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Amount() As Double
        Get
            ' Amount is returned as stored. No sign or range check separates payments from
            ' refunds.
            Return Me.amountField
        End Get
        Set
            Me.amountField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Cash_Rounding() As Double
        Get
            ' Cash_Rounding is kept apart from Amount. No member here adds the two together.
            Return Me.cash_RoundingField
        End Get
        Set
            Me.cash_RoundingField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Surcharge_Amount() As Nullable(Of Double)
        Get
            ' A Nothing surcharge travels as an xsi:nil element and reads back as Nothing.
            Return Me.surcharge_AmountField
        End Get
        Set
            Me.surcharge_AmountField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Comments() As String
        Get
            Return Me.commentsField
        End Get
        Set
            Me.commentsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Date_Received() As Date
        Get
            ' Date_Received is returned as stored, including its Kind, which decides how the XML
            ' writes its time zone.
            Return Me.date_ReceivedField
        End Get
        Set
            Me.date_ReceivedField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Remote_Code() As String
        Get
            Return Me.remote_CodeField
        End Get
        Set
            Me.remote_CodeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PaymentMethod_Name() As String
        Get
            Return Me.paymentMethod_NameField
        End Get
        Set
            Me.paymentMethod_NameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Status() As Integer
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Modified() As Date
        Get
            Return Me.modifiedField
        End Get
        Set
            Me.modifiedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ModifiedUserID() As Nullable(Of Integer)
        Get
            ' A Nothing ModifiedUserID is written as nil rather than left out, so the receiver
            ' sees the field explicitly empty.
            Return Me.modifiedUserIDField
        End Get
        Set
            Me.modifiedUserIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Reference_Number() As String
        Get
            Return Me.reference_NumberField
        End Get
        Set
            Me.reference_NumberField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://orders.example/")>  _
Public Class OrderSignature
    
    ''' <summary>
    ''' OrderSignature has no ID of its own. The only keys it carries are OrderID and CompanyID.
    ''' </summary>
    Private orderIDField As Integer
    
    Private companyIDField As Integer
    
    ''' <summary>
    ''' The signature bytes are held by reference, as with OrderItemImage, so later changes to the
    ''' same array are what gets serialized.
    ''' </summary>
    Private file_DataField() As Byte
    
    ''' <summary>
    ''' File_Size is independent of File_Data.Length here too. Set both when replacing the bytes.
    ''' </summary>
    Private file_SizeField As Long
    
    Private modifiedField As Date
    
    '''<remarks/>
    Public Property OrderID() As Integer
        Get
            Return Me.orderIDField
        End Get
        Set
            Me.orderIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property CompanyID() As Integer
        Get
            Return Me.companyIDField
        End Get
        Set
            Me.companyIDField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
    Public Property File_Data() As Byte()
        Get
            ' The bytes travel as base64 text, and a Nothing array drops the element.
            Return Me.file_DataField
        End Get
        Set
            Me.file_DataField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property File_Size() As Long
        Get
            Return Me.file_SizeField
        End Get
        Set
            Me.file_SizeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Modified() As Date
        Get
            Return Me.modifiedField
        End Get
        Set
            ' Modified is never updated by the class itself, so replacing File_Data does not
            ' change it.
            Me.modifiedField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://orders.example/")>  _
Public Class OrderStatus
    
    ''' <summary>
    ''' OrderStatus describes one status entry: its name, three Boolean flags and the common
    ''' Remote_Code, Status and Modified fields.
    ''' </summary>
    Private idField As Integer
    
    Private nameField As String
    
    ''' <summary>
    ''' The Boolean flags default to False and are always written. Read_Only is stored as a plain
    ''' flag, and no code here blocks changes to the object when it is True.
    ''' </summary>
    Private read_OnlyField As Boolean
    
    ''' <summary>
    ''' Available_On_Pocket_PC and Notify_Assigned_User are stored values only; nothing in this
    ''' class reads them.
    ''' </summary>
    Private available_On_Pocket_PCField As Boolean
    
    Private notify_Assigned_UserField As Boolean
    
    Private remote_CodeField As String
    
    Private statusField As Integer
    
    Private modifiedField As Date
    
    '''<remarks/>
    Public Property ID() As Integer
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Read_Only() As Boolean
        Get
            ' The getter reports the stored flag, and the setter accepts either value at any time.
            Return Me.read_OnlyField
        End Get
        Set
            Me.read_OnlyField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Available_On_Pocket_PC() As Boolean
        Get
            Return Me.available_On_Pocket_PCField
        End Get
        Set
            Me.available_On_Pocket_PCField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Notify_Assigned_User() As Boolean
        Get
            Return Me.notify_Assigned_UserField
        End Get
        Set
            ' Setting Notify_Assigned_User only stores the flag. No notification is sent from this
            ' class.
            Me.notify_Assigned_UserField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Remote_Code() As String
        Get
            Return Me.remote_CodeField
        End Get
        Set
            Me.remote_CodeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Status() As Integer
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Modified() As Date
        Get
            Return Me.modifiedField
        End Get
        Set
            Me.modifiedField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://orders.example/")>  _
Public Class OrderTemplate
    
    ''' <summary>
    ''' Template lines are held as an array, not a list, so adding a line means building a new,
    ''' larger array. A Nothing array omits the OrderTemplateItems element, while an empty array
    ''' writes an empty wrapper element and reads back as an empty array.
    ''' </summary>
    Private orderTemplateItemsField() As OrderTemplateItem
    
    Private idField As Integer
    
    Private nameField As String
    
    ''' <summary>
    ''' CustomerID ties the template to a customer by key only. No customer object is held.
    ''' </summary>
    Private customerIDField As Integer
    
    Private remote_CodeField As String
    
    Private statusField As Integer
    
    Private modifiedField As Date
    
    '''<remarks/>
    Public Property OrderTemplateItems() As OrderTemplateItem()
        Get
            ' Returns the array itself, so callers that change its elements change this template's
            ' lines directly.
            Return Me.orderTemplateItemsField
        End Get
        Set
            ' Stores the caller's array reference without copying it or checking each item's
            ' OrderTemplateID against this template's ID.
            Me.orderTemplateItemsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ID() As Integer
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property CustomerID() As Integer
        Get
            Return Me.customerIDField
        End Get
        Set
            Me.customerIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Remote_Code() As String
        Get
            Return Me.remote_CodeField
        End Get
        Set
            Me.remote_CodeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Status() As Integer
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Modified() As Date
        Get
            Return Me.modifiedField
        End Get
        Set
            Me.modifiedField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://orders.example/")>  _
Public Class OrderTemplateItem
    
    ''' <summary>
    ''' OrderTemplateItem is one line of a template, linked back through OrderTemplateID and to an
    ''' item through ItemID.
    ''' </summary>
    Private idField As Integer
    
    ''' <summary>
    ''' Nothing checks that this value matches the ID of the OrderTemplate whose array holds the
    ''' line.
    ''' </summary>
    Private orderTemplateIDField As Integer
    
    Private itemIDField As Integer
    
    ''' <summary>
    ''' Use_Related_Items is a plain flag that defaults to False and is always serialized. This
    ''' class does not act on it.
    ''' </summary>
    Private use_Related_ItemsField As Boolean
    
    ''' <summary>
    ''' A Nothing price means the template gives no price of its own, which is distinct from a zero
    ''' price.
    ''' </summary>
    Private priceField As Nullable(Of Decimal)
    
    ''' <summary>
    ''' Quantity is a Double defaulting to 0, so a line created without a quantity is sent with 0.
    ''' </summary>
    Private quantityField As Double
    
    Private remote_CodeField As String
    
    Private statusField As Integer
    
    Private modifiedField As Date
    
    '''<remarks/>
    Public Property ID() As Integer
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property OrderTemplateID() As Integer
        Get
            Return Me.orderTemplateIDField
        End Get
        Set
            Me.orderTemplateIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ItemID() As Integer
        Get
            Return Me.itemIDField
        End Get
        Set
            Me.itemIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Use_Related_Items() As Boolean
        Get
            Return Me.use_Related_ItemsField
        End Get
        Set
            Me.use_Related_ItemsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Price() As Nullable(Of Decimal)
        Get
            ' Same nil rule as OrderItem.Price: Nothing is written as an xsi:nil element and
            ' restored as Nothing.
            Return Me.priceField
        End Get
        Set
            Me.priceField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Quantity() As Double
        Get
            Return Me.quantityField
        End Get
        Set
            ' The setter accepts any Double, including zero or a negative quantity.
            Me.quantityField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Remote_Code() As String
        Get
            Return Me.remote_CodeField
        End Get
        Set
            Me.remote_CodeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Status() As Integer
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Modified() As Date
        Get
            Return Me.modifiedField
        End Get
        Set
            ' As in every class here, Modified changes only when a caller assigns it.
            Me.modifiedField = value
        End Set
    End Property
End Class
