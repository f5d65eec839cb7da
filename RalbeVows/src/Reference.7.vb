' Defines the data shapes carried in SOAP messages to and from an XML web service: one header
' class with identity values for each call, and six flat record classes whose members are
' integers, strings, dates and booleans. None of the types holds logic. Each property is a
' read/write wrapper over a private backing field. The XmlSerializer reads and writes these public
' properties by reflection, and each class places its elements in one shared XML namespace.
' Value-typed members are always written. Strings are left out when Nothing. Nullable members
' marked IsNullable are sent as explicit nil elements when they have no value.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Inherits SoapHeader, so an instance travels in the SOAP Header block instead of the message
''' body. IsNullable false on XmlRoot means the root element is never written as an xsi:nil
''' placeholder. Serializable allows runtime serialization, which copies the private fields.
''' DebuggerStepThrough makes the debugger step over these accessors instead of into them.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://www.lanrivia.com.au/", IsNullable:=false)>  _
Public Class Authentication
    Inherits System.Web.Services.Protocols.SoapHeader
    
    ''' <summary>
    ''' Integer fields start at 0, and there is no Specified companion or DefaultValue to suppress
    ''' them, so the serializer always writes them. An unset UserID therefore reaches the service as
    ''' 0, not as a missing element. Runtime serialization under Serializable stores these private
    ''' field names, while XML uses the property names. Renaming a field affects the first form
    ''' only, and renaming a property affects the second.
    ''' </summary>
    Private userIDField As Integer
    
    Private companyIDField As Integer
    
    ''' <summary>
    ''' None of the string members carries IsNullable, so a string left as Nothing is omitted from
    ''' the XML. On the receiving side it reads back as Nothing.
    ''' </summary>
    Private passwordHashField As String
    
    Private deviceIDField As String
    
    Private connectionStringField As String
    
    ''' <summary>
    ''' Collects any attributes on the header element that match no member of this class. The
    ''' serializer fills the array on read and writes its contents back as attributes on write, so
    ''' unrecognized attributes survive a round trip. It stays Nothing when no such attribute was
    ''' present.
    ''' </summary>
    Private anyAttrField() As System.Xml.XmlAttribute
    
    '''<remarks/>
    Public Property UserID() As Integer
        Get
            ' The element name on the wire is the property name, not the field name. Renaming a
            ' public property here changes the XML the other side must match.
            Return Me.userIDField
        End Get
        Set
            ' No validation or conversion happens in any setter in this document. Zero, negative
            ' and out-of-range values are stored and sent exactly as assigned.
            Me.userIDField = value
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
    Public Property PasswordHash() As String
        Get
            Return Me.passwordHashField
        End Get
        Set
            ' Stores the string exactly as given. Nothing in this class computes, checks or
            ' changes its content.
            Me.passwordHashField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DeviceID() As String
        Get
            Return Me.deviceIDField
        End Get
        Set
            ' Any string, including Nothing, is accepted. Nothing leaves the element out of the
            ' header.
            Me.deviceIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ConnectionString() As String
        Get
            Return Me.connectionStringField
        End Get
        Set
            Me.connectionStringField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAnyAttributeAttribute()>  _
    Public Property AnyAttr() As System.Xml.XmlAttribute()
        Get
            ' Returns the stored array itself, not a copy, so editing its elements changes what
            ' the next serialization writes.
            Return Me.anyAttrField
        End Get
        Set
            ' Replacing the array with Nothing means no extra attributes are written.
            Me.anyAttrField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
Public Class Appointment
    
    ''' <summary>
    ''' A flat record in which times, reminder settings, recurrence settings, address lines and
    ''' record bookkeeping sit side by side, each as its own child element with no nested types. ID
    ''' is a plain Integer, so an instance whose ID was never set is sent with ID 0.
    ''' </summary>
    Private idField As Integer
    
    Private nameField As String
    
    Private companyIDField As Integer
    
    ''' <summary>
    ''' Nullable with IsNullable on its property. When HasValue is False the serializer writes the
    ''' element with xsi:nil="true", and reading such an element gives back a Nullable with no
    ''' value. This differs from Address, where CustomerID is a plain Integer and is always sent.
    ''' </summary>
    Private customerIDField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Start and Finish are non-nullable Date, so both are always emitted and carry Date.MinValue
    ''' when never set. Their DateTimeKind controls the text: Utc ends in Z, Local gets the machine
    ''' offset, and Unspecified gets no zone. For example, a Local 09:00 on a machine at +10:00 is
    ''' written as T09:00:00+10:00, but as T09:00:00 if the Kind is Unspecified.
    ''' </summary>
    Private startField As Date
    
    Private finishField As Date
    
    Private commentsField As String
    
    ''' <summary>
    ''' Reminder is a separate Boolean from the two Nullable reminder values below. A False reminder
    ''' can still travel next to non-nil interval and period values, and nothing here keeps the
    ''' three consistent.
    ''' </summary>
    Private reminderField As Boolean
    
    Private reminder_IntervalField As System.Nullable(Of Integer)
    
    Private reminder_PeriodField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Setting All_Day leaves Start and Finish untouched. The same times are sent whatever this
    ''' flag holds.
    ''' </summary>
    Private all_DayField As Boolean
    
    ''' <summary>
    ''' Each Recurrence_ member is Nullable with IsNullable set, so an unused setting can travel as
    ''' nil instead of 0. The class does not check which daily, weekly, monthly or yearly members
    ''' are filled together.
    ''' </summary>
    Private recurrence_StartField As System.Nullable(Of Date)
    
    Private recurrence_FinishField As System.Nullable(Of Date)
    
    Private recurrence_Daily_DaysField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' A Nullable Boolean has three states on the wire: true, false and nil. Code reading it must
    ''' handle HasValue being False separately from False.
    ''' </summary>
    Private recurrence_Daily_WeekdayField As System.Nullable(Of Boolean)
    
    Private recurrence_Weekly_WeeksField As System.Nullable(Of Integer)
    
    Private recurrence_Weekly_DaysField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' The monthly and yearly integers are passed through unchanged. This class defines no range or
    ''' meaning for their values.
    ''' </summary>
    Private recurrence_Monthly_DayField As System.Nullable(Of Integer)
    
    Private recurrence_Monthly_MonthsField As System.Nullable(Of Integer)
    
    Private recurrence_Monthly_Day_OccurenceField As System.Nullable(Of Integer)
    
    Private recurrence_Monthly_Day_TypeField As System.Nullable(Of Integer)
    
    Private recurrence_Yearly_MonthField As System.Nullable(Of Integer)
    
    Private recurrence_Yearly_DayField As System.Nullable(Of Integer)
    
    Private recurrence_Yearly_Day_OccurenceField As System.Nullable(Of Integer)
    
    Private recurrence_Yearly_Day_TypeField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Nullable IDs such as this one, JobID and Deletion_AppointmentID send an absent value as nil,
    ''' which the receiver can tell apart from an ID of 0.
    ''' </summary>
    Private recurrence_AppointmentIDField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Unlike the Recurrence_ values above it, this is a plain Boolean. It is always written and is
    ''' False when unset.
    ''' </summary>
    Private recurrence_DeletedField As Boolean
    
    Private jobIDField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Omitted from the XML when Nothing, like the other strings.
    ''' </summary>
    Private remote_CodeField As String
    
    ''' <summary>
    ''' Status is a bare Integer. Any value is accepted and sent, and an unset Status goes out as 0.
    ''' </summary>
    Private statusField As Integer
    
    ''' <summary>
    ''' Nil on the wire until set. Nothing in this class updates it when other properties change.
    ''' </summary>
    Private modifiedField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' The address lines are plain strings held inside the appointment. They are separate from any
    ''' Address instance, so editing one does not change the other.
    ''' </summary>
    Private address_Line_1Field As String
    
    Private address_Line_2Field As String
    
    Private suburbField As String
    
    Private stateField As String
    
    Private countryField As String
    
    Private postcodeField As String
    
    ''' <summary>
    ''' Nullable, so an appointment can be sent with no AppointmentStatusID at all, as a nil
    ''' element.
    ''' </summary>
    Private appointmentStatusIDField As System.Nullable(Of Integer)
    
    Private modified_JSUserIDField As System.Nullable(Of Integer)
    
    Private deletion_AppointmentIDField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Three states on the wire: true, false or nil.
    ''' </summary>
    Private mark_As_UnreadField As System.Nullable(Of Boolean)
    
    '''<remarks/>
    Public Property ID() As Integer
        Get
            ' Like every getter in this document, this returns the stored field with no
            ' computation.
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
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CustomerID() As System.Nullable(Of Integer)
        Get
            Return Me.customerIDField
        End Get
        Set
            Me.customerIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Start() As Date
        Get
            Return Me.startField
        End Get
        Set
            ' Keeps the assigned value and its DateTimeKind as they are. No conversion to UTC or
            ' local time happens here, so the Kind at assignment decides the offset that is sent.
            Me.startField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Finish() As Date
        Get
            Return Me.finishField
        End Get
        Set
            ' A Finish earlier than Start is stored as given, because no ordering check is made
            ' against Start.
            Me.finishField = value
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
    Public Property Reminder() As Boolean
        Get
            Return Me.reminderField
        End Get
        Set
            Me.reminderField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Reminder_Interval() As System.Nullable(Of Integer)
        Get
            Return Me.reminder_IntervalField
        End Get
        Set
            ' Stores the Nullable as given. Assigning Nothing clears it, and it is then sent as
            ' nil.
            Me.reminder_IntervalField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Reminder_Period() As System.Nullable(Of Integer)
        Get
            Return Me.reminder_PeriodField
        End Get
        Set
            Me.reminder_PeriodField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property All_Day() As Boolean
        Get
            Return Me.all_DayField
        End Get
        Set
            Me.all_DayField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Recurrence_Start() As System.Nullable(Of Date)
        Get
            Return Me.recurrence_StartField
        End Get
        Set
            ' Recurrence_Start and Recurrence_Finish are Nullable Date, so, unlike Start and
            ' Finish, they can be absent. When present, their DateTimeKind controls the offset in
            ' the same way.
            Me.recurrence_StartField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Recurrence_Finish() As System.Nullable(Of Date)
        Get
            Return Me.recurrence_FinishField
        End Get
        Set
            Me.recurrence_FinishField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Recurrence_Daily_Days() As System.Nullable(Of Integer)
        Get
            Return Me.recurrence_Daily_DaysField
        End Get
        Set
            Me.recurrence_Daily_DaysField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Recurrence_Daily_Weekday() As System.Nullable(Of Boolean)
        Get
            Return Me.recurrence_Daily_WeekdayField
        End Get
        Set
            ' Assigning Nothing here is distinct from assigning False and produces a nil element
            ' instead of false.
            Me.recurrence_Daily_WeekdayField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Recurrence_Weekly_Weeks() As System.Nullable(Of Integer)
        Get
            Return Me.recurrence_Weekly_WeeksField
        End Get
        Set
            Me.recurrence_Weekly_WeeksField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Recurrence_Weekly_Days() As System.Nullable(Of Integer)
        Get
            Return Me.recurrence_Weekly_DaysField
        End Get
        Set
            Me.recurrence_Weekly_DaysField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Recurrence_Monthly_Day() As System.Nullable(Of Integer)
        Get
            Return Me.recurrence_Monthly_DayField
        End Get
        Set
            Me.recurrence_Monthly_DayField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Recurrence_Monthly_Months() As System.Nullable(Of Integer)
        Get
            Return Me.recurrence_Monthly_MonthsField
        End Get
        Set
            Me.recurrence_Monthly_MonthsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Recurrence_Monthly_Day_Occurence() As System.Nullable(Of Integer)
        Get
            Return Me.recurrence_Monthly_Day_OccurenceField
        End Get
        Set
            Me.recurrence_Monthly_Day_OccurenceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Recurrence_Monthly_Day_Type() As System.Nullable(Of Integer)
        Get
            Return Me.recurrence_Monthly_Day_TypeField
        End Get
        Set
            Me.recurrence_Monthly_Day_TypeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Recurrence_Yearly_Month() As System.Nullable(Of Integer)
        Get
            Return Me.recurrence_Yearly_MonthField
        End Get
        Set
            Me.recurrence_Yearly_MonthField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Recurrence_Yearly_Day() As System.Nullable(Of Integer)
        Get
            Return Me.recurrence_Yearly_DayField
        End Get
        Set
            Me.recurrence_Yearly_DayField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Recurrence_Yearly_Day_Occurence() As System.Nullable(Of Integer)
        Get
            Return Me.recurrence_Yearly_Day_OccurenceField
        End Get
        Set
            Me.recurrence_Yearly_Day_OccurenceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Recurrence_Yearly_Day_Type() As System.Nullable(Of Integer)
        Get
            Return Me.recurrence_Yearly_Day_TypeField
        End Get
        Set
            Me.recurrence_Yearly_Day_TypeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Recurrence_AppointmentID() As System.Nullable(Of Integer)
        Get
            Return Me.recurrence_AppointmentIDField
        End Get
        Set
            Me.recurrence_AppointmentIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Recurrence_Deleted() As Boolean
        Get
            Return Me.recurrence_DeletedField
        End Get
        Set
            ' Stored as given. Setting it has no effect on the Recurrence_ values or on
            ' Recurrence_AppointmentID.
            Me.recurrence_DeletedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property JobID() As System.Nullable(Of Integer)
        Get
            Return Me.jobIDField
        End Get
        Set
            Me.jobIDField = value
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
            ' Assigning a value here does not touch Start, Finish or any other member.
            Me.modifiedField = value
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
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AppointmentStatusID() As System.Nullable(Of Integer)
        Get
            Return Me.appointmentStatusIDField
        End Get
        Set
            Me.appointmentStatusIDField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Modified_JSUserID() As System.Nullable(Of Integer)
        Get
            Return Me.modified_JSUserIDField
        End Get
        Set
            Me.modified_JSUserIDField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Deletion_AppointmentID() As System.Nullable(Of Integer)
        Get
            Return Me.deletion_AppointmentIDField
        End Get
        Set
            Me.deletion_AppointmentIDField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Mark_As_Unread() As System.Nullable(Of Boolean)
        Get
            Return Me.mark_As_UnreadField
        End Get
        Set
            ' Nothing on the wire maps to nil. True and False are written as the XML booleans true
            ' and false.
            Me.mark_As_UnreadField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
