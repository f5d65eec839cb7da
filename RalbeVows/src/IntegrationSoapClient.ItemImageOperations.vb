' Calls a remote SOAP web service for order-item, payment, user-rebuild, related-item, item,
' item-image and stock-history operations, mostly as a blocking method paired with an event-style
' asynchronous form. A blocking method passes its arguments to the inherited Invoke, which sends a
' wrapped literal SOAP request with the AuthenticationValue header and returns the reply values as
' an object array; the first element is cast to the declared return type. An asynchronous form
' forwards to the overload that takes userState, creates and caches a SendOrPostCallback on first
' use, and starts InvokeAsync. When the reply arrives, the base class posts that callback, which
' wraps the InvokeCompletedEventArgs in an operation-specific event-args object and passes it to
' the matching completion-handler field if that field is set.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public NotInheritable Class IntegrationSoapClient
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Each SendOrPostCallback field holds the delegate that one operation's asynchronous overload
    ''' passes to InvokeAsync. It is created on the first asynchronous call and reused afterwards.
    ''' The base class runs it on the synchronization context that was current when InvokeAsync was
    ''' called, which in a UI application is normally the UI thread.
    ''' </summary>
    Private _updateOrderItemForSyncCallback As System.Threading.SendOrPostCallback
    
    Private _updateOrderItemImageForSyncCallback As System.Threading.SendOrPostCallback
    
    Private _updatePaymentForSyncCallback As System.Threading.SendOrPostCallback
    
    Private _updateUserForceRebuildCallback As System.Threading.SendOrPostCallback
    
    Private _insertRelatedItemsCallback As System.Threading.SendOrPostCallback
    
    Private _updateItemAndRelatedItemsCallback As System.Threading.SendOrPostCallback
    
    Private _getItemByRemoteCodeAndItemLocationIDCallback As System.Threading.SendOrPostCallback
    
    Private _insertItemImageCallback As System.Threading.SendOrPostCallback
    
    Private _updateItemImageCallback As System.Threading.SendOrPostCallback
    
    Private _getItemImageByIDCallback As System.Threading.SendOrPostCallback
    
    Private _getItemImageByIDWithDimensionsCallback As System.Threading.SendOrPostCallback
    
    Private _getItemImagesByItemIDCallback As System.Threading.SendOrPostCallback
    
    Private _getFirstItemImageThumbnailByItemIDCallback As System.Threading.SendOrPostCallback
    
    Private _getItemImagesForSyncCallback As System.Threading.SendOrPostCallback
    
    Private _getItemStockHistoriesForSyncCallback As System.Threading.SendOrPostCallback
    
    Private _insertItemStockHistoryCallback As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' These completion-handler fields each have their own delegate type. The On...Completed
    ''' methods read them when a reply arrives and call nothing while a field is Nothing. An
    ''' asynchronous call made with no handler assigned still goes to the service, but its result,
    ''' error and userState are discarded.
    ''' </summary>
    Private _operation49Completed As OperationCompletedHandler81
    
    Private _operation50Completed As OperationCompletedHandler103
    
    Private _operation51Completed As OperationCompletedHandler124
    
    Private _operation52Completed As OperationCompletedHandler166
    
    ''' <summary>
    ''' This field follows the same rule as the fields around it. Its delegate type decides which
    ''' event-args wrapper InsertRelatedItems replies are delivered in.
    ''' </summary>
    Private _insertRelatedItemsCompletedHandler As ServiceCompletedHandler29
    
    Private _operation54Completed As OperationCompletedHandler201
    
    Private _getItemByRemoteCodeAndItemLocationIDCompletedHandler As OperationCompletedHandler43
    
    Private _insertItemImageCompletedHandler As OperationCompletedHandler158
    
    Private _operation57Completed As ServiceCompletedHandler18
    
    Private _getItemImageByIDCompletedHandler As OperationCompletedHandler109
    
    Private _getItemImageByIDWithDimensionsCompletedHandler As OperationCompletedHandler110
    
    Private _getItemImagesByItemIDCompletedHandler As OperationCompletedHandler111
    
    Private _getFirstItemImageThumbnailByItemIDCompletedHandler As OperationCompletedHandler3
    
    Private _getItemImagesForSyncCompletedHandler As OperationCompletedHandler129
    
    Private _getItemStockHistoriesForSyncCompletedHandler As OperationCompletedHandler174
    
    ''' <summary>
    ''' This short overload passes Nothing as userState, so the completion handler gets Nothing in
    ''' UserState and has no token for telling overlapping calls apart.
    ''' </summary>
    Public Overloads Sub UpdateOrderItemForSyncAsync(ByVal orderItem As OrderItem, ByVal lastSync As Date)
        Me.UpdateOrderItemForSyncAsync(orderItem, lastSync, Nothing)
    End Sub
    
    ''' <summary>
    ''' userState is passed unchanged to the completion handler as UserState. The base class tracks
    ''' pending asynchronous calls by this object, so calls that overlap should each pass a distinct
    ''' object.
    ''' </summary>
    Public Overloads Sub UpdateOrderItemForSyncAsync(ByVal orderItem As OrderItem, ByVal lastSync As Date, ByVal userState As Object)
        ' The delegate is created lazily and without locking. If two threads race here, both
        ' delegates point at the same method, so whichever assignment remains behaves the same.
        If (Me._updateOrderItemForSyncCallback Is Nothing) Then
            Me._updateOrderItemForSyncCallback = AddressOf Me.OnUpdateOrderItemForSyncCompleted
        End If
        ' The operation name comes from StringDecoder.ResolveString at run time instead of a
        ' literal. InvokeAsync looks up the method's SOAP metadata by this name, so the returned
        ' text must name a method of this class that has a SOAP method attribute. The arguments
        ' are boxed in the remote parameter order: the order item first, then lastSync.
        Me.InvokeAsync(StringDecoder.ResolveString(-86021664), New Object() {orderItem, lastSync}, Me._updateOrderItemForSyncCallback, userState)
    End Sub
    
    ''' <summary>
    ''' This runs on the context captured by InvokeAsync. arg is the InvokeCompletedEventArgs built
    ''' by the base class, holding the reply values, any exception, the cancelled flag and the
    ''' caller's userState.
    ''' </summary>
    Private Sub OnUpdateOrderItemForSyncCompleted(ByVal arg As Object)
        ' Testing the field first skips the cast and the event-args allocation when no handler is
        ' set.
        If (Not (Me._operation49Completed) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The field is copied to a local before the second test, so the delegate that is
            ' invoked is the same one that was tested, even if another thread clears the field in
            ' between.
            Dim handler As OperationCompletedHandler81 = Me._operation49Completed
            If (Not (handler) Is Nothing) Then
                ' Results, Error, Cancelled and UserState are passed through unchanged. If the
                ' call failed or was cancelled, Error or Cancelled shows it, so handlers should
                ' check both before using the result.
                handler.Invoke(Me, New BoolCheckResultEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration.example/UpdateOrderItemImageForSync", RequestNamespace:="http://www.integration.example/", ResponseNamespace:="http://www.integration.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UpdateOrderItemImageForSync(ByVal orderItemImage As OrderItemImage, ByVal lastSync As Date) As Boolean
        ' Invoke blocks until the reply arrives. A SOAP fault is thrown here as a SoapException
        ' and a transport failure as a WebException. The string must match this method's own
        ' declared name, because the base class finds the SOAP action and namespaces by that name.
        Dim results() As Object = Me.Invoke("UpdateOrderItemImageForSync", New Object() {orderItemImage, lastSync})
        ' With wrapped literal parameters the return value is the first element of the reply
        ' array; CType unboxes it to Boolean.
        Return CType(results(0),Boolean)
    End Function
    
    '''<remarks/>
    Public Overloads Sub UpdateOrderItemImageForSyncAsync(ByVal orderItemImage As OrderItemImage, ByVal lastSync As Date)
        ' This convenience overload leaves UserState as Nothing in the eventual completed event.
        Me.UpdateOrderItemImageForSyncAsync(orderItemImage, lastSync, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateOrderItemImageForSyncAsync(ByVal orderItemImage As OrderItemImage, ByVal lastSync As Date, ByVal userState As Object)
        If (Me._updateOrderItemImageForSyncCallback Is Nothing) Then
            Me._updateOrderItemImageForSyncCallback = AddressOf Me.OnUpdateOrderItemImageForSyncCompleted
        End If
        ' This returns immediately and the request runs in the background. Errors from the remote
        ' call arrive as Error on the completion callback instead of being thrown to the caller.
        Me.InvokeAsync("UpdateOrderItemImageForSync", New Object() {orderItemImage, lastSync}, Me._updateOrderItemImageForSyncCallback, userState)
    End Sub
    
    Private Sub OnUpdateOrderItemImageForSyncCompleted(ByVal arg As Object)
        ' When no handler is assigned, the reply is dropped without building an event-args object.
        If (Not (Me._operation50Completed) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As OperationCompletedHandler103 = Me._operation50Completed
            If (Not (handler) Is Nothing) Then
                ' The reply is wrapped in BooleanResultCompletedEventArgs1, the type that
                ' OperationCompletedHandler103 handlers receive.
                handler.Invoke(Me, New BooleanResultCompletedEventArgs1(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration.example/UpdatePaymentForSync", RequestNamespace:="http://www.integration.example/", ResponseNamespace:="http://www.integration.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
    Public Function UpdatePaymentForSync(ByVal orderPayment As OrderPayment, ByVal lastSync As Date) As Boolean
        ' XmlSerializer writes lastSync as an xsd:dateTime, and the value's Kind decides whether a
        ' time-zone marker is written. A Local, a Utc and an Unspecified value with the same clock
        ' time therefore reach the service as three different texts.
        Dim results() As Object = Me.Invoke("UpdatePaymentForSync", New Object() {orderPayment, lastSync})
        ' The service's Boolean answer is passed on unchanged; nothing in this method interprets
        ' it.
        Return CType(results(0),Boolean)
    End Function
    
    '''<remarks/>
    Public Overloads Sub UpdatePaymentForSyncAsync(ByVal orderPayment As OrderPayment, ByVal lastSync As Date)
        ' The short overload leaves the completed event's UserState as Nothing.
        Me.UpdatePaymentForSyncAsync(orderPayment, lastSync, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdatePaymentForSyncAsync(ByVal orderPayment As OrderPayment, ByVal lastSync As Date, ByVal userState As Object)
        If (Me._updatePaymentForSyncCallback Is Nothing) Then
            Me._updatePaymentForSyncCallback = AddressOf Me.OnUpdatePaymentForSyncCompleted
        End If
        ' orderPayment and lastSync are passed by position, so their order must match the
        ' synchronous method's parameter list. A swapped order would send each value under the
        ' wrong element.
        Me.InvokeAsync("UpdatePaymentForSync", New Object() {orderPayment, lastSync}, Me._updatePaymentForSyncCallback, userState)
    End Sub
    
    Private Sub OnUpdatePaymentForSyncCompleted(ByVal arg As Object)
        If (Not (Me._operation51Completed) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As OperationCompletedHandler124 = Me._operation51Completed
            If (Not (handler) Is Nothing) Then
                ' The dispatch is the same as the other completion methods here, with
                ' BooleanResultCompletedEventArgs7 as the wrapper that
                ' OperationCompletedHandler124 handlers receive.
                handler.Invoke(Me, New BooleanResultCompletedEventArgs7(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration.example/UpdateUserForceRebuild", RequestNamespace:="http://www.integration.example/", ResponseNamespace:="http://www.integration.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
    Public Function UpdateUserForceRebuild(ByVal forceRebuild As Force_Rebuild) As Boolean
        ' One Force_Rebuild object makes up the whole request body. XmlSerializer writes its
        ' public read/write fields and properties as child elements.
        Dim results() As Object = Me.Invoke("UpdateUserForceRebuild", New Object() {forceRebuild})
        ' The Boolean result is cast from the first reply element, the same as the other update
        ' calls.
        Return CType(results(0),Boolean)
    End Function
    
    '''<remarks/>
    Public Overloads Sub UpdateUserForceRebuildAsync(ByVal forceRebuild As Force_Rebuild)
        Me.UpdateUserForceRebuildAsync(forceRebuild, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateUserForceRebuildAsync(ByVal forceRebuild As Force_Rebuild, ByVal userState As Object)
        If (Me._updateUserForceRebuildCallback Is Nothing) Then
            Me._updateUserForceRebuildCallback = AddressOf Me.OnUpdateUserForceRebuildCompleted
        End If
        ' The single argument is boxed into a one-element array, matching the one parameter of
        ' UpdateUserForceRebuild.
        Me.InvokeAsync("UpdateUserForceRebuild", New Object() {forceRebuild}, Me._updateUserForceRebuildCallback, userState)
    End Sub
    
    Private Sub OnUpdateUserForceRebuildCompleted(ByVal arg As Object)
        If (Not (Me._operation52Completed) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As OperationCompletedHandler166 = Me._operation52Completed
            If (Not (handler) Is Nothing) Then
                ' The Boolean reply reaches OperationCompletedHandler166 handlers inside
                ' IsClosedCompletedEventArgs.
                handler.Invoke(Me, New IsClosedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration.example/InsertRelatedItems", RequestNamespace:="http://www.integration.example/", ResponseNamespace:="http://www.integration.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function InsertRelatedItems(ByVal ItemID As Integer, ByVal RelatedItemLocationIDs() As Integer) As Boolean
        ' The Integer array is written element by element inside the request, so three related IDs
        ' become three repeated entries after ItemID.
        Dim results() As Object = Me.Invoke("InsertRelatedItems", New Object() {ItemID, RelatedItemLocationIDs})
        ' The Boolean answer comes straight from the reply, with no check of how many IDs the
        ' service actually stored.
        Return CType(results(0),Boolean)
    End Function
    
    '''<remarks/>
    Public Overloads Sub InsertRelatedItemsAsync(ByVal ItemID As Integer, ByVal RelatedItemLocationIDs() As Integer)
        ' The handler will see Nothing as UserState for calls started through this overload.
        Me.InsertRelatedItemsAsync(ItemID, RelatedItemLocationIDs, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub InsertRelatedItemsAsync(ByVal ItemID As Integer, ByVal RelatedItemLocationIDs() As Integer, ByVal userState As Object)
        If (Me._insertRelatedItemsCallback Is Nothing) Then
            Me._insertRelatedItemsCallback = AddressOf Me.OnInsertRelatedItemsCompleted
        End If
        ' The array reference is placed in the argument array as is and is serialized later on a
        ' background thread, so changing the array before the call finishes can change what is
        ' sent.
        Me.InvokeAsync("InsertRelatedItems", New Object() {ItemID, RelatedItemLocationIDs}, Me._insertRelatedItemsCallback, userState)
    End Sub
    
    Private Sub OnInsertRelatedItemsCompleted(ByVal arg As Object)
        If (Not (Me._insertRelatedItemsCompletedHandler) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As ServiceCompletedHandler29 = Me._insertRelatedItemsCompletedHandler
            If (Not (handler) Is Nothing) Then
                ' InsertRelatedItems replies are delivered in BooleanCompletedEventArgs to
                ' ServiceCompletedHandler29 handlers.
                handler.Invoke(Me, New BooleanCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration.example/UpdateItemAndRelatedItems", RequestNamespace:="http://www.integration.example/", ResponseNamespace:="http://www.integration.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
    Public Function UpdateItemAndRelatedItems(ByVal Item As Item) As Boolean
        ' One Item object is the entire request; the reply's first element is the Boolean result.
        Dim results() As Object = Me.Invoke("UpdateItemAndRelatedItems", New Object() {Item})
        Return CType(results(0),Boolean)
    End Function
    
    '''<remarks/>
    Public Overloads Sub UpdateItemAndRelatedItemsAsync(ByVal Item As Item)
        Me.UpdateItemAndRelatedItemsAsync(Item, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateItemAndRelatedItemsAsync(ByVal Item As Item, ByVal userState As Object)
        If (Me._updateItemAndRelatedItemsCallback Is Nothing) Then
            Me._updateItemAndRelatedItemsCallback = AddressOf Me.OnUpdateItemAndRelatedItemsCompleted
        End If
        ' Completion is reported through OnUpdateItemAndRelatedItemsCompleted, not returned to the
        ' caller.
        Me.InvokeAsync("UpdateItemAndRelatedItems", New Object() {Item}, Me._updateItemAndRelatedItemsCallback, userState)
    End Sub
    
    Private Sub OnUpdateItemAndRelatedItemsCompleted(ByVal arg As Object)
        If (Not (Me._operation54Completed) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As OperationCompletedHandler201 = Me._operation54Completed
            If (Not (handler) Is Nothing) Then
                ' The result reaches OperationCompletedHandler201 handlers inside
                ' IsSyncedCompletedEventArgs.
                handler.Invoke(Me, New IsSyncedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration.example/GetItemByRemote_CodeAndItemLocationID", RequestNamespace:="http://www.integration.example/", ResponseNamespace:="http://www.integration.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
    Public Function GetItemByRemote_CodeAndItemLocationID(ByVal Remote_Code As String, ByVal ItemLocationID As Integer) As Item
        ' The name keeps the underscore because it must match this synchronous method exactly.
        ' Remote_Code and ItemLocationID go in that order.
        Dim results() As Object = Me.Invoke("GetItemByRemote_CodeAndItemLocationID", New Object() {Remote_Code, ItemLocationID})
        ' The cast is to a reference type. If the reply has no item, results(0) is Nothing and
        ' this method returns Nothing instead of throwing, so callers must check for Nothing.
        Return CType(results(0),Item)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetItemByRemoteCodeAndItemLocationIDAsync(ByVal Remote_Code As String, ByVal ItemLocationID As Integer)
        ' The asynchronous name drops the underscore, but it still forwards to the overload that
        ' takes userState.
        Me.GetItemByRemoteCodeAndItemLocationIDAsync(Remote_Code, ItemLocationID, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetItemByRemoteCodeAndItemLocationIDAsync(ByVal Remote_Code As String, ByVal ItemLocationID As Integer, ByVal userState As Object)
        If (Me._getItemByRemoteCodeAndItemLocationIDCallback Is Nothing) Then
            Me._getItemByRemoteCodeAndItemLocationIDCallback = AddressOf Me.OnGetItemByRemoteCodeAndItemLocationIDCompleted
        End If
        ' Although this wrapper's name has no underscore, the string passed must be the
        ' synchronous method's underscored name. Otherwise the base class cannot find the SOAP
        ' metadata for the call.
        Me.InvokeAsync("GetItemByRemote_CodeAndItemLocationID", New Object() {Remote_Code, ItemLocationID}, Me._getItemByRemoteCodeAndItemLocationIDCallback, userState)
    End Sub
    
    Private Sub OnGetItemByRemoteCodeAndItemLocationIDCompleted(ByVal arg As Object)
        If (Not (Me._getItemByRemoteCodeAndItemLocationIDCompletedHandler) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As OperationCompletedHandler43 = Me._getItemByRemoteCodeAndItemLocationIDCompletedHandler
            If (Not (handler) Is Nothing) Then
                ' The looked-up item, or Nothing, is delivered to OperationCompletedHandler43
                ' handlers inside ItemLookupCompletedEventArgs.
                handler.Invoke(Me, New ItemLookupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration.example/InsertItemImage", RequestNamespace:="http://www.integration.example/", ResponseNamespace:="http://www.integration.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function InsertItemImage(ByVal image As ItemImage) As Integer
        ' The whole ItemImage object is serialized as the single request parameter, including any
        ' image data it holds.
        Dim results() As Object = Me.Invoke("InsertItemImage", New Object() {image})
        ' The Integer comes from the first reply element. If that element were Nothing, CType
        ' would convert it to 0.
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Overloads Sub InsertItemImageAsync(ByVal image As ItemImage)
        Me.InsertItemImageAsync(image, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub InsertItemImageAsync(ByVal image As ItemImage, ByVal userState As Object)
        If (Me._insertItemImageCallback Is Nothing) Then
            Me._insertItemImageCallback = AddressOf Me.OnInsertItemImageCompleted
        End If
        ' Only the image and the userState travel with this call. The Integer reply is delivered
        ' later in the completion callback.
        Me.InvokeAsync("InsertItemImage", New Object() {image}, Me._insertItemImageCallback, userState)
    End Sub
    
    Private Sub OnInsertItemImageCompleted(ByVal arg As Object)
        If (Not (Me._insertItemImageCompletedHandler) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As OperationCompletedHandler158 = Me._insertItemImageCompletedHandler
            If (Not (handler) Is Nothing) Then
                ' The Integer reply is wrapped in GetCountCompletedEventArgs for
                ' OperationCompletedHandler158 handlers.
                handler.Invoke(Me, New GetCountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration.example/UpdateItemImage", RequestNamespace:="http://www.integration.example/", ResponseNamespace:="http://www.integration.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
    Public Function UpdateItemImage(ByVal Item As ItemImage) As Boolean
        ' The parameter is named Item but its type is ItemImage, so only an ItemImage can be
        ' passed here.
        Dim results() As Object = Me.Invoke("UpdateItemImage", New Object() {Item})
        Return CType(results(0),Boolean)
    End Function
    
    '''<remarks/>
    Public Overloads Sub UpdateItemImageAsync(ByVal Item As ItemImage)
        Me.UpdateItemImageAsync(Item, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateItemImageAsync(ByVal Item As ItemImage, ByVal userState As Object)
        If (Me._updateItemImageCallback Is Nothing) Then
            Me._updateItemImageCallback = AddressOf Me.OnUpdateItemImageCompleted
        End If
        ' The parameter's name differs from its type, but it is still boxed as the only argument.
        Me.InvokeAsync("UpdateItemImage", New Object() {Item}, Me._updateItemImageCallback, userState)
    End Sub
    
    Private Sub OnUpdateItemImageCompleted(ByVal arg As Object)
        If (Not (Me._operation57Completed) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As ServiceCompletedHandler18 = Me._operation57Completed
            If (Not (handler) Is Nothing) Then
                ' The reply is wrapped in UpdateItemImageCompletedEventArgs for
                ' ServiceCompletedHandler18 handlers.
                handler.Invoke(Me, New UpdateItemImageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration.example/GetItemImageByID", RequestNamespace:="http://www.integration.example/", ResponseNamespace:="http://www.integration.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
    Public Function GetItemImageByID(ByVal itemImageId As Integer, ByVal includeBytes As Boolean) As ItemImage
        ' includeBytes is sent as a plain request flag next to the ID. This method does not check
        ' it against the image it gets back.
        Dim results() As Object = Me.Invoke("GetItemImageByID", New Object() {itemImageId, includeBytes})
        ' If the reply has no image, the reference cast returns Nothing instead of throwing.
        Return CType(results(0),ItemImage)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetItemImageByIDAsync(ByVal itemImageId As Integer, ByVal includeBytes As Boolean)
        Me.GetItemImageByIDAsync(itemImageId, includeBytes, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetItemImageByIDAsync(ByVal itemImageId As Integer, ByVal includeBytes As Boolean, ByVal userState As Object)
        If (Me._getItemImageByIDCallback Is Nothing) Then
            Me._getItemImageByIDCallback = AddressOf Me.OnGetItemImageByIDCompleted
        End If
        ' itemImageId and includeBytes keep the same order as in the synchronous method.
        Me.InvokeAsync("GetItemImageByID", New Object() {itemImageId, includeBytes}, Me._getItemImageByIDCallback, userState)
    End Sub
    
    Private Sub OnGetItemImageByIDCompleted(ByVal arg As Object)
        If (Not (Me._getItemImageByIDCompletedHandler) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As OperationCompletedHandler109 = Me._getItemImageByIDCompletedHandler
            If (Not (handler) Is Nothing) Then
                ' The single image, or Nothing, is delivered in
                ' ItemImageResultCompletedEventArgs1.
                handler.Invoke(Me, New ItemImageResultCompletedEventArgs1(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration.example/GetItemImageByIDWithDimensions", RequestNamespace:="http://www.integration.example/", ResponseNamespace:="http://www.integration.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetItemImageByIDWithDimensions(ByVal itemImageId As Integer, ByVal dimensions As Size) As ItemImage
        ' The Size argument is serialized as an element beside the ID. Any resizing is left to the
        ' service, because this method only sends the value and casts the reply.
        Dim results() As Object = Me.Invoke("GetItemImageByIDWithDimensions", New Object() {itemImageId, dimensions})
        Return CType(results(0),ItemImage)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetItemImageByIDWithDimensionsAsync(ByVal itemImageId As Integer, ByVal dimensions As Size)
        Me.GetItemImageByIDWithDimensionsAsync(itemImageId, dimensions, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetItemImageByIDWithDimensionsAsync(ByVal itemImageId As Integer, ByVal dimensions As Size, ByVal userState As Object)
        If (Me._getItemImageByIDWithDimensionsCallback Is Nothing) Then
            Me._getItemImageByIDWithDimensionsCallback = AddressOf Me.OnGetItemImageByIDWithDimensionsCompleted
        End If
        ' The dimensions value is boxed together with the ID, so it is sent as it was when this
        ' call started.
        Me.InvokeAsync("GetItemImageByIDWithDimensions", New Object() {itemImageId, dimensions}, Me._getItemImageByIDWithDimensionsCallback, userState)
    End Sub
    
    Private Sub OnGetItemImageByIDWithDimensionsCompleted(ByVal arg As Object)
        If (Not (Me._getItemImageByIDWithDimensionsCompletedHandler) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As OperationCompletedHandler110 = Me._getItemImageByIDWithDimensionsCompletedHandler
            If (Not (handler) Is Nothing) Then
                ' This reply gets its own wrapper, ItemImageResultCompletedEventArgs2, even though
                ' it carries the same kind of single image as the plain lookup.
                handler.Invoke(Me, New ItemImageResultCompletedEventArgs2(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration.example/GetItemImagesByItemID", RequestNamespace:="http://www.integration.example/", ResponseNamespace:="http://www.integration.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetItemImagesByItemID(ByVal itemId As Integer, ByVal includeBytes As Boolean) As ItemImage()
        ' The reply array is returned as sent. Callers should handle both Nothing and an empty
        ' array, because the cast turns neither of them into the other.
        Dim results() As Object = Me.Invoke("GetItemImagesByItemID", New Object() {itemId, includeBytes})
        Return CType(results(0),ItemImage())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetItemImagesByItemIDAsync(ByVal itemId As Integer, ByVal includeBytes As Boolean)
        Me.GetItemImagesByItemIDAsync(itemId, includeBytes, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetItemImagesByItemIDAsync(ByVal itemId As Integer, ByVal includeBytes As Boolean, ByVal userState As Object)
        If (Me._getItemImagesByItemIDCallback Is Nothing) Then
            Me._getItemImagesByItemIDCallback = AddressOf Me.OnGetItemImagesByItemIDCompleted
        End If
        ' The reply is an array, so one call can deliver any number of images through a single
        ' completion callback.
        Me.InvokeAsync("GetItemImagesByItemID", New Object() {itemId, includeBytes}, Me._getItemImagesByItemIDCallback, userState)
    End Sub
    
    Private Sub OnGetItemImagesByItemIDCompleted(ByVal arg As Object)
        If (Not (Me._getItemImagesByItemIDCompletedHandler) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As OperationCompletedHandler111 = Me._getItemImagesByItemIDCompletedHandler
            If (Not (handler) Is Nothing) Then
                ' The array result is wrapped in ItemImageArrayResultCompletedEventArgs1 for
                ' OperationCompletedHandler111 handlers.
                handler.Invoke(Me, New ItemImageArrayResultCompletedEventArgs1(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration.example/GetFirstItemImageThumbnailByItemID", RequestNamespace:="http://www.integration.example/", ResponseNamespace:="http://www.integration.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetFirstItemImageThumbnailByItemID(ByVal itemId As Integer, ByVal dimensions As Size) As ItemImage
        ' The same ID and Size arguments as the dimension lookup are sent here, but the service is
        ' told to pick an image by item instead of by image ID.
        Dim results() As Object = Me.Invoke("GetFirstItemImageThumbnailByItemID", New Object() {itemId, dimensions})
        ' A Nothing reply means no image came back, and it is returned as Nothing.
        Return CType(results(0),ItemImage)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetFirstItemImageThumbnailByItemIDAsync(ByVal itemId As Integer, ByVal dimensions As Size)
        Me.GetFirstItemImageThumbnailByItemIDAsync(itemId, dimensions, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetFirstItemImageThumbnailByItemIDAsync(ByVal itemId As Integer, ByVal dimensions As Size, ByVal userState As Object)
        If (Me._getFirstItemImageThumbnailByItemIDCallback Is Nothing) Then
            Me._getFirstItemImageThumbnailByItemIDCallback = AddressOf Me.OnGetFirstItemImageThumbnailByItemIDCompleted
        End If
        ' The call starts in the background, and its single-image reply goes to
        ' OnGetFirstItemImageThumbnailByItemIDCompleted.
        Me.InvokeAsync("GetFirstItemImageThumbnailByItemID", New Object() {itemId, dimensions}, Me._getFirstItemImageThumbnailByItemIDCallback, userState)
    End Sub
    
    Private Sub OnGetFirstItemImageThumbnailByItemIDCompleted(ByVal arg As Object)
        If (Not (Me._getFirstItemImageThumbnailByItemIDCompletedHandler) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As OperationCompletedHandler3 = Me._getFirstItemImageThumbnailByItemIDCompletedHandler
            If (Not (handler) Is Nothing) Then
                ' The image is delivered in ItemImageCompletedEventArgs to
                ' OperationCompletedHandler3 handlers.
                handler.Invoke(Me, New ItemImageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration.example/GetItemImagesForSync", RequestNamespace:="http://www.integration.example/", ResponseNamespace:="http://www.integration.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
    Public Function GetItemImagesForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As ItemImage()
        ' excludeList and lastSync are sent as they are. This method neither filters by
        ' excludeList nor compares dates, so the service does all of the selection.
        Dim results() As Object = Me.Invoke("GetItemImagesForSync", New Object() {excludeList, lastSync})
        ' The image array is cast from the first reply element; an absent list comes back as
        ' Nothing.
        Return CType(results(0),ItemImage())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetItemImagesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
        Me.GetItemImagesForSyncAsync(excludeList, lastSync, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetItemImagesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
        If (Me._getItemImagesForSyncCallback Is Nothing) Then
            Me._getItemImagesForSyncCallback = AddressOf Me.OnGetItemImagesForSyncCompleted
        End If
        ' The excludeList array is serialized on a background thread after this returns, so it
        ' should not be changed until the call completes.
        Me.InvokeAsync("GetItemImagesForSync", New Object() {excludeList, lastSync}, Me._getItemImagesForSyncCallback, userState)
    End Sub
    
    Private Sub OnGetItemImagesForSyncCompleted(ByVal arg As Object)
        If (Not (Me._getItemImagesForSyncCompletedHandler) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As OperationCompletedHandler129 = Me._getItemImagesForSyncCompletedHandler
            If (Not (handler) Is Nothing) Then
                ' The array is delivered in ItemImageArrayResultCompletedEventArgs2, which is
                ' separate from the by-item lookup's wrapper.
                handler.Invoke(Me, New ItemImageArrayResultCompletedEventArgs2(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration.example/GetItemStockHistoriesForSync", RequestNamespace:="http://www.integration.example/", ResponseNamespace:="http://www.integration.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetItemStockHistoriesForSync(ByVal lastSync As Date) As ItemStockHistory()
        ' Only lastSync is sent, so its Kind, which controls the time-zone marker written into the
        ' request, fully decides what point in time the service receives.
        Dim results() As Object = Me.Invoke("GetItemStockHistoriesForSync", New Object() {lastSync})
        ' The history array is cast directly from the first element, so callers must handle both
        ' Nothing and an empty array.
        Return CType(results(0),ItemStockHistory())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetItemStockHistoriesForSyncAsync(ByVal lastSync As Date)
        Me.GetItemStockHistoriesForSyncAsync(lastSync, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetItemStockHistoriesForSyncAsync(ByVal lastSync As Date, ByVal userState As Object)
        If (Me._getItemStockHistoriesForSyncCallback Is Nothing) Then
            Me._getItemStockHistoriesForSyncCallback = AddressOf Me.OnGetItemStockHistoriesForSyncCompleted
        End If
        ' The single Date is boxed into the argument array when this call starts.
        Me.InvokeAsync("GetItemStockHistoriesForSync", New Object() {lastSync}, Me._getItemStockHistoriesForSyncCallback, userState)
    End Sub
    
    Private Sub OnGetItemStockHistoriesForSyncCompleted(ByVal arg As Object)
        If (Not (Me._getItemStockHistoriesForSyncCompletedHandler) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As OperationCompletedHandler174 = Me._getItemStockHistoriesForSyncCompletedHandler
            If (Not (handler) Is Nothing) Then
                ' The history list reaches OperationCompletedHandler174 handlers inside
                ' GetStockHistoryCompletedEventArgs.
                handler.Invoke(Me, New GetStockHistoryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.integration.example/InsertItemStockHistory", RequestNamespace:="http://www.integration.example/", ResponseNamespace:="http://www.integration.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function InsertItemStockHistory(ByVal ItemStockHistory As ItemStockHistory) As Integer
        ' The ItemStockHistory parameter shares its type's name, but it is an ordinary instance
        ' sent as the only request element.
        Dim results() As Object = Me.Invoke("InsertItemStockHistory", New Object() {ItemStockHistory})
        ' The Integer reply is the first element of the results array; a Nothing element would
        ' become 0.
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    Public Overloads Sub InsertItemStockHistoryAsync(ByVal ItemStockHistory As ItemStockHistory)
        ' This overload gives no userState, so the completion callback receives Nothing in
        ' UserState.
        Me.InsertItemStockHistoryAsync(ItemStockHistory, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub InsertItemStockHistoryAsync(ByVal ItemStockHistory As ItemStockHistory, ByVal userState As Object)
        If (Me._insertItemStockHistoryCallback Is Nothing) Then
            Me._insertItemStockHistoryCallback = AddressOf Me.OnInsertItemStockHistoryCompleted
        End If
        ' The call starts in the background and returns at once; its Integer result is passed to
        ' OnInsertItemStockHistoryCompleted when it arrives.
        Me.InvokeAsync("InsertItemStockHistory", New Object() {ItemStockHistory}, Me._insertItemStockHistoryCallback, userState)
    End Sub
    
End Class
