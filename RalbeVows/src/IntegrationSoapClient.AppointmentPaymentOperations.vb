Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public NotInheritable Class IntegrationSoapClient
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Completion callbacks are created on the first async call of each operation and reused
    ''' afterwards. They belong to the operation, not to a single call, so overlapping calls of
    ''' the same operation share one callback and can be told apart only by their userState.
    ''' </summary>
    Private _onGetOrderTypeFieldsForSyncCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Holds the callback for the overloads that take excludeList and lastSync. Because it is
    ''' separate from the field above, the two GetOrderTypeFieldsForSyncAsync paths report through
    ''' different handler fields and different event args types, even though they are overloads of
    ''' one name.
    ''' </summary>
    Private _onGetOrderTypeFieldsForSyncWithStateCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Each field from here on is read and written by exactly one Async overload below. That
    ''' overload fills it on first use, and nothing here sets it back to Nothing, so the delegate
    ''' lives as long as the client does.
    ''' </summary>
    Private _onGetOrderTypeChangesForSyncCompleted As System.Threading.SendOrPostCallback
    
    Private _onGetPaymentsForSyncCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' The parameterless payment query and its OrderTypeID variant keep separate callbacks. A
    ''' handler for one never sees completions of the other, even when both calls are in flight at
    ''' once.
    ''' </summary>
    Private _onGetOrderPaymentsWithNoRemoteCodeCompleted As System.Threading.SendOrPostCallback
    
    Private _onGetOrderPaymentsWithNoRemoteCodeAndOrderTypeIDCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Inserting and updating a payment both take an OrderPayment but complete with different
    ''' results: an Integer for InsertPayment and a Boolean for UpdatePayment. Each therefore has
    ''' its own callback.
    ''' </summary>
    Private _onInsertPaymentCompleted As System.Threading.SendOrPostCallback
    
    Private _onUpdatePaymentCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' The appointment fields follow the same pattern as the payment ones. The ForSync update
    ''' variants have their own callbacks and report through different event args from the plain
    ''' updates.
    ''' </summary>
    Private _onGetAppointmentsForSyncCompleted As System.Threading.SendOrPostCallback
    
    Private _onInsertAppointmentCompleted As System.Threading.SendOrPostCallback
    
    Private _onUpdateAppointmentCompleted As System.Threading.SendOrPostCallback
    
    Private _onUpdateAppointmentForSyncCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' The AppointmentJSUser callbacks mirror the Appointment ones one for one: a sync read, an
    ''' insert, an update, and an update that also sends lastSync.
    ''' </summary>
    Private _onGetAppointmentJSUsersForSyncCompleted As System.Threading.SendOrPostCallback
    
    Private _onInsertAppointmentJSUserCompleted As System.Threading.SendOrPostCallback
    
    Private _onUpdateAppointmentJSUserCompleted As System.Threading.SendOrPostCallback
    
    Private _onUpdateAppointmentJSUserForSyncCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' New Object(-1) {} is a zero-length array, so this overload sends no parameters at all.
    ''' It also uses a different key and completion path from the two-argument overloads below.
    ''' </summary>
    Public Overloads Sub GetOrderTypeFieldsForSyncAsync(ByVal userState As Object)
        ' The field is filled at most once, so every later call reuses the same delegate instance.
        ' If two threads race here, each stores a delegate pointing at the same method, so either
        ' stored value leads to the same completion code.
        If (Me._onGetOrderTypeFieldsForSyncCompleted Is Nothing) Then
            Me._onGetOrderTypeFieldsForSyncCompleted = AddressOf Me.OnGetOrderTypeFieldsForSyncCompleted
        End If
        ' InvokeAsync captures the caller's synchronization context and posts the callback to
        ' it. A call started on the Windows Forms UI thread therefore completes on that
        ' thread. A userState already held by an outstanding call is rejected, so concurrent
        ' calls need distinct states.
        Me.InvokeAsync(StringDecoder.ResolveString(-86020593), New Object(-1) {}, Me._onGetOrderTypeFieldsForSyncCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' arg is the InvokeCompletedEventArgs that InvokeAsync hands to the callback. The cast
    ''' below depends on that.
    ''' </summary>
    Private Sub OnGetOrderTypeFieldsForSyncCompleted(ByVal arg As Object)
        ' Checking the field first means nothing is cast or allocated when nobody is
        ' listening.
        If (Not (Me._getOrderTypeFieldsCompletedHandler) Is Nothing) Then
            ' When reached through InvokeAsync, arg is an InvokeCompletedEventArgs, so the direct
            ' CType succeeds. Any other object would raise InvalidCastException on the thread the
            ' callback was posted to.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The delegate is copied to a local so that clearing the field between the check
            ' and the call cannot cause a null reference.
            Dim handler As OperationCompletedHandler114 = Me._getOrderTypeFieldsCompletedHandler
            ' Re-testing the local copy makes the earlier field check only an early exit. The
            ' field is read once more into handler, and only that copy is used from here on.
            If (Not (handler) Is Nothing) Then
                ' A fault, transport error or cancellation is not thrown here. It travels to
                ' the handler inside the event args, next to Results and the caller's
                ' UserState.
                handler.Invoke(Me, New OrderTypeArrayResultCompletedEventArgs1(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' AuthenticationValue names the member whose value is sent as the SOAP header, read at the
    ''' moment of the call. It has to be set before calling. With Literal/Wrapped, the
    ''' parameters become child elements of a wrapper element named after the operation.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/GetOrderTypeFieldsForSync", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetOrderTypeFieldsForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As OrderTypeField()
        ' Invoke blocks until the response arrives and throws on a SOAP fault or network
        ' failure. The key must resolve to the name of this function, because Invoke finds the
        ' serialization attributes by method name. The array must list the arguments in the
        ' same order as the parameters.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86020509), New Object() {excludeList, lastSync})
        ' results(0) holds the unwrapped return value. If the response has no array element,
        ' this gives Nothing, not an empty array, so callers must handle both.
        Return CType(results(0),OrderTypeField())
    End Function
    
    ''' <summary>
    ''' Passing Nothing as userState leaves the completion with no way to tell which call it
    ''' belongs to.
    ''' </summary>
    Public Overloads Sub GetOrderTypeFieldsForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
        ' Forwarding keeps the callback setup in a single overload. A completion started here
        ' reports UserState as Nothing.
        Me.GetOrderTypeFieldsForSyncAsync(excludeList, lastSync, Nothing)
    End Sub
    
    ''' <summary>
    ''' Unlike the overload that takes only userState, this one actually serializes excludeList and
    ''' lastSync. For example, GetOrderTypeFieldsForSyncAsync(ids, t, "A") completes through
    ''' OnGetOrderTypeFieldsForSyncWithStateCompleted with UserState "A", while
    ''' GetOrderTypeFieldsForSyncAsync("A") completes through OnGetOrderTypeFieldsForSyncCompleted.
    ''' </summary>
    Public Overloads Sub GetOrderTypeFieldsForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
        If (Me._onGetOrderTypeFieldsForSyncWithStateCompleted Is Nothing) Then
            Me._onGetOrderTypeFieldsForSyncWithStateCompleted = AddressOf Me.OnGetOrderTypeFieldsForSyncWithStateCompleted
        End If
        ' This shares its key with the synchronous function, so both paths use the same wire
        ' format and parameter order.
        Me.InvokeAsync(StringDecoder.ResolveString(-86020509), New Object() {excludeList, lastSync}, Me._onGetOrderTypeFieldsForSyncWithStateCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Handles every completion started by the two- and three-argument overloads above, whether the
    ''' call succeeded or failed. The sender is Me, so one handler shared by several clients can
    ''' tell which client finished.
    ''' </summary>
    Private Sub OnGetOrderTypeFieldsForSyncWithStateCompleted(ByVal arg As Object)
        ' A completion that arrives while no handler is attached is discarded. Its result is not
        ' kept, and attaching a handler afterwards does not replay it.
        If (Not (Me._getOrderTypeFieldsWithStateCompletedHandler) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As OperationCompletedHandler113 = Me._getOrderTypeFieldsWithStateCompletedHandler
            If (Not (handler) Is Nothing) Then
                ' The event args receive the raw Results array, with Error and Cancelled beside
                ' it. A failed or cancelled call has no response behind Results, so handlers
                ' should check Error and Cancelled before reading the result.
                handler.Invoke(Me, New OrderTypeFieldArrayResultCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' Every operation in this file carries the same AuthenticationValue header and the same
    ''' request and response namespace. Renaming the header member or moving the namespace therefore
    ''' means editing each of these attributes.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/GetOrderTypeChangesForSync", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetOrderTypeChangesForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As OrderTypeChange()
        ' Same call shape as GetOrderTypeFieldsForSync, with excludeList first and lastSync
        ' second. Only the element type of the returned array differs.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86020541), New Object() {excludeList, lastSync})
        ' CType here is a reference conversion. A deserialized OrderTypeChange array passes
        ' through unchanged, Nothing stays Nothing, and an object of any other type throws
        ' InvalidCastException.
        Return CType(results(0),OrderTypeChange())
    End Function
    
    Public Overloads Sub GetOrderTypeChangesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
        Me.GetOrderTypeChangesForSyncAsync(excludeList, lastSync, Nothing)
    End Sub
    
    ''' <summary>
    ''' The three-argument overload does the real work. Both shorter overloads end here, so the lazy
    ''' callback setup exists once per operation.
    ''' </summary>
    Public Overloads Sub GetOrderTypeChangesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
        If (Me._onGetOrderTypeChangesForSyncCompleted Is Nothing) Then
            Me._onGetOrderTypeChangesForSyncCompleted = AddressOf Me.OnGetOrderTypeChangesForSyncCompleted
        End If
        ' The key and argument array match GetOrderTypeChangesForSync, so the request body is
        ' identical to the blocking call's. Only the way the result comes back differs.
        Me.InvokeAsync(StringDecoder.ResolveString(-86020541), New Object() {excludeList, lastSync}, Me._onGetOrderTypeChangesForSyncCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Handlers of this operation receive OrderTypeChangeArrayResultCompletedEventArgs. The
    ''' callback only builds that object and does not convert the result itself.
    ''' </summary>
    Private Sub OnGetOrderTypeChangesForSyncCompleted(ByVal arg As Object)
        If (Not (Me._getOrderTypeChangesCompletedHandler) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As OperationCompletedHandler112 = Me._getOrderTypeChangesCompletedHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New OrderTypeChangeArrayResultCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' lastSync is a Date, a value type, so it can never be sent empty. A caller that passes
    ''' Nothing sends Date.MinValue instead.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/GetPaymentsForSync", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetPaymentsForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As OrderPayment()
        ' Returns OrderPayment records. InsertPayment and UpdatePayment below accept the same
        ' type.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86023774), New Object() {excludeList, lastSync})
        ' results holds one element here, the return value. None of the parameters is ByRef, so no
        ' out values follow it.
        Return CType(results(0),OrderPayment())
    End Function
    
    Public Overloads Sub GetPaymentsForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
        Me.GetPaymentsForSyncAsync(excludeList, lastSync, Nothing)
    End Sub
    
    ''' <summary>
    ''' Overlapping calls work like this: GetPaymentsForSyncAsync(ids, t, 1) and
    ''' GetPaymentsForSyncAsync(ids, t, 2) may both be pending. Each ends in
    ''' OnGetPaymentsForSyncCompleted, and UserState 1 or 2 is the only thing telling the handler
    ''' which call finished.
    ''' </summary>
    Public Overloads Sub GetPaymentsForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
        If (Me._onGetPaymentsForSyncCompleted Is Nothing) Then
            Me._onGetPaymentsForSyncCompleted = AddressOf Me.OnGetPaymentsForSyncCompleted
        End If
        ' The userState given here is also the value CancelAsync, inherited from the protocol base
        ' class, takes to identify this call for cancellation.
        Me.InvokeAsync(StringDecoder.ResolveString(-86023774), New Object() {excludeList, lastSync}, Me._onGetPaymentsForSyncCompleted, userState)
    End Sub
    
    Private Sub OnGetPaymentsForSyncCompleted(ByVal arg As Object)
        If (Not (Me._getPaymentsCompletedHandler) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As OperationCompletedHandler156 = Me._getPaymentsCompletedHandler
            If (Not (handler) Is Nothing) Then
                ' Completion args are GetOrderPaymentsCompletedEventArgs. This is a different type
                ' from the OrderPaymentsCompletedEventArgs used by the parameterless
                ' no-remote-code query, even though both operations return OrderPayment arrays.
                handler.Invoke(Me, New GetOrderPaymentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' This operation has no parameters. With Wrapped style, the body holds just the empty wrapper
    ''' element named after the operation, alongside the AuthenticationValue header.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/GetOrderPaymentsWithNoRemoteCode", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetOrderPaymentsWithNoRemoteCode() As OrderPayment()
        ' This operation takes no parameters, so a zero-length argument array is sent.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86023783), New Object(-1) {})
        Return CType(results(0),OrderPayment())
    End Function
    
    ''' <summary>
    ''' Forwards Nothing, so the completion of a call started here carries UserState Nothing.
    ''' </summary>
    Public Overloads Sub GetOrderPaymentsWithNoRemoteCodeAsync()
        Me.GetOrderPaymentsWithNoRemoteCodeAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetOrderPaymentsWithNoRemoteCodeAsync(ByVal userState As Object)
        If (Me._onGetOrderPaymentsWithNoRemoteCodeCompleted Is Nothing) Then
            Me._onGetOrderPaymentsWithNoRemoteCodeCompleted = AddressOf Me.OnGetOrderPaymentsWithNoRemoteCodeCompleted
        End If
        ' The request uses the same empty argument array as the synchronous function, so both
        ' paths send the same body.
        Me.InvokeAsync(StringDecoder.ResolveString(-86023783), New Object(-1) {}, Me._onGetOrderPaymentsWithNoRemoteCodeCompleted, userState)
    End Sub
    
    Private Sub OnGetOrderPaymentsWithNoRemoteCodeCompleted(ByVal arg As Object)
        ' _getOrderPaymentsNoRemoteCodeCompletedHandler serves only this parameterless query. The
        ' OrderTypeID variant below has its own handler field and event args type.
        If (Not (Me._getOrderPaymentsNoRemoteCodeCompletedHandler) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As OperationCompletedHandler8 = Me._getOrderPaymentsNoRemoteCodeCompletedHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New OrderPaymentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' With Wrapped style, the parameter name OrderTypeID becomes the element name in the request,
    ''' so renaming the parameter changes what the service receives.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/GetOrderPaymentsWithNoRemoteCodeAndOrderTypeID", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetOrderPaymentsWithNoRemoteCodeAndOrderTypeID(ByVal OrderTypeID As Integer) As OrderPayment()
        ' OrderTypeID is an Integer boxed into the array, so a value is always sent. If the caller
        ' passes Nothing, it is sent as 0.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86023710), New Object() {OrderTypeID})
        Return CType(results(0),OrderPayment())
    End Function
    
    Public Overloads Sub GetOrderPaymentsWithNoRemoteCodeAndOrderTypeIDAsync(ByVal OrderTypeID As Integer)
        Me.GetOrderPaymentsWithNoRemoteCodeAndOrderTypeIDAsync(OrderTypeID, Nothing)
    End Sub
    
    Public Overloads Sub GetOrderPaymentsWithNoRemoteCodeAndOrderTypeIDAsync(ByVal OrderTypeID As Integer, ByVal userState As Object)
        If (Me._onGetOrderPaymentsWithNoRemoteCodeAndOrderTypeIDCompleted Is Nothing) Then
            Me._onGetOrderPaymentsWithNoRemoteCodeAndOrderTypeIDCompleted = AddressOf Me.OnGetOrderPaymentsWithNoRemoteCodeAndOrderTypeIDCompleted
        End If
        Me.InvokeAsync(StringDecoder.ResolveString(-86023710), New Object() {OrderTypeID}, Me._onGetOrderPaymentsWithNoRemoteCodeAndOrderTypeIDCompleted, userState)
    End Sub
    
    Private Sub OnGetOrderPaymentsWithNoRemoteCodeAndOrderTypeIDCompleted(ByVal arg As Object)
        If (Not (Me._getOrderPaymentsNoRemoteCodeAndOrderTypeIDCompletedHandler) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As OperationCompletedHandler7 = Me._getOrderPaymentsNoRemoteCodeAndOrderTypeIDCompletedHandler
            If (Not (handler) Is Nothing) Then
                ' Handlers of this variant receive OrderPaymentsCompletedEventArgs2, a distinct
                ' type from the one the parameterless query raises.
                handler.Invoke(Me, New OrderPaymentsCompletedEventArgs2(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' InsertPayment returns an Integer rather than the payment itself. Anything else the service
    ''' assigns to the record is not returned by this call.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/InsertPayment", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function InsertPayment(ByVal payment As OrderPayment) As Integer
        ' For example, if the response holds 42, results(0) is a boxed Integer 42 and CType
        ' unboxes it to 42. The OrderPayment passed in is only read for serialization and is not
        ' changed by the call.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86023883), New Object() {payment})
        ' Option Strict is Off, so CType turns a missing value into 0. A response without a
        ' value is therefore indistinguishable from a returned 0.
        Return CType(results(0),Integer)
    End Function
    
    Public Overloads Sub InsertPaymentAsync(ByVal payment As OrderPayment)
        Me.InsertPaymentAsync(payment, Nothing)
    End Sub
    
    ''' <summary>
    ''' The same Results array that the synchronous function reads its Integer from is handed, on
    ''' the async path, to IntegerCompletedEventArgs through _insertPaymentCompletedHandler.
    ''' </summary>
    Public Overloads Sub InsertPaymentAsync(ByVal payment As OrderPayment, ByVal userState As Object)
        If (Me._onInsertPaymentCompleted Is Nothing) Then
            Me._onInsertPaymentCompleted = AddressOf Me.OnInsertPaymentCompleted
        End If
        Me.InvokeAsync(StringDecoder.ResolveString(-86023883), New Object() {payment}, Me._onInsertPaymentCompleted, userState)
    End Sub
    
    Private Sub OnInsertPaymentCompleted(ByVal arg As Object)
        If (Not (Me._insertPaymentCompletedHandler) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As ServiceCompletedHandler15 = Me._insertPaymentCompletedHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New IntegerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' UpdatePayment sends the whole OrderPayment but gets back only a Boolean. No field of the
    ''' record comes back to the caller from this call.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/UpdatePayment", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UpdatePayment(ByVal payment As OrderPayment) As Boolean
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86023895), New Object() {payment})
        ' CType turns a missing value into False, so an empty response reads the same as a
        ' failed update.
        Return CType(results(0),Boolean)
    End Function
    
    Public Overloads Sub UpdatePaymentAsync(ByVal payment As OrderPayment)
        Me.UpdatePaymentAsync(payment, Nothing)
    End Sub
    
    Public Overloads Sub UpdatePaymentAsync(ByVal payment As OrderPayment, ByVal userState As Object)
        If (Me._onUpdatePaymentCompleted Is Nothing) Then
            Me._onUpdatePaymentCompleted = AddressOf Me.OnUpdatePaymentCompleted
        End If
        Me.InvokeAsync(StringDecoder.ResolveString(-86023895), New Object() {payment}, Me._onUpdatePaymentCompleted, userState)
    End Sub
    
    Private Sub OnUpdatePaymentCompleted(ByVal arg As Object)
        ' Completions of UpdatePayment are delivered only to whatever is stored in
        ' _operation53CompletedHandler.
        If (Not (Me._operation53CompletedHandler) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As OperationCompletedHandler123 = Me._operation53CompletedHandler
            If (Not (handler) Is Nothing) Then
                ' BooleanResultCompletedEventArgs6 wraps the Results array. On a failed call,
                ' Error is set and there is no Boolean to read, which is a different case from the
                ' False an empty response yields in the synchronous path.
                handler.Invoke(Me, New BooleanResultCompletedEventArgs6(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' excludeList and lastSync are placed in the array exactly as given. The client does not
    ''' filter or check them before serialization.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/GetAppointmentsForSync", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetAppointmentsForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As Appointment()
        ' Same exclude-list and timestamp contract as the other ...ForSync reads.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86023907), New Object() {excludeList, lastSync})
        Return CType(results(0),Appointment())
    End Function
    
    Public Overloads Sub GetAppointmentsForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
        Me.GetAppointmentsForSyncAsync(excludeList, lastSync, Nothing)
    End Sub
    
    Public Overloads Sub GetAppointmentsForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
        If (Me._onGetAppointmentsForSyncCompleted Is Nothing) Then
            Me._onGetAppointmentsForSyncCompleted = AddressOf Me.OnGetAppointmentsForSyncCompleted
        End If
        Me.InvokeAsync(StringDecoder.ResolveString(-86023907), New Object() {excludeList, lastSync}, Me._onGetAppointmentsForSyncCompleted, userState)
    End Sub
    
    Private Sub OnGetAppointmentsForSyncCompleted(ByVal arg As Object)
        If (Not (Me._getAppointmentsCompletedHandler) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As OperationCompletedHandler85 = Me._getAppointmentsCompletedHandler
            If (Not (handler) Is Nothing) Then
                ' AppointmentArrayResultEventArgs carries the result to
                ' _getAppointmentsCompletedHandler.
                handler.Invoke(Me, New AppointmentArrayResultEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' Unlike InsertPayment with its Integer, this operation returns a whole Appointment: whatever
    ''' record the service sends back in its response.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/InsertAppointment", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function InsertAppointment(ByVal appointment As Appointment) As Appointment
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86023816), New Object() {appointment})
        ' The returned Appointment is a new instance built from the response, not the object
        ' passed in. Values filled in by the service appear only on the returned instance.
        Return CType(results(0),Appointment)
    End Function
    
    Public Overloads Sub InsertAppointmentAsync(ByVal appointment As Appointment)
        Me.InsertAppointmentAsync(appointment, Nothing)
    End Sub
    
    ''' <summary>
    ''' The caller's Appointment goes into the argument array by reference. The async call delivers
    ''' its result only through the completion args and does not alter that object.
    ''' </summary>
    Public Overloads Sub InsertAppointmentAsync(ByVal appointment As Appointment, ByVal userState As Object)
        If (Me._onInsertAppointmentCompleted Is Nothing) Then
            Me._onInsertAppointmentCompleted = AddressOf Me.OnInsertAppointmentCompleted
        End If
        Me.InvokeAsync(StringDecoder.ResolveString(-86023816), New Object() {appointment}, Me._onInsertAppointmentCompleted, userState)
    End Sub
    
    Private Sub OnInsertAppointmentCompleted(ByVal arg As Object)
        If (Not (Me._insertAppointmentCompletedHandler) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As OperationCompletedHandler115 = Me._insertAppointmentCompletedHandler
            If (Not (handler) Is Nothing) Then
                ' Inserts raise AppointmentResultCompletedEventArgs1. The two updates below raise
                ' the ...2 and ...3 types, so each of the three appointment writes has its own
                ' completion args.
                handler.Invoke(Me, New AppointmentResultCompletedEventArgs1(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/UpdateAppointment", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UpdateAppointment(ByVal appointment As Appointment) As Appointment
        ' For example, a caller who passes appointment a and keeps only a afterwards has nothing
        ' the response changed. Writing a = UpdateAppointment(a) keeps the returned copy instead.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86023856), New Object() {appointment})
        ' This also returns a new instance. The argument object is not updated in place.
        Return CType(results(0),Appointment)
    End Function
    
    Public Overloads Sub UpdateAppointmentAsync(ByVal appointment As Appointment)
        Me.UpdateAppointmentAsync(appointment, Nothing)
    End Sub
    
    Public Overloads Sub UpdateAppointmentAsync(ByVal appointment As Appointment, ByVal userState As Object)
        If (Me._onUpdateAppointmentCompleted Is Nothing) Then
            Me._onUpdateAppointmentCompleted = AddressOf Me.OnUpdateAppointmentCompleted
        End If
        Me.InvokeAsync(StringDecoder.ResolveString(-86023856), New Object() {appointment}, Me._onUpdateAppointmentCompleted, userState)
    End Sub
    
    Private Sub OnUpdateAppointmentCompleted(ByVal arg As Object)
        ' _operation56CompletedHandler receives completions of UpdateAppointment. The ForSync
        ' variant below uses _operation57CompletedHandler, so handlers for the two must be
        ' attached separately.
        If (Not (Me._operation56CompletedHandler) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As OperationCompletedHandler142 = Me._operation56CompletedHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New AppointmentResultCompletedEventArgs2(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' Here lastSync travels with a single Appointment rather than with an exclude list. The
    ''' service receives both in one wrapped request.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/UpdateAppointmentForSync", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UpdateAppointmentForSync(ByVal appointment As Appointment, ByVal lastSync As Date) As Appointment
        ' Unlike UpdateAppointment, this also sends lastSync. The array order (appointment,
        ' lastSync) must match the parameter order.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86023864), New Object() {appointment, lastSync})
        Return CType(results(0),Appointment)
    End Function
    
    Public Overloads Sub UpdateAppointmentForSyncAsync(ByVal appointment As Appointment, ByVal lastSync As Date)
        Me.UpdateAppointmentForSyncAsync(appointment, lastSync, Nothing)
    End Sub
    
    Public Overloads Sub UpdateAppointmentForSyncAsync(ByVal appointment As Appointment, ByVal lastSync As Date, ByVal userState As Object)
        If (Me._onUpdateAppointmentForSyncCompleted Is Nothing) Then
            Me._onUpdateAppointmentForSyncCompleted = AddressOf Me.OnUpdateAppointmentForSyncCompleted
        End If
        ' Both arguments sit in the array in the same order as in UpdateAppointmentForSync, so the
        ' blocking and async paths produce the same request.
        Me.InvokeAsync(StringDecoder.ResolveString(-86023864), New Object() {appointment, lastSync}, Me._onUpdateAppointmentForSyncCompleted, userState)
    End Sub
    
    Private Sub OnUpdateAppointmentForSyncCompleted(ByVal arg As Object)
        If (Not (Me._operation57CompletedHandler) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As OperationCompletedHandler143 = Me._operation57CompletedHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New AppointmentResultCompletedEventArgs3(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' Same read contract as GetAppointmentsForSync, with AppointmentJSUser records in place of
    ''' Appointment.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/GetAppointmentJSUsersForSync", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetAppointmentJSUsersForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As AppointmentJSUser()
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86024023), New Object() {excludeList, lastSync})
        Return CType(results(0),AppointmentJSUser())
    End Function
    
    Public Overloads Sub GetAppointmentJSUsersForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
        Me.GetAppointmentJSUsersForSyncAsync(excludeList, lastSync, Nothing)
    End Sub
    
    Public Overloads Sub GetAppointmentJSUsersForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
        If (Me._onGetAppointmentJSUsersForSyncCompleted Is Nothing) Then
            Me._onGetAppointmentJSUsersForSyncCompleted = AddressOf Me.OnGetAppointmentJSUsersForSyncCompleted
        End If
        Me.InvokeAsync(StringDecoder.ResolveString(-86024023), New Object() {excludeList, lastSync}, Me._onGetAppointmentJSUsersForSyncCompleted, userState)
    End Sub
    
    Private Sub OnGetAppointmentJSUsersForSyncCompleted(ByVal arg As Object)
        ' AppointmentJSUserArrayResultEventArgs goes to _getAppointmentJSUsersCompletedHandler,
        ' which is separate from the handler for the Appointment read.
        If (Not (Me._getAppointmentJSUsersCompletedHandler) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As OperationCompletedHandler84 = Me._getAppointmentJSUsersCompletedHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New AppointmentJSUserArrayResultEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' Mirrors InsertAppointment for AppointmentJSUser: one record goes in and a newly deserialized
    ''' record comes out.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/InsertAppointmentJSUser", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function InsertAppointmentJSUser(ByVal appointmentJSUser As AppointmentJSUser) As AppointmentJSUser
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86024050), New Object() {appointmentJSUser})
        ' The result is a freshly deserialized AppointmentJSUser, separate from the argument.
        Return CType(results(0),AppointmentJSUser)
    End Function
    
    Public Overloads Sub InsertAppointmentJSUserAsync(ByVal appointmentJSUser As AppointmentJSUser)
        Me.InsertAppointmentJSUserAsync(appointmentJSUser, Nothing)
    End Sub
    
    Public Overloads Sub InsertAppointmentJSUserAsync(ByVal appointmentJSUser As AppointmentJSUser, ByVal userState As Object)
        If (Me._onInsertAppointmentJSUserCompleted Is Nothing) Then
            Me._onInsertAppointmentJSUserCompleted = AddressOf Me.OnInsertAppointmentJSUserCompleted
        End If
        Me.InvokeAsync(StringDecoder.ResolveString(-86024050), New Object() {appointmentJSUser}, Me._onInsertAppointmentJSUserCompleted, userState)
    End Sub
    
    Private Sub OnInsertAppointmentJSUserCompleted(ByVal arg As Object)
        If (Not (Me._insertAppointmentJSUserCompletedHandler) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As OperationCompletedHandler116 = Me._insertAppointmentJSUserCompletedHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New AppointmentJSUserResultCompletedEventArgs1(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/UpdateAppointmentJSUser", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UpdateAppointmentJSUser(ByVal appointmentJSUser As AppointmentJSUser) As AppointmentJSUser
        ' Like UpdateAppointment, this update carries no lastSync. The ForSync variant below adds
        ' it as a second argument.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86023960), New Object() {appointmentJSUser})
        Return CType(results(0),AppointmentJSUser)
    End Function
    
    Public Overloads Sub UpdateAppointmentJSUserAsync(ByVal appointmentJSUser As AppointmentJSUser)
        Me.UpdateAppointmentJSUserAsync(appointmentJSUser, Nothing)
    End Sub
    
    Public Overloads Sub UpdateAppointmentJSUserAsync(ByVal appointmentJSUser As AppointmentJSUser, ByVal userState As Object)
        If (Me._onUpdateAppointmentJSUserCompleted Is Nothing) Then
            Me._onUpdateAppointmentJSUserCompleted = AddressOf Me.OnUpdateAppointmentJSUserCompleted
        End If
        Me.InvokeAsync(StringDecoder.ResolveString(-86023960), New Object() {appointmentJSUser}, Me._onUpdateAppointmentJSUserCompleted, userState)
    End Sub
    
    Private Sub OnUpdateAppointmentJSUserCompleted(ByVal arg As Object)
        ' Completions of UpdateAppointmentJSUser land only in _operation60CompletedHandler.
        If (Not (Me._operation60CompletedHandler) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As OperationCompletedHandler144 = Me._operation60CompletedHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New AppointmentJSUserResultCompletedEventArgs2(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/UpdateAppointmentJSUserForSync", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UpdateAppointmentJSUserForSync(ByVal appointmentJSUser As AppointmentJSUser, ByVal lastSync As Date) As AppointmentJSUser
        ' Sends the user followed by lastSync. The order must match the parameter list, or the
        ' arguments are serialized under the wrong element names.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86023990), New Object() {appointmentJSUser, lastSync})
        Return CType(results(0),AppointmentJSUser)
    End Function
    
    ''' <summary>
    ''' Forwards Nothing as userState, so the completion reports UserState Nothing.
    ''' </summary>
    Public Overloads Sub UpdateAppointmentJSUserForSyncAsync(ByVal appointmentJSUser As AppointmentJSUser, ByVal lastSync As Date)
        Me.UpdateAppointmentJSUserForSyncAsync(appointmentJSUser, lastSync, Nothing)
    End Sub
    
    Public Overloads Sub UpdateAppointmentJSUserForSyncAsync(ByVal appointmentJSUser As AppointmentJSUser, ByVal lastSync As Date, ByVal userState As Object)
        If (Me._onUpdateAppointmentJSUserForSyncCompleted Is Nothing) Then
            Me._onUpdateAppointmentJSUserForSyncCompleted = AddressOf Me.OnUpdateAppointmentJSUserForSyncCompleted
        End If
        ' Same key and argument order as the synchronous call: appointmentJSUser first, then
        ' lastSync.
        Me.InvokeAsync(StringDecoder.ResolveString(-86023990), New Object() {appointmentJSUser, lastSync}, Me._onUpdateAppointmentJSUserForSyncCompleted, userState)
    End Sub
    
    Private Sub OnUpdateAppointmentJSUserForSyncCompleted(ByVal arg As Object)
        ' This callback reads _operation61CompletedHandler and raises
        ' GetAppointmentUserCompletedEventArgs. That name differs from the
        ' AppointmentJSUserResultCompletedEventArgs types used by the insert and update, so match
        ' a handler to this operation by this code, not by the name.
        If (Not (Me._operation61CompletedHandler) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As OperationCompletedHandler161 = Me._operation61CompletedHandler
            If (Not (handler) Is Nothing) Then
                ' As in every completion callback here, the handler runs synchronously inside this
                ' method. An exception thrown by the handler propagates out of the callback on the
                ' thread InvokeAsync posted to.
                handler.Invoke(Me, New GetAppointmentUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
End Class
