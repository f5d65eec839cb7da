' Wraps a set of remote SOAP sync operations as typed calls on the SOAP HTTP client base class.
' Most operations come as a blocking function plus an event-based asynchronous pair. A blocking
' call hands a positional argument array to Invoke and casts element 0 of the reply to the
' declared return type. An async call lazily stores a completion delegate in a per-operation field
' and passes it, with the caller's state, to InvokeAsync. That delegate later raises the matching
' Completed event with a typed wrapper around the raw results. Every operation sends whatever the
' AuthenticationValue member holds at call time as a SOAP header.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Partial Public NotInheritable Class IntegrationSoapClient
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

    ''' <summary>
    ''' Each of these fields holds the completion callback for one operation's async call. It is
    ''' Nothing until that operation is first called asynchronously on this instance, and is then
    ''' reused for every later async call of the same operation.
    ''' </summary>
    Private _getDiscountsForSyncOperationCompleted As System.Threading.SendOrPostCallback

    Private _getDiscountItemsForSyncOperationCompleted As System.Threading.SendOrPostCallback

    Private _getDiscountItemCustomFieldsForSyncOperationCompleted As System.Threading.SendOrPostCallback

    Private _shouldUserRebuildOperationCompleted As System.Threading.SendOrPostCallback

    Private _updateCustomerForSyncOperationCompleted As System.Threading.SendOrPostCallback

    Private _updateAddressForSyncOperationCompleted As System.Threading.SendOrPostCallback

    Private _updateItemLocationForSyncOperationCompleted As System.Threading.SendOrPostCallback

    Private _updateItemCategoryForSyncOperationCompleted As System.Threading.SendOrPostCallback

    Private _updateItemForSyncOperationCompleted As System.Threading.SendOrPostCallback

    Private _updateItemForSyncWithInStockCountOperationCompleted As System.Threading.SendOrPostCallback

    Private _updateItemInStockOperationCompleted As System.Threading.SendOrPostCallback

    Private _updateItemImageForSyncOperationCompleted As System.Threading.SendOrPostCallback

    Private _updateOrderForSyncOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Filled only by UpdateOrderAndUpdateItemStockForSyncAsync. It follows the same create-once
    ''' rule as the fields above.
    ''' </summary>
    Private _updateOrderAndUpdateItemStockForSyncOperationCompleted As System.Threading.SendOrPostCallback

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration-host.example/GetDiscountsForSync", RequestNamespace:="http://www.integration-host.example/", ResponseNamespace:="http://www.integration-host.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")> _
    Public Function GetDiscountsForSync(ByVal excludeList() As Integer, ByVal canSeeJsUserIdsCustomers As String, ByVal lastSync As Date) As Discount()
        ' Invoke takes the resolved string as the method name and serializes the array by position
        ' against this method's declared parameters. The order excludeList,
        ' canSeeJsUserIdsCustomers, lastSync must therefore match the signature exactly. A server
        ' fault surfaces here as an exception, not as a return value.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86018279), New Object() {excludeList, canSeeJsUserIdsCustomers, lastSync})
        ' Element 0 of the reply array is the return value. CType passes a Nothing result through
        ' unchanged, so callers should not assume a non-Nothing array.
        Return CType(results(0), Discount())
    End Function

    ''' <summary>
    ''' This short overload passes Nothing as the user state. The completion arguments then carry no
    ''' caller token for telling overlapping calls apart.
    ''' </summary>
    Public Overloads Sub GetDiscountsForSyncAsync(ByVal excludeList() As Integer, ByVal canSeeJsUserIdsCustomers As String, ByVal lastSync As Date)
        Me.GetDiscountsForSyncAsync(excludeList, canSeeJsUserIdsCustomers, lastSync, Nothing)
    End Sub

    ''' <summary>
    ''' Returns at once. The result arrives only through GetDiscountsForSyncCompleted, posted to the
    ''' synchronization context that was current when this method was called.
    ''' </summary>
    Public Overloads Sub GetDiscountsForSyncAsync(ByVal excludeList() As Integer, ByVal canSeeJsUserIdsCustomers As String, ByVal lastSync As Date, ByVal userState As Object)
        ' Builds the delegate on first use and keeps it in the field, so repeated async calls
        ' share one callback instead of allocating a new one each time.
        If (Me._getDiscountsForSyncOperationCompleted Is Nothing) Then
            Me._getDiscountsForSyncOperationCompleted = AddressOf Me.OnGetDiscountsForSyncCompleted
        End If
        ' Uses the same resolved name and argument order as the blocking GetDiscountsForSync, so
        ' both paths send the same message. The cached callback is handed an
        ' InvokeCompletedEventArgs whether the call succeeds, fails or is cancelled.
        Me.InvokeAsync(StringDecoder.ResolveString(-86018279), New Object() {excludeList, canSeeJsUserIdsCustomers, lastSync}, Me._getDiscountsForSyncOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Runs once per finished async request. arg is typed Object only because SendOrPostCallback
    ''' requires that signature.
    ''' </summary>
    Private Sub OnGetDiscountsForSyncCompleted(ByVal arg As Object)
        ' GetDiscountsForSyncCompletedEvent is the backing field VB creates for the event. Testing
        ' it skips the cast and the wrapper allocation when no handler is attached, and the
        ' response is then discarded.
        If (Not (Me.GetDiscountsForSyncCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results, Error, Cancelled and UserState are forwarded unchanged. Nothing is thrown
            ' on this path when the call failed, so handlers must check Error and Cancelled
            ' themselves.
            RaiseEvent GetDiscountsForSyncCompleted(Me, New DiscountListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration-host.example/GetDiscountItemsForSync", RequestNamespace:="http://www.integration-host.example/", ResponseNamespace:="http://www.integration-host.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")> _
    Public Function GetDiscountItemsForSync(ByVal excludeList() As Integer, ByVal canSeeJsUserIdsCustomers As String, ByVal lastSync As Date) As DiscountItem()
        ' Takes the same three arguments in the same order as GetDiscountsForSync, but uses its
        ' own resolved name. The reply is therefore read as DiscountItem elements.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86018185), New Object() {excludeList, canSeeJsUserIdsCustomers, lastSync})
        ' The DiscountItem array comes from element 0. As above, a Nothing result stays Nothing
        ' after the cast.
        Return CType(results(0), DiscountItem())
    End Function

    ''' <summary>
    ''' Passes Nothing as user state, so the completion event cannot be matched to a particular
    ''' caller token.
    ''' </summary>
    Public Overloads Sub GetDiscountItemsForSyncAsync(ByVal excludeList() As Integer, ByVal canSeeJsUserIdsCustomers As String, ByVal lastSync As Date)
        Me.GetDiscountItemsForSyncAsync(excludeList, canSeeJsUserIdsCustomers, lastSync, Nothing)
    End Sub

    ''' <summary>
    ''' Non-blocking counterpart of GetDiscountItemsForSync. Its outcome is delivered only through
    ''' GetDiscountItemsForSyncCompleted.
    ''' </summary>
    Public Overloads Sub GetDiscountItemsForSyncAsync(ByVal excludeList() As Integer, ByVal canSeeJsUserIdsCustomers As String, ByVal lastSync As Date, ByVal userState As Object)
        ' Same lazy, once-per-instance delegate creation as the discount operation above.
        If (Me._getDiscountItemsForSyncOperationCompleted Is Nothing) Then
            Me._getDiscountItemsForSyncOperationCompleted = AddressOf Me.OnGetDiscountItemsForSyncCompleted
        End If
        ' The resolved name and the argument array must stay identical to the blocking call.
        ' Otherwise the two paths would serialize different requests.
        Me.InvokeAsync(StringDecoder.ResolveString(-86018185), New Object() {excludeList, canSeeJsUserIdsCustomers, lastSync}, Me._getDiscountItemsForSyncOperationCompleted, userState)
    End Sub

    Private Sub OnGetDiscountItemsForSyncCompleted(ByVal arg As Object)
        ' Skips all work when no handler is subscribed to GetDiscountItemsForSyncCompleted.
        If (Not (Me.GetDiscountItemsForSyncCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' DiscountItemsCompletedEventArgs wraps the raw Results array. Its type must match
            ' what the event's delegate accepts, because RaiseEvent passes it straight through.
            RaiseEvent GetDiscountItemsForSyncCompleted(Me, New DiscountItemsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration-host.example/GetDiscountItemCustomFieldsForSync", RequestNamespace:="http://www.integration-host.example/", ResponseNamespace:="http://www.integration-host.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")> _
    Public Function GetDiscountItemCustomFieldsForSync(ByVal excludeList() As Integer, ByVal canSeeJsUserIdsCustomers As String, ByVal lastSync As Date) As DiscountItemCustomField()
        ' Same argument shape as the two discount calls, bound to a third resolved name. The reply
        ' is read as DiscountItemCustomField elements.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86018223), New Object() {excludeList, canSeeJsUserIdsCustomers, lastSync})
        ' The custom field array is taken from element 0 with the same pass-through of Nothing.
        Return CType(results(0), DiscountItemCustomField())
    End Function

    ''' <summary>
    ''' Delegates to the four-argument overload with no user state.
    ''' </summary>
    Public Overloads Sub GetDiscountItemCustomFieldsForSyncAsync(ByVal excludeList() As Integer, ByVal canSeeJsUserIdsCustomers As String, ByVal lastSync As Date)
        Me.GetDiscountItemCustomFieldsForSyncAsync(excludeList, canSeeJsUserIdsCustomers, lastSync, Nothing)
    End Sub

    ''' <summary>
    ''' Async form of GetDiscountItemCustomFieldsForSync. It returns before the server replies.
    ''' </summary>
    Public Overloads Sub GetDiscountItemCustomFieldsForSyncAsync(ByVal excludeList() As Integer, ByVal canSeeJsUserIdsCustomers As String, ByVal lastSync As Date, ByVal userState As Object)
        ' The callback field is filled once and reused by later calls on this instance.
        If (Me._getDiscountItemCustomFieldsForSyncOperationCompleted Is Nothing) Then
            Me._getDiscountItemCustomFieldsForSyncOperationCompleted = AddressOf Me.OnGetDiscountItemCustomFieldsForSyncCompleted
        End If
        ' Mirrors the blocking call's resolved name and argument order exactly.
        Me.InvokeAsync(StringDecoder.ResolveString(-86018223), New Object() {excludeList, canSeeJsUserIdsCustomers, lastSync}, Me._getDiscountItemCustomFieldsForSyncOperationCompleted, userState)
    End Sub

    Private Sub OnGetDiscountItemCustomFieldsForSyncCompleted(ByVal arg As Object)
        ' With no subscriber the response is dropped without building the wrapper.
        If (Not (Me.GetDiscountItemCustomFieldsForSyncCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Failure and cancellation are carried inside
            ' DiscountItemCustomFieldsCompletedEventArgs rather than thrown.
            RaiseEvent GetDiscountItemCustomFieldsForSyncCompleted(Me, New DiscountItemCustomFieldsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"), System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration-host.example/ShouldUserRebuild", RequestNamespace:="http://www.integration-host.example/", ResponseNamespace:="http://www.integration-host.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function ShouldUserRebuild(ByVal canSeeJsUserIdsCustomers As String, ByVal canSeeJsUserIdsJobs As String, ByVal itemLocationIds As String, ByVal discountGroups As String, ByVal lastSync As Date) As RebuildReason
        ' Sends five arguments in signature order. The customer ids, job ids, item location ids
        ' and discount groups travel as strings, unlike the Integer array used for excludeList,
        ' and lastSync is last.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86018376), New Object() {canSeeJsUserIdsCustomers, canSeeJsUserIdsJobs, itemLocationIds, discountGroups, lastSync})
        ' The RebuildReason reply is read from element 0 in the same way as the array results.
        Return CType(results(0), RebuildReason)
    End Function

    Public Overloads Sub ShouldUserRebuildAsync(ByVal canSeeJsUserIdsCustomers As String, ByVal canSeeJsUserIdsJobs As String, ByVal itemLocationIds As String, ByVal discountGroups As String, ByVal lastSync As Date)
        ' Forwards all five values plus a Nothing user state.
        Me.ShouldUserRebuildAsync(canSeeJsUserIdsCustomers, canSeeJsUserIdsJobs, itemLocationIds, discountGroups, lastSync, Nothing)
    End Sub

    ''' <summary>
    ''' Async form of ShouldUserRebuild. The answer is only available in the
    ''' ShouldUserRebuildCompleted handler.
    ''' </summary>
    Public Overloads Sub ShouldUserRebuildAsync(ByVal canSeeJsUserIdsCustomers As String, ByVal canSeeJsUserIdsJobs As String, ByVal itemLocationIds As String, ByVal discountGroups As String, ByVal lastSync As Date, ByVal userState As Object)
        ' Creates the callback on the first async rebuild check only.
        If (Me._shouldUserRebuildOperationCompleted Is Nothing) Then
            Me._shouldUserRebuildOperationCompleted = AddressOf Me.OnShouldUserRebuildCompleted
        End If
        ' Keeps the five-argument order identical to the blocking call so both serialize the same
        ' request.
        Me.InvokeAsync(StringDecoder.ResolveString(-86018376), New Object() {canSeeJsUserIdsCustomers, canSeeJsUserIdsJobs, itemLocationIds, discountGroups, lastSync}, Me._shouldUserRebuildOperationCompleted, userState)
    End Sub

    Private Sub OnShouldUserRebuildCompleted(ByVal arg As Object)
        ' Does nothing when ShouldUserRebuildCompleted has no handler.
        If (Not (Me.ShouldUserRebuildCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' RebuildReasonResultEventArgs receives the raw Results array, so the reply is not
            ' inspected here.
            RaiseEvent ShouldUserRebuildCompleted(Me, New RebuildReasonResultEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"), System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration-host.example/UpdateCustomerForSync", RequestNamespace:="http://www.integration-host.example/", ResponseNamespace:="http://www.integration-host.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function UpdateCustomerForSync(ByVal Customer As Customer, ByVal lastSync As Date) As Boolean
        ' XmlSerializer writes the Customer object's public members into the request, followed by
        ' lastSync. Reordering the array would mismatch the declared parameters.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86018416), New Object() {Customer, lastSync})
        ' The Boolean reply is element 0 of the result array.
        Return CType(results(0), Boolean)
    End Function

    Public Overloads Sub UpdateCustomerForSyncAsync(ByVal Customer As Customer, ByVal lastSync As Date)
        ' No user state is attached to this call.
        Me.UpdateCustomerForSyncAsync(Customer, lastSync, Nothing)
    End Sub

    ''' <summary>
    ''' Async form of UpdateCustomerForSync. Completion is reported through
    ''' UpdateCustomerForSyncCompleted.
    ''' </summary>
    Public Overloads Sub UpdateCustomerForSyncAsync(ByVal Customer As Customer, ByVal lastSync As Date, ByVal userState As Object)
        ' One delegate per instance, created on first use.
        If (Me._updateCustomerForSyncOperationCompleted Is Nothing) Then
            Me._updateCustomerForSyncOperationCompleted = AddressOf Me.OnUpdateCustomerForSyncCompleted
        End If
        ' Same name and argument order as the blocking call.
        Me.InvokeAsync(StringDecoder.ResolveString(-86018416), New Object() {Customer, lastSync}, Me._updateCustomerForSyncOperationCompleted, userState)
    End Sub

    Private Sub OnUpdateCustomerForSyncCompleted(ByVal arg As Object)
        ' Skips wrapping when nothing listens to UpdateCustomerForSyncCompleted.
        If (Not (Me.UpdateCustomerForSyncCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The wrapper type here is HasBalanceCompletedEventArgs. It must agree with the
            ' UpdateCustomerForSyncCompleted event's delegate, since RaiseEvent hands it straight
            ' to handlers.
            RaiseEvent UpdateCustomerForSyncCompleted(Me, New HasBalanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"), System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration-host.example/UpdateAddressForSync", RequestNamespace:="http://www.integration-host.example/", ResponseNamespace:="http://www.integration-host.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function UpdateAddressForSync(ByVal address As Address, ByVal lastSync As Date) As Boolean
        ' Sends the Address object, then lastSync, in signature order.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86018420), New Object() {address, lastSync})
        ' The Boolean reply comes from element 0.
        Return CType(results(0), Boolean)
    End Function

    Public Overloads Sub UpdateAddressForSyncAsync(ByVal address As Address, ByVal lastSync As Date)
        ' Passes Nothing as the user state.
        Me.UpdateAddressForSyncAsync(address, lastSync, Nothing)
    End Sub

    ''' <summary>
    ''' Async form of UpdateAddressForSync.
    ''' </summary>
    Public Overloads Sub UpdateAddressForSyncAsync(ByVal address As Address, ByVal lastSync As Date, ByVal userState As Object)
        ' The callback is created once per instance and then reused.
        If (Me._updateAddressForSyncOperationCompleted Is Nothing) Then
            Me._updateAddressForSyncOperationCompleted = AddressOf Me.OnUpdateAddressForSyncCompleted
        End If
        ' Must keep the same resolved name and argument order as UpdateAddressForSync.
        Me.InvokeAsync(StringDecoder.ResolveString(-86018420), New Object() {address, lastSync}, Me._updateAddressForSyncOperationCompleted, userState)
    End Sub

    Private Sub OnUpdateAddressForSyncCompleted(ByVal arg As Object)
        ' Skips the wrapper when no handler is attached.
        If (Not (Me.UpdateAddressForSyncCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' BooleanResultCompletedEventArgs5 is the type handlers of
            ' UpdateAddressForSyncCompleted receive.
            RaiseEvent UpdateAddressForSyncCompleted(Me, New BooleanResultCompletedEventArgs5(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration-host.example/UpdateItemLocationForSync", RequestNamespace:="http://www.integration-host.example/", ResponseNamespace:="http://www.integration-host.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")> _
    Public Function UpdateItemLocationForSync(ByVal itemLocation As ItemLocation, ByVal lastSync As Date) As Boolean
        ' The ItemLocation object is serialized first, then lastSync.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86018327), New Object() {itemLocation, lastSync})
        ' Reads the Boolean reply from element 0.
        Return CType(results(0), Boolean)
    End Function

    Public Overloads Sub UpdateItemLocationForSyncAsync(ByVal itemLocation As ItemLocation, ByVal lastSync As Date)
        ' Forwards with no user state.
        Me.UpdateItemLocationForSyncAsync(itemLocation, lastSync, Nothing)
    End Sub

    ''' <summary>
    ''' Async form of UpdateItemLocationForSync.
    ''' </summary>
    Public Overloads Sub UpdateItemLocationForSyncAsync(ByVal itemLocation As ItemLocation, ByVal lastSync As Date, ByVal userState As Object)
        ' Creates the callback on the first async call only.
        If (Me._updateItemLocationForSyncOperationCompleted Is Nothing) Then
            Me._updateItemLocationForSyncOperationCompleted = AddressOf Me.OnUpdateItemLocationForSyncCompleted
        End If
        ' Same resolved name and argument order as the blocking call.
        Me.InvokeAsync(StringDecoder.ResolveString(-86018327), New Object() {itemLocation, lastSync}, Me._updateItemLocationForSyncOperationCompleted, userState)
    End Sub

    Private Sub OnUpdateItemLocationForSyncCompleted(ByVal arg As Object)
        ' Drops the response when UpdateItemLocationForSyncCompleted has no subscriber.
        If (Not (Me.UpdateItemLocationForSyncCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' BooleanOutcomeCompletedEventArgs carries the raw results, error and cancel flag to
            ' handlers.
            RaiseEvent UpdateItemLocationForSyncCompleted(Me, New BooleanOutcomeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration-host.example/UpdateItemCategoryForSync", RequestNamespace:="http://www.integration-host.example/", ResponseNamespace:="http://www.integration-host.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")> _
    Public Function UpdateItemCategoryForSync(ByVal itemCategory As ItemCategory, ByVal lastSync As Date) As Boolean
        ' Serializes itemCategory and then lastSync.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86018359), New Object() {itemCategory, lastSync})
        ' The Boolean reply is element 0.
        Return CType(results(0), Boolean)
    End Function

    Public Overloads Sub UpdateItemCategoryForSyncAsync(ByVal itemCategory As ItemCategory, ByVal lastSync As Date)
        ' Passes no user state.
        Me.UpdateItemCategoryForSyncAsync(itemCategory, lastSync, Nothing)
    End Sub

    ''' <summary>
    ''' Async form of UpdateItemCategoryForSync.
    ''' </summary>
    Public Overloads Sub UpdateItemCategoryForSyncAsync(ByVal itemCategory As ItemCategory, ByVal lastSync As Date, ByVal userState As Object)
        ' The callback is built once per instance.
        If (Me._updateItemCategoryForSyncOperationCompleted Is Nothing) Then
            Me._updateItemCategoryForSyncOperationCompleted = AddressOf Me.OnUpdateItemCategoryForSyncCompleted
        End If
        ' Keeps the name and argument order aligned with the blocking call.
        Me.InvokeAsync(StringDecoder.ResolveString(-86018359), New Object() {itemCategory, lastSync}, Me._updateItemCategoryForSyncOperationCompleted, userState)
    End Sub

    Private Sub OnUpdateItemCategoryForSyncCompleted(ByVal arg As Object)
        ' Skips the wrapper when nothing listens to the event.
        If (Not (Me.UpdateItemCategoryForSyncCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Errors reach handlers only inside UpdateItemCategoryForSyncCompletedEventArgs;
            ' nothing is thrown here.
            RaiseEvent UpdateItemCategoryForSyncCompleted(Me, New UpdateItemCategoryForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration-host.example/UpdateItemForSync", RequestNamespace:="http://www.integration-host.example/", ResponseNamespace:="http://www.integration-host.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")> _
    Public Function UpdateItemForSync(ByVal Item As Item, ByVal lastSync As Date) As Boolean
        ' Sends the Item object and lastSync, with no stock count. The two stock-related calls
        ' below add a Decimal count between these two arguments.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86018519), New Object() {Item, lastSync})
        ' Reads the Boolean reply from element 0.
        Return CType(results(0), Boolean)
    End Function

    Public Overloads Sub UpdateItemForSyncAsync(ByVal Item As Item, ByVal lastSync As Date)
        ' No user state is attached.
        Me.UpdateItemForSyncAsync(Item, lastSync, Nothing)
    End Sub

    ''' <summary>
    ''' Async form of UpdateItemForSync.
    ''' </summary>
    Public Overloads Sub UpdateItemForSyncAsync(ByVal Item As Item, ByVal lastSync As Date, ByVal userState As Object)
        ' The callback is created once per instance and reused.
        If (Me._updateItemForSyncOperationCompleted Is Nothing) Then
            Me._updateItemForSyncOperationCompleted = AddressOf Me.OnUpdateItemForSyncCompleted
        End If
        ' Same resolved name and argument order as UpdateItemForSync.
        Me.InvokeAsync(StringDecoder.ResolveString(-86018519), New Object() {Item, lastSync}, Me._updateItemForSyncOperationCompleted, userState)
    End Sub

    Private Sub OnUpdateItemForSyncCompleted(ByVal arg As Object)
        ' Does nothing when UpdateItemForSyncCompleted has no handler.
        If (Not (Me.UpdateItemForSyncCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole result array goes into UpdateItemForSyncCompletedEventArgs unread.
            RaiseEvent UpdateItemForSyncCompleted(Me, New UpdateItemForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"), System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration-host.example/UpdateItemForSyncWithInStockCount", RequestNamespace:="http://www.integration-host.example/", ResponseNamespace:="http://www.integration-host.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function UpdateItemForSyncWithInStockCount(ByVal Item As Item, ByVal inStockCount As Decimal, ByVal lastSync As Date) As Boolean
        ' inStockCount is a Decimal, so fractional quantities are sent without rounding. It sits
        ' between Item and lastSync in both the signature and the array.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86018559), New Object() {Item, inStockCount, lastSync})
        ' The Boolean reply comes from element 0.
        Return CType(results(0), Boolean)
    End Function

    Public Overloads Sub UpdateItemForSyncWithInStockCountAsync(ByVal Item As Item, ByVal inStockCount As Decimal, ByVal lastSync As Date)
        ' Keeps the three-value order and adds a Nothing user state.
        Me.UpdateItemForSyncWithInStockCountAsync(Item, inStockCount, lastSync, Nothing)
    End Sub

    ''' <summary>
    ''' Async form of UpdateItemForSyncWithInStockCount.
    ''' </summary>
    Public Overloads Sub UpdateItemForSyncWithInStockCountAsync(ByVal Item As Item, ByVal inStockCount As Decimal, ByVal lastSync As Date, ByVal userState As Object)
        ' Creates the callback on the first async call only.
        If (Me._updateItemForSyncWithInStockCountOperationCompleted Is Nothing) Then
            Me._updateItemForSyncWithInStockCountOperationCompleted = AddressOf Me.OnUpdateItemForSyncWithInStockCountCompleted
        End If
        ' The array order Item, inStockCount, lastSync must match the blocking call.
        Me.InvokeAsync(StringDecoder.ResolveString(-86018559), New Object() {Item, inStockCount, lastSync}, Me._updateItemForSyncWithInStockCountOperationCompleted, userState)
    End Sub

    Private Sub OnUpdateItemForSyncWithInStockCountCompleted(ByVal arg As Object)
        ' The response is dropped when no handler is attached.
        If (Not (Me.UpdateItemForSyncWithInStockCountCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Failure and cancellation are delivered inside
            ' UpdateItemForSyncWithInStockCountCompletedEventArgs.
            RaiseEvent UpdateItemForSyncWithInStockCountCompleted(Me, New UpdateItemForSyncWithInStockCountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"), System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration-host.example/UpdateItemInStock", RequestNamespace:="http://www.integration-host.example/", ResponseNamespace:="http://www.integration-host.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function UpdateItemInStock(ByVal Item As Item, ByVal inStockCount As Decimal, ByVal lastSync As Date) As Boolean
        ' Takes the same three arguments in the same order as UpdateItemForSyncWithInStockCount.
        ' It is bound to a different resolved name and SOAP action, so the server receives it as a
        ' separate operation.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86018455), New Object() {Item, inStockCount, lastSync})
        ' Reads the Boolean reply from element 0.
        Return CType(results(0), Boolean)
    End Function

    Public Overloads Sub UpdateItemInStockAsync(ByVal Item As Item, ByVal inStockCount As Decimal, ByVal lastSync As Date)
        ' Passes Nothing as user state.
        Me.UpdateItemInStockAsync(Item, inStockCount, lastSync, Nothing)
    End Sub

    ''' <summary>
    ''' Async form of UpdateItemInStock.
    ''' </summary>
    Public Overloads Sub UpdateItemInStockAsync(ByVal Item As Item, ByVal inStockCount As Decimal, ByVal lastSync As Date, ByVal userState As Object)
        ' The callback is built once per instance.
        If (Me._updateItemInStockOperationCompleted Is Nothing) Then
            Me._updateItemInStockOperationCompleted = AddressOf Me.OnUpdateItemInStockCompleted
        End If
        ' Same resolved name and Item, inStockCount, lastSync order as the blocking call.
        Me.InvokeAsync(StringDecoder.ResolveString(-86018455), New Object() {Item, inStockCount, lastSync}, Me._updateItemInStockOperationCompleted, userState)
    End Sub

    Private Sub OnUpdateItemInStockCompleted(ByVal arg As Object)
        ' Skips wrapping when UpdateItemInStockCompleted has no subscriber.
        If (Not (Me.UpdateItemInStockCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' BooleanFlagCompletedEventArgs is the type handlers of this event receive.
            RaiseEvent UpdateItemInStockCompleted(Me, New BooleanFlagCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration-host.example/UpdateItemImageForSync", RequestNamespace:="http://www.integration-host.example/", ResponseNamespace:="http://www.integration-host.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")> _
    Public Function UpdateItemImageForSync(ByVal itemImage As ItemImage, ByVal lastSync As Date) As Boolean
        ' Sends the ItemImage object, then lastSync.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86018495), New Object() {itemImage, lastSync})
        ' The Boolean reply is element 0.
        Return CType(results(0), Boolean)
    End Function

    Public Overloads Sub UpdateItemImageForSyncAsync(ByVal itemImage As ItemImage, ByVal lastSync As Date)
        ' No user state is attached.
        Me.UpdateItemImageForSyncAsync(itemImage, lastSync, Nothing)
    End Sub

    ''' <summary>
    ''' Async form of UpdateItemImageForSync.
    ''' </summary>
    Public Overloads Sub UpdateItemImageForSyncAsync(ByVal itemImage As ItemImage, ByVal lastSync As Date, ByVal userState As Object)
        ' Creates the callback on the first async call only.
        If (Me._updateItemImageForSyncOperationCompleted Is Nothing) Then
            Me._updateItemImageForSyncOperationCompleted = AddressOf Me.OnUpdateItemImageForSyncCompleted
        End If
        ' Keeps the same name and argument order as the blocking call.
        Me.InvokeAsync(StringDecoder.ResolveString(-86018495), New Object() {itemImage, lastSync}, Me._updateItemImageForSyncOperationCompleted, userState)
    End Sub

    Private Sub OnUpdateItemImageForSyncCompleted(ByVal arg As Object)
        ' Does nothing when no handler is attached.
        If (Not (Me.UpdateItemImageForSyncCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The raw results go into UpdateItemImageForSyncCompletedEventArgs unchanged.
            RaiseEvent UpdateItemImageForSyncCompleted(Me, New UpdateItemImageForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"), System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration-host.example/UpdateOrderForSync", RequestNamespace:="http://www.integration-host.example/", ResponseNamespace:="http://www.integration-host.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function UpdateOrderForSync(ByVal Order As Order, ByVal LastSync As Date) As Order
        ' Returns an Order rather than a flag. The reply is deserialized into a new Order object,
        ' separate from the one passed in, so changes made on the server appear only in the
        ' returned instance.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86021700), New Object() {Order, LastSync})
        ' Element 0 holds the returned Order. A Nothing reply stays Nothing after the cast.
        Return CType(results(0), Order)
    End Function

    Public Overloads Sub UpdateOrderForSyncAsync(ByVal Order As Order, ByVal LastSync As Date)
        ' Forwards with no user state.
        Me.UpdateOrderForSyncAsync(Order, LastSync, Nothing)
    End Sub

    ''' <summary>
    ''' Async form of UpdateOrderForSync. The returned Order is reachable only through the Completed
    ''' event.
    ''' </summary>
    Public Overloads Sub UpdateOrderForSyncAsync(ByVal Order As Order, ByVal LastSync As Date, ByVal userState As Object)
        ' The callback is built once per instance.
        If (Me._updateOrderForSyncOperationCompleted Is Nothing) Then
            Me._updateOrderForSyncOperationCompleted = AddressOf Me.OnUpdateOrderForSyncCompleted
        End If
        ' Same resolved name and Order, LastSync order as the blocking call.
        Me.InvokeAsync(StringDecoder.ResolveString(-86021700), New Object() {Order, LastSync}, Me._updateOrderForSyncOperationCompleted, userState)
    End Sub

    Private Sub OnUpdateOrderForSyncCompleted(ByVal arg As Object)
        ' Skips wrapping when UpdateOrderForSyncCompleted has no handler.
        If (Not (Me.UpdateOrderForSyncCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' OrderCreateResultEventArgs wraps the raw reply for handlers of this event.
            RaiseEvent UpdateOrderForSyncCompleted(Me, New OrderCreateResultEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration-host.example/UpdateOrderAndUpdateItemStockForSync", RequestNamespace:="http://www.integration-host.example/", ResponseNamespace:="http://www.integration-host.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")> _
    Public Function UpdateOrderAndUpdateItemStockForSync(ByVal Order As Order, ByVal LastSync As Date) As Order
        ' Same arguments and Order return type as UpdateOrderForSync. It uses a separate resolved
        ' name and SOAP action, so the server treats it as its own operation.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86021733), New Object() {Order, LastSync})
        ' The Order returned by the server is taken from element 0.
        Return CType(results(0), Order)
    End Function

    Public Overloads Sub UpdateOrderAndUpdateItemStockForSyncAsync(ByVal Order As Order, ByVal LastSync As Date)
        ' Passes Nothing as the user state.
        Me.UpdateOrderAndUpdateItemStockForSyncAsync(Order, LastSync, Nothing)
    End Sub

    ''' <summary>
    ''' Async form of UpdateOrderAndUpdateItemStockForSync.
    ''' </summary>
    Public Overloads Sub UpdateOrderAndUpdateItemStockForSyncAsync(ByVal Order As Order, ByVal LastSync As Date, ByVal userState As Object)
        ' Creates the callback once and reuses it.
        If (Me._updateOrderAndUpdateItemStockForSyncOperationCompleted Is Nothing) Then
            Me._updateOrderAndUpdateItemStockForSyncOperationCompleted = AddressOf Me.OnUpdateOrderAndUpdateItemStockForSyncCompleted
        End If
        ' Keeps the name and argument order identical to the blocking call.
        Me.InvokeAsync(StringDecoder.ResolveString(-86021733), New Object() {Order, LastSync}, Me._updateOrderAndUpdateItemStockForSyncOperationCompleted, userState)
    End Sub

    Private Sub OnUpdateOrderAndUpdateItemStockForSyncCompleted(ByVal arg As Object)
        ' The response is dropped when no handler is subscribed.
        If (Not (Me.UpdateOrderAndUpdateItemStockForSyncCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Handlers receive OrderResultEventArgs, which differs from the wrapper type used by
            ' UpdateOrderForSyncCompleted.
            RaiseEvent UpdateOrderAndUpdateItemStockForSyncCompleted(Me, New OrderResultEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"), System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration-host.example/UpdateOrderItemForSync", RequestNamespace:="http://www.integration-host.example/", ResponseNamespace:="http://www.integration-host.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function UpdateOrderItemForSync(ByVal orderItem As OrderItem, ByVal lastSync As Date) As Boolean
        ' Blocks the calling thread for the whole round trip and throws on a SOAP fault. Arguments
        ' go in the order orderItem, lastSync.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86021664), New Object() {orderItem, lastSync})
        ' The Boolean reply is element 0 of the result array.
        Return CType(results(0), Boolean)
    End Function

End Class
