' Holds one order as a flat set of read/write values: identifiers, dates, money amounts, delivery
' and billing contact details, ten slots each of custom text, number, date, flag and list data,
' and arrays of items and payments. Each public property reads or writes its own private field
' with no checks, conversions or side effects, so whatever a caller or the XML deserializer
' assigns is kept exactly as given. XmlSerializer maps each public property to an element, and the
' class gets an implicit public parameterless constructor for the deserializer to use. Members
' marked IsNullable write an explicit nil element when they hold no value. No state is shared with
' other objects, and no call order is required.
Imports System
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Serializable lets runtime serializers copy the object field by field, and DebuggerStepThrough
''' makes the debugger step over these accessors rather than into them. XmlType puts the type in the
''' given XML namespace, so both sides of an exchange must use the same namespace for elements to
''' match.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
Public Class Order
    
    ''' <summary>
    ''' Integer key of the order. It holds 0 until set, and nothing here tells an unsaved order from
    ''' one whose key really is 0.
    ''' </summary>
    Private idField As Integer
    
    ''' <summary>
    ''' Key of the customer, held apart from the customer name and address copies further down.
    ''' Nothing in this class keeps the key and those copies consistent.
    ''' </summary>
    Private customerIDField As Integer
    
    Private signature_NameField As String
    
    ''' <summary>
    ''' Date is a value type, so an unset creation date holds Date.MinValue (1/1/0001 00:00:00) and
    ''' is still serialized, unlike the nullable closing date below.
    ''' </summary>
    Private date_CreatedField As Date
    
    ''' <summary>
    ''' Nullable so an order that has no closing date holds no value instead of a sentinel date.
    ''' HasValue tells the two cases apart.
    ''' </summary>
    Private date_ClosedField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Defaults to False, so an order that never sets this flag is treated as not tax payable by
    ''' any code that reads it.
    ''' </summary>
    Private tax_PayableField As Boolean
    
    ''' <summary>
    ''' Payment terms are held both as this ID and as the name at paymentTerms_NameField. Setting
    ''' one does not update the other.
    ''' </summary>
    Private paymentTermsIDField As Integer
    
    Private jSUserIDField As Integer
    
    ''' <summary>
    ''' Decimal keeps base-10 amounts exact, for example 0.10D + 0.20D is exactly 0.30D.
    ''' </summary>
    Private discount_AmountField As Decimal
    
    Private conditionsField As String
    
    ''' <summary>
    ''' Nullable, so "no delivery date" is stored as no value rather than as Date.MinValue.
    ''' </summary>
    Private delivery_DateField As System.Nullable(Of Date)
    
    Private commentsField As String
    
    Private purchase_Order_NoField As String
    
    ''' <summary>
    ''' Separate from statusField. The two integers are stored independently and this class draws no
    ''' link between them.
    ''' </summary>
    Private jobStatusIDField As Integer
    
    ''' <summary>
    ''' Freight is held both as this ID and as freight_NameField, and each is set on its own.
    ''' </summary>
    Private freightIDField As Integer
    
    Private orderTypeIDField As Integer
    
    Private orderTypeNameField As String
    
    ''' <summary>
    ''' Double, while the freight tax beside it is Decimal. In VB, adding a Decimal to a Double
    ''' gives a Double, so a sum of the two loses decimal exactness (10.1 + 1.01D yields a binary
    ''' approximation of 11.11).
    ''' </summary>
    Private freight_AmountField As Double
    
    Private freight_Tax_AmountField As Decimal
    
    ''' <summary>
    ''' User key of the creator, kept apart from last_Modified_ByField. Both default to 0 when
    ''' unset.
    ''' </summary>
    Private created_ByField As Integer
    
    ''' <summary>
    ''' Code for the order itself, distinct from customer_Remote_CodeField, which belongs to the
    ''' customer.
    ''' </summary>
    Private remote_CodeField As String
    
    Private freight_NameField As String
    
    Private paymentTerms_NameField As String
    
    ''' <summary>
    ''' Not nullable, so an unset due date holds Date.MinValue and is serialized as
    ''' 0001-01-01T00:00:00 rather than left out.
    ''' </summary>
    Private date_DueField As Date
    
    ''' <summary>
    ''' The full name and the first and last name parts are stored separately. Nothing here builds
    ''' Customer_Name from the parts or splits it into them.
    ''' </summary>
    Private customer_NameField As String
    
    Private customer_First_NameField As String
    
    Private customer_Last_NameField As String
    
    ''' <summary>
    ''' Delivery contact block. Every part is a free-form string with no format checks on email,
    ''' phone or postcode.
    ''' </summary>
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
    
    ''' <summary>
    ''' Billing contact block, fully separate from the delivery block. Copying one address into the
    ''' other is left to callers.
    ''' </summary>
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
    ''' Stored totals, not computed: this class never sums orderItemsField, so these values match
    ''' the items only if the setter keeps them in step.
    ''' </summary>
    Private itemAndServiceTotalValueField As Double
    
    Private itemAndServiceTotalTaxField As Double
    
    ''' <summary>
    ''' Defaults to False when unset.
    ''' </summary>
    Private hold_CreditField As Boolean
    
    ''' <summary>
    ''' Ten generic text slots. Their meaning comes from whoever sets them, not from this class.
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
    ''' Ten nullable number slots, so a slot can hold no value as distinct from 0.0.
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
    ''' Ten nullable date slots. An empty slot holds no value instead of Date.MinValue.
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
    ''' Ten nullable flags with three states each: True, False, or no value.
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
    ''' Ten Data_List references that stay Nothing until assigned.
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
    ''' Nothing by default, not an empty array, so code reading OrderItems must test for Nothing
    ''' before using Length or looping.
    ''' </summary>
    Private orderItemsField() As OrderItem
    
    ''' <summary>
    ''' Like orderItemsField, this stays Nothing until assigned.
    ''' </summary>
    Private orderPaymentsField() As OrderPayment
    
    ''' <summary>
    ''' Integer status, default 0, stored apart from jobStatusIDField.
    ''' </summary>
    Private statusField As Integer
    
    ''' <summary>
    ''' Not nullable, so it defaults to Date.MinValue when unset.
    ''' </summary>
    Private modifiedField As Date
    
    ''' <summary>
    ''' Three states: True, False, or no value when the web origin is not recorded.
    ''' </summary>
    Private isWebOrderField As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' String order number, separate from the Integer ID. It can hold leading zeros or letters that
    ''' an Integer cannot.
    ''' </summary>
    Private numberField As String
    
    ''' <summary>
    ''' Currency is held as both a code and a display symbol. Neither is checked against the other.
    ''' </summary>
    Private currencyCodeField As String
    
    Private currencySymbolField As String
    
    ''' <summary>
    ''' Like every property in this class, ID only forwards to its backing field. XmlSerializer
    ''' reads and writes the property, not the field.
    ''' </summary>
    Public Property ID() As Integer
        Get
            Return Me.idField
        End Get
        Set
            ' Any Integer is accepted, including 0 and negatives, since the setter stores value as
            ' given.
            Me.idField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Changing CustomerID leaves the customer name and address properties as they were.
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
    ''' Not nullable and without IsNullable, so this element is always written, as
    ''' 0001-01-01T00:00:00 when unset.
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
    ''' IsNullable:=true makes XmlSerializer write an element marked xsi:nil="true" when the date
    ''' holds no value, instead of leaving the element out. Reading that nil element back gives a
    ''' Nullable with HasValue False.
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
    
    ''' <summary>
    ''' Serialized as true or false. A missing element on input leaves the default False.
    ''' </summary>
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
    
    Public Property JSUserID() As Integer
        Get
            Return Me.jSUserIDField
        End Get
        Set
            Me.jSUserIDField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Decimal serializes as an xs:decimal text value, so an amount like 12.50 round-trips without
    ''' binary rounding.
    ''' </summary>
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
    ''' A nil element stands for "no delivery date" on both write and read.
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
    
    ''' <summary>
    ''' Stored without any check against a list of known status values.
    ''' </summary>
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
    
    ''' <summary>
    ''' Serialized as xs:double. Values such as 0.1 may come back as the nearest binary value, not
    ''' an exact decimal.
    ''' </summary>
    Public Property Freight_Amount() As Double
        Get
            Return Me.freight_AmountField
        End Get
        Set
            Me.freight_AmountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Decimal, while Freight_Amount is Double. Keep that in mind when totalling the two.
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
    ''' Always serialized. An unset value is written as Date.MinValue, not left out.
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
    ''' Set apart from Customer_First_Name and Customer_Last_Name. Assigning the parts does not
    ''' change this value.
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
    ''' Delivery name fields are independent of the customer name fields above. Each must be set on
    ''' its own.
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
    
    Public Property Customer_Delivery_Postcode() As String
        Get
            Return Me.customer_Delivery_PostcodeField
        End Get
        Set
            Me.customer_Delivery_PostcodeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Billing values are independent of the delivery values. An order can carry two different
    ''' addresses or the same one twice.
    ''' </summary>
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
    ''' Returns only what was last assigned. Adding or removing OrderItems does not change this
    ''' total.
    ''' </summary>
    Public Property ItemAndServiceTotalValue() As Double
        Get
            Return Me.itemAndServiceTotalValueField
        End Get
        Set
            Me.itemAndServiceTotalValueField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Double, like the total value. It is not derived from any item or freight tax.
    ''' </summary>
    Public Property ItemAndServiceTotalTax() As Double
        Get
            Return Me.itemAndServiceTotalTaxField
        End Get
        Set
            Me.itemAndServiceTotalTaxField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Plain Boolean, so "unknown" cannot be stored. An unset flag reads as False.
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
    ''' String slots carry no IsNullable attribute, so XmlSerializer leaves the element out when the
    ''' value is Nothing. An empty string is written as an empty element and reads back as an empty
    ''' string, not Nothing.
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
    ''' A number slot with no value is written as a nil element. A value of 0.0 is written as 0, so
    ''' the two cases stay distinct after a round trip.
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
    ''' Same nil handling as the number slots. An empty slot round-trips as no value, not as
    ''' Date.MinValue.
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
    ''' A nil element stands for no value, so all three states survive serialization.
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
    ''' A reference property with no IsNullable attribute: when Nothing, the element is left out.
    ''' Assigning shares the given Data_List object rather than copying it.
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
    ''' The getter returns the stored array reference itself, so changing an element through it
    ''' changes this order. XmlSerializer writes the array as a wrapper element with one child per
    ''' entry and builds a new array when reading.
    ''' </summary>
    Public Property OrderItems() As OrderItem()
        Get
            Return Me.orderItemsField
        End Get
        Set
            ' Replaces the whole array reference. Totals stored elsewhere on the order are not
            ' recalculated.
            Me.orderItemsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same sharing rule as OrderItems: the returned array is the one stored here, not a copy.
    ''' </summary>
    Public Property OrderPayments() As OrderPayment()
        Get
            Return Me.orderPaymentsField
        End Get
        Set
            Me.orderPaymentsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored as given, with no link to JobStatusID.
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
    ''' Not nullable, so an order never stamped reports Date.MinValue here.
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
    ''' Tri-state flag. A nil element on input gives no value, which differs from False.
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
    ''' A free-form string, unlike the Integer ID. It is left out of the XML when Nothing.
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
    ''' Stored as given, with no check against any list of currency codes.
    ''' </summary>
    Public Property CurrencyCode() As String
        Get
            Return Me.currencyCodeField
        End Get
        Set
            Me.currencyCodeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Independent of CurrencyCode. Setting one does not update the other.
    ''' </summary>
    Public Property CurrencySymbol() As String
        Get
            Return Me.currencySymbolField
        End Get
        Set
            Me.currencySymbolField = value
        End Set
    End Property
End Class
