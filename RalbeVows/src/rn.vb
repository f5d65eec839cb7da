'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class GetDiscountCompletedEventArgs2
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the raw reply values passed in when the call completes; only element 0 is ever read.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend, so only code in the same assembly creates these; exception, cancelled and userState
    ''' go to the base class, which exposes them as Error, Cancelled and UserState.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetDiscountResult() As RalbeVo.ws.Discount
        ' Throws before results is touched if the call failed or was cancelled: a set Error comes
        ' back wrapped in a TargetInvocationException, and cancellation raises
        ' InvalidOperationException.
        Me.RaiseExceptionIfNecessary()
        ' A Nothing element gives Nothing back, while an object of any other type makes CType
        ' throw InvalidCastException.
        Return CType(Me.results(0), RalbeVo.ws.Discount)
    End Function
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public NotInheritable Class ApplyDiscountCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Laid out like the other event argument classes here, with the reply for this operation at
    ''' index 0.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetDiscountResult() As RalbeVo.ws.Discount
        ' The same guard applies, so handlers should check Error and Cancelled first if they want
        ' to avoid an exception.
        Me.RaiseExceptionIfNecessary()
        ' The field is assigned only in the constructor, so repeated calls read the same element.
        Return CType(Me.results(0), RalbeVo.ws.Discount)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class CalculateDiscountCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' The base constructor runs first, so the completion state is set before the results are
    ''' stored.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetDiscountResult() As RalbeVo.ws.Discount
        ' Calling this from a failed or cancelled completion throws instead of returning Nothing.
        Me.RaiseExceptionIfNecessary()
        Return CType(Me.results(0), RalbeVo.ws.Discount)
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public NotInheritable Class FindDiscountCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Filled from the completed call's reply values.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetDiscountResult() As RalbeVo.ws.Discount
        Me.RaiseExceptionIfNecessary()
        ' The reply is read as a Discount, the same type the three classes above return.
        Return CType(Me.results(0), RalbeVo.ws.Discount)
    End Function
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public NotInheritable Class ItemsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Takes the reply values as given; nothing checks the array's length or contents here.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetItemsResult() As RalbeVo.ws.Item()
        ' Guard first, so a failed call never reaches the cast.
        Me.RaiseExceptionIfNecessary()
        ' The whole first element is cast to an Item array; a Nothing element stays Nothing, so
        ' callers should handle a missing array as well as an empty one.
        Return CType(Me.results(0), RalbeVo.ws.Item())
    End Function
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public NotInheritable Class OrderCompletedEventArgs3
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Reply values for the order call, with the Order expected at index 0.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetOrderResult() As RalbeVo.ws.Order
        ' Errors and cancellation surface here as exceptions, not as a Nothing result.
        Me.RaiseExceptionIfNecessary()
        Return CType(Me.results(0), RalbeVo.ws.Order)
    End Function
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public NotInheritable Class GetOrderCompletedEventArgs2
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Same constructor pattern as every class here: completion state to the base, reply values to
    ''' the field.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetOrderResult() As RalbeVo.ws.Order
        Me.RaiseExceptionIfNecessary()
        ' An element of another type makes CType throw InvalidCastException.
        Return CType(Me.results(0), RalbeVo.ws.Order)
    End Function
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
Public NotInheritable Class FindOrderCompletedEventArgs2
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Filled once by the constructor and only read afterwards.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public Function GetOrderResult() As RalbeVo.ws.Order
        ' Checks the stored completion state before the reply is read.
        Me.RaiseExceptionIfNecessary()
        ' Gives back the first reply value as an Order, or Nothing if that element is Nothing.
        Return CType(Me.results(0), RalbeVo.ws.Order)
    End Function
End Class
