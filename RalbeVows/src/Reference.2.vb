' Carries the results of asynchronous web-service calls to their completion handlers, one
' event-argument class per operation. Code elsewhere in the assembly builds each instance through
' its Friend constructor. It passes the response array, any error, the cancellation flag and the
' caller's user state. The last three go to AsyncCompletedEventArgs, while the array stays in a
' private field. Each typed getter first calls RaiseExceptionIfNecessary, so a failed or cancelled
' call throws instead of returning data. Otherwise the getter converts element 0 of the array to
' the operation's result type.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class SurveyResultImagesCompletedEventArgs2
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the array reference exactly as passed in, with no copy made, so later writes to that
    ''' array by its creator are visible through the getter. Only element 0 is ever read.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Neither the constructor nor the base class validates results, so a Nothing or empty array is
    ''' accepted here and fails only when the getter indexes it.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Checking comes before reading: if Error is set, the base check throws
    ''' TargetInvocationException wrapping that error, and if the call was cancelled it throws
    ''' InvalidOperationException. Either way results is never touched.
    ''' </summary>
    Public Function GetSurveyResultImages() As RalbeVo.ws.SurveyResultImage()
        Me.RaiseExceptionIfNecessary
        ' A Nothing element yields a Nothing array rather than an empty one. An element of another
        ' type throws InvalidCastException.
        Return CType(Me.results(0),RalbeVo.ws.SurveyResultImage())
    End Function
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class DiscountItemCustomFieldsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Follows the same check-then-cast order as the other getters, so callers should read it only
    ''' inside the completion handler after checking Error or catching the exception.
    ''' </summary>
    Public Function GetDiscountItemCustomFields() As RalbeVo.ws.DiscountItemCustomField()
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),RalbeVo.ws.DiscountItemCustomField())
    End Function
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class FreightsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' An empty or Nothing results array surfaces here as IndexOutOfRangeException or
    ''' NullReferenceException, not as an empty Freight list.
    ''' </summary>
    Public Function GetFreights() As RalbeVo.ws.Freight()
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),RalbeVo.ws.Freight())
    End Function
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public NotInheritable Class TaxCodesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public Function GetTaxCodes() As RalbeVo.ws.TaxCode()
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),RalbeVo.ws.TaxCode())
    End Function
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public NotInheritable Class CountCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' The result is a value type, so a Nothing element converts to 0. A missing result therefore
    ''' cannot be told apart from a real count of zero.
    ''' </summary>
    Public Function GetCount() As Integer
        Me.RaiseExceptionIfNecessary
        ' The conversion from Object goes through the Visual Basic runtime, so other numeric types
        ' and numeric strings are converted too. For example, a boxed Long 7 gives 7, while a
        ' value above Integer.MaxValue throws OverflowException.
        Return CType(Me.results(0),Integer)
    End Function
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public NotInheritable Class OrderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Returns a single object rather than an array. A Nothing element comes back as Nothing, so
    ''' handlers must test for it before use.
    ''' </summary>
    Public Function GetOrder() As RalbeVo.ws.Order
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),RalbeVo.ws.Order)
    End Function
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public NotInheritable Class ItemCountCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Converts to Integer the same way as GetCount, so a missing element likewise reads as 0.
    ''' </summary>
    Public Function GetItemCount() As Integer
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),Integer)
    End Function
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public NotInheritable Class OrderPaymentsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' The array returned is the same instance stored in results(0), so modifying it changes what
    ''' later calls to this getter return.
    ''' </summary>
    Public Function GetOrderPayments() As RalbeVo.ws.OrderPayment()
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),RalbeVo.ws.OrderPayment())
    End Function
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class FlagCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' A Nothing element converts to False, which is indistinguishable from a genuine False reply.
    ''' </summary>
    Public Function GetFlag() As Boolean
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),Boolean)
    End Function
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class OrderTemplateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Each call repeats the base exception check, so calling this getter twice on a failed result
    ''' throws both times.
    ''' </summary>
    Public Function GetOrderTemplate() As RalbeVo.ws.OrderTemplate
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),RalbeVo.ws.OrderTemplate)
    End Function
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public NotInheritable Class IntegerCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Applies the Visual Basic runtime conversion from Object to Integer. A boxed Integer 42
    ''' returns 42 unchanged, and a string such as "5" becomes 5.
    ''' </summary>
    Public Function GetInteger() As Integer
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),Integer)
    End Function
End Class
