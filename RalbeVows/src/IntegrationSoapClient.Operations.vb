Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' The base class will not build a client without WebServiceBindingAttribute. Each operation
''' names its own request and response namespace, so the binding's namespace is only a default.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="IntegrationSoap", [Namespace]:="http://www.lanrivia.example/")>  _
Partial Public NotInheritable Class IntegrationSoapClient
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    Private authenticationValueField As Authentication
    
    ''' <summary>
    ''' Event slots Operation35..48Completed of the first part, under the names the part with
    ''' GetDiscountsForSync .. UpdateOrderAndUpdateItemStockForSync raises them by.
    ''' </summary>
    Public Event GetDiscountsForSyncCompleted As ServiceCompletedHandler21
    Public Event GetDiscountItemsForSyncCompleted As ServiceCompletedHandler19
    Public Event GetDiscountItemCustomFieldsForSyncCompleted As ServiceCompletedHandler04
    Public Event ShouldUserRebuildCompleted As OperationCompletedHandler76
    Public Event UpdateCustomerForSyncCompleted As OperationCompletedHandler183
    Public Event UpdateAddressForSyncCompleted As OperationCompletedHandler141
    Public Event UpdateItemLocationForSyncCompleted As OperationCompletedHandler2
    Public Event UpdateItemCategoryForSyncCompleted As OperationCompletedHandler203
    Public Event UpdateItemForSyncCompleted As ServiceCompletedHandler16
    Public Event UpdateItemForSyncWithInStockCountCompleted As ServiceCompletedHandler17
    Public Event UpdateItemInStockCompleted As ServiceCompletedHandler33
    Public Event UpdateItemImageForSyncCompleted As ServiceCompletedHandler32
    Public Event UpdateOrderForSyncCompleted As OperationCompletedHandler79
    Public Event UpdateOrderAndUpdateItemStockForSyncCompleted As OperationCompletedHandler61
    
    ''' <summary>
    ''' Completion handler of InsertItemStockHistory (slot Operation64Completed).
    ''' </summary>
    Private _insertItemStockHistoryCompletedHandler As OperationCompletedHandler180
    
    '''<remarks/>
    Public Sub New()
        MyBase.New
        Me.Url = Global.RalbeVo.ws.My.MySettings.Default.JobSync_MYOB_ws_Integration
    End Sub
    
    '''<remarks/>
    Public Function GetServiceUrl() As String
        Return Me.Url
    End Function
    
    ''' <summary>
    ''' Sent as the SOAP header of every operation that names it; Nothing sends no header.
    ''' </summary>
    Public Property AuthenticationValue() As Authentication
        Get
            Return Me.authenticationValueField
        End Get
        Set
            Me.authenticationValueField = value
        End Set
    End Property
    
    Private Sub OnInsertItemStockHistoryCompleted(ByVal arg As Object)
        If (Not (Me._insertItemStockHistoryCompletedHandler) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            Dim handler As OperationCompletedHandler180 = Me._insertItemStockHistoryCompletedHandler
            If (Not (handler) Is Nothing) Then
                handler.Invoke(Me, New CountOrdersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/GetCompanyIDByCredentials", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetCompanyIDByCredentials(ByVal UserName As String, ByVal PasswordHash As String) As Integer
        Dim results() As Object = Me.Invoke("GetCompanyIDByCredentials", New Object() {UserName, PasswordHash})
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/TestConnection", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function TestConnection(ByVal UserName As String, ByVal PasswordHash As String, ByVal CompanyID As Integer) As Integer
        Dim results() As Object = Me.Invoke("TestConnection", New Object() {UserName, PasswordHash, CompanyID})
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/TestIntegration", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function TestIntegration(ByVal IntegrationName As String) As Boolean
        Dim results() As Object = Me.Invoke("TestIntegration", New Object() {IntegrationName})
        Return CType(results(0),Boolean)
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/InsertLog", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub InsertLog(ByVal Caption As String, ByVal Message As String, ByVal ComputerName As String, ByVal UserID As Integer)
        Me.Invoke("InsertLog", New Object() {Caption, Message, ComputerName, UserID})
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/GetOrderStatuses", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetOrderStatuses() As OrderStatus()
        Dim results() As Object = Me.Invoke("GetOrderStatuses", New Object(-1) {})
        Return CType(results(0),OrderStatus())
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/GetOrderTypes", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetOrderTypes() As OrderType()
        Dim results() As Object = Me.Invoke("GetOrderTypes", New Object(-1) {})
        Return CType(results(0),OrderType())
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/GetPaymentMethods", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetPaymentMethods() As PaymentMethod()
        Dim results() As Object = Me.Invoke("GetPaymentMethods", New Object(-1) {})
        Return CType(results(0),PaymentMethod())
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/GetUsers", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUsers() As User()
        Dim results() As Object = Me.Invoke("GetUsers", New Object(-1) {})
        Return CType(results(0),User())
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/GetPaymentTerms", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetPaymentTerms() As PaymentTerms()
        Dim results() As Object = Me.Invoke("GetPaymentTerms", New Object(-1) {})
        Return CType(results(0),PaymentTerms())
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/GetItems", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetItems() As Item()
        Dim results() As Object = Me.Invoke("GetItems", New Object(-1) {})
        Return CType(results(0),Item())
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/GetItemLocations", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetItemLocations() As ItemLocation()
        Dim results() As Object = Me.Invoke("GetItemLocations", New Object(-1) {})
        Return CType(results(0),ItemLocation())
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/GetTaxCodes", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTaxCodes() As TaxCode()
        Dim results() As Object = Me.Invoke("GetTaxCodes", New Object(-1) {})
        Return CType(results(0),TaxCode())
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/GetCompany", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetCompany() As Company()
        Dim results() As Object = Me.Invoke("GetCompany", New Object(-1) {})
        Return CType(results(0),Company())
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/GetItemByID", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetItemByID(ByVal ItemID As Integer) As Item
        Dim results() As Object = Me.Invoke("GetItemByID", New Object() {ItemID})
        Return CType(results(0),Item)
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/GetItemByRemote_Code", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetItemByRemote_Code(ByVal Remote_Code As String) As Item
        Dim results() As Object = Me.Invoke("GetItemByRemote_Code", New Object() {Remote_Code})
        Return CType(results(0),Item)
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/GetItemIn_StockTotal", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetItemIn_StockTotal(ByVal ItemID As Integer) As Double
        Dim results() As Object = Me.Invoke("GetItemIn_StockTotal", New Object() {ItemID})
        Return CType(results(0),Double)
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/GetItemCategoryByName", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetItemCategoryByName(ByVal Name As String) As ItemCategory
        Dim results() As Object = Me.Invoke("GetItemCategoryByName", New Object() {Name})
        Return CType(results(0),ItemCategory)
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/GetTaxCodeByID", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTaxCodeByID(ByVal TaxCodeID As Integer) As TaxCode
        Dim results() As Object = Me.Invoke("GetTaxCodeByID", New Object() {TaxCodeID})
        Return CType(results(0),TaxCode)
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/GetOrderByID", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetOrderByID(ByVal OrderID As Integer) As Order
        Dim results() As Object = Me.Invoke("GetOrderByID", New Object() {OrderID})
        Return CType(results(0),Order)
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/GetOrderByRemote_Code", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetOrderByRemote_Code(ByVal Remote_Code As String) As Order
        Dim results() As Object = Me.Invoke("GetOrderByRemote_Code", New Object() {Remote_Code})
        Return CType(results(0),Order)
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/GetOrdersByOrderTypeIDAndOrderStatusID", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetOrdersByOrderTypeIDAndOrderStatusID(ByVal OrderTypeIDs() As Integer, ByVal OrderStatusID As Integer, ByVal Flag1 As Boolean, ByVal Flag2 As Boolean) As Order()
        Dim results() As Object = Me.Invoke("GetOrdersByOrderTypeIDAndOrderStatusID", New Object() {OrderTypeIDs, OrderStatusID, Flag1, Flag2})
        Return CType(results(0),Order())
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/GetCustomerByRemote_Code", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetCustomerByRemote_Code(ByVal Remote_Code As String) As Customer
        Dim results() As Object = Me.Invoke("GetCustomerByRemote_Code", New Object() {Remote_Code})
        Return CType(results(0),Customer)
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/GetCustomerByID", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetCustomerByID(ByVal CustomerID As Integer) As Customer
        Dim results() As Object = Me.Invoke("GetCustomerByID", New Object() {CustomerID})
        Return CType(results(0),Customer)
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/GetDefaultShippingAddressForCustomer", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetDefaultShippingAddressForCustomer(ByVal CustomerID As Integer) As Address
        Dim results() As Object = Me.Invoke("GetDefaultShippingAddressForCustomer", New Object() {CustomerID})
        Return CType(results(0),Address)
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/GetAddressesForCustomer", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetAddressesForCustomer(ByVal CustomerID As Integer) As Address()
        Dim results() As Object = Me.Invoke("GetAddressesForCustomer", New Object() {CustomerID})
        Return CType(results(0),Address())
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/GetDiscounts", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetDiscounts(ByVal Flag As Boolean) As Discount()
        Dim results() As Object = Me.Invoke("GetDiscounts", New Object() {Flag})
        Return CType(results(0),Discount())
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/GetDiscountByRemote_Code", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetDiscountByRemote_Code(ByVal Remote_Code As String) As Discount
        Dim results() As Object = Me.Invoke("GetDiscountByRemote_Code", New Object() {Remote_Code})
        Return CType(results(0),Discount)
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/InsertCustomer", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function InsertCustomer(ByVal Customer As Customer) As Integer
        Dim results() As Object = Me.Invoke("InsertCustomer", New Object() {Customer})
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/InsertOrder", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function InsertOrder(ByVal Order As Order) As Order
        Dim results() As Object = Me.Invoke("InsertOrder", New Object() {Order})
        Return CType(results(0),Order)
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/InsertItem", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function InsertItem(ByVal Item As Item) As Integer
        Dim results() As Object = Me.Invoke("InsertItem", New Object() {Item})
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/InsertTaxCode", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function InsertTaxCode(ByVal TaxCode As TaxCode) As Integer
        Dim results() As Object = Me.Invoke("InsertTaxCode", New Object() {TaxCode})
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/InsertItemCategory", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function InsertItemCategory(ByVal ItemCategory As ItemCategory) As Integer
        Dim results() As Object = Me.Invoke("InsertItemCategory", New Object() {ItemCategory})
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/InsertPaymentTerms", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function InsertPaymentTerms(ByVal PaymentTerms As PaymentTerms) As Integer
        Dim results() As Object = Me.Invoke("InsertPaymentTerms", New Object() {PaymentTerms})
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/InsertAddress", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function InsertAddress(ByVal Address As Address) As Integer
        Dim results() As Object = Me.Invoke("InsertAddress", New Object() {Address})
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/InsertDiscount", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function InsertDiscount(ByVal Discount As Discount) As Integer
        Dim results() As Object = Me.Invoke("InsertDiscount", New Object() {Discount})
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/InsertEmail", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function InsertEmail(ByVal Email As Email) As Integer
        Dim results() As Object = Me.Invoke("InsertEmail", New Object() {Email})
        Return CType(results(0),Integer)
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/UpdateCustomer", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UpdateCustomer(ByVal Customer As Customer) As Boolean
        Dim results() As Object = Me.Invoke("UpdateCustomer", New Object() {Customer})
        Return CType(results(0),Boolean)
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/UpdateAddress", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UpdateAddress(ByVal Address As Address) As Boolean
        Dim results() As Object = Me.Invoke("UpdateAddress", New Object() {Address})
        Return CType(results(0),Boolean)
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/UpdateItem", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UpdateItem(ByVal Item As Item) As Boolean
        Dim results() As Object = Me.Invoke("UpdateItem", New Object() {Item})
        Return CType(results(0),Boolean)
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/UpdateTaxCode", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UpdateTaxCode(ByVal TaxCode As TaxCode) As Boolean
        Dim results() As Object = Me.Invoke("UpdateTaxCode", New Object() {TaxCode})
        Return CType(results(0),Boolean)
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/UpdateDiscount", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UpdateDiscount(ByVal Discount As Discount) As Boolean
        Dim results() As Object = Me.Invoke("UpdateDiscount", New Object() {Discount})
        Return CType(results(0),Boolean)
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/UpdateOrder", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UpdateOrder(ByVal Order As Order) As Order
        Dim results() As Object = Me.Invoke("UpdateOrder", New Object() {Order})
        Return CType(results(0),Order)
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/UpdateOrderAndUpdateItemStock", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UpdateOrderAndUpdateItemStock(ByVal Order As Order) As Order
        Dim results() As Object = Me.Invoke("UpdateOrderAndUpdateItemStock", New Object() {Order})
        Return CType(results(0),Order)
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/SetRelatedItemIDs", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub SetRelatedItemIDs(ByVal ItemIDs() As Integer)
        Me.Invoke("SetRelatedItemIDs", New Object() {ItemIDs})
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/SetItemStatusByByRemote_Codes", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub SetItemStatusByByRemote_Codes(ByVal Remote_Codes() As String, ByVal Status As Integer, ByVal Flag As Boolean)
        Me.Invoke("SetItemStatusByByRemote_Codes", New Object() {Remote_Codes, Status, Flag})
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.lanrivia.example/SetCustomerStatusByByRemote_Codes", RequestNamespace:="http://www.lanrivia.example/", ResponseNamespace:="http://www.lanrivia.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub SetCustomerStatusByByRemote_Codes(ByVal Remote_Codes() As String, ByVal Status As Integer, ByVal Flag As Boolean)
        Me.Invoke("SetCustomerStatusByByRemote_Codes", New Object() {Remote_Codes, Status, Flag})
    End Sub
End Class
