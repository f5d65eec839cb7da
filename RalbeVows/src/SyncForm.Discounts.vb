#Region " Imports "

Imports System.Data.Odbc

#End Region

Partial Public NotInheritable Class SyncForm
    Inherits Form


#Region " Variables "


#End Region

#Region " Functions & Procedures "

#Region " Discounts "

#Region " Rules "

    Private Sub ApplyDiscountToItems(ByRef discount As RalbeVo.ws.Discount, ByVal customerId As Integer, ByVal itemId As Integer, ByVal taxCode As RalbeVo.ws.TaxCode)

        Dim cmd As OdbcCommand = AppHelpers.Session.GetDbConnection().CreateCommand
        With cmd
            .CommandText = StringDecoder.ResolveString(-86046954) & discount.Remote_Code & StringDecoder.ResolveString(-86046868) & CStr(customerId) & StringDecoder.ResolveString(-86046906)
        End With


        Dim tmpListDiscountItems As List(Of RalbeVo.ws.DiscountItem) = New List(Of RalbeVo.ws.DiscountItem)
        Dim dr As OdbcDataReader = Nothing
        Try
        dr = cmd.ExecuteReader

        Dim fila As Integer = Nothing
        For fila = 0 To discount.DiscountItems.Length - 1 'discounts 
            If discount.DiscountItems(fila).ItemID = itemId Then
                discount.DiscountItems(fila).Status = 1
            End If
        Next


        Dim tmpListId As List(Of Integer) = New List(Of Integer)

        Do While dr.Read

            If Not (dr.Item(StringDecoder.ResolveString(-86047072)) > 1 And dr.Item(StringDecoder.ResolveString(-86047084)) = 0) Then

                Dim discountItem As RalbeVo.ws.DiscountItem = Nothing

                Dim i As Integer = 0
                For i = 0 To discount.DiscountItems.Length - 1 'discounts
                    If discount.DiscountItems(i).ItemID = itemId And discount.DiscountItems(i).Remote_Code = dr.Item(StringDecoder.ResolveString(-86047072)) Then

                        If Not tmpListId.Contains(discount.DiscountItems(i).ID) Then
                            discountItem = discount.DiscountItems(i)
                            tmpListId.Add(discountItem.ID)
                            GoTo siguiente
                        End If

                    End If
                Next
siguiente:
                If discountItem Is Nothing Then
                    discountItem = New RalbeVo.ws.DiscountItem
                    tmpListDiscountItems.Add(discountItem)
                End If

                With discountItem
                    .Remote_Code = dr.Item(StringDecoder.ResolveString(-86047072))
                    .Use_Related_Items = True
                    .ItemID = itemId
                    .Status = False
                    .Discount_Type = RalbeVo.ws.Discount_Type.ByPriceChange
                    .Customer_Discount_Group = discount.Remote_Code
                    Dim discountValue As Double = dr.Item(StringDecoder.ResolveString(-86046990))
                    If dr.Item(StringDecoder.ResolveString(-86047001)) = StringDecoder.ResolveString(-86044484) Then
                        discountValue = ExcludeTax(discountValue, taxCode.Percentage)
                    End If
                    .Discount_Value = Decimal.Round(CDec(discountValue), 2, MidpointRounding.AwayFromZero)

                    If dr.Item(StringDecoder.ResolveString(-86047072)) > 1 Then 'break
                        .Quantity = dr.Item(StringDecoder.ResolveString(-86047084)) + 1
                    Else
                        .Quantity = 0
                    End If

                End With

            End If
        Loop
        Finally
            If dr IsNot Nothing Then dr.Close()
            cmd.Dispose()
        End Try

        Dim listaTmp As List(Of RalbeVo.ws.DiscountItem) = New List(Of RalbeVo.ws.DiscountItem)
        listaTmp.AddRange(discount.DiscountItems)
        listaTmp.AddRange(tmpListDiscountItems.ToArray)
        discount.DiscountItems = listaTmp.ToArray


    End Sub

#End Region

