' Defines the records this program exchanges as XML with a web service: order types with their
' field settings and type-to-type changes, payment methods and terms, users, tax codes, print
' templates, sizes, and surveys with their questions, results, answers, statuses and images. Every
' class is a plain holder whose public properties each read and write one private field with no
' validation, so whatever a caller or the XmlSerializer sets is kept unchanged. The
' XmlTypeAttribute on each class places its elements in one shared XML namespace, which must match
' the service's schema or incoming values will not be matched to properties. Records point at each
' other only through integer IDs, except SurveyResult, which also carries its answers as an array.
' The delegates at the end fix the handler signature for asynchronous completion events, each
' bound to one event-argument type.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' OrderTypeChange holds its own ID, two order type IDs labelled from and to, a text status and an
''' optional modified date. Nothing here checks that the two IDs differ or that either matches an
''' existing OrderType.ID. SerializableAttribute lets runtime serialization copy the private fields,
''' so renaming a field breaks previously stored binary data. XmlSerializer names elements after the
''' public properties, so renaming a property changes the element name and breaks the exchange with
''' the service. DebuggerStepThrough makes the debugger step over these accessors rather than into
''' them.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
Public Class OrderTypeChange
    
    ''' <summary>
    ''' An Integer defaults to 0, so when the ID element is absent from incoming XML the property
    ''' reads 0, which cannot be told apart from a real ID of 0.
    ''' </summary>
    Private idField As Integer
    
    ''' <summary>
    ''' From_OrderTypeID and To_OrderTypeID are plain integers, not OrderType objects; a caller that
    ''' needs names or settings must look up the matching OrderType by ID.
    ''' </summary>
    Private from_OrderTypeIDField As Integer
    
    Private to_OrderTypeIDField As Integer
    
    ''' <summary>
    ''' Status is a String in OrderTypeChange, OrderType and OrderTypeField, but an Integer in every
    ''' other class in this file, so a status cannot be copied between these groups without
    ''' conversion.
    ''' </summary>
    Private statusField As String
    
    ''' <summary>
    ''' Nullable so the XML can carry no date at all. Because the property is marked IsNullable, a
    ''' Nothing value is written as an empty element flagged xsi:nil="true" instead of being left
    ''' out, and such an element reads back as Nothing.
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
    Public Property From_OrderTypeID() As Integer
        Get
            Return Me.from_OrderTypeIDField
        End Get
        Set
            Me.from_OrderTypeIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property To_OrderTypeID() As Integer
        Get
            Return Me.to_OrderTypeIDField
        End Get
        Set
            Me.to_OrderTypeIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Status() As String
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
            ' May return Nothing; reading .Value on an empty Nullable throws
            ' InvalidOperationException, so callers should test HasValue first or use
            ' GetValueOrDefault.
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
Public Class OrderType
    
    ''' <summary>
    ''' OrderType gathers per-type switches (the Pref_ flags), report header and footer text,
    ''' conditions text, e-mail subject, body and address, an optional stock mode and optional
    ''' default status and freight IDs. The properties do not interact: each is stored and returned
    ''' exactly as given, and no setter checks or adjusts another.
    ''' </summary>
    Private idField As Integer
    
    ''' <summary>
    ''' A Nothing name is left out of the XML, because reference-type members without IsNullable are
    ''' written only when they hold a value.
    ''' </summary>
    Private nameField As String
    
    ''' <summary>
    ''' Each Pref_ Boolean defaults to False when its element is missing, so a message that omits a
    ''' flag yields False rather than keeping any earlier value.
    ''' </summary>
    Private pref_ShowItemsField As Boolean
    
    Private pref_ShowSummaryField As Boolean
    
    Private pref_ShowSignatureField As Boolean
    
    Private pref_ShowPaymentsField As Boolean
    
    Private pref_ShowTransactionsField As Boolean
    
    ''' <summary>
    ''' The two Pref_Popup_ flags are independent of the Pref_Show flags; any combination of True
    ''' and False is accepted.
    ''' </summary>
    Private pref_Popup_ActivityNotesField As Boolean
    
    Private pref_Popup_SurveyField As Boolean
    
    ''' <summary>
    ''' Despite the wording of its name this is a Boolean switch, not an amount; no minimum value is
    ''' held anywhere in this class.
    ''' </summary>
    Private pref_Minimum_Order_ValueField As Boolean
    
    ''' <summary>
    ''' Nothing means no mode was sent; the class attaches no meaning to particular numbers, so any
    ''' Integer, including negatives, is stored as is.
    ''' </summary>
    Private stock_ModeField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Header, footer and conditions are free text with no length limit or format check; Nothing
    ''' omits the element.
    ''' </summary>
    Private singleJobReportHeaderField As String
    
    Private singleJobReportFooterField As String
    
    Private job_ConditionsField As String
    
    ''' <summary>
    ''' Nullable so "no default" is Nothing (sent as xsi:nil) rather than 0; code that reads it
    ''' should not substitute 0, which would look like a real ID.
    ''' </summary>
    Private default_JobStatusIDField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Same convention as Default_JobStatusID: an empty value means no default freight, and no
    ''' lookup confirms that a set ID exists.
    ''' </summary>
    Private default_FreightIDField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Subject and body are kept as separate strings; nothing here fills in placeholders or joins
    ''' them into a message.
    ''' </summary>
    Private customer_Order_Email_BodyField As String
    
    Private customer_Order_Email_SubjectField As String
    
    ''' <summary>
    ''' Stored as any string; no address format is checked, so invalid or empty text passes through
    ''' unchanged.
    ''' </summary>
    Private job_Email_AddressField As String
    
    Private statusField As String
    
    Private modifiedField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Like the other Pref_ flags it defaults to False, so a sender that omits this element leaves
    ''' Pref_HidePricing False.
    ''' </summary>
    Private pref_HidePricingField As Boolean
    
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
    Public Property Pref_ShowItems() As Boolean
        Get
            Return Me.pref_ShowItemsField
        End Get
        Set
            Me.pref_ShowItemsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Pref_ShowSummary() As Boolean
        Get
            Return Me.pref_ShowSummaryField
        End Get
        Set
            Me.pref_ShowSummaryField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Pref_ShowSignature() As Boolean
        Get
            Return Me.pref_ShowSignatureField
        End Get
        Set
            Me.pref_ShowSignatureField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Pref_ShowPayments() As Boolean
        Get
            Return Me.pref_ShowPaymentsField
        End Get
        Set
            Me.pref_ShowPaymentsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Pref_ShowTransactions() As Boolean
        Get
            Return Me.pref_ShowTransactionsField
        End Get
        Set
            Me.pref_ShowTransactionsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Pref_Popup_ActivityNotes() As Boolean
        Get
            Return Me.pref_Popup_ActivityNotesField
        End Get
        Set
            Me.pref_Popup_ActivityNotesField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Pref_Popup_Survey() As Boolean
        Get
            Return Me.pref_Popup_SurveyField
        End Get
        Set
            Me.pref_Popup_SurveyField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Pref_Minimum_Order_Value() As Boolean
        Get
            Return Me.pref_Minimum_Order_ValueField
        End Get
        Set
            Me.pref_Minimum_Order_ValueField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Stock_Mode() As System.Nullable(Of Integer)
        Get
            ' Returns Nothing when the element was nil or absent; HasValue distinguishes that from
            ' a real mode of 0.
            Return Me.stock_ModeField
        End Get
        Set
            Me.stock_ModeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property SingleJobReportHeader() As String
        Get
            Return Me.singleJobReportHeaderField
        End Get
        Set
            Me.singleJobReportHeaderField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property SingleJobReportFooter() As String
        Get
            Return Me.singleJobReportFooterField
        End Get
        Set
            Me.singleJobReportFooterField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Job_Conditions() As String
        Get
            Return Me.job_ConditionsField
        End Get
        Set
            Me.job_ConditionsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Default_JobStatusID() As System.Nullable(Of Integer)
        Get
            ' Reads back Nothing when no default status was given, so callers must handle the
            ' empty case before using the ID.
            Return Me.default_JobStatusIDField
        End Get
        Set
            Me.default_JobStatusIDField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Default_FreightID() As System.Nullable(Of Integer)
        Get
            Return Me.default_FreightIDField
        End Get
        Set
            Me.default_FreightIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Customer_Order_Email_Body() As String
        Get
            Return Me.customer_Order_Email_BodyField
        End Get
        Set
            Me.customer_Order_Email_BodyField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Customer_Order_Email_Subject() As String
        Get
            Return Me.customer_Order_Email_SubjectField
        End Get
        Set
            Me.customer_Order_Email_SubjectField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Job_Email_Address() As String
        Get
            Return Me.job_Email_AddressField
        End Get
        Set
            Me.job_Email_AddressField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Status() As String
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
    
    '''<remarks/>
    Public Property Pref_HidePricing() As Boolean
        Get
            ' Declared after Modified, unlike the other Pref_ members; all of them are independent
            ' Booleans, so its position changes no behaviour inside the class.
            Return Me.pref_HidePricingField
        End Get
        Set
            Me.pref_HidePricingField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
