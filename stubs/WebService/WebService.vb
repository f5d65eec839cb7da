' Stands in for the online job-management SOAP service that IntegrationSoapClient calls (SOAP 1.1,
' document/literal, wrapped), with only the operations the program calls. Records are kept as XML
' elements named after their type, in a data file that is loaded at start and written back after each
' change, so a run can read what a job did. Any plain GET is answered with 200, so the program's
' online check passes when http_proxy points here.
' Start: mono WebService.exe [port, default 8088] [data file, default data.xml]
Module WebService

    ReadOnly Soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    ReadOnly Xsi As XNamespace = "http://www.w3.org/2001/XMLSchema-instance"

    ' Operation, kind, record type, then what the kind needs:
    '   List, Get  Field...          the records whose fields equal the parameters in order; Field=text is a
    '                                fixed value, "-" skips a parameter, a list parameter matches any of its items
    '   Value      Result Field...   the Result field of the first match, 0 when none
    '   Exists     Field...          true when a record matches
    '   Insert     int|object|void   stores the object parameter (or all parameters) under a new ID
    '   Update     boolean|object [stock|related]   replaces the record with the same ID
    ' Operations on Login records need no Authentication header; every other one does.
    Const OpTable As String = "
GetCompanyIDByCredentials Value Login CompanyID UserName PasswordHash
TestConnection Value Login UserID UserName PasswordHash CompanyID
TestIntegration Exists Integration Name
InsertLog Insert Log void
GetOrderStatuses List OrderStatus
GetOrderTypes List OrderType
GetPaymentMethods List PaymentMethod
GetUsers List User
GetPaymentTerms List PaymentTerms
GetItems List Item
GetItemLocations List ItemLocation
GetTaxCodes List TaxCode
GetCompany List Company
GetDiscounts List Discount -
GetAddressesForCustomer List Address CustomerID
GetOrdersByOrderTypeIDAndOrderStatusID List Order OrderTypeID JobStatusID
GetItemByID Get Item ID
GetItemByRemote_Code Get Item Remote_Code
GetItemCategoryByName Get ItemCategory Name
GetTaxCodeByID Get TaxCode ID
GetOrderByID Get Order ID
GetOrderByRemote_Code Get Order Remote_Code
GetCustomerByID Get Customer ID
GetCustomerByRemote_Code Get Customer Remote_Code
GetDefaultShippingAddressForCustomer Get Address CustomerID Address_Type=Delivery IsDefault=true
GetDiscountByRemote_Code Get Discount Remote_Code
GetItemIn_StockTotal Value Item In_Stock ID
InsertCustomer Insert Customer int
InsertAddress Insert Address int
InsertPaymentTerms Insert PaymentTerms int
InsertItem Insert Item int
InsertItemCategory Insert ItemCategory int
InsertTaxCode Insert TaxCode int
InsertItemStockHistory Insert ItemStockHistory int
InsertDiscount Insert Discount int
InsertEmail Insert Email int
InsertOrder Insert Order object
SetRelatedItemIDs Insert RelatedItems void
UpdateCustomer Update Customer boolean
UpdateAddress Update Address boolean
UpdateItem Update Item boolean
UpdateItemAndRelatedItems Update Item boolean related
UpdateTaxCode Update TaxCode boolean
UpdateDiscount Update Discount boolean
UpdateOrder Update Order object
UpdateOrderAndUpdateItemStock Update Order object stock"

    ' Parent type, list field, child type: the children are records of their own that point to their
    ' parent by <parent type>ID, and are put into the list whenever the parent is answered.
    ReadOnly Links()() As String = {New String() {"Order", "OrderItems", "OrderItem"}, New String() {"Order", "OrderPayments", "OrderPayment"},
        New String() {"Customer", "Addresses", "Address"}, New String() {"Discount", "DiscountItems", "DiscountItem"}}

    ' An item keeps these fields when a related item is updated.
    ReadOnly PerLocation() As String = {"ID", "ItemLocationID", "ItemLocationName", "In_Stock"}

    Private ReadOnly Ops As New Dictionary(Of String, String())
    Private DataPath As String
    Private Data As XElement

    Sub Main(ByVal args() As String)
        Dim port As String = If(args.Length > 0, args(0), "8088")
        DataPath = IO.Path.GetFullPath(If(args.Length > 1, args(1), "data.xml"))
        Data = XElement.Load(DataPath)
        For Each line As String In OpTable.Split(ChrW(10))
            Dim parts() As String = line.Trim().Split(" "c)
            If parts.Length > 2 Then Ops(parts(0)) = parts
        Next

        Dim listener As New HttpListener()
        ' Any host name: the online check comes as a proxy request for another host, which a
        ' 127.0.0.1 prefix would refuse. Only this machine is answered.
        listener.Prefixes.Add("http://*:" & port & "/")
        listener.Start()
        Console.WriteLine("Listening on http://127.0.0.1:" & port & "/ with " & DataPath)
        Do
            Answer(listener.GetContext())
        Loop
    End Sub

    Private Sub Answer(ByVal context As HttpListenerContext)
        Dim line As String = context.Request.HttpMethod & " " & context.Request.RawUrl
        Dim reply As String = "OK"
        If Not IPAddress.IsLoopback(context.Request.RemoteEndPoint.Address) Then
            context.Response.StatusCode = 403
        ElseIf context.Request.HttpMethod = "POST" Then
            Dim body As XElement
            Try
                Dim envelope As XElement = XElement.Load(context.Request.InputStream)
                Dim op As XElement = envelope.Element(Soap + "Body").Elements().First()
                line = op.Name.LocalName
                body = Invoke(op, envelope.Element(Soap + "Header"))
            Catch ex As Exception
                context.Response.StatusCode = 500
                body = New XElement(Soap + "Fault", New XElement("faultcode", "soap:Server"), New XElement("faultstring", ex.Message), New XElement("detail"))
                line &= " -> fault: " & ex.Message
            End Try
            reply = "<?xml version=""1.0"" encoding=""utf-8""?>" & New XElement(Soap + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", Soap.NamespaceName),
                New XAttribute(XNamespace.Xmlns + "xsi", Xsi.NamespaceName), New XElement(Soap + "Body", body)).ToString(SaveOptions.DisableFormatting)
            context.Response.ContentType = "text/xml; charset=utf-8"
        End If
        Console.WriteLine(line)
        Dim bytes() As Byte = System.Text.Encoding.UTF8.GetBytes(reply)
        context.Response.ContentLength64 = bytes.Length
        context.Response.OutputStream.Write(bytes, 0, bytes.Length)
        context.Response.Close()
    End Sub

    ' Does the operation's work and returns its <OpResponse>, in the request's namespace.
    Private Function Invoke(ByVal op As XElement, ByVal header As XElement) As XElement
        Dim name As String = op.Name.LocalName
        If Not Ops.ContainsKey(name) Then Throw New InvalidOperationException("Unknown operation " & name)
        Dim spec() As String = Ops(name)
        Dim kind As String = spec(1), type As String = spec(2)
        Dim args As List(Of XElement) = op.Elements().ToList()
        If type <> "Login" Then CheckLogin(header)

        Dim result As Object = Nothing
        Select Case kind
            Case "List"
                result = Find(type, spec.Skip(3), args).Select(AddressOf Expand).ToList()
            Case "Get"
                result = Find(type, spec.Skip(3), args).Select(AddressOf Expand).FirstOrDefault()
            Case "Value"
                Dim found As XElement = Find(type, spec.Skip(4), args).FirstOrDefault()
                result = If(found Is Nothing OrElse Field(found, spec(3)) = "", "0", Field(found, spec(3)))
            Case "Exists"
                result = If(Find(type, spec.Skip(3), args).Any(), "true", "false")
            Case "Insert"
                Dim record As XElement = Store(type, If(args.Count > 0 AndAlso args(0).HasElements, args(0), op), Nothing)
                If spec(3) = "int" Then result = Field(record, "ID")
                If spec(3) = "object" Then result = Expand(record)
            Case "Update"
                Dim id As String = Field(args(0), "ID")
                Dim old As XElement = Records(type).FirstOrDefault(Function(r) Field(r, "ID") = id)
                If old Is Nothing Then Throw New ArgumentException("No " & type & " with ID " & id)
                If spec.Contains("stock") Then MoveStock(id, 1)
                Dim record As XElement = Store(type, args(0), old)
                If spec.Contains("stock") Then MoveStock(id, -1)
                If spec.Contains("related") Then UpdateRelated(record)
                result = If(spec(3) = "boolean", CObj("true"), Expand(record))
        End Select
        If kind = "Insert" OrElse kind = "Update" Then Data.Save(DataPath)

        Dim response As New XElement(op.Name.Namespace + (name & "Response"))
        Dim resultName As XName = op.Name.Namespace + (name & "Result")
        If TypeOf result Is String Then response.Add(New XElement(resultName, result))
        If TypeOf result Is XElement Then response.Add(New XElement(resultName, DirectCast(result, XElement).Elements()))
        If TypeOf result Is List(Of XElement) Then
            response.Add(New XElement(resultName, From r In DirectCast(result, List(Of XElement)) Select New XElement(op.Name.Namespace + type, r.Elements())))
        End If
        Return response
    End Function

    Private Sub CheckLogin(ByVal header As XElement)
        Dim auth As XElement = If(header Is Nothing, Nothing, header.Elements().FirstOrDefault(Function(e) e.Name.LocalName = "Authentication"))
        If auth Is Nothing OrElse Not Records("Login").Any(Function(l) Field(l, "UserID") = Field(auth, "UserID") AndAlso
                Field(l, "CompanyID") = Field(auth, "CompanyID") AndAlso Field(l, "PasswordHash") = Field(auth, "PasswordHash")) Then
            Throw New UnauthorizedAccessException("The Authentication header does not match a user")
        End If
    End Sub

    Private Function Records(ByVal type As String) As IEnumerable(Of XElement)
        Return Data.Elements().Where(Function(r) r.Name.LocalName = type)
    End Function

    Private Function Find(ByVal type As String, ByVal fields As IEnumerable(Of String), ByVal args As List(Of XElement)) As List(Of XElement)
        Dim found As List(Of XElement) = Records(type).ToList()
        Dim i As Integer = 0
        For Each f As String In fields
            Dim name As String = f.Split("="c)(0)
            Dim wanted() As String
            If f.Contains("=") Then
                wanted = {f.Split("="c)(1)}
            Else
                wanted = Values(args(i))
                i += 1
            End If
            If name <> "-" Then found = found.Where(Function(r) wanted.Contains(Field(r, name))).ToList()
        Next
        Return found
    End Function

    ' A parameter's value, or the items of a list parameter.
    Private Function Values(ByVal arg As XElement) As String()
        If arg.HasElements Then Return arg.Elements().Select(Function(e) e.Value).ToArray()
        Return {arg.Value}
    End Function

    Private Function Field(ByVal record As XElement, ByVal name As String) As String
        Dim e As XElement = record.Elements().FirstOrDefault(Function(x) x.Name.LocalName = name)
        Return If(e Is Nothing, "", e.Value)
    End Function

    Private Sub SetField(ByVal record As XElement, ByVal name As String, ByVal value As String)
        Dim e As XElement = record.Elements().FirstOrDefault(Function(x) x.Name.LocalName = name)
        If e Is Nothing Then
            e = New XElement(FieldNamespace(record) + name)
            record.Add(e)
        End If
        e.SetAttributeValue(Xsi + "nil", Nothing)
        e.Value = value
    End Sub

    Private Function FieldNamespace(ByVal record As XElement) As XNamespace
        Return If(record.HasElements, record.Elements().First().Name.Namespace, record.Name.Namespace)
    End Function

    ' Copies an object element as a record of the type; it keeps its ID unless that is 0 or taken.
    ' The items of its linked lists become records of their own.
    Private Function Store(ByVal type As String, ByVal source As XElement, ByVal old As XElement) As XElement
        Dim record As New XElement(FieldNamespace(source) + type, source.Elements())
        record.DescendantsAndSelf().Attributes().Where(Function(a) a.IsNamespaceDeclaration).Remove()
        If old IsNot Nothing Then
            old.ReplaceWith(record)
        Else
            Dim id As String = Field(record, "ID")
            If Val(id) = 0 OrElse Records(type).Any(Function(r) Field(r, "ID") = id) Then
                SetField(record, "ID", CStr(Records(type).Select(Function(r) CInt(Val(Field(r, "ID")))).DefaultIfEmpty(0).Max() + 1))
            End If
            Dim last As XElement = Records(type).LastOrDefault()
            If last Is Nothing Then Data.Add(record) Else last.AddAfterSelf(record)
        End If

        For Each link() As String In Links.Where(Function(l) l(0) = type)
            Dim list As XElement = record.Elements().FirstOrDefault(Function(e) e.Name.LocalName = link(1))
            If list Is Nothing Then Continue For
            Records(link(2)).Where(Function(r) Field(r, type & "ID") = Field(record, "ID")).Remove()
            For Each child As XElement In list.Elements().ToList()
                SetField(child, type & "ID", Field(record, "ID"))
                Store(link(2), child, Nothing)
            Next
            list.Remove()
        Next
        Return record
    End Function

    ' A copy of the record with its linked lists filled in. A customer's sales people are a list too, empty
    ' when it has none.
    Private Function Expand(ByVal record As XElement) As XElement
        Dim copy As New XElement(record)
        If record.Name.LocalName = "Customer" AndAlso Not copy.Elements().Any(Function(e) e.Name.LocalName = "JSUserID") Then
            copy.Add(New XElement(FieldNamespace(record) + "JSUserID"))
        End If
        For Each link() As String In Links.Where(Function(l) l(0) = record.Name.LocalName)
            Dim ns As XNamespace = FieldNamespace(record)
            copy.Add(New XElement(ns + link(1), From r In Records(link(2)) Where Field(r, link(0) & "ID") = Field(record, "ID")
                                               Select New XElement(ns + link(2), r.Elements())))
        Next
        Return copy
    End Function

    ' Adds (sign 1) or takes (sign -1) the quantities of an order's lines to or from their items' stock.
    Private Sub MoveStock(ByVal orderId As String, ByVal sign As Integer)
        For Each line As XElement In Records("OrderItem").Where(Function(r) Field(r, "OrderID") = orderId).ToList()
            Dim item As XElement = Records("Item").FirstOrDefault(Function(r) Field(r, "ID") = Field(line, "ItemID"))
            If item IsNot Nothing Then
                SetField(item, "In_Stock", CDec(Val(Field(item, "In_Stock")) + sign * Val(Field(line, "Quantity"))).ToString(Globalization.CultureInfo.InvariantCulture))
            End If
        Next
    End Sub

    ' Items set related by SetRelatedItemIDs take the updated item's fields, except their own per-location ones.
    Private Sub UpdateRelated(ByVal record As XElement)
        Dim id As String = Field(record, "ID")
        For Each group As XElement In Records("RelatedItems").Where(Function(g) g.Elements().Any(Function(e) e.Name.LocalName = "int" AndAlso e.Value = id)).ToList()
            Dim members() As String = group.Elements().Where(Function(e) e.Name.LocalName = "int").Select(Function(e) e.Value).ToArray()
            For Each other As XElement In Records("Item").Where(Function(r) members.Contains(Field(r, "ID")) AndAlso Field(r, "ID") <> id).ToList()
                Dim copy As New XElement(record)
                copy.Elements().Where(Function(e) PerLocation.Contains(e.Name.LocalName)).Remove()
                copy.Add(other.Elements().Where(Function(e) PerLocation.Contains(e.Name.LocalName)))
                other.ReplaceWith(copy)
            Next
        Next
    End Sub
End Module
