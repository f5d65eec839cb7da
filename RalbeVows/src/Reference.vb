Option Strict On
Option Explicit On

''' <summary>
''' Wraps the outcome of an asynchronous web-service call that returns one integer, held in
''' results(0).
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class IntResultCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the call's return values; only the first element is read.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' RaiseExceptionIfNecessary throws when the call failed or was cancelled, so the result can be
    ''' read only after a successful call.
    ''' </summary>
    Public Function GetIntResult() As Integer
        Me.RaiseExceptionIfNecessary
        ' CType throws InvalidCastException if results(0) is not an Integer, and a Nothing result
        ' converts to zero.
        Return CType(Me.results(0),Integer)
    End Function
End Class

''' <summary>
''' Same pattern for a single SurveyResultImage result.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public NotInheritable Class SurveyResultImageCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public Function GetSurveyResultImage() As SurveyResultImage
        Me.RaiseExceptionIfNecessary
        ' A Nothing result comes back as Nothing rather than raising.
        Return CType(Me.results(0),SurveyResultImage)
    End Function
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class OrderItemImageCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public Function GetOrderItemImage() As OrderItemImage
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),OrderItemImage)
    End Function
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class TaxCodeResultCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public Function GetTaxCode() As TaxCode
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),TaxCode)
    End Function
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class SurveyResultImagesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' The whole array is the single element results(0).
    ''' </summary>
    Public Function GetSurveyResultImages() As SurveyResultImage()
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),SurveyResultImage())
    End Function
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class DiscountItemCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public Function GetDiscountItem() As DiscountItem
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),DiscountItem)
    End Function
End Class

''' <summary>
''' Same TaxCode result type as TaxCodeResultCompletedEventArgs; the two differ only in name.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public NotInheritable Class TaxCodeSingleCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public Function GetTaxCodeSingle() As TaxCode
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),TaxCode)
    End Function
End Class

''' <summary>
''' Same shape as SurveyResultImageCompletedEventArgs.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class SurveyResultImageItemCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public Function GetSurveyResultImageItem() As SurveyResultImage
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),SurveyResultImage)
    End Function
End Class