Public Class OrderTypeField
    
    ''' <summary>
    ''' OrderTypeField ties a field name and a behaviour string to one order type through
    ''' OrderTypeID. Several rows may share an OrderTypeID, and nothing here prevents two rows with
    ''' the same OrderTypeID and Field_Name, so a reader must choose how to handle duplicates.
    ''' </summary>
    Private idField As Integer
    
    ''' <summary>
    ''' Plain integer reference to OrderType.ID; defaults to 0 if absent, and no check ties it to an
    ''' existing order type.
    ''' </summary>
    Private orderTypeIDField As Integer
    
    Private field_NameField As String
    
    ''' <summary>
    ''' Free text; the class places no restriction on which values are allowed, so any comparison
    ''' against expected values is up to the reader, including case.
    ''' </summary>
    Private behaviourField As String
    
    Private statusField As String
    
    ''' <summary>
    ''' Nullable date, so an unknown modification time is carried as xsi:nil rather than as the
    ''' minimum date.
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
    Public Property OrderTypeID() As Integer
        Get
            Return Me.orderTypeIDField
        End Get
        Set
            Me.orderTypeIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Field_Name() As String
        Get
            Return Me.field_NameField
        End Get
        Set
            Me.field_NameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Behaviour() As String
        Get
            Return Me.behaviourField
        End Get
        Set
            Me.behaviourField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Status() As String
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
Public Class PaymentMethod
    
    ''' <summary>
    ''' PaymentMethod uses an Integer Status and a non-nullable Modified, unlike OrderType; a
    ''' missing Modified element therefore deserializes to Date.MinValue (1 January 0001) rather
    ''' than Nothing.
    ''' </summary>
    Private idField As Integer
    
    Private nameField As String
    
    ''' <summary>
    ''' Boolean flag, False by default, so a method sent without this element reads as not a credit
    ''' card payment.
    ''' </summary>
    Private credit_Card_PaymentField As Boolean
    
    ''' <summary>
    ''' Amount and percentage are separate optional values; the class neither combines them nor
    ''' prevents both being set, so code computing a charge must decide which applies. With both
    ''' Nothing, HasValue is False for each and there is no surcharge to read.
    ''' </summary>
    Private surcharge_AmountField As System.Nullable(Of Double)
    
    ''' <summary>
    ''' Double is binary floating point, so a value such as 0.1 is not held exactly; adding many
    ''' surcharges this way can drift by tiny fractions. The class also does not fix whether ten
    ''' percent is sent as 10 or 0.1.
    ''' </summary>
    Private surcharge_PercentageField As System.Nullable(Of Double)
    
    ''' <summary>
    ''' Opaque text passed through unchanged; no format or uniqueness is checked.
    ''' </summary>
    Private remote_CodeField As String
    
    ''' <summary>
    ''' Integer status, 0 when the element is absent; the class gives no meaning to particular
    ''' values.
    ''' </summary>
    Private statusField As Integer
    
    ''' <summary>
    ''' Non-nullable, so a missing value cannot be told apart from a real Date.MinValue; the XML
    ''' always includes this element when serializing.
    ''' </summary>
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
    Public Property Credit_Card_Payment() As Boolean
        Get
            Return Me.credit_Card_PaymentField
        End Get
        Set
            Me.credit_Card_PaymentField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Surcharge_Amount() As System.Nullable(Of Double)
        Get
            Return Me.surcharge_AmountField
        End Get
        Set
            Me.surcharge_AmountField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Surcharge_Percentage() As System.Nullable(Of Double)
        Get
            Return Me.surcharge_PercentageField
        End Get
        Set
            Me.surcharge_PercentageField = value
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
Public Class PaymentTerms
    
    ''' <summary>
    ''' PaymentTerms holds Days as a plain Integer with no range check, so zero or negative days are
    ''' accepted, and End_Of_Month as a separate flag. No due date is computed from the two here;
    ''' any such rule lives in the code that reads them.
    ''' </summary>
    Private idField As Integer
    
    Private nameField As String
    
    Private daysField As Integer
    
    ''' <summary>
    ''' Defaults to False when absent, so terms sent without it read as not end-of-month.
    ''' </summary>
    Private end_Of_MonthField As Boolean
    
    Private remote_CodeField As String
    
    Private statusField As Integer
    
    ''' <summary>
    ''' Non-nullable like PaymentMethod.Modified: absent in the XML means Date.MinValue after
    ''' deserialization.
    ''' </summary>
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
    Public Property Days() As Integer
        Get
            Return Me.daysField
        End Get
        Set
            Me.daysField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property End_Of_Month() As Boolean
        Get
            Return Me.end_Of_MonthField
        End Get
        Set
            Me.end_Of_MonthField = value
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
Public Class User
    
    ''' <summary>
    ''' User keeps first and last name as separate strings with no property joining them, so either
    ''' may be Nothing on its own; code building a display name must handle a missing part.
    ''' </summary>
    Private idField As Integer
    
    Private first_NameField As String
    
    Private last_NameField As String
    
    ''' <summary>
    ''' Opaque code string, passed through unchanged as in the other classes that carry Remote_Code.
    ''' </summary>
    Private remote_CodeField As String
    
    Private statusField As Integer
    
    ''' <summary>
    ''' Non-nullable Date, so an absent element deserializes to Date.MinValue.
    ''' </summary>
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
Public Class TaxCode
    
    ''' <summary>
    ''' TaxCode holds a name, a description, a Double percentage and a remote code. The class
    ''' performs no tax arithmetic and does not validate the percentage, so negative or very large
    ''' rates are stored as given.
    ''' </summary>
    Private idField As Integer
    
    Private nameField As String
    
    ''' <summary>
    ''' Non-nullable Double, so a missing element reads as 0.0, indistinguishable from a genuine
    ''' zero-rate code. As with the surcharge, binary floating point cannot store most decimal
    ''' fractions exactly.
    ''' </summary>
    Private percentageField As Double
    
    Private descriptionField As String
    
    Private remote_CodeField As String
    
    Private statusField As Integer
    
    ''' <summary>
    ''' Here Modified is nullable while Status is an Integer, a mix unlike both PaymentMethod and
    ''' OrderType; code handling several classes generically must allow for each combination.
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
    Public Property Percentage() As Double
        Get
            Return Me.percentageField
        End Get
        Set
            Me.percentageField = value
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
Public Class PrintTemplate
    
    ''' <summary>
    ''' PrintTemplate holds page and character measurements as independent integers. Nothing derives
    ''' one from another or checks that the character sizes fit the page width, so zero or negative
    ''' values are accepted as given.
    ''' </summary>
    Private idField As Integer
    
    ''' <summary>
    ''' Company reference by ID; templates carry it directly, while OrderType does not.
    ''' </summary>
    Private companyIDField As Integer
    
    ''' <summary>
    ''' Name and DisplayName are separate strings; neither is filled from the other when one is
    ''' Nothing.
    ''' </summary>
    Private nameField As String
    
    Private displayNameField As String
    
    ''' <summary>
    ''' Opaque font code string; the class does not interpret it.
    ''' </summary>
    Private fontCodeField As String
    
    ''' <summary>
    ''' Integers default to 0 when absent, so a template read without PageWidth reports zero width;
    ''' a caller dividing by any of these measurements must guard against 0.
    ''' </summary>
    Private pageWidthField As Integer
    
    Private characterWidthField As Integer
    
    Private characterGapWidthField As Integer
    
    Private characterHeightField As Integer
    
    Private statusField As Integer
    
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
    Public Property CompanyID() As Integer
        Get
            Return Me.companyIDField
        End Get
        Set
            Me.companyIDField = value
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
    Public Property DisplayName() As String
        Get
            Return Me.displayNameField
        End Get
        Set
            Me.displayNameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FontCode() As String
        Get
            Return Me.fontCodeField
        End Get
        Set
            Me.fontCodeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PageWidth() As Integer
        Get
            Return Me.pageWidthField
        End Get
        Set
            Me.pageWidthField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property CharacterWidth() As Integer
        Get
            Return Me.characterWidthField
        End Get
        Set
            Me.characterWidthField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property CharacterGapWidth() As Integer
        Get
            Return Me.characterGapWidthField
        End Get
        Set
            Me.characterGapWidthField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property CharacterHeight() As Integer
        Get
            Return Me.characterHeightField
        End Get
        Set
            Me.characterHeightField = value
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
Public Class Size
    
    ''' <summary>
    ''' Size pairs two independent integers; a new or empty Size is 0 by 0, and nothing prevents
    ''' negative values.
    ''' </summary>
    Private widthField As Integer
    
    Private heightField As Integer
    
    '''<remarks/>
    Public Property Width() As Integer
        Get
            Return Me.widthField
        End Get
        Set
            Me.widthField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Height() As Integer
        Get
            ' Returns the stored value unchanged; Width and Height are never kept in a fixed
            ' ratio.
            Return Me.heightField
        End Get
        Set
            Me.heightField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
Public Class Survey
    
    ''' <summary>
    ''' Survey is referred to by SurveyQuestion.SurveyID and SurveyResult.SurveyID but holds no list
    ''' of its questions or results, so those must be found by matching that ID.
    ''' </summary>
    Private idField As Integer
    
    Private nameField As String
    
    Private statusField As Integer
    
    ''' <summary>
    ''' Non-nullable Date, so an absent element deserializes to Date.MinValue.
    ''' </summary>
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
Public Class SurveyQuestion
    
    ''' <summary>
    ''' SurveyQuestion belongs to one survey through SurveyID and carries its own type, sort
    ''' position and drop-down options text.
    ''' </summary>
    Private idField As Integer
    
    Private surveyIDField As Integer
    
    Private questionField As String
    
    ''' <summary>
    ''' Integer type code; the class attaches no meaning to particular numbers and does not tie
    ''' DropDownOptions to any type.
    ''' </summary>
    Private question_TypeField As Integer
    
    ''' <summary>
    ''' Plain integer with no uniqueness rule; duplicates and gaps are allowed. If two questions
    ''' both have Sort_Order 2, ordering by this value alone leaves their relative order
    ''' unspecified, so a second key such as ID gives a stable result.
    ''' </summary>
    Private sort_OrderField As Integer
    
    ''' <summary>
    ''' All options share one string; the class neither splits it nor states a separator.
    ''' </summary>
    Private dropDownOptionsField As String
    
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
    Public Property SurveyID() As Integer
        Get
            Return Me.surveyIDField
        End Get
        Set
            Me.surveyIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Question() As String
        Get
            Return Me.questionField
        End Get
        Set
            Me.questionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Question_Type() As Integer
        Get
            Return Me.question_TypeField
        End Get
        Set
            Me.question_TypeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Sort_Order() As Integer
        Get
            Return Me.sort_OrderField
        End Get
        Set
            Me.sort_OrderField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DropDownOptions() As String
        Get
            Return Me.dropDownOptionsField
        End Get
        Set
            Me.dropDownOptionsField = value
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
Public Class SurveyResult
    
    ''' <summary>
    ''' SurveyResult links a customer, a survey, a user ID (JSUserID) and a result status ID, and
    ''' owns an array of answers. It is the only class here that holds other records directly rather
    ''' than by ID.
    ''' </summary>
    Private idField As Integer
    
    Private customerIDField As Integer
    
    Private surveyIDField As Integer
    
    ''' <summary>
    ''' Non-nullable, so a result sent without Date_Created reads as Date.MinValue rather than an
    ''' empty value.
    ''' </summary>
    Private date_CreatedField As Date
    
    Private commentsField As String
    
    ''' <summary>
    ''' Refers to SurveyResultStatus.ID and is separate from the Status property below; the two are
    ''' stored independently and never compared.
    ''' </summary>
    Private surveyResultStatusIDField As Integer
    
    Private jSUserIDField As Integer
    
    ''' <summary>
    ''' XmlSerializer writes this as a SurveyResultAnswers element holding one SurveyResultAnswer
    ''' child per entry; when the field is Nothing the element is left out. No code here keeps each
    ''' answer's SurveyResultID equal to this result's ID.
    ''' </summary>
    Private surveyResultAnswersField() As SurveyResultAnswer
    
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
    Public Property CustomerID() As Integer
        Get
            Return Me.customerIDField
        End Get
        Set
            Me.customerIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property SurveyID() As Integer
        Get
            Return Me.surveyIDField
        End Get
        Set
            Me.surveyIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Date_Created() As Date
        Get
            Return Me.date_CreatedField
        End Get
        Set
            Me.date_CreatedField = value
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
    Public Property SurveyResultStatusID() As Integer
        Get
            Return Me.surveyResultStatusIDField
        End Get
        Set
            Me.surveyResultStatusIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property JSUserID() As Integer
        Get
            Return Me.jSUserIDField
        End Get
        Set
            Me.jSUserIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property SurveyResultAnswers() As SurveyResultAnswer()
        Get
            ' Returns the stored array itself, not a copy, so changing an element through the
            ' returned array changes this object.
            Return Me.surveyResultAnswersField
        End Get
        Set
            ' Stores the caller's array reference; later changes the caller makes to that array
            ' appear here too.
            Me.surveyResultAnswersField = value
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
Public Class SurveyResultAnswer
    
    ''' <summary>
    ''' SurveyResultAnswer links one answer string to a result and a question by ID. The answer is
    ''' always text whatever the question's Question_Type, so numeric or choice answers must be
    ''' parsed by the reader.
    ''' </summary>
    Private idField As Integer
    
    Private surveyResultIDField As Integer
    
    ''' <summary>
    ''' Plain integer reference to SurveyQuestion.ID; nothing checks that the question belongs to
    ''' the same survey as the result.
    ''' </summary>
    Private surveyQuestionIDField As Integer
    
    ''' <summary>
    ''' A Nothing answer is left out of the XML.
    ''' </summary>
    Private answerField As String
    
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
    Public Property SurveyResultID() As Integer
        Get
            Return Me.surveyResultIDField
        End Get
        Set
            Me.surveyResultIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property SurveyQuestionID() As Integer
        Get
            Return Me.surveyQuestionIDField
        End Get
        Set
            Me.surveyQuestionIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Answer() As String
        Get
            Return Me.answerField
        End Get
        Set
            Me.answerField = value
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
Public Class SurveyResultStatus
    
    ''' <summary>
    ''' SurveyResultStatus defines named statuses with two independent flags; any combination,
    ''' including both True, is accepted.
    ''' </summary>
    Private idField As Integer
    
    Private nameField As String
    
    ''' <summary>
    ''' Defaults to False when absent, so a status sent without it reads as not read-only.
    ''' </summary>
    Private read_OnlyField As Boolean
    
    ''' <summary>
    ''' Also defaults to False, so an omitted element reads as not available on the device.
    ''' </summary>
    Private available_On_DeviceField As Boolean
    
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
            Return Me.read_OnlyField
        End Get
        Set
            Me.read_OnlyField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Available_On_Device() As Boolean
        Get
            Return Me.available_On_DeviceField
        End Get
        Set
            Me.available_On_DeviceField = value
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
Public Class SurveyResultImage
    
    ''' <summary>
    ''' SurveyResultImage carries raw image bytes for one survey result together with their stated
    ''' size, an opaque code, a status and an optional sort position.
    ''' </summary>
    Private idField As Integer
    
    Private companyIDField As Integer
    
    Private surveyResultIDField As Integer
    
    ''' <summary>
    ''' Sent as base64 text because of the DataType on File_Data: every 3 bytes become 4 characters,
    ''' so a 2048-byte image travels as ceil(2048 / 3) * 4 = 2732 characters, roughly a third larger
    ''' than the raw data.
    ''' </summary>
    Private file_DataField() As Byte
    
    ''' <summary>
    ''' Stored separately from File_Data and never computed from it, so it may disagree with
    ''' File_Data.Length; code needing the real byte count should take it from the array.
    ''' </summary>
    Private file_SizeField As Long
    
    Private remote_CodeField As String
    
    Private statusField As Integer
    
    Private modifiedField As Date
    
    ''' <summary>
    ''' Nullable, so an image may have no position; sorting images by this value needs a rule for
    ''' where Nothing entries go.
    ''' </summary>
    Private sort_OrderField As System.Nullable(Of Integer)
    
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
    Public Property SurveyResultID() As Integer
        Get
            Return Me.surveyResultIDField
        End Get
        Set
            Me.surveyResultIDField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
    Public Property File_Data() As Byte()
        Get
            ' Returns the stored byte array by reference; writing into it alters this object's
            ' data without going through the setter.
            Return Me.file_DataField
        End Get
        Set
            ' Keeps the caller's array, so later changes by the caller show here; File_Size is not
            ' updated to match.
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
    Public Property Sort_Order() As System.Nullable(Of Integer)
        Get
            ' Returns Nothing for images without a position; check HasValue before reading Value
            ' to avoid InvalidOperationException.
            Return Me.sort_OrderField
        End Get
        Set
            Me.sort_OrderField = value
        End Set
    End Property
End Class


'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub ServiceCompletedHandler01(ByVal sender As Object, ByVal e As FindDiscountCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub ServiceCompletedHandler02(ByVal sender As Object, ByVal e As IntResultCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub ServiceCompletedHandler03(ByVal sender As Object, ByVal e As DiscountItemCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub ServiceCompletedHandler04(ByVal sender As Object, ByVal e As DiscountItemCustomFieldsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub ServiceCompletedHandler05(ByVal sender As Object, ByVal e As ServiceCompletedEventArgs05)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub ServiceCompletedHandler06(ByVal sender As Object, ByVal e As ItemCountCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub ServiceCompletedHandler07(ByVal sender As Object, ByVal e As ServiceCompletedEventArgs07)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub ServiceCompletedHandler08(ByVal sender As Object, ByVal e As ServiceCompletedEventArgs08)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub ServiceCompletedHandler09(ByVal sender As Object, ByVal e As GetSurveyResultAnswersForSyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub ServiceCompletedHandler10(ByVal sender As Object, ByVal e As SurveyResultImageCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub ServiceCompletedHandler11(ByVal sender As Object, ByVal e As SurveyResultImagesCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub ServiceCompletedHandler12(ByVal sender As Object, ByVal e As SurveyResultImagesCompletedEventArgs2)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub ServiceCompletedHandler13(ByVal sender As Object, ByVal e As OrderCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub ServiceCompletedHandler14(ByVal sender As Object, ByVal e As OrderTemplateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub ServiceCompletedHandler15(ByVal sender As Object, ByVal e As IntegerCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub ServiceCompletedHandler16(ByVal sender As Object, ByVal e As UpdateItemForSyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub ServiceCompletedHandler17(ByVal sender As Object, ByVal e As UpdateItemForSyncWithInStockCountCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub ServiceCompletedHandler18(ByVal sender As Object, ByVal e As UpdateItemImageCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub ServiceCompletedHandler19(ByVal sender As Object, ByVal e As DiscountItemsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub ServiceCompletedHandler20(ByVal sender As Object, ByVal e As DiscountsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub ServiceCompletedHandler21(ByVal sender As Object, ByVal e As DiscountListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub ServiceCompletedHandler22(ByVal sender As Object, ByVal e As OrderItemImagesCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub ServiceCompletedHandler23(ByVal sender As Object, ByVal e As DoubleCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub ServiceCompletedHandler24(ByVal sender As Object, ByVal e As OrderItemsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub ServiceCompletedHandler25(ByVal sender As Object, ByVal e As SurveyResultsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub ServiceCompletedHandler26(ByVal sender As Object, ByVal e As SurveyResultStatusesCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub ServiceCompletedHandler27(ByVal sender As Object, ByVal e As SurveysCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub ServiceCompletedHandler28(ByVal sender As Object, ByVal e As ServiceCompletedEventArgs28)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub ServiceCompletedHandler29(ByVal sender As Object, ByVal e As BooleanCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub ServiceCompletedHandler30(ByVal sender As Object, ByVal e As SurveyResultCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub ServiceCompletedHandler31(ByVal sender As Object, ByVal e As IntegerValueCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub ServiceCompletedHandler32(ByVal sender As Object, ByVal e As UpdateItemImageForSyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public Delegate Sub ServiceCompletedHandler33(ByVal sender As Object, ByVal e As BooleanFlagCompletedEventArgs)
