' Plain data classes that carry device, discount, email, freight, user and ID/code records as XML
' through XmlSerializer, each bound to one fixed namespace by its XmlType attribute. Each class
' keeps its state in private backing fields and exposes every field through a property whose
' getter and setter only read and write that field, with no validation and no defaults beyond the
' language's own. A Discount owns an array of DiscountItem, and each DiscountItem owns an array of
' DiscountItemCustomField, so discounts travel as a three-level tree. Option Strict Off allows
' implicit narrowing conversions when callers assign to these properties, so a mismatched value
' fails only at run time.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.fieldservice.example/")>  _
Partial Public Class Device
    
    ''' <summary>
    ''' Each backing field here and in the classes below is read and written by its own property
    ''' with no checks. Strings are not trimmed or validated, and numbers are not range-limited.
    ''' Until set, fields hold Nothing, 0, False or Date.MinValue.
    ''' </summary>
    Private deviceIDField As String
    
    Private deviceModelField As String
    
    Private devicePlatformField As String
    
    Private deviceOSField As String
    
    ''' <summary>
    ''' Latitude and longitude are separate nullables and nothing ties them together. A Device may
    ''' hold one coordinate while the other is Nothing, so code building a position should test both
    ''' HasValue flags.
    ''' </summary>
    Private gPSLatField As System.Nullable(Of Double)
    
    Private gPSLongField As System.Nullable(Of Double)
    
    ''' <summary>
    ''' LastAtLocation is a nullable Date, so Nothing stays distinct from a real timestamp. A plain
    ''' Date member is always sent, as Date.MinValue when unset.
    ''' </summary>
    Private lastAtLocationField As System.Nullable(Of Date)
    
    Private notificationIdentifierField As String
    
    ''' <summary>
    ''' Banned has three states. In a VB If, a Nothing value behaves as False, so code that must
    ''' tell unknown from False should test HasValue first.
    ''' </summary>
    Private bannedField As System.Nullable(Of Boolean)
    
    '''<remarks/>
    Public Property DeviceID() As String
        Get
            ' The DebuggerStepThrough attribute on each class makes the debugger pass over these
            ' accessors when stepping into them.
            Return Me.deviceIDField
        End Get
        Set
            Me.deviceIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DeviceModel() As String
        Get
            Return Me.deviceModelField
        End Get
        Set
            Me.deviceModelField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DevicePlatform() As String
        Get
            Return Me.devicePlatformField
        End Get
        Set
            Me.devicePlatformField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DeviceOS() As String
        Get
            Return Me.deviceOSField
        End Get
        Set
            Me.deviceOSField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GPSLat() As System.Nullable(Of Double)
        Get
            ' The IsNullable flag makes the serializer write a Nothing value as an element marked
            ' xsi:nil rather than leaving it out. Such a nil element reads back as Nothing rather
            ' than 0, and the same holds for every nullable member below that carries this
            ' attribute.
            Return Me.gPSLatField
        End Get
        Set
            Me.gPSLatField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GPSLong() As System.Nullable(Of Double)
        Get
            Return Me.gPSLongField
        End Get
        Set
            Me.gPSLongField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastAtLocation() As System.Nullable(Of Date)
        Get
            Return Me.lastAtLocationField
        End Get
        Set
            Me.lastAtLocationField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property NotificationIdentifier() As String
        Get
            ' String members here carry no IsNullable flag, so a Nothing string is left out of the
            ' XML altogether. After a round trip, an omitted element and a value never set both
            ' read back as Nothing.
            Return Me.notificationIdentifierField
        End Get
        Set
            Me.notificationIdentifierField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Banned() As System.Nullable(Of Boolean)
        Get
            Return Me.bannedField
        End Get
        Set
            Me.bannedField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.fieldservice.example/")>  _
Partial Public Class Discount
    
    ''' <summary>
    ''' The array nests DiscountItem records inside the discount, forming the first link of the
    ''' discount tree. Without element attributes, the serializer writes it as a DiscountItems
    ''' wrapper element holding one child per item.
    ''' </summary>
    Private discountItemsField() As DiscountItem
    
    ''' <summary>
    ''' ID is a plain Integer and cannot be Nothing, so a Discount that has not yet been given an ID
    ''' is sent with ID 0.
    ''' </summary>
    Private idField As Integer
    
    Private nameField As String
    
    ''' <summary>
    ''' Start_Date is a plain Date and is always written, as Date.MinValue when never set, while
    ''' Finish_Date may be Nothing. With Finish_Date Nothing, Start_Date &lt; Finish_Date yields
    ''' Nothing, which an If treats as False, so a "before the end" test and an "after the end" test
    ''' both fail. Check HasValue first.
    ''' </summary>
    Private start_DateField As Date
    
    Private finish_DateField As System.Nullable(Of Date)
    
    Private remote_CodeField As String
    
    ''' <summary>
    ''' Status and Modified are plain value types here, so they are always serialized. A Discount
    ''' built in code without setting them sends Status 0 and Modified as Date.MinValue.
    ''' </summary>
    Private statusField As Integer
    
    Private modifiedField As Date
    
    ''' <summary>
    ''' From_DiscountIDs is a single string despite the plural name. This class never parses it, so
    ''' the caller must split it into IDs and handle empty or malformed text.
    ''' </summary>
    Private from_DiscountIDsField As String
    
    '''<remarks/>
    Public Property DiscountItems() As DiscountItem()
        Get
            ' The getter hands back the stored array itself, not a copy, so changing an element
            ' through the returned array changes this Discount too.
            Return Me.discountItemsField
        End Get
        Set
            ' The setter keeps the caller's array reference. A Nothing array is omitted from the
            ' XML, while an empty array is written as an empty DiscountItems element and reads
            ' back as an empty array.
            Me.discountItemsField = value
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
    Public Property Start_Date() As Date
        Get
            Return Me.start_DateField
        End Get
        Set
            Me.start_DateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Finish_Date() As System.Nullable(Of Date)
        Get
            Return Me.finish_DateField
        End Get
        Set
            Me.finish_DateField = value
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
    Public Property From_DiscountIDs() As String
        Get
            Return Me.from_DiscountIDsField
        End Get
        Set
            Me.from_DiscountIDsField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.fieldservice.example/")>  _
Partial Public Class DiscountItem
    
    ''' <summary>
    ''' The custom-field rows for this item follow the same array rules as Discount.DiscountItems:
    ''' the reference is stored as given, Nothing is omitted, and an empty array round-trips as
    ''' empty.
    ''' </summary>
    Private discountItemCustomFieldsField() As DiscountItemCustomField
    
    Private idField As Integer
    
    ''' <summary>
    ''' DiscountID is an ordinary Integer set independently of any containing Discount. Nothing here
    ''' keeps it equal to the parent's ID when items are built in code or moved between discounts.
    ''' </summary>
    Private discountIDField As Integer
    
    ''' <summary>
    ''' ItemID, ItemCategoryID and CustomerID cannot be Nothing, so a missing reference cannot be
    ''' told apart from 0. For example, a DiscountItem built with only ItemID = 5 still sends
    ''' ItemCategoryID 0 and CustomerID 0.
    ''' </summary>
    Private itemIDField As Integer
    
    Private itemCategoryIDField As Integer
    
    Private customerIDField As Integer
    
    ''' <summary>
    ''' No rule links Quantity to Max_Quantity or rejects negative values. Both default to 0 and are
    ''' kept as sent, so a Max_Quantity of 0 cannot be told apart from one never supplied.
    ''' </summary>
    Private quantityField As Double
    
    Private max_QuantityField As Double
    
    ''' <summary>
    ''' Use_Related_Items is three-state and is written as xsi:nil when Nothing, unlike the plain
    ''' Boolean flags elsewhere in these classes.
    ''' </summary>
    Private use_Related_ItemsField As System.Nullable(Of Boolean)
    
    Private customer_Discount_GroupField As String
    
    ''' <summary>
    ''' The field's type has the same name, Discount_Type, as the property that exposes it. The
    ''' value is stored exactly as given.
    ''' </summary>
    Private discount_TypeField As Discount_Type
    
    ''' <summary>
    ''' Discount_Value is one Double whatever the discount kind. This class applies no arithmetic to
    ''' it and does not consult Discount_Type when storing or returning it.
    ''' </summary>
    Private discount_ValueField As Double
    
    Private remote_CodeField As String
    
    Private statusField As Integer
    
    Private modifiedField As Date
    
    '''<remarks/>
    Public Property DiscountItemCustomFields() As DiscountItemCustomField()
        Get
            Return Me.discountItemCustomFieldsField
        End Get
        Set
            Me.discountItemCustomFieldsField = value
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
    Public Property DiscountID() As Integer
        Get
            Return Me.discountIDField
        End Get
        Set
            Me.discountIDField = value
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
    Public Property ItemCategoryID() As Integer
        Get
            Return Me.itemCategoryIDField
        End Get
        Set
            Me.itemCategoryIDField = value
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
    Public Property Quantity() As Double
        Get
            Return Me.quantityField
        End Get
        Set
            Me.quantityField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Max_Quantity() As Double
        Get
            Return Me.max_QuantityField
        End Get
        Set
            Me.max_QuantityField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Use_Related_Items() As System.Nullable(Of Boolean)
        Get
            Return Me.use_Related_ItemsField
        End Get
        Set
            Me.use_Related_ItemsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Customer_Discount_Group() As String
        Get
            Return Me.customer_Discount_GroupField
        End Get
        Set
            Me.customer_Discount_GroupField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Discount_Type() As Discount_Type
        Get
            Return Me.discount_TypeField
        End Get
        Set
            Me.discount_TypeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Discount_Value() As Double
        Get
            Return Me.discount_ValueField
        End Get
        Set
            Me.discount_ValueField = value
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.fieldservice.example/")>  _
Partial Public Class DiscountItemCustomField
    
    Private idField As Integer
    
    ''' <summary>
    ''' DiscountItemID repeats the owning item's key as plain data. Nothing keeps it in step with
    ''' DiscountItem.ID when a row is placed in that item's DiscountItemCustomFields array.
    ''' </summary>
    Private discountItemIDField As Integer
    
    Private customFieldIDField As Integer
    
    ''' <summary>
    ''' The value is always text, whatever custom field CustomFieldID points to, so callers must
    ''' format and parse numbers or dates stored here themselves.
    ''' </summary>
    Private customFieldValueField As String
    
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
    Public Property DiscountItemID() As Integer
        Get
            Return Me.discountItemIDField
        End Get
        Set
            Me.discountItemIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property CustomFieldID() As Integer
        Get
            Return Me.customFieldIDField
        End Get
        Set
            Me.customFieldIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property CustomFieldValue() As String
        Get
            Return Me.customFieldValueField
        End Get
        Set
            Me.customFieldValueField = value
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.fieldservice.example/")>  _
Partial Public Class Email
    
    Private idField As Integer
    
    Private nameField As String
    
    Private companyIDField As Integer
    
    ''' <summary>
    ''' The address is kept as raw text with no format check, and a Nothing address is omitted from
    ''' the XML.
    ''' </summary>
    Private to_Email_AddressField As String
    
    ''' <summary>
    ''' From_JSUserID is a plain Integer, so an Email with no sender set still carries 0.
    ''' </summary>
    Private from_JSUserIDField As Integer
    
    Private subjectField As String
    
    Private bodyField As String
    
    ''' <summary>
    ''' OrderID is optional. Nothing is sent as a nil element, so an email with no order stays
    ''' distinct from one tied to order 0.
    ''' </summary>
    Private orderIDField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Sent stays Nothing until a date is assigned, and nothing in this class assigns it.
    ''' </summary>
    Private sentField As System.Nullable(Of Date)
    
    Private statusField As Integer
    
    ''' <summary>
    ''' Modified is nullable here, unlike the plain Date Modified in the other classes. Code copying
    ''' it into those types must handle Nothing; GetValueOrDefault, for instance, turns Nothing into
    ''' Date.MinValue.
    ''' </summary>
    Private modifiedField As System.Nullable(Of Date)
    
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
    Public Property CompanyID() As Integer
        Get
            Return Me.companyIDField
        End Get
        Set
            Me.companyIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property To_Email_Address() As String
        Get
            Return Me.to_Email_AddressField
        End Get
        Set
            Me.to_Email_AddressField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property From_JSUserID() As Integer
        Get
            Return Me.from_JSUserIDField
        End Get
        Set
            Me.from_JSUserIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Subject() As String
        Get
            Return Me.subjectField
        End Get
        Set
            Me.subjectField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Body() As String
        Get
            Return Me.bodyField
        End Get
        Set
            Me.bodyField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OrderID() As System.Nullable(Of Integer)
        Get
            Return Me.orderIDField
        End Get
        Set
            Me.orderIDField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Sent() As System.Nullable(Of Date)
        Get
            Return Me.sentField
        End Get
        Set
            Me.sentField = value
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.fieldservice.example/")>  _
Partial Public Class Freight
    
    Private idField As Integer
    
    Private nameField As String
    
    Private companyIDField As Integer
    
    Private descriptionField As String
    
    ''' <summary>
    ''' Percentage, Amount and the Use_Percentage flag are stored side by side. Nothing here picks
    ''' one value based on the flag or clears the other, and all three are always serialized, 0 and
    ''' False when unset.
    ''' </summary>
    Private percentageField As Double
    
    Private amountField As Double
    
    Private use_PercentageField As Boolean
    
    Private remote_CodeField As String
    
    ''' <summary>
    ''' TaxCodeID is a plain Integer, so a Freight with no tax code set still sends 0.
    ''' </summary>
    Private taxCodeIDField As Integer
    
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
    Public Property CompanyID() As Integer
        Get
            Return Me.companyIDField
        End Get
        Set
            Me.companyIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Percentage() As Double
        Get
            Return Me.percentageField
        End Get
        Set
            Me.percentageField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Amount() As Double
        Get
            Return Me.amountField
        End Get
        Set
            Me.amountField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Use_Percentage() As Boolean
        Get
            Return Me.use_PercentageField
        End Get
        Set
            Me.use_PercentageField = value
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
    Public Property TaxCodeID() As Integer
        Get
            Return Me.taxCodeIDField
        End Get
        Set
            Me.taxCodeIDField = value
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.fieldservice.example/")>  _
Partial Public Class FullUser
    
    ''' <summary>
    ''' FullUser holds one user's settings as many independent members, none derived from another.
    ''' Setting Edit_Job, for example, implies nothing about Add_Job or any other flag.
    ''' </summary>
    Private idField As Integer
    
    Private first_NameField As String
    
    Private last_NameField As String
    
    ''' <summary>
    ''' The Boolean flags default to False and are always serialized. A FullUser created in code and
    ''' sent without setting them transmits False for every flag.
    ''' </summary>
    Private add_CustomerField As Boolean
    
    Private add_ItemField As Boolean
    
    Private add_JobField As Boolean
    
    ''' <summary>
    ''' Allow_Appointments is an Integer rather than a Boolean, so it can carry more than two
    ''' values. Its codes are not defined here, and an unset value sends 0.
    ''' </summary>
    Private allow_AppointmentsField As Integer
    
    Private allow_EmailField As Boolean
    
    Private allow_ItemImageField As Boolean
    
    Private allow_JobItemImageField As Boolean
    
    Private allow_SurveyResultImageField As Boolean
    
    Private allow_StockTransferField As Boolean
    
    ''' <summary>
    ''' These ID-list members are single strings. This class neither parses nor checks their format,
    ''' so splitting and validating them falls to the code that reads them.
    ''' </summary>
    Private can_See_JSUserIDs_CustomersField As String
    
    Private can_See_JSUsreIDs_JobsField As String
    
    Private change_Job_DiscountField As Boolean
    
    Private change_Job_StatusField As Boolean
    
    Private change_JobItem_DiscountField As Boolean
    
    Private change_PasswordField As Boolean
    
    Private companyIDField As Integer
    
    Private delete_CustomerField As Boolean
    
    Private delete_ItemField As Boolean
    
    Private delete_JobField As Boolean
    
    Private edit_CustomerField As Boolean
    
    Private edit_ItemField As Boolean
    
    Private edit_JobField As Boolean
    
    ''' <summary>
    ''' Force_Rebuild is an Integer, not a flag. The class gives its values no meaning and sends 0
    ''' when unset.
    ''' </summary>
    Private force_RebuildField As Integer
    
    Private hidden_ItemCategoryIDsField As String
    
    Private itemLocationIDsField As String
    
    ''' <summary>
    ''' JSGroupID, like CompanyID, is a plain Integer, and no link to another record is checked
    ''' here.
    ''' </summary>
    Private jSGroupIDField As Integer
    
    Private nameField As String
    
    Private allow_DataManagerField As Boolean
    
    Private allow_SettingsField As Boolean
    
    Private add_Job_ItemField As Boolean
    
    Private edit_Job_ItemField As Boolean
    
    Private delete_Job_ItemField As Boolean
    
    Private add_Job_PaymentField As Boolean
    
    Private edit_Job_PaymentField As Boolean
    
    Private delete_Job_PaymentField As Boolean
    
    Private change_Job_CustomerField As Boolean
    
    ''' <summary>
    ''' Remote_Code, Status and Modified repeat the trio found on Discount, DiscountItem and Freight
    ''' and behave the same way: a Nothing string is omitted and value types are always written.
    ''' </summary>
    Private remote_CodeField As String
    
    Private statusField As Integer
    
    Private modifiedField As Date
    
    ''' <summary>
    ''' Allow_Print is the only nullable member of FullUser. Nothing reaches the wire as nil, while
    ''' 0 is sent as a real value.
    ''' </summary>
    Private allow_PrintField As System.Nullable(Of Integer)
    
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
    Public Property First_Name() As String
        Get
            Return Me.first_NameField
        End Get
        Set
            Me.first_NameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Last_Name() As String
        Get
            Return Me.last_NameField
        End Get
        Set
            Me.last_NameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Add_Customer() As Boolean
        Get
            Return Me.add_CustomerField
        End Get
        Set
            Me.add_CustomerField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Add_Item() As Boolean
        Get
            Return Me.add_ItemField
        End Get
        Set
            Me.add_ItemField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Add_Job() As Boolean
        Get
            Return Me.add_JobField
        End Get
        Set
            Me.add_JobField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Allow_Appointments() As Integer
        Get
            Return Me.allow_AppointmentsField
        End Get
        Set
            Me.allow_AppointmentsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Allow_Email() As Boolean
        Get
            Return Me.allow_EmailField
        End Get
        Set
            Me.allow_EmailField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Allow_ItemImage() As Boolean
        Get
            Return Me.allow_ItemImageField
        End Get
        Set
            Me.allow_ItemImageField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Allow_JobItemImage() As Boolean
        Get
            Return Me.allow_JobItemImageField
        End Get
        Set
            Me.allow_JobItemImageField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Allow_SurveyResultImage() As Boolean
        Get
            Return Me.allow_SurveyResultImageField
        End Get
        Set
            Me.allow_SurveyResultImageField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Allow_StockTransfer() As Boolean
        Get
            Return Me.allow_StockTransferField
        End Get
        Set
            Me.allow_StockTransferField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Can_See_JSUserIDs_Customers() As String
        Get
            Return Me.can_See_JSUserIDs_CustomersField
        End Get
        Set
            Me.can_See_JSUserIDs_CustomersField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Can_See_JSUsreIDs_Jobs() As String
        Get
            ' The serializer takes the element name from the property name, so this exact spelling
            ' is part of the XML contract. Renaming the property would change the element name,
            ' and values would stop matching on a round trip.
            Return Me.can_See_JSUsreIDs_JobsField
        End Get
        Set
            Me.can_See_JSUsreIDs_JobsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Change_Job_Discount() As Boolean
        Get
            Return Me.change_Job_DiscountField
        End Get
        Set
            Me.change_Job_DiscountField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Change_Job_Status() As Boolean
        Get
            Return Me.change_Job_StatusField
        End Get
        Set
            Me.change_Job_StatusField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Change_JobItem_Discount() As Boolean
        Get
            Return Me.change_JobItem_DiscountField
        End Get
        Set
            Me.change_JobItem_DiscountField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Change_Password() As Boolean
        Get
            Return Me.change_PasswordField
        End Get
        Set
            Me.change_PasswordField = value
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
    Public Property Delete_Customer() As Boolean
        Get
            Return Me.delete_CustomerField
        End Get
        Set
            Me.delete_CustomerField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Delete_Item() As Boolean
        Get
            Return Me.delete_ItemField
        End Get
        Set
            Me.delete_ItemField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Delete_Job() As Boolean
        Get
            Return Me.delete_JobField
        End Get
        Set
            Me.delete_JobField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Edit_Customer() As Boolean
        Get
            Return Me.edit_CustomerField
        End Get
        Set
            Me.edit_CustomerField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Edit_Item() As Boolean
        Get
            Return Me.edit_ItemField
        End Get
        Set
            Me.edit_ItemField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Edit_Job() As Boolean
        Get
            Return Me.edit_JobField
        End Get
        Set
            Me.edit_JobField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Force_Rebuild() As Integer
        Get
            Return Me.force_RebuildField
        End Get
        Set
            Me.force_RebuildField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Hidden_ItemCategoryIDs() As String
        Get
            Return Me.hidden_ItemCategoryIDsField
        End Get
        Set
            Me.hidden_ItemCategoryIDsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ItemLocationIDs() As String
        Get
            Return Me.itemLocationIDsField
        End Get
        Set
            Me.itemLocationIDsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property JSGroupID() As Integer
        Get
            Return Me.jSGroupIDField
        End Get
        Set
            Me.jSGroupIDField = value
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
    Public Property Allow_DataManager() As Boolean
        Get
            Return Me.allow_DataManagerField
        End Get
        Set
            Me.allow_DataManagerField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Allow_Settings() As Boolean
        Get
            Return Me.allow_SettingsField
        End Get
        Set
            Me.allow_SettingsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Add_Job_Item() As Boolean
        Get
            Return Me.add_Job_ItemField
        End Get
        Set
            Me.add_Job_ItemField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Edit_Job_Item() As Boolean
        Get
            Return Me.edit_Job_ItemField
        End Get
        Set
            Me.edit_Job_ItemField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Delete_Job_Item() As Boolean
        Get
            Return Me.delete_Job_ItemField
        End Get
        Set
            Me.delete_Job_ItemField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Add_Job_Payment() As Boolean
        Get
            Return Me.add_Job_PaymentField
        End Get
        Set
            Me.add_Job_PaymentField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Edit_Job_Payment() As Boolean
        Get
            Return Me.edit_Job_PaymentField
        End Get
        Set
            Me.edit_Job_PaymentField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Delete_Job_Payment() As Boolean
        Get
            Return Me.delete_Job_PaymentField
        End Get
        Set
            Me.delete_Job_PaymentField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Change_Job_Customer() As Boolean
        Get
            Return Me.change_Job_CustomerField
        End Get
        Set
            Me.change_Job_CustomerField = value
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
    Public Property Allow_Print() As System.Nullable(Of Integer)
        Get
            Return Me.allow_PrintField
        End Get
        Set
            Me.allow_PrintField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.fieldservice.example/")>  _
Partial Public Class IDCodePair
    
    ''' <summary>
    ''' IDCodePair couples a numeric ID with its Remote_Code string. An instance with only ID set
    ''' still sends that ID, and Remote_Code is left out of the XML when it is Nothing.
    ''' </summary>
    Private idField As Integer
    
    Private remote_CodeField As String
    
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
    Public Property Remote_Code() As String
        Get
            Return Me.remote_CodeField
        End Get
        Set
            Me.remote_CodeField = value
        End Set
    End Property
End Class
