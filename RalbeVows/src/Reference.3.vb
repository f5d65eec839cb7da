' Carries the outcome of each asynchronous web service operation to the code that handles its
' completed event, with one sealed AsyncCompletedEventArgs subclass per result shape. Code in the
' same assembly builds each instance through its Friend constructor, passing the raw results array
' along with any exception, the cancellation flag and the caller's userState token. A handler then
' calls the class's single Get method. That method first lets the base class throw if the call
' failed or was cancelled, and only then converts the first element of results to the operation's
' return type. Beyond that array and what the base class keeps, no instance holds state, and
' reading results(0) leaves it unchanged, so a Get method gives the same outcome each time it is
' called.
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
Public NotInheritable Class ActivitiesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the array passed in at construction. Every getter in these classes reads only element
    ''' 0, so a successful call must supply at least one element. Otherwise the read fails with
    ''' IndexOutOfRangeException, or with NullReferenceException if the array itself is Nothing.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base constructor records exception, cancelled and userState, which the class exposes
        ' as Error, Cancelled and UserState. A non-Nothing exception or cancelled = True makes
        ' every later Get call throw instead of returning data.
        MyBase.New(exception, cancelled, userState)
        ' Only the reference is stored and the array is not copied, so later changes the caller
        ' makes to its elements show through GetActivities.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetActivities() As RalbeVo.ws.Activity()
        ' RaiseExceptionIfNecessary throws a TargetInvocationException wrapping Error when Error
        ' is set, and an InvalidOperationException when Cancelled is True. Either way, results is
        ' never read for a failed or cancelled call, and UserState stays readable.
        Me.RaiseExceptionIfNecessary
        ' CType to an array type is a runtime reference cast. An Activity() in element 0 comes
        ' back as is, Nothing comes back as Nothing, and an element of any other type raises
        ' InvalidCastException.
        Return CType(Me.results(0),RalbeVo.ws.Activity())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class DiscountItemsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Friend limits construction to code in the same assembly, so handlers outside it only receive
    ''' ready-made instances through the completed event.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetDiscountItems() As RalbeVo.ws.DiscountItem()
        ' For example, when built with exception = Nothing and cancelled = False, this check
        ' passes silently and the next line returns results(0).
        Me.RaiseExceptionIfNecessary
        ' A results array of {Nothing} gives Nothing here rather than an empty array, so a caller
        ' that loops over the discount items has to test for Nothing first.
        Return CType(Me.results(0),RalbeVo.ws.DiscountItem())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class SurveyResultsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Follows the same single-slot rule as the other classes: only results(0) is used, and any
    ''' further elements are ignored.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' If an exception and cancelled = True are both supplied, RaiseExceptionIfNecessary checks
        ' Error first. The caller then sees the TargetInvocationException rather than the
        ' InvalidOperationException.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetSurveyResults() As RalbeVo.ws.SurveyResult()
        Me.RaiseExceptionIfNecessary
        ' Returns the SurveyResult() held in element 0; results(1) and any later elements are
        ' never examined.
        Return CType(Me.results(0),RalbeVo.ws.SurveyResult())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class FullUserCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetFullUser() As RalbeVo.ws.FullUser
        ' The check must run before the cast so that a failed call reports its own exception.
        ' Otherwise it could surface as an InvalidCastException or IndexOutOfRangeException from a
        ' missing or unexpected results array.
        Me.RaiseExceptionIfNecessary
        ' Element 0 must hold a single FullUser, not an array; a FullUser() stored there fails
        ' this cast with InvalidCastException.
        Return CType(Me.results(0),RalbeVo.ws.FullUser)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class TaxCodesCompletedEventArgs2
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' A cancelled call is recorded here only as a flag. GetTaxCodes turns it into an
        ' InvalidOperationException, while Cancelled itself can be read without throwing.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetTaxCodes() As RalbeVo.ws.TaxCode()
        Me.RaiseExceptionIfNecessary
        ' The caller receives the very array object stored in element 0, so editing its TaxCode
        ' entries changes what a second GetTaxCodes call returns.
        Return CType(Me.results(0),RalbeVo.ws.TaxCode())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class SurveyResultStatusesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' userState is passed on untouched, so a handler can match this completion to the request
        ' that started it, even when GetSurveyResultStatuses throws.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetSurveyResultStatuses() As RalbeVo.ws.SurveyResultStatus()
        Me.RaiseExceptionIfNecessary
        ' Expects a SurveyResultStatus() in element 0; a single SurveyResultStatus there fails
        ' with InvalidCastException, because the element's type must be an array.
        Return CType(Me.results(0),RalbeVo.ws.SurveyResultStatus())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class BytesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Keeps the array that wraps the payload, not the payload itself, so the Byte() inside
        ' element 0 is shared with whoever built the results array.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetBytes() As Byte()
        Me.RaiseExceptionIfNecessary
        ' Returns the stored Byte() itself. A caller that writes byte 0 of the result sees that
        ' write on the next GetBytes call, so copy the array before changing it if the original
        ' must stay intact.
        Return CType(Me.results(0),Byte())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class IdCodePairsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetIdCodePairs() As RalbeVo.ws.IDCodePair()
        ' When the call failed, this throws before the IDCodePair() cast, so a handler can wrap
        ' just this call in a Try block to tell service errors from empty data.
        Me.RaiseExceptionIfNecessary
        ' An empty IDCodePair() in element 0 comes back as a zero-length array, which differs from
        ' Nothing and is safe to loop over.
        Return CType(Me.results(0),RalbeVo.ws.IDCodePair())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class DiscountsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetDiscounts() As RalbeVo.ws.Discount()
        Me.RaiseExceptionIfNecessary
        ' Casts to the same element type as GetDiscountList and GetDiscountItems' sibling classes.
        ' A Discount() from this completion and from DiscountListCompletedEventArgs can therefore
        ' go through shared handling code.
        Return CType(Me.results(0),RalbeVo.ws.Discount())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class ItemCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetItem() As RalbeVo.ws.Item
        Me.RaiseExceptionIfNecessary
        ' Single Item, cast by reference. If element 0 holds an Item(), the cast raises
        ' InvalidCastException rather than taking the first entry.
        Return CType(Me.results(0),RalbeVo.ws.Item)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class DiscountListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetDiscountList() As RalbeVo.ws.Discount()
        ' The check runs on each call, not once, so calling GetDiscountList twice on a cancelled
        ' completion throws InvalidOperationException both times.
        Me.RaiseExceptionIfNecessary
        ' Has the same shape as GetDiscounts: element 0 must be a Discount() or Nothing.
        Return CType(Me.results(0),RalbeVo.ws.Discount())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class SurveysCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetSurveys() As RalbeVo.ws.Survey()
        ' Each call to GetSurveys repeats this check and the cast, but neither changes state, so
        ' repeated calls return the same Survey() reference.
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),RalbeVo.ws.Survey())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class UserCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetUser() As RalbeVo.ws.User
        Me.RaiseExceptionIfNecessary
        ' Returns one User. UsersCompletedEventArgs expects a User() instead, so the class chosen
        ' for an operation must match the shape the service puts in element 0.
        Return CType(Me.results(0),RalbeVo.ws.User)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class ItemImageCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetItemImage() As RalbeVo.ws.ItemImage
        Me.RaiseExceptionIfNecessary
        ' A single ItemImage reference. Whatever the object holds is shared with the results
        ' array, so it is not a private copy.
        Return CType(Me.results(0),RalbeVo.ws.ItemImage)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class ItemLookupCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetItemLookup() As RalbeVo.ws.Item
        Me.RaiseExceptionIfNecessary
        ' Same cast as GetItem, GetItemRecord and GetItemBatch: element 0 must be one Item or
        ' Nothing.
        Return CType(Me.results(0),RalbeVo.ws.Item)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class UserLookupCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetUserLookup() As RalbeVo.ws.User
        Me.RaiseExceptionIfNecessary
        ' Nothing in element 0 comes back as Nothing, so a lookup that matched no user reaches the
        ' handler as a Nothing reference, not as an exception.
        Return CType(Me.results(0),RalbeVo.ws.User)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class TaxCodeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetTaxCode() As RalbeVo.ws.TaxCode
        Me.RaiseExceptionIfNecessary
        ' Single TaxCode, in contrast to GetTaxCodes in TaxCodesCompletedEventArgs2, which expects
        ' a TaxCode() in element 0. Using one class for the other's operation would raise
        ' InvalidCastException.
        Return CType(Me.results(0),RalbeVo.ws.TaxCode)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class OrdersCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetOrders() As RalbeVo.ws.Order()
        Me.RaiseExceptionIfNecessary
        ' The Order() cast here is the same one used by GetOrderList, GetOrderSearch and
        ' GetOrderBatch; only GetOrder in OrderCompletedEventArgs2 expects a single Order.
        Return CType(Me.results(0),RalbeVo.ws.Order())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class OrderItemImagesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetOrderItemImages() As RalbeVo.ws.OrderItemImage()
        Me.RaiseExceptionIfNecessary
        ' An OrderItemImage() in element 0 is returned as is; its elements may themselves be
        ' Nothing, and nothing here checks them.
        Return CType(Me.results(0),RalbeVo.ws.OrderItemImage())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class IntegerCompletedEventArgs2
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Stores the array even for value-type results, so an Integer result arrives boxed inside
        ' element 0 and is only converted when GetInteger runs.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetInteger() As Integer
        Me.RaiseExceptionIfNecessary
        ' CType from Object to Integer goes through the runtime's conversion helpers, not a plain
        ' unbox. Nothing in element 0 gives 0, a boxed Long 7 gives 7, and a boxed Double 2.5
        ' rounds to even and gives 2. A value outside the Integer range raises OverflowException.
        Return CType(Me.results(0),Integer)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class BooleanCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetBoolean() As Boolean
        Me.RaiseExceptionIfNecessary
        ' This is a conversion rather than an unbox. Nothing gives False, a boxed Integer 0 gives
        ' False and any other number gives True, and the string "True" gives True.
        Return CType(Me.results(0),Boolean)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class DoubleCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetDouble() As Double
        Me.RaiseExceptionIfNecessary
        ' Nothing in element 0 gives 0.0, and a boxed Integer 3 gives 3.0, because CType widens
        ' numeric values instead of requiring an exact boxed Double.
        Return CType(Me.results(0),Double)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class OrderListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetOrderList() As RalbeVo.ws.Order()
        Me.RaiseExceptionIfNecessary
        ' Same Order() contract as GetOrders: Nothing passes through as Nothing, and any non-array
        ' value raises InvalidCastException.
        Return CType(Me.results(0),RalbeVo.ws.Order())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class OrderSearchCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetOrderSearch() As RalbeVo.ws.Order()
        Me.RaiseExceptionIfNecessary
        ' A search that matched nothing reaches the handler as whatever element 0 holds, either an
        ' empty Order() or Nothing, so test for both.
        Return CType(Me.results(0),RalbeVo.ws.Order())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class OrderItemsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetOrderItems() As RalbeVo.ws.OrderItem()
        Me.RaiseExceptionIfNecessary
        ' The OrderItem() returned is the one stored in results, so sorting it in place also
        ' reorders what later calls to GetOrderItems return.
        Return CType(Me.results(0),RalbeVo.ws.OrderItem())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class SurveyResultCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetSurveyResult() As RalbeVo.ws.SurveyResult
        Me.RaiseExceptionIfNecessary
        ' Single SurveyResult. The plural form in SurveyResultsCompletedEventArgs expects an
        ' array, so the two classes are not interchangeable.
        Return CType(Me.results(0),RalbeVo.ws.SurveyResult)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class IntegerResultCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetIntegerResult() As Integer
        Me.RaiseExceptionIfNecessary
        ' Uses the same Integer conversion as GetInteger: Nothing gives 0, so a zero result cannot
        ' be told apart from a missing value here.
        Return CType(Me.results(0),Integer)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class IntegerCountCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetIntegerCount() As Integer
        Me.RaiseExceptionIfNecessary
        ' A count sent as a boxed Short 12 still comes back as 12, because CType converts any
        ' numeric type that fits in Integer.
        Return CType(Me.results(0),Integer)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class IntegerValueCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetIntegerValue() As Integer
        Me.RaiseExceptionIfNecessary
        ' If the stored value is a numeric string such as "15", the conversion parses it to 15; a
        ' non-numeric string raises InvalidCastException.
        Return CType(Me.results(0),Integer)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class OrderBatchCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetOrderBatch() As RalbeVo.ws.Order()
        Me.RaiseExceptionIfNecessary
        ' Element 0 must be an Order() or Nothing; a single Order there fails this cast even
        ' though its name suggests a batch.
        Return CType(Me.results(0),RalbeVo.ws.Order())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class OrderPaymentsCompletedEventArgs2
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetOrderPayments() As RalbeVo.ws.OrderPayment()
        Me.RaiseExceptionIfNecessary
        ' Cancelled or failed calls throw before the OrderPayment() cast runs, so an empty payment
        ' list only ever comes from a completed call.
        Return CType(Me.results(0),RalbeVo.ws.OrderPayment())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class BooleanResultCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetBooleanResult() As Boolean
        Me.RaiseExceptionIfNecessary
        ' Nothing in element 0 gives False, so a missing result and a real False look the same to
        ' the caller.
        Return CType(Me.results(0),Boolean)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class BooleanFlagCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetBooleanFlag() As Boolean
        Me.RaiseExceptionIfNecessary
        ' Uses the same conversion as GetBoolean: a boxed Double 0.0 gives False and 0.5 gives
        ' True.
        Return CType(Me.results(0),Boolean)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class BooleanStatusCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetBooleanStatus() As Boolean
        Me.RaiseExceptionIfNecessary
        ' Follows the same Boolean rules as GetBooleanResult; this class differs from it only in
        ' its name.
        Return CType(Me.results(0),Boolean)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class BooleanSuccessCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetBooleanSuccess() As Boolean
        Me.RaiseExceptionIfNecessary
        ' The Boolean returned only holds meaning when no exception was thrown above. A failed
        ' call never yields False here; it throws.
        Return CType(Me.results(0),Boolean)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class OrderCompletedEventArgs2
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetOrder() As RalbeVo.ws.Order
        Me.RaiseExceptionIfNecessary
        ' Single Order, unlike every other Order-returning class in this set, which expects an
        ' Order() in element 0.
        Return CType(Me.results(0),RalbeVo.ws.Order)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class BooleanOutcomeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetBooleanOutcome() As Boolean
        Me.RaiseExceptionIfNecessary
        ' Repeated calls convert element 0 again each time and give the same Boolean, since
        ' results is never changed here.
        Return CType(Me.results(0),Boolean)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class ActivityCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetActivity() As RalbeVo.ws.Activity
        Me.RaiseExceptionIfNecessary
        ' Returns one Activity, while GetActivities expects an Activity(). Picking the wrong class
        ' for a call raises InvalidCastException.
        Return CType(Me.results(0),RalbeVo.ws.Activity)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class ActivityDetailCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetActivityDetail() As RalbeVo.ws.Activity
        Me.RaiseExceptionIfNecessary
        ' Casts to the same single Activity type as GetActivity, so either class's result can go
        ' to the same handling code.
        Return CType(Me.results(0),RalbeVo.ws.Activity)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class ActivityNoteCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetActivityNote() As RalbeVo.ws.ActivityNote
        Me.RaiseExceptionIfNecessary
        ' One ActivityNote or Nothing; an ActivityNote() in element 0 would fail the cast.
        Return CType(Me.results(0),RalbeVo.ws.ActivityNote)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class UsersCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetUsers() As RalbeVo.ws.User()
        Me.RaiseExceptionIfNecessary
        ' A User() array, in contrast to the single User read by GetUser, GetUserLookup and
        ' GetUserRecord.
        Return CType(Me.results(0),RalbeVo.ws.User())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class ItemBatchCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetItemBatch() As RalbeVo.ws.Item
        Me.RaiseExceptionIfNecessary
        ' Despite the class name, this casts element 0 to one Item, not an Item(), so a service
        ' that returns an array here raises InvalidCastException.
        Return CType(Me.results(0),RalbeVo.ws.Item)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class UserRecordCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetUserRecord() As RalbeVo.ws.User
        Me.RaiseExceptionIfNecessary
        ' The User returned is the same object held in results, so changes to its members show
        ' through later calls to GetUserRecord.
        Return CType(Me.results(0),RalbeVo.ws.User)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class ItemRecordCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetItemRecord() As RalbeVo.ws.Item
        Me.RaiseExceptionIfNecessary
        ' Same single-Item cast as GetItem and GetItemLookup; Nothing passes through unchanged.
        Return CType(Me.results(0),RalbeVo.ws.Item)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class JSGroupsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetJSGroups() As RalbeVo.ws.JSGroup()
        Me.RaiseExceptionIfNecessary
        ' A JSGroup() is cast by reference; if element 0 holds a different array type, the cast
        ' raises InvalidCastException.
        Return CType(Me.results(0),RalbeVo.ws.JSGroup())
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class ItemCategoriesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' As in every class here, only the reference to results is kept, and element 0 is read
        ' lazily when GetItemCategories runs.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetItemCategories() As RalbeVo.ws.ItemCategory()
        Me.RaiseExceptionIfNecessary
        ' Returns the ItemCategory() in element 0 as is. An empty array and Nothing both pass
        ' through unchanged, so callers decide how to treat each.
        Return CType(Me.results(0),RalbeVo.ws.ItemCategory())
    End Function
End Class