Public Class Address
    
    ''' <summary>
    ''' A flat address record sharing the address lines, Remote_Code, Status and Modified members
    ''' with Appointment. CustomerID is a required Integer here, so every Address is sent with one,
    ''' as 0 when unset. ID follows the same rule.
    ''' </summary>
    Private idField As Integer
    
    Private nameField As String
    
    Private companyIDField As Integer
    
    Private customerIDField As Integer
    
    Private first_NameField As String
    
    Private last_NameField As String
    
    Private emailField As String
    
    Private phoneField As String
    
    ''' <summary>
    ''' The property and its type share the name Address_Type. The serializer writes the value under
    ''' that element name with whatever representation the Address_Type type has.
    ''' </summary>
    Private address_TypeField As Address_Type
    
    Private address_Line_1Field As String
    
    Private address_Line_2Field As String
    
    Private suburbField As String
    
    Private stateField As String
    
    Private countryField As String
    
    Private postcodeField As String
    
    ''' <summary>
    ''' Nullable Boolean with IsNullable, so IsDefault can be true, false or nil. Nothing here
    ''' checks how many addresses of a customer claim to be the default.
    ''' </summary>
    Private isDefaultField As System.Nullable(Of Boolean)
    
    Private remote_CodeField As String
    
    Private statusField As Integer
    
    ''' <summary>
    ''' Nil until set, like the other Modified members in this document.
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
    Public Property CustomerID() As Integer
        Get
            Return Me.customerIDField
        End Get
        Set
            ' Always written because it is a plain Integer, so 0 goes out whenever no customer was
            ' assigned.
            Me.customerIDField = value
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
    Public Property Email() As String
        Get
            Return Me.emailField
        End Get
        Set
            Me.emailField = value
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
    Public Property Address_Type() As Address_Type
        Get
            Return Me.address_TypeField
        End Get
        Set
            ' No validation of the assigned value takes place. It is stored and later serialized
            ' as given.
            Me.address_TypeField = value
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
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDefault() As System.Nullable(Of Boolean)
        Get
            Return Me.isDefaultField
        End Get
        Set
            ' Assigning Nothing here makes the element nil, which a reader sees as HasValue False
            ' rather than False.
            Me.isDefaultField = value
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
Public Class AppointmentJSUser
    
    ''' <summary>
    ''' Joins an appointment ID and a JSUser ID through two plain Integers. Both are always sent,
    ''' and neither is checked against any record.
    ''' </summary>
    Private idField As Integer
    
    Private companyIDField As Integer
    
    Private appointmentIDField As Integer
    
    Private jSUserIDField As Integer
    
    ''' <summary>
    ''' Always written, False when unset.
    ''' </summary>
    Private assignedField As Boolean
    
    ''' <summary>
    ''' Read is a Nullable Date, not a flag. It is nil while HasValue is False and otherwise a
    ''' dateTime element subject to the same DateTimeKind rules as Appointment.Start.
    ''' </summary>
    Private readField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Unlike Appointment, Start and Finish here are Nullable and can be nil. There is also no
    ''' check that Finish follows Start.
    ''' </summary>
    Private startField As System.Nullable(Of Date)
    
    Private finishField As System.Nullable(Of Date)
    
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
    Public Property AppointmentID() As Integer
        Get
            Return Me.appointmentIDField
        End Get
        Set
            ' Storing an AppointmentID does not load or link an Appointment object. Only the
            ' number travels.
            Me.appointmentIDField = value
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
    Public Property Assigned() As Boolean
        Get
            Return Me.assignedField
        End Get
        Set
            Me.assignedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Read() As System.Nullable(Of Date)
        Get
            Return Me.readField
        End Get
        Set
            Me.readField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Start() As System.Nullable(Of Date)
        Get
            Return Me.startField
        End Get
        Set
            Me.startField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Finish() As System.Nullable(Of Date)
        Get
            Return Me.finishField
        End Get
        Set
            Me.finishField = value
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
Public Class AppointmentStatus
    
    ''' <summary>
    ''' Three Boolean flags sit beside a name and the common bookkeeping members. Each flag is
    ''' always written and is False unless set.
    ''' </summary>
    Private idField As Integer
    
    Private companyIDField As Integer
    
    Private nameField As String
    
    ''' <summary>
    ''' A stored flag only. Setting it to True does not stop any property of this object, or of an
    ''' Appointment, from being changed.
    ''' </summary>
    Private read_OnlyField As Boolean
    
    Private available_On_Pocket_PCField As Boolean
    
    ''' <summary>
    ''' Stored and sent as given. Nothing in this class reacts to its value.
    ''' </summary>
    Private alert_Assigned_UserField As Boolean
    
    Private remote_CodeField As String
    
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
            ' Any string is accepted, and Nothing leaves the Name element out.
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
    Public Property Available_On_Pocket_PC() As Boolean
        Get
            Return Me.available_On_Pocket_PCField
        End Get
        Set
            Me.available_On_Pocket_PCField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Alert_Assigned_User() As Boolean
        Get
            Return Me.alert_Assigned_UserField
        End Get
        Set
            Me.alert_Assigned_UserField = value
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
Public Class ActivityNoteJSUser
    
    ''' <summary>
    ''' Links an ActivityNotesID to a JSUserID through plain Integers and adds ModifiedUserID and
    ''' ModifiedDeviceID beside Modified. Modified can be nil, but ModifiedUserID is always sent and
    ''' is 0 when unset.
    ''' </summary>
    Private idField As Integer
    
    Private activityNotesIDField As Integer
    
    Private jSUserIDField As Integer
    
    Private statusField As Integer
    
    Private modifiedField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' A plain Integer, so it is sent even when Modified is nil. The three Modified members are not
    ''' kept in step by this class.
    ''' </summary>
    Private modifiedUserIDField As Integer
    
    ''' <summary>
    ''' Omitted from the XML when Nothing.
    ''' </summary>
    Private modifiedDeviceIDField As String
    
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
    Public Property ActivityNotesID() As Integer
        Get
            Return Me.activityNotesIDField
        End Get
        Set
            ' Only the number is stored, and no check is made that a matching activity note
            ' exists.
            Me.activityNotesIDField = value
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
    
    '''<remarks/>
    Public Property ModifiedUserID() As Integer
        Get
            Return Me.modifiedUserIDField
        End Get
        Set
            Me.modifiedUserIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ModifiedDeviceID() As String
        Get
            Return Me.modifiedDeviceIDField
        End Get
        Set
            Me.modifiedDeviceIDField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.lanrivia.com.au/")>  _
