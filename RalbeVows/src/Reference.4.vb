' Carries the outcome of asynchronous operations as strongly typed completion arguments. Each
' class passes the error, cancellation flag and caller state to AsyncCompletedEventArgs and keeps
' the raw object array of return values for itself. A handler can inspect Error or Cancelled from
' the base class, then call GetResult. GetResult throws first if the operation failed or was
' cancelled, and otherwise casts element 0 of the array to the class's declared type. The classes
' share no state and none reads past index 0; they differ only in that return type, so classes
' with the same return type behave identically.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class IntResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the return values given to the constructor. GetResult reads element 0 and ignores the
    ''' rest, so on success the array must hold at least one element.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend, so only code in this assembly can build these arguments. The exception, cancelled
    ''' and userState values become the base class's Error, Cancelled and UserState properties.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base state must be in place because RaiseExceptionIfNecessary in GetResult decides
        ' from Error and Cancelled whether the result may be read.
        MyBase.New(exception, cancelled, userState)
        ' Stores the array reference itself, not a copy, so later changes to its elements by the
        ' creator are seen by GetResult.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As Integer
        ' Throws TargetInvocationException wrapping Error when the operation failed, or
        ' InvalidOperationException when it was cancelled. The cast below therefore runs only
        ' after a successful completion.
        Me.RaiseExceptionIfNecessary
        ' CType from Object uses the Visual Basic runtime conversion. For example, {42} gives 42,
        ' {Nothing} gives 0 and {"7"} gives 7, while an unconvertible value throws
        ' InvalidCastException. A Nothing or empty array fails on the index before any cast.
        Return CType(Me.results(0),Integer)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class OrderArrayResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Same layout as the integer variant; element 0 is expected to hold an Order array or Nothing.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Receives the results array, the failure if any, whether the call was cancelled, and the
    ''' state object the caller supplied when starting it.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As RalbeVo.ws.Order()
        ' Must stay ahead of the cast. After a failure, results may lack a usable element 0, and
        ' this check surfaces the real error instead of an index or cast exception.
        Me.RaiseExceptionIfNecessary
        ' A reference cast: {Nothing} returns Nothing and a different element type throws
        ' InvalidCastException. The returned array is the same object stored in results.
        Return CType(Me.results(0),RalbeVo.ws.Order())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class OrderStatusArrayResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 must be an OrderStatus array, or Nothing, for GetResult to return.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' An exception of Nothing with cancelled False marks the operation as successful, which is
        ' the only case in which GetResult returns instead of throwing.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As RalbeVo.ws.OrderStatus()
        ' Handlers that already tested Error and Cancelled still pass through this check, which
        ' then does nothing.
        Me.RaiseExceptionIfNecessary
        ' The returned array may be Nothing or empty, so callers need to check both before
        ' indexing it.
        Return CType(Me.results(0),RalbeVo.ws.OrderStatus())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class OrderStatusListResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Same element type as OrderStatusArrayResultEventArgs, so the two classes behave identically
    ''' apart from their names.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' No validation happens here; a Nothing or empty results array is accepted and fails only
        ' when GetResult indexes it.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As RalbeVo.ws.OrderStatus()
        ' Reading UserState, Error or Cancelled never throws; only this method enforces the
        ' success check.
        Me.RaiseExceptionIfNecessary
        ' Element 0 is read without a length check, so an empty results array raises
        ' IndexOutOfRangeException here.
        Return CType(Me.results(0),RalbeVo.ws.OrderStatus())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class OrderResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds a single Order at index 0 rather than an array.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As RalbeVo.ws.Order
        ' If both an exception and cancelled are set, the exception wins, because the base class
        ' tests Error before Cancelled.
        Me.RaiseExceptionIfNecessary
        ' Returns a single Order or Nothing. A results array holding an Order array at index 0
        ' would throw InvalidCastException here.
        Return CType(Me.results(0),RalbeVo.ws.Order)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class OrderFetchResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Same single-Order shape as OrderResultEventArgs, with identical behavior.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As RalbeVo.ws.Order
        ' Each call repeats the check and the cast, so repeated calls return the same Order
        ' object, or throw the same kind of exception, every time.
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),RalbeVo.ws.Order)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class OrderSaveResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Also casts element 0 to a single Order; the cast must keep matching what the creator places
    ''' at index 0.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As RalbeVo.ws.Order
        ' A cancelled save surfaces as InvalidOperationException, so handlers that want to ignore
        ' cancellation must test Cancelled before calling this.
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),RalbeVo.ws.Order)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class OrderCreateResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Another single-Order variant; the creator supplies the array and this class only reads it.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As RalbeVo.ws.Order
        Me.RaiseExceptionIfNecessary
        ' Returns Nothing when element 0 is Nothing, so a successful completion does not guarantee
        ' a non-null Order.
        Return CType(Me.results(0),RalbeVo.ws.Order)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class ActivityNoteArrayResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 is expected to be an ActivityNote array.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As RalbeVo.ws.ActivityNote()
        ' A failure is rethrown wrapped, so handlers catching it should look at InnerException for
        ' the original error, which is also available directly through Error.
        Me.RaiseExceptionIfNecessary
        ' An empty ActivityNote array and Nothing are both possible successful results and pass
        ' through unchanged.
        Return CType(Me.results(0),RalbeVo.ws.ActivityNote())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class AddressResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds a single Address at index 0.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The userState passed here is returned unchanged through UserState, letting a handler
        ' match this completion to the call that started it.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As RalbeVo.ws.Address
        Me.RaiseExceptionIfNecessary
        ' Returns one Address or Nothing; an Address array at index 0 would fail the cast.
        Return CType(Me.results(0),RalbeVo.ws.Address)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class AddressArrayResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 is expected to be an Address array; AddressListResultEventArgs reads the same
    ''' type.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As RalbeVo.ws.Address()
        Me.RaiseExceptionIfNecessary
        ' The cast does not check individual elements, so the array may contain Nothing entries.
        Return CType(Me.results(0),RalbeVo.ws.Address())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class AddressListResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Same element type as AddressArrayResultEventArgs, so the two classes are interchangeable in
    ''' behavior.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As RalbeVo.ws.Address()
        ' Throws before the cast when the operation was cancelled, even if results already holds a
        ' value.
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),RalbeVo.ws.Address())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class ItemCategoryArrayResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 is expected to be an ItemCategory array.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As RalbeVo.ws.ItemCategory()
        Me.RaiseExceptionIfNecessary
        ' Returns the stored array object itself, so changes a handler makes to its elements are
        ' visible to any other reader of this instance.
        Return CType(Me.results(0),RalbeVo.ws.ItemCategory())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class UserArrayResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 is expected to be a User array.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As RalbeVo.ws.User()
        ' For a failed operation the base class throws here, so the User array is never returned
        ' alongside an error.
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),RalbeVo.ws.User())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class FullUserArrayResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 is expected to be a FullUser array, which is distinct from the User array variant.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As RalbeVo.ws.FullUser()
        Me.RaiseExceptionIfNecessary
        ' A User array at index 0 would throw InvalidCastException here unless it is also a
        ' FullUser array.
        Return CType(Me.results(0),RalbeVo.ws.FullUser())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class ItemCategoryResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds a single ItemCategory at index 0; the Fetch, Lookup and Get variants read the same
    ''' type.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As RalbeVo.ws.ItemCategory
        Me.RaiseExceptionIfNecessary
        ' Returns one ItemCategory or Nothing.
        Return CType(Me.results(0),RalbeVo.ws.ItemCategory)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class ItemCategoryFetchResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Behaves identically to ItemCategoryResultEventArgs.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As RalbeVo.ws.ItemCategory
        ' Calling this from a handler without first checking Error turns a failed fetch into an
        ' exception at this point.
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),RalbeVo.ws.ItemCategory)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class IntFetchResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds an integer result at index 0, read like IntResultEventArgs.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As Integer
        Me.RaiseExceptionIfNecessary
        ' With {Nothing} this returns 0, which cannot be told apart from a real zero result.
        Return CType(Me.results(0),Integer)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class ItemCategoryLookupResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Another single-ItemCategory variant with the same cast.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As RalbeVo.ws.ItemCategory
        ' Both Error and Cancelled are fixed at construction, so the outcome of this check never
        ' changes for a given instance.
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),RalbeVo.ws.ItemCategory)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class IntLookupResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Integer variant; the same conversion rules as the other integer classes apply.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As Integer
        Me.RaiseExceptionIfNecessary
        ' For example, a boxed Long 5 converts to 5, but a value outside the Integer range throws
        ' OverflowException.
        Return CType(Me.results(0),Integer)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class RebuildReasonResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 is expected to be a RebuildReason value.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As RalbeVo.ws.RebuildReason
        Me.RaiseExceptionIfNecessary
        ' The cast succeeds only if element 0 is already a RebuildReason or can be converted to
        ' one.
        Return CType(Me.results(0),RalbeVo.ws.RebuildReason)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class OrderTemplateArrayResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 is expected to be an OrderTemplate array; the List and Batch variants read the
    ''' same type.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As RalbeVo.ws.OrderTemplate()
        Me.RaiseExceptionIfNecessary
        ' Returns Nothing or the stored array, never a new one.
        Return CType(Me.results(0),RalbeVo.ws.OrderTemplate())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class IntCountResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Integer variant, converted at read time.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As Integer
        Me.RaiseExceptionIfNecessary
        ' A Double such as 2.5 converts by banker's rounding to 2, while 3.5 rounds to 4.
        Return CType(Me.results(0),Integer)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class OrderTemplateResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds a single OrderTemplate at index 0; OrderTemplateSaveResultEventArgs reads the same
    ''' type.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As RalbeVo.ws.OrderTemplate
        Me.RaiseExceptionIfNecessary
        ' Returns one OrderTemplate or Nothing.
        Return CType(Me.results(0),RalbeVo.ws.OrderTemplate)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class BoolResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds a Boolean result at index 0.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As Boolean
        ' On failure or cancellation this throws instead of returning False, so a False result
        ' always means the operation succeeded.
        Me.RaiseExceptionIfNecessary
        ' The runtime conversion maps {Nothing} to False, any nonzero number to True, and strings
        ' such as "True" to True; an unconvertible value throws InvalidCastException.
        Return CType(Me.results(0),Boolean)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class OrderTemplateSaveResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Single-OrderTemplate variant, identical in behavior to OrderTemplateResultEventArgs.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As RalbeVo.ws.OrderTemplate
        Me.RaiseExceptionIfNecessary
        ' A successful save can still yield Nothing if that is what element 0 holds.
        Return CType(Me.results(0),RalbeVo.ws.OrderTemplate)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class OrderTemplateItemResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds a single OrderTemplateItem at index 0.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As RalbeVo.ws.OrderTemplateItem
        Me.RaiseExceptionIfNecessary
        ' An OrderTemplateItem array at index 0 would fail this cast; the array variant is
        ' OrderTemplateItemArrayResultEventArgs.
        Return CType(Me.results(0),RalbeVo.ws.OrderTemplateItem)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class BoolFetchResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Boolean variant, with the same conversion rules as BoolResultEventArgs.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As Boolean
        Me.RaiseExceptionIfNecessary
        ' A boxed Integer 0 gives False and 1 gives True.
        Return CType(Me.results(0),Boolean)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class BoolLookupResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Boolean variant; element 0 is converted on each call.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As Boolean
        Me.RaiseExceptionIfNecessary
        ' Nothing at index 0 gives False, the same as an explicit False.
        Return CType(Me.results(0),Boolean)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class BoolCheckResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Boolean variant with no behavior of its own beyond its name.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As Boolean
        ' The check comes first, so a cancelled call never reports False through this method.
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),Boolean)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class BoolStatusResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Boolean variant; the base class owns Error, Cancelled and UserState.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As Boolean
        Me.RaiseExceptionIfNecessary
        ' A string at index 0 that is not a Boolean literal or number throws InvalidCastException.
        Return CType(Me.results(0),Boolean)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class AppointmentJSUserArrayResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 is expected to be an AppointmentJSUser array.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As RalbeVo.ws.AppointmentJSUser()
        Me.RaiseExceptionIfNecessary
        ' Returns the stored array or Nothing.
        Return CType(Me.results(0),RalbeVo.ws.AppointmentJSUser())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class AppointmentArrayResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 is expected to be an Appointment array.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As RalbeVo.ws.Appointment()
        Me.RaiseExceptionIfNecessary
        ' An AppointmentStatus array at index 0 would throw InvalidCastException here.
        Return CType(Me.results(0),RalbeVo.ws.Appointment())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class AppointmentStatusArrayResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 is expected to be an AppointmentStatus array.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As RalbeVo.ws.AppointmentStatus()
        ' Throws rather than returning an empty array when the operation failed, so handlers must
        ' choose between catching the exception and checking Error first.
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),RalbeVo.ws.AppointmentStatus())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class IntTotalResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Integer variant, converted like the others.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As Integer
        Me.RaiseExceptionIfNecessary
        ' A value outside the Integer range, such as a Long above 2147483647, throws
        ' OverflowException.
        Return CType(Me.results(0),Integer)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class ItemCategoryGetResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Single-ItemCategory variant, matching the Fetch and Lookup classes.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As RalbeVo.ws.ItemCategory
        Me.RaiseExceptionIfNecessary
        ' Returns one ItemCategory or Nothing.
        Return CType(Me.results(0),RalbeVo.ws.ItemCategory)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class IntIdResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Integer variant; results beyond index 0 are ignored.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As Integer
        Me.RaiseExceptionIfNecessary
        ' With {Nothing} this returns 0, so a zero identifier may also mean an empty result.
        Return CType(Me.results(0),Integer)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class IntNumberResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Integer variant with no behavior of its own beyond its name.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As Integer
        Me.RaiseExceptionIfNecessary
        ' The conversion runs on every call, and each call repeats the success check first.
        Return CType(Me.results(0),Integer)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class IntValueResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Integer variant.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As Integer
        Me.RaiseExceptionIfNecessary
        ' A numeric string such as "12" converts to 12; text that is not a number throws
        ' InvalidCastException.
        Return CType(Me.results(0),Integer)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class IntRowCountResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Integer variant.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As Integer
        Me.RaiseExceptionIfNecessary
        ' A successful call whose element 0 is Nothing reports 0.
        Return CType(Me.results(0),Integer)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class BoolFlagResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Boolean variant.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As Boolean
        Me.RaiseExceptionIfNecessary
        ' Converts element 0 using the same rules as BoolResultEventArgs.
        Return CType(Me.results(0),Boolean)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class OrderTemplateItemArrayResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 is expected to be an OrderTemplateItem array.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As RalbeVo.ws.OrderTemplateItem()
        Me.RaiseExceptionIfNecessary
        ' Returns the stored array or Nothing; individual elements are not checked.
        Return CType(Me.results(0),RalbeVo.ws.OrderTemplateItem())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class BoolEnabledResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Boolean variant.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As Boolean
        Me.RaiseExceptionIfNecessary
        ' A nonzero number at index 0 gives True.
        Return CType(Me.results(0),Boolean)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class OrderTemplateListResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Same element type as OrderTemplateArrayResultEventArgs.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As RalbeVo.ws.OrderTemplate()
        Me.RaiseExceptionIfNecessary
        ' Returns the stored OrderTemplate array or Nothing.
        Return CType(Me.results(0),RalbeVo.ws.OrderTemplate())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class BoolActiveResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Boolean variant.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As Boolean
        Me.RaiseExceptionIfNecessary
        ' Nothing at index 0 gives False.
        Return CType(Me.results(0),Boolean)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class OrderTemplateBatchResultEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Same element type as the OrderTemplate array and list variants; element 0 must be an
    ''' OrderTemplate array.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetResult() As RalbeVo.ws.OrderTemplate()
        ' Failure and cancellation are reported here, before any read of results.
        Me.RaiseExceptionIfNecessary
        ' Returns the stored array itself, so several handlers reading the same instance share it.
        Return CType(Me.results(0),RalbeVo.ws.OrderTemplate())
    End Function
End Class