#Region " Discounts General "

    Private Function CopyDiscount(ByVal source As RalbeVo.ws.Discount) As RalbeVo.ws.Discount

        Dim mysb As New RalbeVo.ws.Discount
        With mysb
            .Finish_Date = source.Finish_Date
            .ID = source.ID
            .Modified = source.Modified
            .Name = source.Name
            .Remote_Code = source.Remote_Code
            .Start_Date = source.Start_Date
            .Status = source.Status
        End With

        If source.DiscountItems.Length > 0 Then

            Dim listItems As New List(Of RalbeVo.ws.DiscountItem)

            For i As Integer = 0 To source.DiscountItems.Length - 1 'discounts

                Dim di As New RalbeVo.ws.DiscountItem

                With di
                    .Customer_Discount_Group = source.DiscountItems(i).Customer_Discount_Group
                    .CustomerID = source.DiscountItems(i).CustomerID
                    .Discount_Type = source.DiscountItems(i).Discount_Type
                    .Discount_Value = source.DiscountItems(i).Discount_Value
                    .DiscountID = source.DiscountItems(i).DiscountID
                    .ID = source.DiscountItems(i).ID
                    .ItemCategoryID = source.DiscountItems(i).ItemCategoryID
                    .ItemID = source.DiscountItems(i).ItemID
                    .Max_Quantity = source.DiscountItems(i).Max_Quantity
                    .Modified = source.DiscountItems(i).Modified
                    .Quantity = source.DiscountItems(i).Quantity
                    .Remote_Code = source.DiscountItems(i).Remote_Code
                    .Status = source.DiscountItems(i).Status
                    .Use_Related_Items = source.DiscountItems(i).Use_Related_Items

                End With


                listItems.Add(di)
            Next

            mysb.DiscountItems = listItems.ToArray
        End If

        Return mysb
    End Function

    Private Sub RemoveUnchangedItems(ByRef original As RalbeVo.ws.Discount, ByRef updated As RalbeVo.ws.Discount)
        Dim t As New List(Of RalbeVo.ws.DiscountItem)
        t.AddRange(updated.DiscountItems)

        For i As Integer = t.Count - 1 To 0 Step -1

            If t(i).ID = 0 Then
            Else

                For j As Integer = 0 To original.DiscountItems.Length - 1
                    If original.DiscountItems(j).ID = t(i).ID Then
                        If original.DiscountItems(j).Customer_Discount_Group <> t(i).Customer_Discount_Group Then
                            Exit For
                        ElseIf original.DiscountItems(j).CustomerID <> t(i).CustomerID Then
                            Exit For
                        ElseIf original.DiscountItems(j).Discount_Type <> t(i).Discount_Type Then
                            Exit For
                        ElseIf original.DiscountItems(j).Discount_Value <> t(i).Discount_Value Then
                            Exit For
                        ElseIf original.DiscountItems(j).DiscountID <> t(i).DiscountID Then
                            Exit For
                        ElseIf original.DiscountItems(j).ItemCategoryID <> t(i).ItemCategoryID Then
                            Exit For
                        ElseIf original.DiscountItems(j).ItemID <> t(i).ItemID Then
                            Exit For
                        ElseIf original.DiscountItems(j).Max_Quantity <> t(i).Max_Quantity Then
                            Exit For
                        ElseIf original.DiscountItems(j).Modified <> t(i).Modified Then
                            Exit For
                        ElseIf original.DiscountItems(j).Quantity <> t(i).Quantity Then
                            Exit For
                        ElseIf original.DiscountItems(j).Remote_Code <> t(i).Remote_Code Then
                            Exit For
                        ElseIf original.DiscountItems(j).Status <> t(i).Status Then
                            Exit For
                        ElseIf original.DiscountItems(j).Use_Related_Items <> t(i).Use_Related_Items Then
                            Exit For
                        End If

                        t.RemoveAt(i)
                        Exit For
                    End If

                Next

            End If

        Next

        updated.DiscountItems = t.ToArray
    End Sub

#End Region

#End Region

#End Region

#Region "Miscellaneous"


    Private Function FindTaxCode(ByRef taxCodes() As RalbeVo.ws.TaxCode, ByVal remoteCode As String) As RalbeVo.ws.TaxCode

        If taxCodes Is Nothing OrElse taxCodes.Length = 0 Then Return Nothing

        For zas = 0 To taxCodes.Length - 1
            If taxCodes(zas).Remote_Code = remoteCode Then
                Return taxCodes(zas)
            End If
        Next

        Return Nothing

    End Function


#End Region

#Region "Ubicacions"

    Private Function GetOtherItemLocationIds(ByVal excludedLocationId As Integer) As List(Of Integer)

        Dim tmp As New List(Of Integer)
        Dim arrIL() As RalbeVo.ws.ItemLocation = AppHelpers.Store.GetClient().GetItemLocations

        For x = 0 To arrIL.Length - 1

            Dim i As RalbeVo.ws.ItemLocation = arrIL(x)

            If i.ID = excludedLocationId Then Continue For

            tmp.Add(i.ID)
        Next

        Return tmp
    End Function

#End Region



End Class
