' Holds the data classes that the web-service proxy uses to carry items, item categories, item
' images, item locations, stock-history entries and groups as XML. Each class is a plain bag of
' private fields behind public read/write properties, with no logic, so an object's values are
' exactly what the caller or the XmlSerializer last assigned. On each outgoing call, XmlSerializer
' turns the public properties into elements named after them, qualified by the namespace in the
' XmlType attribute. On each response it builds a fresh instance and fills the properties from the
' matching elements. Classes link to one another only through integer ID properties and the nested
' TaxCode and Data_List references in Item, and no code here checks that those links agree.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' The XmlType namespace must match the one the service uses in its messages, or deserialization
''' will not bind the elements to these properties and they keep their defaults. Serializable allows
''' runtime serialization of the private fields, which XmlSerializer does not use.
''' DebuggerStepThrough makes the debugger step over every accessor below, so breakpoints inside
''' them are not hit by stepping.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.jobsync.com.au/")>  _
Public Class Item
    
    ''' <summary>
    ''' As a non-nullable Integer, the ID is always written to XML, even on a new object, where it
    ''' is 0. A missing ID element in a response leaves it at 0 rather than failing.
    ''' </summary>
    Private idField As Integer
    
    ''' <summary>
    ''' String fields with no IsNullable attribute are left out of the XML entirely when Nothing,
    ''' and an absent element deserializes back to Nothing, not to an empty string.
    ''' </summary>
    Private nameField As String
    
    Private codeField As String
    
    ''' <summary>
    ''' Decimal keeps base-10 amounts exact, so a price of 19.95 round-trips unchanged. Being
    ''' non-nullable, it is always sent and reads 0 when never set, which the receiver cannot tell
    ''' apart from a real zero price. Cost, by contrast, can be absent.
    ''' </summary>
    Private sales_Unit_PriceField As Decimal
    
    Private sales_UnitsField As Decimal
    
    Private unit_Of_SaleField As String
    
    ''' <summary>
    ''' Only the integer key is carried, and nothing here checks that it matches any
    ''' ItemCategory.ID, so a stale or 0 value passes through unchanged.
    ''' </summary>
    Private itemCategoryIDField As Integer
    
    Private barcodeField As String
    
    Private descriptionField As String
    
    Private remote_CodeField As String
    
    ''' <summary>
    ''' The ID and the nested taxCodeField object are separate fields. Assigning one never updates
    ''' the other, so a caller that changes the tax code must keep TaxCodeID and TaxCode.ID
    ''' consistent itself.
    ''' </summary>
    Private taxCodeIDField As Integer
    
    ''' <summary>
    ''' A Nullable Integer lets "no sort order" be told apart from 0. With IsNullable on its
    ''' property, Nothing is sent as an empty element marked xsi:nil rather than being dropped.
    ''' </summary>
    Private sortOrderField As System.Nullable(Of Integer)
    
    Private watchoutNotesField As String
    
    ''' <summary>
    ''' Nullable so an unknown cost differs from a zero cost. Nothing round-trips as an xsi:nil
    ''' element, and any value round-trips as a decimal literal.
    ''' </summary>
    Private costField As System.Nullable(Of Decimal)
    
    Private itemLocationNameField As String
    
    ''' <summary>
    ''' A Nullable Decimal allows fractional stock such as 2.5 units and an unknown level, which is
    ''' sent as xsi:nil, separate from a real count of 0.
    ''' </summary>
    Private in_StockField As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Serialized as a nested element built from TaxCode's own public properties. When the field is
    ''' Nothing, the element is omitted.
    ''' </summary>
    Private taxCodeField As TaxCode
    
    ''' <summary>
    ''' Like the category and tax links, this ID sits beside a separately stored ItemLocationName.
    ''' The two are not kept in sync, so a name read back may describe a different location from the
    ''' ID if only one was changed.
    ''' </summary>
    Private itemLocationIDField As Integer
    
    ''' <summary>
    ''' Status is an Integer here and in the other classes except ItemStockHistory, where it is a
    ''' String. Code that copies status between them needs an explicit conversion.
    ''' </summary>
    Private statusField As Integer
    
    ''' <summary>
    ''' Nullable here but a plain Integer in ItemStockHistory, so an item can report "no modifying
    ''' user" as xsi:nil while a stock entry always carries a number, 0 if unset.
    ''' </summary>
    Private modifiedUserIDField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Ten free-text slots follow, numbered 1 to 10. Like the other strings, each is omitted from
    ''' the XML when Nothing.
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
    ''' Ten Double slots follow. Unlike the Decimal prices, these hold binary floating-point values,
    ''' so an entry such as 0.1 is stored approximately and may not compare equal after arithmetic.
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
    ''' Ten nullable date slots follow. Nothing is sent as xsi:nil, while a set value is written in
    ''' XML dateTime form by XmlSerializer.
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
    ''' Ten Nullable Boolean slots follow. Each has three states, True, False and Nothing, so
    ''' readers must check HasValue before treating a slot as a flag.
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
    ''' Ten nested Data_List references follow. Each is written as a child element from Data_List's
    ''' own properties and omitted when Nothing.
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
    ''' Non-nullable, so an item that was never stamped still sends DateTime.MinValue instead of
    ''' leaving the element out. ItemCategory and ItemLocation use a Nullable Date for the same
    ''' role.
    ''' </summary>
    Private modifiedField As Date
    
    ''' <summary>
    ''' Every accessor in these classes is a direct field read or write with no validation, change
    ''' tracking or notification. The serializer calls these same setters when reading a response.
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
    ''' Any Decimal is accepted, including negative values. Any range rule belongs to the caller or
    ''' the service.
    ''' </summary>
    Public Property Sales_Unit_Price() As Decimal
        Get
            Return Me.sales_Unit_PriceField
        End Get
        Set
            Me.sales_Unit_PriceField = value
        End Set
    End Property
    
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
    
    Public Property TaxCodeID() As Integer
        Get
            Return Me.taxCodeIDField
        End Get
        Set
            Me.taxCodeIDField = value
        End Set
    End Property
    
    ''' <summary>
    ''' With IsNullable set, a SortOrder of 3 is written as a SortOrder element containing 3, and
    ''' Nothing is written as an empty SortOrder element with xsi:nil="true". Without the attribute
    ''' the element would disappear, which the service could treat differently.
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
    ''' The getter returns Nothing when no cost is known, so arithmetic on it must go through
    ''' HasValue or GetValueOrDefault to avoid an InvalidOperationException from Value.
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
    ''' In_Stock is a Decimal level, while ItemStockHistory.Quantity is a Double. Comparing a sum of
    ''' history quantities with this value needs a conversion, and the floating-point rounding of
    ''' the Doubles may leave a tiny difference.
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
    ''' The getter hands back the stored object itself, so changes a caller makes to the returned
    ''' TaxCode are seen through this Item as well.
    ''' </summary>
    Public Property TaxCode() As TaxCode
        Get
            Return Me.taxCodeField
        End Get
        Set
            Me.taxCodeField = value
        End Set
    End Property
    
    Public Property ItemLocationID() As Integer
        Get
            Return Me.itemLocationIDField
        End Get
        Set
            Me.itemLocationIDField = value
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
    ''' Sent as xsi:nil when Nothing, because of IsNullable. Readers should not assume a user ID is
    ''' present.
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
    ''' The ten custom text properties have identical behaviour, and only the element name differs.
    ''' Nothing is omitted, and an empty string is written as an empty element.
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
    ''' All ten custom float properties behave alike. For example, setting 1.5 writes 1.5 as the
    ''' element text, while Nothing writes an xsi:nil element, and reading it back restores Nothing.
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
    ''' A Date value keeps its Kind when serialized, so a local time and a UTC time with the same
    ''' clock reading can produce different text. Callers should agree on one kind for these slots.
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
    ''' The getter returns the stored Data_List reference, so mutating it through one Item changes
    ''' that Item's data. Assigning the same instance to two items shares it between them.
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
    ''' Callers creating a new Item should set this, since an unset Date still goes out as
    ''' DateTime.MinValue.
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
''' A flat record for a category. Nesting is expressed only through ParentID, so building a tree
''' means matching ParentID values to the ID values of other ItemCategory objects.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.jobsync.com.au/")>  _
Public Class ItemCategory
    
    Private idField As Integer
    
    Private nameField As String
    
    Private descriptionField As String
    
    Private remote_CodeField As String
    
    ''' <summary>
    ''' Non-nullable, so a category with no parent still sends an integer, 0 when never set. Nothing
    ''' here stops a category from naming itself or a descendant as its parent, so any tree walk
    ''' over ParentID should guard against loops.
    ''' </summary>
    Private parentIDField As Integer
    
    Private sortOrderField As System.Nullable(Of Integer)
    
    Private statusField As Integer
    
    ''' <summary>
    ''' Nullable here, so an unset timestamp is sent as xsi:nil rather than as DateTime.MinValue as
    ''' in Item and JSGroup.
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
    ''' Setting a ParentID does not check that the parent exists or that the hierarchy stays
    ''' acyclic.
    ''' </summary>
    Public Property ParentID() As Integer
        Get
            Return Me.parentIDField
        End Get
        Set
            Me.parentIDField = value
        End Set
    End Property
    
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
    
    ''' <summary>
    ''' The IsNullable attribute makes Nothing travel as an explicit nil element, so readers receive
    ''' Nothing, not a default date.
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
''' An image record carries the raw file bytes inline in the XML next to the owning item's ID, so
''' each message grows with the image size.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.jobsync.com.au/")>  _
Public Class ItemImage
    
    Private idField As Integer
    
    Private companyIDField As Integer
    
    Private itemIDField As Integer
    
    ''' <summary>
    ''' Holds the raw bytes. XmlSerializer encodes them as base64 text, which takes about four
    ''' characters for every three bytes.
    ''' </summary>
    Private file_DataField() As Byte
    
    ''' <summary>
    ''' Kept separately from file_DataField and never derived from it, so it can disagree with the
    ''' array's Length unless the caller sets both together.
    ''' </summary>
    Private file_SizeField As Long
    
    Private remote_CodeField As String
    
    Private statusField As Integer
    
    Private modifiedField As Date
    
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
    ''' With base64Binary, a 3-byte array is written as 4 base64 characters and a 4-byte array as 8
    ''' (two groups, the second padded). Nothing omits the element. The getter returns the stored
    ''' array, not a copy, so writing into the returned array changes this object's bytes.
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
    ''' Nothing updates this when File_Data is assigned, so it should be set to File_Data.Length,
    ''' for example 1024 for a 1024-byte image, whenever the bytes change.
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
    ''' Serialized under the element name Sort_Order, with an underscore, unlike the SortOrder
    ''' elements of Item and ItemCategory. Code that maps these fields by name has to handle both
    ''' spellings.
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
''' A flat location record whose ID is what Item.ItemLocationID refers to. Its Name is what
''' Item.ItemLocationName may copy, although nothing here links the two.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.jobsync.com.au/")>  _
Public Class ItemLocation
    
    Private idField As Integer
    
    Private nameField As String
    
    Private descriptionField As String
    
    Private remote_CodeField As String
    
    ''' <summary>
    ''' Stored and sent as given. No address format is checked, and Nothing omits the element.
    ''' </summary>
    Private emailField As String
    
    Private statusField As Integer
    
    ''' <summary>
    ''' Nullable, with IsNullable on its property, so an unset timestamp is sent as xsi:nil.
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
''' A single stock-movement entry tied to an item by ItemID, with optional links to an order and to
''' a source item. Nothing here adjusts Item.In_Stock when entries are created.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.jobsync.com.au/")>  _
Public Class ItemStockHistory
    
    Private idField As Integer
    
    Private companyIDField As Integer
    
    Private itemIDField As Integer
    
    ''' <summary>
    ''' A Double, so a movement can be fractional or negative. Non-nullable, so an entry that was
    ''' never set sends 0.
    ''' </summary>
    Private quantityField As Double
    
    ''' <summary>
    ''' Nullable so that movements not tied to an order can send xsi:nil instead of a 0 that could
    ''' look like a real order ID.
    ''' </summary>
    Private orderIDField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Also nullable, with IsNullable on its property. When present, it is just another item ID,
    ''' and nothing here checks that it differs from ItemID.
    ''' </summary>
    Private sourceItemIDField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' A String here, while every other class in this document uses an Integer Status, so values
    ''' cannot be compared across types without conversion.
    ''' </summary>
    Private statusField As String
    
    Private modifiedField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Non-nullable, unlike Item.ModifiedUserID, so it is always sent and reads 0 when unset.
    ''' </summary>
    Private modifiedUserIDField As Integer
    
    ''' <summary>
    ''' A free-form string with no format check, omitted from the XML when Nothing.
    ''' </summary>
    Private modifiedDeviceIDField As String
    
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
    ''' Callers summing many quantities get floating-point totals, so a result such as
    ''' 0.30000000000000004 is possible where exact figures were expected. Round or convert to
    ''' Decimal before comparing against In_Stock.
    ''' </summary>
    Public Property Quantity() As Double
        Get
            Return Me.quantityField
        End Get
        Set
            Me.quantityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OrderID() As System.Nullable(Of Integer)
        Get
            Return Me.orderIDField
        End Get
        Set
            Me.orderIDField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SourceItemID() As System.Nullable(Of Integer)
        Get
            Return Me.sourceItemIDField
        End Get
        Set
            Me.sourceItemIDField = value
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
    
    Public Property ModifiedUserID() As Integer
        Get
            Return Me.modifiedUserIDField
        End Get
        Set
            Me.modifiedUserIDField = value
        End Set
    End Property
    
    Public Property ModifiedDeviceID() As String
        Get
            Return Me.modifiedDeviceIDField
        End Get
        Set
            Me.modifiedDeviceIDField = value
        End Set
    End Property
End Class

''' <summary>
''' A minimal named record with the same ID, Name, Description, Remote_Code, Status and Modified
''' shape as the other lookup classes. As elsewhere, every property is a direct field access.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.jobsync.com.au/")>  _
Public Class JSGroup
    
    Private idField As Integer
    
    Private nameField As String
    
    Private descriptionField As String
    
    Private remote_CodeField As String
    
    Private statusField As Integer
    
    ''' <summary>
    ''' Non-nullable like Item.modifiedField, so a group with no timestamp still sends
    ''' DateTime.MinValue rather than xsi:nil.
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
    ''' No IsNullable attribute is needed because Date is a value type here. The element is always
    ''' present, and a missing element in a response leaves DateTime.MinValue.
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
