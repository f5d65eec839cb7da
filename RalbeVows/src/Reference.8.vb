' Defines four plain data-holding classes that XmlSerializer maps to and from XML in one shared
' namespace: a company's settings, a customer record, a record with a name, table name, data type
' and flags, and a Text/Code pair. Every property reads or writes its private backing field
' directly, with no validation, conversion or side effect, so what a caller sets is exactly what
' gets serialized. Customer refers to the other types by holding ten Data_List values and an array
' of Address. CustomFields' own Data_List member is only a string. Nothing ties one instance to
' another, and no call order is needed beyond setting values before serializing.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.fieldservice.example/")>  _
Partial Public Class Company
    
    ''' <summary>
    ''' Company holds one company's contact details plus defaults and display settings as a flat
    ''' record. Its Integer, Boolean and Date members are value types, so a new instance starts with
    ''' 0, False and Date.MinValue, and the serializer writes those values even if the caller never
    ''' set them. Only the two Nullable(Of Integer) members can hold Nothing. The XmlType attribute
    ''' puts the element for this type in the given namespace, so changing that namespace stops
    ''' already-produced XML from matching. Being Partial, the class can gain members from another
    ''' declaration of the same class without changes here.
    ''' </summary>
    Private idField As Integer
    
    ''' <summary>
    ''' Stored exactly as given, with no trimming or length check. A Nothing string is left out of
    ''' the XML entirely rather than written as an empty element, so on reading it back the value is
    ''' Nothing again.
    ''' </summary>
    Private nameField As String
    
    ''' <summary>
    ''' Address, Suburb, State, Postcode and Country are independent strings. Setting one never
    ''' fills or normalizes the others, and Postcode being a string means leading zeros such as in
    ''' 0800 survive a round trip.
    ''' </summary>
    Private addressField As String
    
    Private suburbField As String
    
    Private stateField As String
    
    Private postcodeField As String
    
    Private countryField As String
    
    ''' <summary>
    ''' Phone, fax and email are free text. No format check happens anywhere in this class, so any
    ''' validation must be done before assignment.
    ''' </summary>
    Private phoneField As String
    
    Private faxField As String
    
    Private emailField As String
    
    Private business_Registration_NumberField As String
    
    Private commentsField As String
    
    ''' <summary>
    ''' Held apart from Country and State above. Nothing in this class copies one pair into the
    ''' other, so changing the company's own address leaves these defaults untouched.
    ''' </summary>
    Private default_CountryField As String
    
    Private default_StateField As String
    
    ''' <summary>
    ''' Default_TaxCodeID and Default_PaymentMethodID are plain Integer rather than Nullable, so an
    ''' unset ID reads and serializes as 0. Code that treats 0 as "no default" cannot expect a nil
    ''' element for these two, unlike Customer's Default_PaymentMethodID.
    ''' </summary>
    Private default_TaxCodeIDField As Integer
    
    Private default_PaymentMethodIDField As Integer
    
    ''' <summary>
    ''' The field and its property share the name of their type, Conflict_Resolution. In the
    ''' property's As clause the name means the type, while Me.Conflict_Resolution inside the class
    ''' means the property.
    ''' </summary>
    Private conflict_ResolutionField As Conflict_Resolution
    
    ''' <summary>
    ''' Both flags default to False on a new instance. The class stores them but never acts on
    ''' either one itself.
    ''' </summary>
    Private hideItemsWithZeroPriceField As Boolean
    
    Private hideItemsWithZeroStockField As Boolean
    
    ''' <summary>
    ''' A second contact block, separate from Phone and Email above. Leaving any of these Nothing
    ''' drops its element from the XML.
    ''' </summary>
    Private support_NameField As String
    
    Private support_PhoneField As String
    
    Private support_EmailField As String
    
    ''' <summary>
    ''' Format_Short_Date, Format_Long_Date and Format_Time are opaque strings. Nothing here parses
    ''' them or checks that they are valid patterns, so a bad pattern only shows up where some
    ''' caller applies it.
    ''' </summary>
    Private format_Short_DateField As String
    
    Private format_Long_DateField As String
    
    Private format_TimeField As String
    
    ''' <summary>
    ''' The AM and PM symbols are independent strings. Setting one does not set or check the other,
    ''' and either may be Nothing or empty.
    ''' </summary>
    Private format_Time_AM_SymbolField As String
    
    Private format_Time_PM_SymbolField As String
    
    ''' <summary>
    ''' A whole number with no range check. Negative or very large values are kept as given, and an
    ''' unset value is 0.
    ''' </summary>
    Private format_Currency_Decimal_PlacesField As Integer
    
    Private format_Currency_SymbolField As String
    
    ''' <summary>
    ''' An Integer, so it can hold only whole cents, such as 5, never 2.5. It defaults to 0, and
    ''' this class performs no rounding with it.
    ''' </summary>
    Private cash_Rounding_CentsField As Integer
    
    ''' <summary>
    ''' Discount_Preference is free text, while Discount_Mode below is typed as Discount_Modes. The
    ''' two are stored separately and never reconciled here.
    ''' </summary>
    Private discount_PreferenceField As String
    
    Private discount_ModeField As Discount_Modes
    
    ''' <summary>
    ''' Kept as a bare Integer. This class gives its values no meaning and accepts any number.
    ''' </summary>
    Private statusField As Integer
    
    ''' <summary>
    ''' A non-nullable Date, so an unset value is Date.MinValue and is still written out. Compare
    ''' Customer, whose Modified is nullable and can be absent.
    ''' </summary>
    Private modifiedField As Date
    
    ''' <summary>
    ''' Both Nullable(Of Integer) fields have IsNullable:=true on their properties. A Nothing here
    ''' is written as an element carrying xsi:nil="true" instead of being dropped, and such an
    ''' element reads back as Nothing.
    ''' </summary>
    Private customer_Order_JobTypeIDField As System.Nullable(Of Integer)
    
    Private jobNumberTypeField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Separate from Format_Currency_Symbol above. Neither value is derived from the other, so they
    ''' can disagree.
    ''' </summary>
    Private currencyCodeField As String
    
    '''<remarks/>
    Public Property ID() As Integer
        Get
            ' ID is a plain Integer with no uniqueness check. An instance whose ID was never set
            ' reports 0, which cannot be told apart from an explicit 0.
            Return Me.idField
        End Get
        Set
            ' Each property pairs a public Get and Set over its field because XmlSerializer maps
            ' only public members it can both read and write. Removing either accessor stops that
            ' value from round-tripping.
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
    Public Property Address() As String
        Get
            Return Me.addressField
        End Get
        Set
            Me.addressField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Suburb() As String
        Get
            Return Me.suburbField
        End Get
        Set
            Me.suburbField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property State() As String
        Get
            Return Me.stateField
        End Get
        Set
            Me.stateField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Postcode() As String
        Get
            Return Me.postcodeField
        End Get
        Set
            Me.postcodeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Country() As String
        Get
            Return Me.countryField
        End Get
        Set
            Me.countryField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Phone() As String
        Get
            Return Me.phoneField
        End Get
        Set
            Me.phoneField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Fax() As String
        Get
            Return Me.faxField
        End Get
        Set
            Me.faxField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Email() As String
        Get
            Return Me.emailField
        End Get
        Set
            Me.emailField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Business_Registration_Number() As String
        Get
            Return Me.business_Registration_NumberField
        End Get
        Set
            Me.business_Registration_NumberField = value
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
    Public Property Default_Country() As String
        Get
            Return Me.default_CountryField
        End Get
        Set
            Me.default_CountryField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Default_State() As String
        Get
            Return Me.default_StateField
        End Get
        Set
            Me.default_StateField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Default_TaxCodeID() As Integer
        Get
            Return Me.default_TaxCodeIDField
        End Get
        Set
            Me.default_TaxCodeIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Default_PaymentMethodID() As Integer
        Get
            Return Me.default_PaymentMethodIDField
        End Get
        Set
            Me.default_PaymentMethodIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Conflict_Resolution() As Conflict_Resolution
        Get
            ' Returns the stored Conflict_Resolution value as is. No default is substituted when
            ' it was never set.
            Return Me.conflict_ResolutionField
        End Get
        Set
            Me.conflict_ResolutionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property HideItemsWithZeroPrice() As Boolean
        Get
            Return Me.hideItemsWithZeroPriceField
        End Get
        Set
            Me.hideItemsWithZeroPriceField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property HideItemsWithZeroStock() As Boolean
        Get
            Return Me.hideItemsWithZeroStockField
        End Get
        Set
            Me.hideItemsWithZeroStockField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Support_Name() As String
        Get
            Return Me.support_NameField
        End Get
        Set
            Me.support_NameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Support_Phone() As String
        Get
            Return Me.support_PhoneField
        End Get
        Set
            Me.support_PhoneField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Support_Email() As String
        Get
            Return Me.support_EmailField
        End Get
        Set
            Me.support_EmailField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Format_Short_Date() As String
        Get
            Return Me.format_Short_DateField
        End Get
        Set
            Me.format_Short_DateField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Format_Long_Date() As String
        Get
            Return Me.format_Long_DateField
        End Get
        Set
            Me.format_Long_DateField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Format_Time() As String
        Get
            Return Me.format_TimeField
        End Get
        Set
            Me.format_TimeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Format_Time_AM_Symbol() As String
        Get
            Return Me.format_Time_AM_SymbolField
        End Get
        Set
            Me.format_Time_AM_SymbolField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Format_Time_PM_Symbol() As String
        Get
            Return Me.format_Time_PM_SymbolField
        End Get
        Set
            Me.format_Time_PM_SymbolField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Format_Currency_Decimal_Places() As Integer
        Get
            Return Me.format_Currency_Decimal_PlacesField
        End Get
        Set
            Me.format_Currency_Decimal_PlacesField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Format_Currency_Symbol() As String
        Get
            Return Me.format_Currency_SymbolField
        End Get
        Set
            Me.format_Currency_SymbolField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Cash_Rounding_Cents() As Integer
        Get
            Return Me.cash_Rounding_CentsField
        End Get
        Set
            Me.cash_Rounding_CentsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Discount_Preference() As String
        Get
            Return Me.discount_PreferenceField
        End Get
        Set
            Me.discount_PreferenceField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Discount_Mode() As Discount_Modes
        Get
            ' Returns the stored Discount_Mode. It is independent of Discount_Preference even when
            ' the two disagree.
            Return Me.discount_ModeField
        End Get
        Set
            Me.discount_ModeField = value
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
            ' An unset Modified returns Date.MinValue rather than Nothing, so a "never modified"
            ' check must compare against that value.
            Return Me.modifiedField
        End Get
        Set
            Me.modifiedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Customer_Order_JobTypeID() As System.Nullable(Of Integer)
        Get
            Return Me.customer_Order_JobTypeIDField
        End Get
        Set
            Me.customer_Order_JobTypeIDField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property JobNumberType() As System.Nullable(Of Integer)
        Get
            ' JobNumberType may return Nothing, so callers must check HasValue before reading
            ' Value.
            Return Me.jobNumberTypeField
        End Get
        Set
            Me.jobNumberTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property CurrencyCode() As String
        Get
            Return Me.currencyCodeField
        End Get
        Set
            Me.currencyCodeField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.fieldservice.example/")>  _
Partial Public Class Customer
    
    ''' <summary>
    ''' Customer holds one customer record: name and contact data, a flat address, defaults, hold
    ''' flags, forty numbered custom slots (ten each of text, number, date and flag), and ten
    ''' Data_List slots. Unlike Company, most of its numeric and date members are Nullable and
    ''' marked IsNullable. As a result, "not set" survives a round trip as xsi:nil instead of
    ''' turning into 0 or Date.MinValue.
    ''' </summary>
    Private idField As Integer
    
    Private nameField As String
    
    ''' <summary>
    ''' An array of Integer, serialized by default as a JSUserID element wrapping one int element
    ''' per entry. Nothing drops the wrapper, an empty array writes an empty wrapper, and duplicate
    ''' values are kept.
    ''' </summary>
    Private jSUserIDField() As Integer
    
    ''' <summary>
    ''' First_Name and Last_Name are stored independently of Name. Setting them does not rebuild
    ''' Name, and setting Name does not split into them.
    ''' </summary>
    Private first_NameField As String
    
    Private last_NameField As String
    
    ''' <summary>
    ''' Three phone numbers are kept side by side, with none chosen as primary. Any of them may be
    ''' Nothing and is then omitted.
    ''' </summary>
    Private home_PhoneField As String
    
    Private mobile_PhoneField As String
    
    Private business_PhoneField As String
    
    Private faxField As String
    
    Private emailField As String
    
    ''' <summary>
    ''' These flat address fields are independent of the Addresses array below. Editing one leaves
    ''' the other as it was.
    ''' </summary>
    Private address_Line_1Field As String
    
    Private address_Line_2Field As String
    
    Private suburbField As String
    
    Private stateField As String
    
    Private countryField As String
    
    Private postcodeField As String
    
    Private commentsField As String
    
    ''' <summary>
    ''' A second free-text note beside Comments. The two are stored and serialized separately.
    ''' </summary>
    Private watchOutNotesField As String
    
    Private discount_GroupField As String
    
    ''' <summary>
    ''' A plain Boolean, so an unset value serializes as false. It cannot express "unknown" the way
    ''' the Nullable members can.
    ''' </summary>
    Private default_Tax_PayableField As Boolean
    
    ''' <summary>
    ''' Default_ItemLocationID can be Nothing, but the next field, Default_PaymentTermsID, is plain
    ''' Integer and so is 0 when unset. Keep that difference in mind when checking for "no default".
    ''' </summary>
    Private default_ItemLocationIDField As System.Nullable(Of Integer)
    
    Private default_PaymentTermsIDField As Integer
    
    ''' <summary>
    ''' Nullable, so a value of 0 and a missing value stay distinct both in memory and in the XML.
    ''' </summary>
    Private availableItemsField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' An array of Address whose elements are written inside an Addresses wrapper element. A
    ''' Nothing array is omitted from the XML.
    ''' </summary>
    Private addressesField() As Address
    
    ''' <summary>
    ''' Hold_Credit and Hold_Freeze are plain Booleans that default to False. This class stores them
    ''' but blocks nothing based on them.
    ''' </summary>
    Private hold_CreditField As Boolean
    
    Private hold_FreezeField As Boolean
    
    ''' <summary>
    ''' Whole numbers only, so a fractional amount such as 49.5 cannot be stored here. Nothing means
    ''' no value was given.
    ''' </summary>
    Private minimum_Order_ValueField As System.Nullable(Of Integer)
    
    Private remote_CodeField As String
    
    Private statusField As Integer
    
    ''' <summary>
    ''' Ten numbered text slots with fixed names. Their element names include the number, so another
    ''' slot would need a new field and property pair. This class does not record what any slot
    ''' means.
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
    ''' Stored as Double, so decimal fractions such as 0.1 are held in binary floating point and may
    ''' not be exact. Each slot is written as nil when Nothing.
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
    ''' Nullable(Of Date). A set value is written in XML date-time form, and Nothing is written as
    ''' nil.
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
    ''' Nullable(Of Boolean) gives each flag three states, True, False and Nothing, and all three
    ''' survive serialization.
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
    ''' Each slot holds a single Data_List object, a Text/Code pair, not a list of items. These
    ''' properties lack IsNullable, so a Nothing slot is left out of the XML rather than written as
    ''' nil.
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
    ''' Nullable here, unlike Company.Modified and CustomFields.Modified, so a customer never
    ''' stamped returns Nothing rather than Date.MinValue.
    ''' </summary>
    Private modifiedField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Held as one string. Nothing in this class parses it or checks its content.
    ''' </summary>
    Private hidden_ItemCategoryIDsField As String
    
    ''' <summary>
    ''' CurrencyCode and CurrencySymbol are stored separately. Neither is derived from the other or
    ''' from Company's currency settings.
    ''' </summary>
    Private currencyCodeField As String
    
    Private currencySymbolField As String
    
    ''' <summary>
    ''' Nullable here, whereas Company's Default_PaymentMethodID is a plain Integer. A customer can
    ''' therefore carry "no default" as nil.
    ''' </summary>
    Private default_PaymentMethodIDField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' A string kept apart from the Integer ID. Nothing links or checks the two against each other.
    ''' </summary>
    Private codeField As String
    
    '''<remarks/>
    Public Property ID() As Integer
        Get
            ' Like every accessor in these classes, it sits under DebuggerStepThrough, so stepping
            ' into it in the debugger passes straight back to the caller.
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
    Public Property JSUserID() As Integer()
        Get
            ' Returns the stored array itself rather than a copy. Changing an element through the
            ' returned reference therefore changes this Customer's data.
            Return Me.jSUserIDField
        End Get
        Set
            Me.jSUserIDField = value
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
    Public Property Home_Phone() As String
        Get
            Return Me.home_PhoneField
        End Get
        Set
            Me.home_PhoneField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Mobile_Phone() As String
        Get
            Return Me.mobile_PhoneField
        End Get
        Set
            Me.mobile_PhoneField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Business_Phone() As String
        Get
            Return Me.business_PhoneField
        End Get
        Set
            Me.business_PhoneField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Fax() As String
        Get
            Return Me.faxField
        End Get
        Set
            Me.faxField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Email() As String
        Get
            Return Me.emailField
        End Get
        Set
            Me.emailField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Address_Line_1() As String
        Get
            Return Me.address_Line_1Field
        End Get
        Set
            Me.address_Line_1Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Address_Line_2() As String
        Get
            Return Me.address_Line_2Field
        End Get
        Set
            Me.address_Line_2Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Suburb() As String
        Get
            Return Me.suburbField
        End Get
        Set
            Me.suburbField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property State() As String
        Get
            Return Me.stateField
        End Get
        Set
            Me.stateField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Country() As String
        Get
            Return Me.countryField
        End Get
        Set
            Me.countryField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Postcode() As String
        Get
            Return Me.postcodeField
        End Get
        Set
            Me.postcodeField = value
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
    Public Property WatchOutNotes() As String
        Get
            Return Me.watchOutNotesField
        End Get
        Set
            Me.watchOutNotesField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Discount_Group() As String
        Get
            Return Me.discount_GroupField
        End Get
        Set
            Me.discount_GroupField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Default_Tax_Payable() As Boolean
        Get
            Return Me.default_Tax_PayableField
        End Get
        Set
            Me.default_Tax_PayableField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Default_ItemLocationID() As System.Nullable(Of Integer)
        Get
            Return Me.default_ItemLocationIDField
        End Get
        Set
            Me.default_ItemLocationIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Default_PaymentTermsID() As Integer
        Get
            Return Me.default_PaymentTermsIDField
        End Get
        Set
            Me.default_PaymentTermsIDField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AvailableItems() As System.Nullable(Of Integer)
        Get
            Return Me.availableItemsField
        End Get
        Set
            Me.availableItemsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Addresses() As Address()
        Get
            ' As with JSUserID, the same array reference is handed back. Replacing the whole array
            ' requires the setter, while editing an element through the getter changes this
            ' Customer's Addresses in place.
            Return Me.addressesField
        End Get
        Set
            Me.addressesField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Hold_Credit() As Boolean
        Get
            Return Me.hold_CreditField
        End Get
        Set
            Me.hold_CreditField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Hold_Freeze() As Boolean
        Get
            Return Me.hold_FreezeField
        End Get
        Set
            Me.hold_FreezeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Minimum_Order_Value() As System.Nullable(Of Integer)
        Get
            Return Me.minimum_Order_ValueField
        End Get
        Set
            Me.minimum_Order_ValueField = value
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
    Public Property Custom_Text_1() As String
        Get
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
    Public Property Custom_Float_1() As System.Nullable(Of Double)
        Get
            Return Me.custom_Float_1Field
        End Get
        Set
            Me.custom_Float_1Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Float_2() As System.Nullable(Of Double)
        Get
            Return Me.custom_Float_2Field
        End Get
        Set
            Me.custom_Float_2Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Float_3() As System.Nullable(Of Double)
        Get
            Return Me.custom_Float_3Field
        End Get
        Set
            Me.custom_Float_3Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Float_4() As System.Nullable(Of Double)
        Get
            Return Me.custom_Float_4Field
        End Get
        Set
            Me.custom_Float_4Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Float_5() As System.Nullable(Of Double)
        Get
            Return Me.custom_Float_5Field
        End Get
        Set
            Me.custom_Float_5Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Float_6() As System.Nullable(Of Double)
        Get
            Return Me.custom_Float_6Field
        End Get
        Set
            Me.custom_Float_6Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Float_7() As System.Nullable(Of Double)
        Get
            Return Me.custom_Float_7Field
        End Get
        Set
            Me.custom_Float_7Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Float_8() As System.Nullable(Of Double)
        Get
            Return Me.custom_Float_8Field
        End Get
        Set
            Me.custom_Float_8Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Float_9() As System.Nullable(Of Double)
        Get
            Return Me.custom_Float_9Field
        End Get
        Set
            Me.custom_Float_9Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Float_10() As System.Nullable(Of Double)
        Get
            Return Me.custom_Float_10Field
        End Get
        Set
            Me.custom_Float_10Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_DateTime_1() As System.Nullable(Of Date)
        Get
            Return Me.custom_DateTime_1Field
        End Get
        Set
            Me.custom_DateTime_1Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_DateTime_2() As System.Nullable(Of Date)
        Get
            Return Me.custom_DateTime_2Field
        End Get
        Set
            Me.custom_DateTime_2Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_DateTime_3() As System.Nullable(Of Date)
        Get
            Return Me.custom_DateTime_3Field
        End Get
        Set
            Me.custom_DateTime_3Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_DateTime_4() As System.Nullable(Of Date)
        Get
            Return Me.custom_DateTime_4Field
        End Get
        Set
            Me.custom_DateTime_4Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_DateTime_5() As System.Nullable(Of Date)
        Get
            Return Me.custom_DateTime_5Field
        End Get
        Set
            Me.custom_DateTime_5Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_DateTime_6() As System.Nullable(Of Date)
        Get
            Return Me.custom_DateTime_6Field
        End Get
        Set
            Me.custom_DateTime_6Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_DateTime_7() As System.Nullable(Of Date)
        Get
            Return Me.custom_DateTime_7Field
        End Get
        Set
            Me.custom_DateTime_7Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_DateTime_8() As System.Nullable(Of Date)
        Get
            Return Me.custom_DateTime_8Field
        End Get
        Set
            Me.custom_DateTime_8Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_DateTime_9() As System.Nullable(Of Date)
        Get
            Return Me.custom_DateTime_9Field
        End Get
        Set
            Me.custom_DateTime_9Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_DateTime_10() As System.Nullable(Of Date)
        Get
            Return Me.custom_DateTime_10Field
        End Get
        Set
            Me.custom_DateTime_10Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Bit_1() As System.Nullable(Of Boolean)
        Get
            Return Me.custom_Bit_1Field
        End Get
        Set
            Me.custom_Bit_1Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Bit_2() As System.Nullable(Of Boolean)
        Get
            Return Me.custom_Bit_2Field
        End Get
        Set
            Me.custom_Bit_2Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Bit_3() As System.Nullable(Of Boolean)
        Get
            Return Me.custom_Bit_3Field
        End Get
        Set
            Me.custom_Bit_3Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Bit_4() As System.Nullable(Of Boolean)
        Get
            Return Me.custom_Bit_4Field
        End Get
        Set
            Me.custom_Bit_4Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Bit_5() As System.Nullable(Of Boolean)
        Get
            Return Me.custom_Bit_5Field
        End Get
        Set
            Me.custom_Bit_5Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Bit_6() As System.Nullable(Of Boolean)
        Get
            Return Me.custom_Bit_6Field
        End Get
        Set
            Me.custom_Bit_6Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Bit_7() As System.Nullable(Of Boolean)
        Get
            Return Me.custom_Bit_7Field
        End Get
        Set
            Me.custom_Bit_7Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Bit_8() As System.Nullable(Of Boolean)
        Get
            Return Me.custom_Bit_8Field
        End Get
        Set
            Me.custom_Bit_8Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Bit_9() As System.Nullable(Of Boolean)
        Get
            Return Me.custom_Bit_9Field
        End Get
        Set
            Me.custom_Bit_9Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Custom_Bit_10() As System.Nullable(Of Boolean)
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
            ' Returns the stored Data_List reference. Setting its Text or Code through that
            ' reference updates this Customer's slot without calling the setter.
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
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Modified() As System.Nullable(Of Date)
        Get
            ' Callers must test HasValue before reading Value, because an unset or nil Modified
            ' comes back as Nothing.
            Return Me.modifiedField
        End Get
        Set
            Me.modifiedField = value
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
    Public Property CurrencyCode() As String
        Get
            Return Me.currencyCodeField
        End Get
        Set
            Me.currencyCodeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property CurrencySymbol() As String
        Get
            Return Me.currencySymbolField
        End Get
        Set
            Me.currencySymbolField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Default_PaymentMethodID() As System.Nullable(Of Integer)
        Get
            Return Me.default_PaymentMethodIDField
        End Get
        Set
            Me.default_PaymentMethodIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Code() As String
        Get
            Return Me.codeField
        End Get
        Set
            Me.codeField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.Serializable(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.fieldservice.example/")>  _
Partial Public Class CustomFields
    
    ''' <summary>
    ''' CustomFields holds an ID, Name, Table_Name and Display_Name, a Data_Type, three Boolean
    ''' flags, a text Data_List, a Status and a Modified date. All of its scalar members are
    ''' non-nullable, so an unset Modified serializes as Date.MinValue and unset flags as false.
    ''' </summary>
    Private idField As Integer
    
    Private nameField As String
    
    ''' <summary>
    ''' Table_Name and Display_Name are free strings. Nothing checks that Table_Name matches any
    ''' type in this code.
    ''' </summary>
    Private table_NameField As String
    
    Private display_NameField As String
    
    ''' <summary>
    ''' Typed as Data_Types, and stored and returned exactly as assigned.
    ''' </summary>
    Private data_TypeField As Data_Types
    
    ''' <summary>
    ''' Recommended, Read_Only and Display are only stored flags. The class never consults
    ''' Read_Only, so its own setters stay writable whatever that flag holds.
    ''' </summary>
    Private recommendedField As Boolean
    
    Private read_OnlyField As Boolean
    
    Private displayField As Boolean
    
    ''' <summary>
    ''' Within this class, the name Data_List refers to a String property, not to the Data_List
    ''' class used by Customer. It carries no Text/Code split, just whatever text is assigned.
    ''' </summary>
    Private data_ListField As String
    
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
    Public Property Table_Name() As String
        Get
            Return Me.table_NameField
        End Get
        Set
            Me.table_NameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Display_Name() As String
        Get
            Return Me.display_NameField
        End Get
        Set
            Me.display_NameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Data_Type() As Data_Types
        Get
            Return Me.data_TypeField
        End Get
        Set
            Me.data_TypeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Recommended() As Boolean
        Get
            Return Me.recommendedField
        End Get
        Set
            Me.recommendedField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Read_Only() As Boolean
        Get
            Return Me.read_OnlyField
        End Get
        Set
            Me.read_OnlyField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Display() As Boolean
        Get
            Return Me.displayField
        End Get
        Set
            Me.displayField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Data_List() As String
        Get
            ' Returns the raw string. It is not converted into a Data_List object.
            Return Me.data_ListField
        End Get
        Set
            Me.data_ListField = value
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.fieldservice.example/"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.SerializableAttribute()>  _
Partial Public Class Data_List
    
    ''' <summary>
    ''' Data_List pairs two strings, Text and Code, and is the type of Customer's ten Custom_List
    ''' slots. Either string may be Nothing, in which case its element is omitted, and nothing keeps
    ''' the two consistent.
    ''' </summary>
    Private textField As String
    
    Private codeField As String
    
    '''<remarks/>
    Public Property Text() As String
        Get
            Return Me.textField
        End Get
        Set
            Me.textField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Code() As String
        Get
            Return Me.codeField
        End Get
        Set
            ' Setting Code neither looks up nor changes Text. Both values must be assigned
            ' together by the caller if they are meant to match.
            Me.codeField = value
        End Set
    End Property
End Class
