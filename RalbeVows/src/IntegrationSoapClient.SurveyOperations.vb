' Client-side proxy calls for survey results, their answers, statuses and images, print templates
' and custom fields, each offered as a blocking method plus two event-based asynchronous
' overloads. The blocking method passes a resolved operation name and an ordered argument array to
' the inherited Invoke, then casts the first element of the returned array to the declared type.
' The asynchronous overloads create and cache a SendOrPostCallback for each operation and pass the
' same name and arguments to InvokeAsync. When the library calls back, the matching private
' On...Completed method wraps the InvokeCompletedEventArgs in an operation-specific event-args
' type and raises the delegate stored in the paired ...Completed field. A blocking method and its
' async overloads share one resolved name, and every operation carries the AuthenticationValue
' SOAP header.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public NotInheritable Class IntegrationSoapClient
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Each ...Callback field caches the SendOrPostCallback that InvokeAsync gets for one
    ''' operation. It starts as Nothing and is filled on the first asynchronous call, so later calls
    ''' reuse one delegate instance instead of creating a new one each time.
    ''' </summary>
    Private _getSurveyResultStatusesForSyncCallback As System.Threading.SendOrPostCallback
    
    Private _getSurveyResultsForSyncCallback As System.Threading.SendOrPostCallback
    
    Private _getSurveyResultAnswersForSyncCallback As System.Threading.SendOrPostCallback
    
    Private _insertSurveyResultCallback As System.Threading.SendOrPostCallback
    
    Private _updateSurveyResultCallback As System.Threading.SendOrPostCallback
    
    Private _updateSurveyResultForSyncCallback As System.Threading.SendOrPostCallback
    
    Private _getSurveyResultImagesForSyncCallback As System.Threading.SendOrPostCallback
    
    Private _insertSurveyResultImageCallback As System.Threading.SendOrPostCallback
    
    Private _updateSurveyResultImageCallback As System.Threading.SendOrPostCallback
    
    Private _updateSurveyResultImageForSyncCallback As System.Threading.SendOrPostCallback
    
    Private _getSurveyResultImageByIDCallback As System.Threading.SendOrPostCallback
    
    Private _getSurveyResultImagesBySurveyResultIDCallback As System.Threading.SendOrPostCallback
    
    Private _getFirstSurveyResultImageThumbnailCallback As System.Threading.SendOrPostCallback
    
    Private _getPrintTemplateForSyncCallback As System.Threading.SendOrPostCallback
    
    Private _getCustomFieldsForSyncCallback As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Each ...Completed field holds the delegate that the matching On...Completed method invokes
    ''' when an asynchronous call finishes. While a field is Nothing, that operation's completion is
    ''' dropped without notice: the request is still sent, but its result and any error go nowhere.
    ''' </summary>
    Private _getSurveyResultStatusesForSyncCompleted As ServiceCompletedHandler26
    
    Private _getSurveyResultsForSyncCompleted As ServiceCompletedHandler25
    
    Private _getSurveyResultAnswersForSyncCompleted As ServiceCompletedHandler09
    
    Private _insertSurveyResultCompleted As ServiceCompletedHandler30
    
    ''' <summary>
    ''' Read by OnUpdateSurveyResultCompleted, so this is the handler that receives results of
    ''' UpdateSurveyResultAsync, despite the unrelated name.
    ''' </summary>
    Private _operation24Completed As OperationCompletedHandler146
    
    ''' <summary>
    ''' Read by OnUpdateSurveyResultForSyncCompleted, so it receives results of
    ''' UpdateSurveyResultForSyncAsync.
    ''' </summary>
    Private _operation25Completed As OperationCompletedHandler147
    
    Private _getSurveyResultImagesForSyncCompleted As ServiceCompletedHandler12
    
    Private _insertSurveyResultImageCompleted As ServiceCompletedHandler31
    
    ''' <summary>
    ''' Read by OnUpdateSurveyResultImageCompleted, so it receives the Boolean outcome of
    ''' UpdateSurveyResultImageAsync.
    ''' </summary>
    Private _operation28Completed As OperationCompletedHandler148
    
    ''' <summary>
    ''' Read by OnUpdateSurveyResultImageForSyncCompleted, so it receives results of
    ''' UpdateSurveyResultImageForSyncAsync.
    ''' </summary>
    Private _operation29Completed As OperationCompletedHandler164
    
    Private _getSurveyResultImageByIDCompleted As ServiceCompletedHandler10
    
    Private _getSurveyResultImagesBySurveyResultIDCompleted As ServiceCompletedHandler11
    
    ''' <summary>
    ''' Belongs to the thumbnail operation, whose public and completion methods carry the longer
    ''' BySurveyResultID name.
    ''' </summary>
    Private _getFirstSurveyResultImageThumbnailCompleted As OperationCompletedHandler5
    
    Private _getPrintTemplateForSyncCompleted As OperationCompletedHandler176
    
    Private _getCustomFieldsForSyncCompleted As OperationCompletedHandler168
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.fieldservice.example/GetSurveyResultStatusesForSync", RequestNamespace:="http://www.fieldservice.example/", ResponseNamespace:="http://www.fieldservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSurveyResultStatusesForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As RalbeVo.ws.SurveyResultStatus()
        ' Invoke blocks until the response arrives. Its first argument is the web method name,
        ' which the library looks up among this class's methods carrying
        ' SoapDocumentMethodAttribute. The argument array maps to that method's parameters by
        ' position: for excludeList {4, 9}, element 0 is that array and element 1 is lastSync. The
        ' AuthenticationValue member's value at call time is sent as the header. SOAP faults and
        ' transport failures are thrown from here as exceptions.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86018787), New Object() {excludeList, lastSync})
        ' Invoke returns the return value first, followed by any out parameters. None exist here,
        ' so element 0 is the deserialized status array. If the response holds no array, CType
        ' passes Nothing through rather than producing an empty array.
        Return CType(results(0), RalbeVo.ws.SurveyResultStatus())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSurveyResultStatusesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
        ' Passing Nothing as userState means CancelAsync cannot single this call out later, but it
        ' also cannot collide with another outstanding call's state object.
        Me.GetSurveyResultStatusesForSyncAsync(excludeList, lastSync, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSurveyResultStatusesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
        ' The callback is created on first use and then kept. Two threads making a first call at
        ' once could each assign a delegate, and both instances target the same method.
        If (Me._getSurveyResultStatusesForSyncCallback Is Nothing) Then
            Me._getSurveyResultStatusesForSyncCallback = AddressOf Me.OnGetSurveyResultStatusesForSyncCompleted
        End If
        ' InvokeAsync returns at once. When the response or an error arrives, the library posts
        ' the cached callback through the synchronization context captured here, so a call started
        ' on a UI thread completes on that thread. A non-null userState must differ from the state
        ' of every other outstanding call, because the library tracks pending calls by it.
        Me.InvokeAsync(StringDecoder.ResolveString(-86018787), New Object() {excludeList, lastSync}, Me._getSurveyResultStatusesForSyncCallback, userState)
    End Sub
    
    ''' <summary>
    ''' Takes the completion data as Object because that is the SendOrPostCallback signature. The
    ''' CType below throws if anything other than InvokeCompletedEventArgs is posted.
    ''' </summary>
    Private Sub OnGetSurveyResultStatusesForSyncCompleted(ByVal arg As Object)
        ' The field is tested, copied into a local, and the local is tested again. The delegate
        ' actually invoked is therefore the one just checked, even if the field changes between
        ' reads.
        If (Not (Me._getSurveyResultStatusesForSyncCompleted) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As ServiceCompletedHandler26 = Me._getSurveyResultStatusesForSyncCompleted
            If (Not (handler) Is Nothing) Then
                ' Results, Error, Cancelled and UserState are forwarded unchanged. A failed or
                ' cancelled call still reaches the handler, with the error carried in the event
                ' arguments instead of being thrown here.
                handler.Invoke(Me, New SurveyResultStatusesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.fieldservice.example/GetSurveyResultsForSync", RequestNamespace:="http://www.fieldservice.example/", ResponseNamespace:="http://www.fieldservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
    Public Function GetSurveyResultsForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As RalbeVo.ws.SurveyResult()
        ' Same request shape as the statuses call, exclusion array first and lastSync second, but
        ' element 0 is cast to a SurveyResult array. The Date is serialized as xs:dateTime, and
        ' its Kind decides whether an offset or zone marker is written. Two values with the same
        ' clock reading but different Kind therefore produce different request text.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86018720), New Object() {excludeList, lastSync})
        Return CType(results(0), RalbeVo.ws.SurveyResult())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSurveyResultsForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
        ' Delegates to the three-argument overload with a Nothing userState, so callback setup
        ' lives in one place.
        Me.GetSurveyResultsForSyncAsync(excludeList, lastSync, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSurveyResultsForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
        ' Kept separate from the statuses callback so each operation's completion reaches its own
        ' On...Completed method and its own event-args type.
        If (Me._getSurveyResultsForSyncCallback Is Nothing) Then
            Me._getSurveyResultsForSyncCallback = AddressOf Me.OnGetSurveyResultsForSyncCompleted
        End If
        ' Must use the same resolved name as GetSurveyResultsForSync. The library uses that name
        ' to find the attributed method's serialization metadata, which is why the async overloads
        ' need no SOAP attributes of their own.
        Me.InvokeAsync(StringDecoder.ResolveString(-86018720), New Object() {excludeList, lastSync}, Me._getSurveyResultsForSyncCallback, userState)
    End Sub
    
    ''' <summary>
    ''' Wraps the raw completion in SurveyResultsCompletedEventArgs, the type that
    ''' ServiceCompletedHandler25 delegates receive.
    ''' </summary>
    Private Sub OnGetSurveyResultsForSyncCompleted(ByVal arg As Object)
        If (Not (Me._getSurveyResultsForSyncCompleted) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As ServiceCompletedHandler25 = Me._getSurveyResultsForSyncCompleted
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New SurveyResultsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.fieldservice.example/GetSurveyResultAnswersForSync", RequestNamespace:="http://www.fieldservice.example/", ResponseNamespace:="http://www.fieldservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
    Public Function GetSurveyResultAnswersForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As RalbeVo.ws.SurveyResultAnswer()
        ' Element 0 is cast to a SurveyResultAnswer array. This class stores no sync position of
        ' its own: every call passes excludeList and lastSync explicitly, and nothing from a
        ' previous call is remembered here.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86018750), New Object() {excludeList, lastSync})
        Return CType(results(0), RalbeVo.ws.SurveyResultAnswer())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSurveyResultAnswersForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
        Me.GetSurveyResultAnswersForSyncAsync(excludeList, lastSync, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSurveyResultAnswersForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
        If (Me._getSurveyResultAnswersForSyncCallback Is Nothing) Then
            Me._getSurveyResultAnswersForSyncCallback = AddressOf Me.OnGetSurveyResultAnswersForSyncCompleted
        End If
        ' Arguments are built in the same order as in the blocking call, exclusion list then date.
        ' The shared resolved name binds both paths to one attributed method.
        Me.InvokeAsync(StringDecoder.ResolveString(-86018750), New Object() {excludeList, lastSync}, Me._getSurveyResultAnswersForSyncCallback, userState)
    End Sub
    
    Private Sub OnGetSurveyResultAnswersForSyncCompleted(ByVal arg As Object)
        If (Not (Me._getSurveyResultAnswersForSyncCompleted) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As ServiceCompletedHandler09 = Me._getSurveyResultAnswersForSyncCompleted
            If (Not (handler) Is Nothing) Then
                ' Uses GetSurveyResultAnswersForSyncCompletedEventArgs, the wrapper paired with
                ' ServiceCompletedHandler09.
                handler.Invoke(Me, New GetSurveyResultAnswersForSyncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.fieldservice.example/InsertSurveyResult", RequestNamespace:="http://www.fieldservice.example/", ResponseNamespace:="http://www.fieldservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function InsertSurveyResult(ByVal SurveyResult As RalbeVo.ws.SurveyResult) As RalbeVo.ws.SurveyResult
        ' Sends one SurveyResult as a single-element argument array. The returned SurveyResult is
        ' built by deserializing the response, so it is a different object from the argument. Any
        ' values the server fills in appear only on the returned instance, not on the object the
        ' caller passed.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86018906), New Object() {SurveyResult})
        Return CType(results(0), RalbeVo.ws.SurveyResult)
    End Function
    
    '''<remarks/>
    Public Overloads Sub InsertSurveyResultAsync(ByVal SurveyResult As RalbeVo.ws.SurveyResult)
        Me.InsertSurveyResultAsync(SurveyResult, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub InsertSurveyResultAsync(ByVal SurveyResult As RalbeVo.ws.SurveyResult, ByVal userState As Object)
        If (Me._insertSurveyResultCallback Is Nothing) Then
            Me._insertSurveyResultCallback = AddressOf Me.OnInsertSurveyResultCompleted
        End If
        ' As in the blocking call, the array holds exactly one element. Adding a parameter to
        ' InsertSurveyResult requires extending both arrays in the same order.
        Me.InvokeAsync(StringDecoder.ResolveString(-86018906), New Object() {SurveyResult}, Me._insertSurveyResultCallback, userState)
    End Sub
    
    Private Sub OnInsertSurveyResultCompleted(ByVal arg As Object)
        If (Not (Me._insertSurveyResultCompleted) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As ServiceCompletedHandler30 = Me._insertSurveyResultCompleted
            If (Not (handler) Is Nothing) Then
                ' SurveyResultCompletedEventArgs is the wrapper ServiceCompletedHandler30
                ' delegates receive for insert results.
                handler.Invoke(Me, New SurveyResultCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.fieldservice.example/UpdateSurveyResult", RequestNamespace:="http://www.fieldservice.example/", ResponseNamespace:="http://www.fieldservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UpdateSurveyResult(ByVal SurveyResult As RalbeVo.ws.SurveyResult) As RalbeVo.ws.SurveyResult
        ' Same single-argument shape as insert. The result is likewise a freshly deserialized
        ' SurveyResult rather than the passed object updated in place.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86018915), New Object() {SurveyResult})
        Return CType(results(0), RalbeVo.ws.SurveyResult)
    End Function
    
    '''<remarks/>
    Public Overloads Sub UpdateSurveyResultAsync(ByVal SurveyResult As RalbeVo.ws.SurveyResult)
        Me.UpdateSurveyResultAsync(SurveyResult, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSurveyResultAsync(ByVal SurveyResult As RalbeVo.ws.SurveyResult, ByVal userState As Object)
        If (Me._updateSurveyResultCallback Is Nothing) Then
            Me._updateSurveyResultCallback = AddressOf Me.OnUpdateSurveyResultCompleted
        End If
        Me.InvokeAsync(StringDecoder.ResolveString(-86018915), New Object() {SurveyResult}, Me._updateSurveyResultCallback, userState)
    End Sub
    
    ''' <summary>
    ''' Completion for UpdateSurveyResultAsync is dispatched through _operation24Completed with
    ''' SurveyResultResultCompletedEventArgs1, not through a field named after the update.
    ''' </summary>
    Private Sub OnUpdateSurveyResultCompleted(ByVal arg As Object)
        If (Not (Me._operation24Completed) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As OperationCompletedHandler146 = Me._operation24Completed
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New SurveyResultResultCompletedEventArgs1(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.fieldservice.example/UpdateSurveyResultForSync", RequestNamespace:="http://www.fieldservice.example/", ResponseNamespace:="http://www.fieldservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
    Public Function UpdateSurveyResultForSync(ByVal SurveyResult As RalbeVo.ws.SurveyResult, ByVal LastSync As Date) As RalbeVo.ws.SurveyResult
        ' Takes the record and LastSync in that order, placed in elements 0 and 1 to match this
        ' attributed method's parameters. Element 0 of the reply is cast to SurveyResult, as in
        ' the plain update.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86018828), New Object() {SurveyResult, LastSync})
        Return CType(results(0), RalbeVo.ws.SurveyResult)
    End Function
    
    '''<remarks/>
    Public Overloads Sub UpdateSurveyResultForSyncAsync(ByVal SurveyResult As RalbeVo.ws.SurveyResult, ByVal LastSync As Date)
        Me.UpdateSurveyResultForSyncAsync(SurveyResult, LastSync, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSurveyResultForSyncAsync(ByVal SurveyResult As RalbeVo.ws.SurveyResult, ByVal LastSync As Date, ByVal userState As Object)
        If (Me._updateSurveyResultForSyncCallback Is Nothing) Then
            Me._updateSurveyResultForSyncCallback = AddressOf Me.OnUpdateSurveyResultForSyncCompleted
        End If
        Me.InvokeAsync(StringDecoder.ResolveString(-86018828), New Object() {SurveyResult, LastSync}, Me._updateSurveyResultForSyncCallback, userState)
    End Sub
    
    ''' <summary>
    ''' Routes through _operation25Completed with SurveyResultResultCompletedEventArgs2, a different
    ''' wrapper type from the one the plain update uses.
    ''' </summary>
    Private Sub OnUpdateSurveyResultForSyncCompleted(ByVal arg As Object)
        If (Not (Me._operation25Completed) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As OperationCompletedHandler147 = Me._operation25Completed
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New SurveyResultResultCompletedEventArgs2(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.fieldservice.example/GetSurveyResultImagesForSync", RequestNamespace:="http://www.fieldservice.example/", ResponseNamespace:="http://www.fieldservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSurveyResultImagesForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As RalbeVo.ws.SurveyResultImage()
        ' Returns image records for sync. No argument here controls whether image bytes are
        ' included, unlike the by-ID and by-survey-result lookups, which take includeBytes.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86018860), New Object() {excludeList, lastSync})
        Return CType(results(0), RalbeVo.ws.SurveyResultImage())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSurveyResultImagesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
        Me.GetSurveyResultImagesForSyncAsync(excludeList, lastSync, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSurveyResultImagesForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
        If (Me._getSurveyResultImagesForSyncCallback Is Nothing) Then
            Me._getSurveyResultImagesForSyncCallback = AddressOf Me.OnGetSurveyResultImagesForSyncCompleted
        End If
        Me.InvokeAsync(StringDecoder.ResolveString(-86018860), New Object() {excludeList, lastSync}, Me._getSurveyResultImagesForSyncCallback, userState)
    End Sub
    
    Private Sub OnGetSurveyResultImagesForSyncCompleted(ByVal arg As Object)
        If (Not (Me._getSurveyResultImagesForSyncCompleted) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As ServiceCompletedHandler12 = Me._getSurveyResultImagesForSyncCompleted
            If (Not (handler) Is Nothing) Then
                ' Wrapped in SurveyResultImagesCompletedEventArgs2, a different type from the
                ' SurveyResultImagesCompletedEventArgs used by the by-survey-result lookup, even
                ' though both operations return SurveyResultImage arrays.
                handler.Invoke(Me, New SurveyResultImagesCompletedEventArgs2(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.fieldservice.example/InsertSurveyResultImage", RequestNamespace:="http://www.fieldservice.example/", ResponseNamespace:="http://www.fieldservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function InsertSurveyResultImage(ByVal image As RalbeVo.ws.SurveyResultImage) As Integer
        ' Element 0 is converted with CInt, so a boxed 42 becomes 42. If element 0 were Nothing,
        ' Visual Basic's CInt would give 0 rather than raising an error.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86019015), New Object() {image})
        Return CInt(results(0))
    End Function
    
    '''<remarks/>
    Public Overloads Sub InsertSurveyResultImageAsync(ByVal image As RalbeVo.ws.SurveyResultImage)
        Me.InsertSurveyResultImageAsync(image, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub InsertSurveyResultImageAsync(ByVal image As RalbeVo.ws.SurveyResultImage, ByVal userState As Object)
        If (Me._insertSurveyResultImageCallback Is Nothing) Then
            Me._insertSurveyResultImageCallback = AddressOf Me.OnInsertSurveyResultImageCompleted
        End If
        Me.InvokeAsync(StringDecoder.ResolveString(-86019015), New Object() {image}, Me._insertSurveyResultImageCallback, userState)
    End Sub
    
    Private Sub OnInsertSurveyResultImageCompleted(ByVal arg As Object)
        If (Not (Me._insertSurveyResultImageCompleted) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As ServiceCompletedHandler31 = Me._insertSurveyResultImageCompleted
            If (Not (handler) Is Nothing) Then
                ' IntegerValueCompletedEventArgs carries the integer reply to
                ' ServiceCompletedHandler31 delegates.
                handler.Invoke(Me, New IntegerValueCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.fieldservice.example/UpdateSurveyResultImage", RequestNamespace:="http://www.fieldservice.example/", ResponseNamespace:="http://www.fieldservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UpdateSurveyResultImage(ByVal image As RalbeVo.ws.SurveyResultImage) As Boolean
        ' Converted with CBool: a boxed True stays True. If element 0 were Nothing, CBool would
        ' give False, which a caller could not tell apart from a real False reply.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86019045), New Object() {image})
        Return CBool(results(0))
    End Function
    
    '''<remarks/>
    Public Overloads Sub UpdateSurveyResultImageAsync(ByVal image As RalbeVo.ws.SurveyResultImage)
        Me.UpdateSurveyResultImageAsync(image, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSurveyResultImageAsync(ByVal image As RalbeVo.ws.SurveyResultImage, ByVal userState As Object)
        If (Me._updateSurveyResultImageCallback Is Nothing) Then
            Me._updateSurveyResultImageCallback = AddressOf Me.OnUpdateSurveyResultImageCompleted
        End If
        Me.InvokeAsync(StringDecoder.ResolveString(-86019045), New Object() {image}, Me._updateSurveyResultImageCallback, userState)
    End Sub
    
    ''' <summary>
    ''' Dispatched through _operation28Completed with BooleanResultCompletedEventArgs9.
    ''' </summary>
    Private Sub OnUpdateSurveyResultImageCompleted(ByVal arg As Object)
        If (Not (Me._operation28Completed) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As OperationCompletedHandler148 = Me._operation28Completed
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New BooleanResultCompletedEventArgs9(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.fieldservice.example/UpdateSurveyResultImageForSync", RequestNamespace:="http://www.fieldservice.example/", ResponseNamespace:="http://www.fieldservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
    Public Function UpdateSurveyResultImageForSync(ByVal image As RalbeVo.ws.SurveyResultImage, ByVal lastSync As Date) As Boolean
        ' Like UpdateSurveyResultImage but with lastSync as the second argument. It also converts
        ' element 0 with CBool, with the same Nothing-to-False outcome.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86018955), New Object() {image, lastSync})
        Return CBool(results(0))
    End Function
    
    '''<remarks/>
    Public Overloads Sub UpdateSurveyResultImageForSyncAsync(ByVal image As RalbeVo.ws.SurveyResultImage, ByVal lastSync As Date)
        Me.UpdateSurveyResultImageForSyncAsync(image, lastSync, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub UpdateSurveyResultImageForSyncAsync(ByVal image As RalbeVo.ws.SurveyResultImage, ByVal lastSync As Date, ByVal userState As Object)
        If (Me._updateSurveyResultImageForSyncCallback Is Nothing) Then
            Me._updateSurveyResultImageForSyncCallback = AddressOf Me.OnUpdateSurveyResultImageForSyncCompleted
        End If
        Me.InvokeAsync(StringDecoder.ResolveString(-86018955), New Object() {image, lastSync}, Me._updateSurveyResultImageForSyncCallback, userState)
    End Sub
    
    Private Sub OnUpdateSurveyResultImageForSyncCompleted(ByVal arg As Object)
        If (Not (Me._operation29Completed) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As OperationCompletedHandler164 = Me._operation29Completed
            If (Not (handler) Is Nothing) Then
                ' Completion uses IsPostedCompletedEventArgs and _operation29Completed, so
                ' searching by the operation name will not find the handler's type.
                handler.Invoke(Me, New IsPostedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.fieldservice.example/GetSurveyResultImageByID", RequestNamespace:="http://www.fieldservice.example/", ResponseNamespace:="http://www.fieldservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetSurveyResultImageByID(ByVal surveyResultImageID As Integer, ByVal includeBytes As Boolean) As RalbeVo.ws.SurveyResultImage
        ' includeBytes follows the ID in the array. The reply is one image record cast from
        ' element 0; if the response holds no record, CType returns Nothing instead of throwing.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86018984), New Object() {surveyResultImageID, includeBytes})
        Return CType(results(0), RalbeVo.ws.SurveyResultImage)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSurveyResultImageByIDAsync(ByVal surveyResultImageID As Integer, ByVal includeBytes As Boolean)
        Me.GetSurveyResultImageByIDAsync(surveyResultImageID, includeBytes, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSurveyResultImageByIDAsync(ByVal surveyResultImageID As Integer, ByVal includeBytes As Boolean, ByVal userState As Object)
        If (Me._getSurveyResultImageByIDCallback Is Nothing) Then
            Me._getSurveyResultImageByIDCallback = AddressOf Me.OnGetSurveyResultImageByIDCompleted
        End If
        Me.InvokeAsync(StringDecoder.ResolveString(-86018984), New Object() {surveyResultImageID, includeBytes}, Me._getSurveyResultImageByIDCallback, userState)
    End Sub
    
    Private Sub OnGetSurveyResultImageByIDCompleted(ByVal arg As Object)
        If (Not (Me._getSurveyResultImageByIDCompleted) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As ServiceCompletedHandler10 = Me._getSurveyResultImageByIDCompleted
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New SurveyResultImageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.fieldservice.example/GetSurveyResultImagesBySurveyResultID", RequestNamespace:="http://www.fieldservice.example/", ResponseNamespace:="http://www.fieldservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
    Public Function GetSurveyResultImagesBySurveyResultID(ByVal surveyResultId As Integer, ByVal includeBytes As Boolean) As RalbeVo.ws.SurveyResultImage()
        ' Takes surveyResultId then includeBytes. The argument array is typed Object, so nothing
        ' checks this order at compile time, and only the positional match with the attributed
        ' method's parameters keeps each value in its right element.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86018119), New Object() {surveyResultId, includeBytes})
        Return CType(results(0), RalbeVo.ws.SurveyResultImage())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetSurveyResultImagesBySurveyResultIDAsync(ByVal surveyResultId As Integer, ByVal includeBytes As Boolean)
        Me.GetSurveyResultImagesBySurveyResultIDAsync(surveyResultId, includeBytes, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetSurveyResultImagesBySurveyResultIDAsync(ByVal surveyResultId As Integer, ByVal includeBytes As Boolean, ByVal userState As Object)
        If (Me._getSurveyResultImagesBySurveyResultIDCallback Is Nothing) Then
            Me._getSurveyResultImagesBySurveyResultIDCallback = AddressOf Me.OnGetSurveyResultImagesBySurveyResultIDCompleted
        End If
        Me.InvokeAsync(StringDecoder.ResolveString(-86018119), New Object() {surveyResultId, includeBytes}, Me._getSurveyResultImagesBySurveyResultIDCallback, userState)
    End Sub
    
    Private Sub OnGetSurveyResultImagesBySurveyResultIDCompleted(ByVal arg As Object)
        If (Not (Me._getSurveyResultImagesBySurveyResultIDCompleted) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As ServiceCompletedHandler11 = Me._getSurveyResultImagesBySurveyResultIDCompleted
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New SurveyResultImagesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.fieldservice.example/GetFirstSurveyResultImageThumbnailBySurveyResultID", RequestNamespace:="http://www.fieldservice.example/", ResponseNamespace:="http://www.fieldservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
    Public Function GetFirstSurveyResultImageThumbnailBySurveyResultID(ByVal surveyResultId As Integer, ByVal dimensions As RalbeVo.ws.Size) As RalbeVo.ws.SurveyResultImage
        ' dimensions is a RalbeVo.ws.Size sent as the second element after the ID. The reply is a
        ' single SurveyResultImage cast from element 0.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86018171), New Object() {surveyResultId, dimensions})
        Return CType(results(0), RalbeVo.ws.SurveyResultImage)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetFirstSurveyResultImageThumbnailBySurveyResultIDAsync(ByVal surveyResultId As Integer, ByVal dimensions As RalbeVo.ws.Size)
        Me.GetFirstSurveyResultImageThumbnailBySurveyResultIDAsync(surveyResultId, dimensions, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetFirstSurveyResultImageThumbnailBySurveyResultIDAsync(ByVal surveyResultId As Integer, ByVal dimensions As RalbeVo.ws.Size, ByVal userState As Object)
        ' The cached callback field has a shorter name than the operation, but here it is assigned
        ' OnGetFirstSurveyResultImageThumbnailBySurveyResultIDCompleted.
        If (Me._getFirstSurveyResultImageThumbnailCallback Is Nothing) Then
            Me._getFirstSurveyResultImageThumbnailCallback = AddressOf Me.OnGetFirstSurveyResultImageThumbnailBySurveyResultIDCompleted
        End If
        Me.InvokeAsync(StringDecoder.ResolveString(-86018171), New Object() {surveyResultId, dimensions}, Me._getFirstSurveyResultImageThumbnailCallback, userState)
    End Sub
    
    Private Sub OnGetFirstSurveyResultImageThumbnailBySurveyResultIDCompleted(ByVal arg As Object)
        If (Not (Me._getFirstSurveyResultImageThumbnailCompleted) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As OperationCompletedHandler5 = Me._getFirstSurveyResultImageThumbnailCompleted
            If (Not (handler) Is Nothing) Then
                ' Wrapped in SurveyResultImageItemCompletedEventArgs and passed to the delegate in
                ' _getFirstSurveyResultImageThumbnailCompleted.
                handler.Invoke(Me, New SurveyResultImageItemCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.fieldservice.example/GetPrintTemplateForSync", RequestNamespace:="http://www.fieldservice.example/", ResponseNamespace:="http://www.fieldservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
    Public Function GetPrintTemplateForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As RalbeVo.ws.PrintTemplate()
        ' Same excludeList-plus-lastSync request shape as the other ForSync reads, with element 0
        ' cast to a PrintTemplate array.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86018084), New Object() {excludeList, lastSync})
        Return CType(results(0), RalbeVo.ws.PrintTemplate())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetPrintTemplateForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
        Me.GetPrintTemplateForSyncAsync(excludeList, lastSync, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetPrintTemplateForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
        If (Me._getPrintTemplateForSyncCallback Is Nothing) Then
            Me._getPrintTemplateForSyncCallback = AddressOf Me.OnGetPrintTemplateForSyncCompleted
        End If
        Me.InvokeAsync(StringDecoder.ResolveString(-86018084), New Object() {excludeList, lastSync}, Me._getPrintTemplateForSyncCallback, userState)
    End Sub
    
    Private Sub OnGetPrintTemplateForSyncCompleted(ByVal arg As Object)
        If (Not (Me._getPrintTemplateForSyncCompleted) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As OperationCompletedHandler176 = Me._getPrintTemplateForSyncCompleted
            If (Not (handler) Is Nothing) Then
                ' Uses GetPrintTemplatesCompletedEventArgs, with a plural name, delivered to
                ' OperationCompletedHandler176 delegates.
                handler.Invoke(Me, New GetPrintTemplatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.fieldservice.example/GetCustomFieldsForSync", RequestNamespace:="http://www.fieldservice.example/", ResponseNamespace:="http://www.fieldservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
    Public Function GetCustomFieldsForSync(ByVal excludeList() As Integer, ByVal lastSync As Date) As RalbeVo.ws.CustomFields()
        ' Element 0 is cast to a CustomFields array. A reply element of another type makes CType
        ' throw InvalidCastException here, after Invoke has already returned.
        Dim results() As Object = Me.Invoke(StringDecoder.ResolveString(-86018242), New Object() {excludeList, lastSync})
        Return CType(results(0), RalbeVo.ws.CustomFields())
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetCustomFieldsForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date)
        Me.GetCustomFieldsForSyncAsync(excludeList, lastSync, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetCustomFieldsForSyncAsync(ByVal excludeList() As Integer, ByVal lastSync As Date, ByVal userState As Object)
        If (Me._getCustomFieldsForSyncCallback Is Nothing) Then
            Me._getCustomFieldsForSyncCallback = AddressOf Me.OnGetCustomFieldsForSyncCompleted
        End If
        ' Shares its resolved name with GetCustomFieldsForSync. Changing one without the other
        ' would send the blocking and asynchronous paths to different web methods or make the name
        ' lookup fail.
        Me.InvokeAsync(StringDecoder.ResolveString(-86018242), New Object() {excludeList, lastSync}, Me._getCustomFieldsForSyncCallback, userState)
    End Sub
    
    Private Sub OnGetCustomFieldsForSyncCompleted(ByVal arg As Object)
        If (Not (Me._getCustomFieldsForSyncCompleted) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As OperationCompletedHandler168 = Me._getCustomFieldsForSyncCompleted
            If (Not (handler) Is Nothing) Then
                ' Nothing here catches exceptions, so an exception thrown by the handler escapes
                ' this method into the library's callback dispatch on the captured context.
                handler.Invoke(Me, New GetCustomFieldsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
End Class