Public Class ActivityNoteNotification
    
    ''' <summary>
    ''' Shares the ActivityNotesID link and the three Modified members with ActivityNoteJSUser. It
    ''' identifies its target by EmailAddress and Name strings, plus an optional CustomerID that can
    ''' travel as nil.
    ''' </summary>
    Private idField As Integer
    
    Private activityNotesIDField As Integer
    
    ''' <summary>
    ''' Any string is stored without format checking. Nothing leaves the element out, and the reader
    ''' then gets Nothing back.
    ''' </summary>
    Private emailAddressField As String
    
    Private nameField As String
    
    ''' <summary>
    ''' Nullable with IsNullable, so an entry with no customer is sent as a nil CustomerID instead
    ''' of 0.
    ''' </summary>
    Private customerIDField As System.Nullable(Of Integer)
    
    Private statusField As Integer
    
    Private modifiedField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Always written as a plain Integer, 0 when unset, regardless of whether Modified has a value.
    ''' </summary>
    Private modifiedUserIDField As Integer
    
    Private modifiedDeviceIDField As String
    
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
    Public Property ActivityNotesID() As Integer
        Get
            Return Me.activityNotesIDField
        End Get
        Set
            Me.activityNotesIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property EmailAddress() As String
        Get
            Return Me.emailAddressField
        End Get
        Set
            ' Assigning a new address replaces the stored string outright. No trimming or case
            ' change is applied.
            Me.emailAddressField = value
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
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CustomerID() As System.Nullable(Of Integer)
        Get
            Return Me.customerIDField
        End Get
        Set
            ' Assigning Nothing clears the value, and the next serialization writes a nil element.
            Me.customerIDField = value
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
    
    '''<remarks/>
    Public Property ModifiedUserID() As Integer
        Get
            Return Me.modifiedUserIDField
        End Get
        Set
            Me.modifiedUserIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ModifiedDeviceID() As String
        Get
            Return Me.modifiedDeviceIDField
        End Get
        Set
            ' Stored as given. Nothing and any other string are both accepted, and Nothing removes
            ' the element from the output.
            Me.modifiedDeviceIDField = value
        End Set
    End Property
End Class
