' Wraps the outcome of asynchronous web service calls so that a completion handler can read a
' typed result instead of a raw object array. Each class takes the results array, an error, a
' cancellation flag and the caller's state in its constructor. It passes the last three to
' AsyncCompletedEventArgs and keeps the array for itself. Its single getter first calls
' RaiseExceptionIfNecessary, so a failed or cancelled call throws rather than yielding a value,
' and only then casts the first array element to the getter's return type. Many classes have the
' same shape and differ only in name and result type, so each one must be paired with the call
' whose array holds that type at index 0.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class BooleanResultCompletedEventArgs1
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Raw values returned by the call. Only index 0 is ever read. The array reference is stored as
    ''' given, not copied, so later changes to the array by its creator show through the getter.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend, so only code in the same assembly can create these arguments; handlers elsewhere
    ''' only receive them.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base class keeps exception, cancelled and userState and exposes them as Error,
        ' Cancelled and UserState. RaiseExceptionIfNecessary later decides whether to throw from
        ' the first two.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetBoolean() As Boolean
        ' Throws a TargetInvocationException wrapping Error when an exception was passed in,
        ' otherwise an InvalidOperationException when cancelled is True. The cast below runs only
        ' for a call that completed normally.
        Me.RaiseExceptionIfNecessary
        ' CType from Object to Boolean follows the Visual Basic conversion rules. A boxed True
        ' returns True, a Nothing element returns False instead of throwing, and the string
        ' "False" is parsed rather than rejected.
        Return CType(Me.results(0),Boolean)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class OrderResultCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Must hold at least one element by the time GetOrder runs, or reading index 0 throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetOrder() As RalbeVo.ws.Order
        ' Checking the error state before touching results means the handler sees the call's own
        ' exception, not an index or cast error raised while reading the array.
        Me.RaiseExceptionIfNecessary
        ' For a class type this cast returns the same object without converting it. A Nothing
        ' element comes back as Nothing, and an element of another type throws
        ' InvalidCastException.
        Return CType(Me.results(0),RalbeVo.ws.Order)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class OrderArrayResultCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' The results array is not checked here, so a Nothing or empty array only fails later, when
    ''' GetOrders reads index 0.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetOrders() As RalbeVo.ws.Order()
        ' Every call of GetOrders repeats this check, so a failed result throws each time it is
        ' read, not just the first time.
        Me.RaiseExceptionIfNecessary
        ' The element must itself be an Order array or Nothing. An Object array that happens to
        ' contain Order instances does not cast and throws InvalidCastException.
        Return CType(Me.results(0),RalbeVo.ws.Order())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class OrderTemplateResultCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetOrderTemplate() As RalbeVo.ws.OrderTemplate
        ' As in the other getters, a cancelled call throws InvalidOperationException here even
        ' when the results array holds a value.
        Me.RaiseExceptionIfNecessary
        ' Returns the stored OrderTemplate reference itself. Two reads give the same object, so
        ' changes made by one handler are seen by the next.
        Return CType(Me.results(0),RalbeVo.ws.OrderTemplate)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class NullableDecimalResultCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Index 0 may legitimately be Nothing for this result; GetNullableDecimal handles that case
    ''' explicitly.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetNullableDecimal() As System.Nullable(Of Decimal)
        ' The error check comes first, so a failed call throws even if results(0) happens to be
        ' Nothing.
        Me.RaiseExceptionIfNecessary
        ' A Nothing element means the service returned no value; it is handled here instead of
        ' going through the cast.
        If (Me.results(0) Is Nothing) Then
            ' Returning Nothing from a function typed Nullable(Of Decimal) gives a value whose
            ' HasValue is False, not a zero.
            Return Nothing
        Else
            ' A boxed Decimal such as 12.5 comes back as a Nullable with HasValue True and Value
            ' 12.5.
            Return CType(Me.results(0),System.Nullable(Of Decimal))
        End If
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class CompanyArrayResultCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Same storage rule as the other classes: one array, read only at index 0.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetCompanies() As RalbeVo.ws.Company()
        ' Throws before the cast when Error is set or the call was cancelled, so GetCompanies
        ' never returns a partial result.
        Me.RaiseExceptionIfNecessary
        ' Returns the array that is stored in results, not a copy. Modifying its elements affects
        ' every later reader of these arguments.
        Return CType(Me.results(0),RalbeVo.ws.Company())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class IntegerResultCompletedEventArgs1
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Kept by reference; the getter reads it after the event is raised, not at construction
        ' time.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetInteger() As Integer
        ' Must run before the cast: on a failed call index 0 may not hold an Integer at all.
        Me.RaiseExceptionIfNecessary
        ' The Visual Basic conversion is applied. A boxed 42 returns 42 and Nothing returns 0. A
        ' boxed Double of 2.5 rounds to even and gives 2, and a Long above Integer.MaxValue throws
        ' OverflowException.
        Return CType(Me.results(0),Integer)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class CustomerResultCompletedEventArgs1
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetCustomer() As RalbeVo.ws.Customer
        ' Error takes precedence over cancellation. When both are set, the
        ' TargetInvocationException is the one thrown.
        Me.RaiseExceptionIfNecessary
        ' Reference-type cast: Nothing passes through unchanged and must be checked by the handler
        ' before the Customer is used.
        Return CType(Me.results(0),RalbeVo.ws.Customer)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class AppointmentResultCompletedEventArgs1
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetAppointment() As RalbeVo.ws.Appointment
        ' The check does not look at results, so an empty array with no error still fails on the
        ' next line with IndexOutOfRangeException.
        Me.RaiseExceptionIfNecessary
        ' The Appointment returned is the object held in results(0), so repeated calls yield the
        ' identical instance.
        Return CType(Me.results(0),RalbeVo.ws.Appointment)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class ItemImageResultCompletedEventArgs1
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetItemImage() As RalbeVo.ws.ItemImage
        ' Guards the read so a cancelled image request surfaces as InvalidOperationException
        ' instead of a cast failure.
        Me.RaiseExceptionIfNecessary
        ' An element that is not an ItemImage throws InvalidCastException. A Nothing element is
        ' returned as Nothing.
        Return CType(Me.results(0),RalbeVo.ws.ItemImage)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class AppointmentJSUserResultCompletedEventArgs1
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetAppointmentJSUser() As RalbeVo.ws.AppointmentJSUser
        ' The original exception is available as the InnerException of the
        ' TargetInvocationException thrown here.
        Me.RaiseExceptionIfNecessary
        ' Returns the AppointmentJSUser stored at index 0 unchanged. Its value comes entirely from
        ' the constructor's array.
        Return CType(Me.results(0),RalbeVo.ws.AppointmentJSUser)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class ItemImageResultCompletedEventArgs2
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetItemImage() As RalbeVo.ws.ItemImage
        ' Same contract as the other image getter: it throws on error or cancellation and reads
        ' nothing.
        Me.RaiseExceptionIfNecessary
        ' The result type matches ItemImageResultCompletedEventArgs1, but the two classes are
        ' distinct types, so a handler expecting one cannot be given the other.
        Return CType(Me.results(0),RalbeVo.ws.ItemImage)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class IntegerResultCompletedEventArgs2
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetInteger() As Integer
        ' Checked on every read, so the handler can wrap just this call in Try to separate call
        ' failures from its own logic.
        Me.RaiseExceptionIfNecessary
        ' Nothing converts to 0 here. A handler cannot tell a missing result from a real zero
        ' through this getter alone.
        Return CType(Me.results(0),Integer)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class ItemImageArrayResultCompletedEventArgs1
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetItemImages() As RalbeVo.ws.ItemImage()
        ' Throws before touching the array when the call failed or was cancelled.
        Me.RaiseExceptionIfNecessary
        ' Nothing passes through, so a handler must check for Nothing as well as for a zero-length
        ' ItemImage array.
        Return CType(Me.results(0),RalbeVo.ws.ItemImage())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class DiscountResultCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' The stored array is shared with whoever built it; no defensive copy is made.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetDiscount() As RalbeVo.ws.Discount
        ' With neither an error nor cancellation set, this call returns immediately and the cast
        ' proceeds.
        Me.RaiseExceptionIfNecessary
        ' Returns the Discount at index 0. Nothing is possible and is not turned into an empty
        ' Discount.
        Return CType(Me.results(0),RalbeVo.ws.Discount)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class ItemImageArrayResultCompletedEventArgs2
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetItemImages() As RalbeVo.ws.ItemImage()
        ' The same guard as in the other image-array getter, applied again to this separate class.
        Me.RaiseExceptionIfNecessary
        ' Element type ItemImage() is required exactly; a List of images or an Object array throws
        ' InvalidCastException.
        Return CType(Me.results(0),RalbeVo.ws.ItemImage())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class BooleanResultCompletedEventArgs2
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetBoolean() As Boolean
        ' UserState is not involved in this check; only Error and Cancelled decide whether to
        ' throw.
        Me.RaiseExceptionIfNecessary
        ' A boxed integer such as 1 converts to True and 0 to False under the Visual Basic rules,
        ' instead of failing the cast.
        Return CType(Me.results(0),Boolean)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class OrderTypeChangeArrayResultCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetOrderTypeChanges() As RalbeVo.ws.OrderTypeChange()
        ' On success the getter returns without throwing and reads the stored array.
        Me.RaiseExceptionIfNecessary
        ' Returns the stored OrderTypeChange array itself; a Nothing element gives Nothing, not an
        ' empty array.
        Return CType(Me.results(0),RalbeVo.ws.OrderTypeChange())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class BooleanResultCompletedEventArgs3
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetBoolean() As Boolean
        ' Throws TargetInvocationException for a failed call, so the cast never sees a missing or
        ' partial result.
        Me.RaiseExceptionIfNecessary
        ' A Nothing element converts to False, which looks the same as a real False result.
        Return CType(Me.results(0),Boolean)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class OrderTypeFieldArrayResultCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetOrderTypeFields() As RalbeVo.ws.OrderTypeField()
        ' Guard first, then read; swapping the two lines would let a cast error hide the call's
        ' real exception.
        Me.RaiseExceptionIfNecessary
        ' The element must be an OrderTypeField array; Nothing passes through unchanged.
        Return CType(Me.results(0),RalbeVo.ws.OrderTypeField())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class BooleanResultCompletedEventArgs4
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetBoolean() As Boolean
        Me.RaiseExceptionIfNecessary
        ' A string element such as "True" is parsed to True by the Visual Basic conversion. Text
        ' that cannot be parsed throws InvalidCastException.
        Return CType(Me.results(0),Boolean)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class OrderTypeArrayResultCompletedEventArgs1
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetOrderTypes() As RalbeVo.ws.OrderType()
        ' Even when results holds data, a cancelled call throws here and GetOrderTypes never
        ' returns it.
        Me.RaiseExceptionIfNecessary
        ' Returns the stored OrderType array reference; callers that sort or edit it change what
        ' later reads see.
        Return CType(Me.results(0),RalbeVo.ws.OrderType())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class OrderTypeArrayResultCompletedEventArgs2
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetOrderTypes() As RalbeVo.ws.OrderType()
        Me.RaiseExceptionIfNecessary
        ' Same cast as in OrderTypeArrayResultCompletedEventArgs1, applied through this separate
        ' class.
        Return CType(Me.results(0),RalbeVo.ws.OrderType())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class BooleanResultCompletedEventArgs5
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetBoolean() As Boolean
        Me.RaiseExceptionIfNecessary
        ' Boxed True returns True, and Nothing returns False.
        Return CType(Me.results(0),Boolean)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class BooleanResultCompletedEventArgs6
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetBoolean() As Boolean
        ' The same error check as in every other getter here.
        Me.RaiseExceptionIfNecessary
        ' The conversion accepts numeric values as well as Boolean ones: any nonzero number
        ' returns True.
        Return CType(Me.results(0),Boolean)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class BooleanResultCompletedEventArgs7
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetBoolean() As Boolean
        Me.RaiseExceptionIfNecessary
        ' Reads only index 0; any further elements in results are ignored.
        Return CType(Me.results(0),Boolean)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class BooleanResultCompletedEventArgs8
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetBoolean() As Boolean
        Me.RaiseExceptionIfNecessary
        ' A value whose type the conversion rules cannot handle throws InvalidCastException.
        Return CType(Me.results(0),Boolean)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class CustomerResultCompletedEventArgs2
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetCustomer() As RalbeVo.ws.Customer
        ' Throws InvalidOperationException when cancelled is True and no exception was passed in.
        Me.RaiseExceptionIfNecessary
        ' The Customer may be Nothing if the service returned none; this cast does not replace it
        ' with a default.
        Return CType(Me.results(0),RalbeVo.ws.Customer)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class CustomerResultCompletedEventArgs3
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetCustomer() As RalbeVo.ws.Customer
        Me.RaiseExceptionIfNecessary
        ' Same behavior as CustomerResultCompletedEventArgs2: the stored reference is returned, or
        ' Nothing.
        Return CType(Me.results(0),RalbeVo.ws.Customer)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class IntegerResultCompletedEventArgs3
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetInteger() As Integer
        Me.RaiseExceptionIfNecessary
        ' A boxed Short of 7 widens to 7. A Decimal of 3.5 rounds to even and gives 4.
        Return CType(Me.results(0),Integer)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class DoubleResultCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetDouble() As Double
        ' Throws first, so a failed call never produces a default 0.0.
        Me.RaiseExceptionIfNecessary
        ' Nothing converts to 0.0, and a boxed Integer 3 widens to 3.0. A boxed Single 0.1 widens
        ' to about 0.100000001490116, because the Single cannot hold 0.1 exactly.
        Return CType(Me.results(0),Double)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class IntegerResultCompletedEventArgs4
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetInteger() As Integer
        Me.RaiseExceptionIfNecessary
        ' A string element such as "15" is parsed to 15. A non-numeric string throws
        ' InvalidCastException.
        Return CType(Me.results(0),Integer)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class ItemLocationResultCompletedEventArgs1
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetItemLocation() As RalbeVo.ws.ItemLocation
        ' Throws instead of returning when the call failed or was cancelled.
        Me.RaiseExceptionIfNecessary
        ' Returns the stored ItemLocation unchanged, or Nothing if index 0 is Nothing.
        Return CType(Me.results(0),RalbeVo.ws.ItemLocation)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class IntegerResultCompletedEventArgs5
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetInteger() As Integer
        Me.RaiseExceptionIfNecessary
        ' Nothing converts to 0, the same as in the other Integer getters.
        Return CType(Me.results(0),Integer)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class IntegerResultCompletedEventArgs6
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetInteger() As Integer
        Me.RaiseExceptionIfNecessary
        ' A boxed Double of 3.5 rounds to even and gives 4. A value of 2.5 gives 2.
        Return CType(Me.results(0),Integer)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class ItemLocationResultCompletedEventArgs2
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetItemLocation() As RalbeVo.ws.ItemLocation
        Me.RaiseExceptionIfNecessary
        ' Same cast as in ItemLocationResultCompletedEventArgs1, read through this separate class.
        Return CType(Me.results(0),RalbeVo.ws.ItemLocation)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class PaymentMethodResultCompletedEventArgs1
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetPaymentMethod() As RalbeVo.ws.PaymentMethod
        ' The error is rethrown wrapped. Catch TargetInvocationException and read its
        ' InnerException to get the service fault.
        Me.RaiseExceptionIfNecessary
        ' An element of any other type throws InvalidCastException here, after the error check has
        ' passed.
        Return CType(Me.results(0),RalbeVo.ws.PaymentMethod)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class AppointmentResultCompletedEventArgs2
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetAppointment() As RalbeVo.ws.Appointment
        Me.RaiseExceptionIfNecessary
        ' Returns the Appointment at index 0 unchanged.
        Return CType(Me.results(0),RalbeVo.ws.Appointment)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class PaymentMethodResultCompletedEventArgs2
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetPaymentMethod() As RalbeVo.ws.PaymentMethod
        Me.RaiseExceptionIfNecessary
        ' Returns the stored PaymentMethod reference; Nothing is possible.
        Return CType(Me.results(0),RalbeVo.ws.PaymentMethod)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class AppointmentResultCompletedEventArgs3
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetAppointment() As RalbeVo.ws.Appointment
        Me.RaiseExceptionIfNecessary
        ' The same stored-reference read as the other Appointment getters.
        Return CType(Me.results(0),RalbeVo.ws.Appointment)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class PaymentMethodArrayResultCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetPaymentMethods() As RalbeVo.ws.PaymentMethod()
        ' Guard before the read, as in every getter here.
        Me.RaiseExceptionIfNecessary
        ' Returns the stored PaymentMethod array without copying it.
        Return CType(Me.results(0),RalbeVo.ws.PaymentMethod())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class AppointmentJSUserResultCompletedEventArgs2
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetAppointmentJSUser() As RalbeVo.ws.AppointmentJSUser
        Me.RaiseExceptionIfNecessary
        ' Returns the AppointmentJSUser at index 0, or Nothing.
        Return CType(Me.results(0),RalbeVo.ws.AppointmentJSUser)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class SurveyResultResultCompletedEventArgs1
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetSurveyResult() As RalbeVo.ws.SurveyResult
        ' A failed survey call throws here rather than returning Nothing.
        Me.RaiseExceptionIfNecessary
        ' Returns the stored SurveyResult reference unchanged.
        Return CType(Me.results(0),RalbeVo.ws.SurveyResult)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class SurveyResultResultCompletedEventArgs2
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetSurveyResult() As RalbeVo.ws.SurveyResult
        Me.RaiseExceptionIfNecessary
        ' Same contract as SurveyResultResultCompletedEventArgs1: the stored object, or Nothing.
        Return CType(Me.results(0),RalbeVo.ws.SurveyResult)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class BooleanResultCompletedEventArgs9
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetBoolean() As Boolean
        Me.RaiseExceptionIfNecessary
        ' Nothing converts to False, so a missing result reads as False.
        Return CType(Me.results(0),Boolean)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class CustomerArrayResultCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' The arguments are stored as given; nothing is checked until GetCustomers is called.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetCustomers() As RalbeVo.ws.Customer()
        ' Throws TargetInvocationException or InvalidOperationException before the array is read.
        Me.RaiseExceptionIfNecessary
        ' The element must be a Customer array or Nothing. The array returned is the same instance
        ' on every call.
        Return CType(Me.results(0),RalbeVo.ws.Customer())
    End Function
End Class
