' Stand-in: further business methods the data services call (receipts and cards, customers and their
' addresses, order lines and collections), each doing its plain work on the stand-in database. Cards are
' authorized by the card processor stand-in (CCProcessingInterface.CardProcessor), which declines unless
' the caller has switched it to approve.
Imports System.Data
Imports CALNENIX.API.Core
Imports CALNENIX.API.Core.CCProcessingInterface
Imports CALNENIX.API.Core.Validation

Namespace CALNENIX.StandIn

    Partial Friend Module ObjectSupport

        ' ---------------------------------------------------------------- receipts and cards

        ''' <summary>Authorizes the receipt's amount on its card; on approval the authorization code is
        ''' stored (CCAuthorization), on decline an issue is added to the receipt and its collection (replacing one
        ''' of an earlier attempt).</summary>
        Public Function ARReceipt_AuthorizeCreditCard(ByVal receipt As BusinessObject) As Boolean
            Dim code As String = CardProcessor.Authorize(Value(Of String)(receipt, "CCReferenceDecrypted"), Value(Of Decimal)(receipt, "ActualAmount"))
            For Each earlier As IIssue In Issues(receipt).Where(Function(i) i.Key = "CreditCardAuthorizationFailedIssue").ToList()
                Issues(receipt).Remove(earlier)
                If receipt.Container IsNot Nothing Then Issues(receipt.Container).Remove(earlier)
            Next
            If code Is Nothing Then
                Dim issue As New API.Base.AccountingInfo.CreditCardAuthorizationFailedIssue("The card was declined.")
                Issues(receipt).Add(issue)
                If receipt.Container IsNot Nothing Then Issues(receipt.Container).Add(issue)
                Return False
            End If
            SetValue(receipt, "CCAuthorization", code)
            Return True
        End Function

        Public Function ARReceipt_AuthorizeCreditCardAndSave(ByVal receipt As BusinessObject) As Boolean
            If Not ARReceipt_AuthorizeCreditCard(receipt) Then Return False
            Dim c As BusinessObjectCollection = TryCast(receipt.Container, BusinessObjectCollection)
            Return c Is Nothing OrElse c.Save()
        End Function

        ''' <summary>Records a cash amount on the receipt.</summary>
        Public Sub ARReceipt_ApplyCash(ByVal receipt As BusinessObject, ByVal amount As Decimal, Optional ByVal orderNumber As String = Nothing, Optional ByVal lineNumber As Integer = 0, Optional ByVal flag As Boolean = False)
            SetValue(receipt, "ActualAmount", amount)
            If orderNumber IsNot Nothing Then SetValue(receipt, "XferOrderNumberTo", orderNumber)
        End Sub

        ''' <summary>The card of record of the receipt's customer (CustomerCreditCards row of the profile id)
        ''' copied to the receipt; its masked number, or "" when there is none.</summary>
        Public Function ARReceipt_RetrieveCreditCardOfRecord(ByVal receipt As BusinessObject, Optional ByVal profileId As Long = 0) As String
            Dim row As DataRow = CardOfRecord(Value(Of String)(receipt, "MasterCustomerId"), Value(Of Integer)(receipt, "SubCustomerId"), profileId)
            If row Is Nothing Then Return ""
            For Each c As String In New String() {"CCReferenceDecrypted", "CCName", "CCExpirationDate", "CCAddress1", "CCCity", "CCState", "CCPostalCode", "CCCountryCode"}
                If row.Table.Columns.Contains(c) Then SetValue(receipt, c, If(row.IsNull(c), Nothing, row(c)))
            Next
            SetValue(receipt, "CCReference", Masked(System.Convert.ToString(row("CCReferenceDecrypted"))))
            Return Masked(System.Convert.ToString(row("CCReferenceDecrypted")))
        End Function

        Public Function ARReceipt_PayorHasCreditCardOfRecord(ByVal receipt As BusinessObject) As Boolean
            Return CardOfRecord(Value(Of String)(receipt, "MasterCustomerId"), Value(Of Integer)(receipt, "SubCustomerId"), 0) IsNot Nothing
        End Function

        ''' <summary>The batch detail of the receipt: of its batch, else of its unit's open financial batch (which
        ''' the receipt then takes); the detail of the receipt's currency where the batch has one.</summary>
        Public Function ARReceipt_BatchDetailInfo(ByVal receipt As BusinessObject) As IBusinessObject
            Dim c As BusinessObjectCollection = TryCast(receipt.Container, BusinessObjectCollection)
            If String.IsNullOrEmpty(Value(Of String)(receipt, "BatchId")) AndAlso c IsNot Nothing Then
                Dim open As OpenBatchInformation = [Global].FinancialBatches(c.OrganizationId, c.OrganizationUnitId)
                If open IsNot Nothing Then SetValue(receipt, "BatchId", open.BatchId)
            End If
            Dim t As DataTable = Database.Data.Tables("ARBatchDetails")
            If t Is Nothing Then Return Nothing
            Dim rows = t.Select().Where(Function(r) System.Convert.ToString(r("BatchId")) = Value(Of String)(receipt, "BatchId")).ToList()
            Dim row As DataRow = If(rows.FirstOrDefault(Function(r) System.Convert.ToString(r("CurrencyCode")) = Value(Of String)(receipt, "CurrencyCode")), rows.FirstOrDefault())
            If row Is Nothing Then Return Nothing
            Dim details As BusinessObjectCollection = CollectionFor(GetType(API.AccountingInfo.IARBatchDetail), receipt)
            Return CType(Activator.CreateInstance(details.ItemType, New Object() {details, row}), IBusinessObject)
        End Function

        Public Function ARReceiptType_IsCreditCardNumberValidForReceiptType(ByVal type As BusinessObject, ByVal cardNumber As String) As Boolean
            Return CardProcessor.IsValidNumber(cardNumber)
        End Function

        Private Function CardOfRecord(ByVal masterCustomerId As String, ByVal subCustomerId As Integer, ByVal profileId As Long) As DataRow
            Dim t As DataTable = Database.Data.Tables("CustomerCreditCards")
            If t Is Nothing Then Return Nothing
            Return t.Rows.Cast(Of DataRow)().FirstOrDefault(Function(r) r.RowState <> DataRowState.Deleted AndAlso
                System.Convert.ToString(r("MasterCustomerId")) = masterCustomerId AndAlso System.Convert.ToString(r("SubCustomerId")) = CStr(subCustomerId) AndAlso
                (profileId = 0 OrElse Not t.Columns.Contains("CustomerCreditCardProfileId") OrElse System.Convert.ToString(r("CustomerCreditCardProfileId")) = CStr(profileId)))
        End Function

        Private Function Masked(ByVal number As String) As String
            If String.IsNullOrEmpty(number) OrElse number.Length <= 4 Then Return If(number, "")
            Return New String("*"c, number.Length - 4) & number.Substring(number.Length - 4)
        End Function

        ''' <summary>Reverses the receipt (status "R", the date and comment recorded) and saves it: "SUCCESS",
        ''' or why it could not.</summary>
        Public Function ARReceipt_ReverseReceiptAndSave(ByVal receipt As BusinessObject, ByVal onDate As Object, ByVal comment As String) As String
            If String.Equals(Value(Of String)(receipt, "ReceiptStatusCode"), "R", StringComparison.OrdinalIgnoreCase) Then Return "Receipt " & Value(Of String)(receipt, "ReceiptNumber") & " is already reversed."
            SetValue(receipt, "ReceiptStatusCode", "R")
            SetValue(receipt, "ReversalDate", onDate)
            SetValue(receipt, "Comments", comment)
            Dim c As BusinessObjectCollection = TryCast(receipt.Container, BusinessObjectCollection)
            If c IsNot Nothing AndAlso Not c.Save() Then Return String.Join(" ", c.ValidationIssues.Select(Function(i) i.Message))
            Return "SUCCESS"
        End Function

        ''' <summary>A new receipt paying the first order of the collection: its bill-to customer, the amount,
        ''' receipt type, currency and card number given.</summary>
        Public Sub ARReceipts_CreateReceiptForUnsavedOrder(ByVal receipts As BusinessObjectCollection, ByVal orders As API.OrderInfo.IOrderMasters, ByVal receiptType As String, ByVal amount As Decimal,
                                                          ByVal applyTransactions As Boolean, ByVal isManualReceipt As Boolean, ByVal useCreditCardOfRecord As Boolean, ByVal profileId As Long, Optional ByVal currencyCode As String = Nothing, Optional ByVal cardNumber As String = Nothing)
            Dim r As IBusinessObject = AddNew(receipts)
            If orders IsNot Nothing AndAlso orders.Count > 0 Then
                Dim om As IBusinessObject = orders(0)
                r.Setter("MasterCustomerId", ConvertTo(Of Object)(om.Getter("BillMasterCustomerId")))
                r.Setter("SubCustomerId", ConvertTo(Of Object)(om.Getter("BillSubCustomerId")))
                r.Setter("XferOrderNumberTo", ConvertTo(Of Object)(om.Getter("OrderNumber")))
                If currencyCode Is Nothing Then currencyCode = ConvertTo(Of String)(om.Getter("CurrencyCode"))
            End If
            r.Setter("ReceiptTypeCode", receiptType)
            r.Setter("ActualAmount", amount)
            r.Setter("CurrencyCode", currencyCode)
            r.Setter("ReceiptDate", Date.Today)
            If Not String.IsNullOrEmpty(cardNumber) Then r.Setter("CCReferenceDecrypted", cardNumber)
            If profileId <> 0 AndAlso TypeOf r Is BusinessObject Then ARReceipt_RetrieveCreditCardOfRecord(CType(r, BusinessObject), profileId)
        End Sub

        ''' <summary>Drops the receipt's transactions that pay nothing.</summary>
        Public Sub ARReceipt_RemoveUnpaidRows(ByVal receipt As BusinessObject)
            Dim trans As IBusinessObjectCollection = ChildrenByName(receipt, "Transactions")
            If trans Is Nothing Then Return
            For Each t As IBusinessObject In trans.Cast(Of IBusinessObject)().ToList()
                If ConvertTo(Of Decimal)(t.Getter("ActualAmount")) = 0D Then trans.Remove(t)
            Next
        End Sub

        ''' <summary>Keeps the receipt's card as its customer's card of record (a CustomerCreditCards row,
        ''' replacing the customer's earlier one).</summary>
        Public Sub ARReceipt_SaveCreditCardOfRecord(ByVal receipt As BusinessObject)
            Dim mcid As String = Value(Of String)(receipt, "MasterCustomerId"), scid As Integer = Value(Of Integer)(receipt, "SubCustomerId")
            Dim t As DataTable = Database.Data.Tables("CustomerCreditCards")
            If t Is Nothing OrElse String.IsNullOrEmpty(mcid) Then Return
            Dim row As DataRow = CardOfRecord(mcid, scid, 0)
            If row Is Nothing Then
                row = t.NewRow()
                row("MasterCustomerId") = mcid : row("SubCustomerId") = scid
                If t.Columns.Contains("CustomerCreditCardProfileId") Then NumberNewRowColumn(row, "CustomerCreditCardProfileId")
                t.Rows.Add(row)
            End If
            For Each c As String In New String() {"CCReferenceDecrypted", "CCName", "CCExpirationDate", "CCAddress1", "CCCity", "CCState", "CCPostalCode", "CCCountryCode"}
                If t.Columns.Contains(c) Then row(c) = If(ConvertTo(Of Object)(Value(Of Object)(receipt, c)), DBNull.Value)
            Next
            Database.Save()
        End Sub

        Private Sub NumberNewRowColumn(ByVal row As DataRow, ByVal column As String)
            Dim max As Long = 0
            For Each r As DataRow In row.Table.Rows
                Dim n As Long
                If r.RowState <> DataRowState.Deleted AndAlso Long.TryParse(System.Convert.ToString(r(column)), n) Then max = Math.Max(max, n)
            Next
            row(column) = System.Convert.ChangeType(max + 1, row.Table.Columns(column).DataType, Globalization.CultureInfo.InvariantCulture)
        End Sub

        ''' <summary>The first receipt takes the customer's card of record of this profile.</summary>
        Public Function ARReceipts_SetCreditCardOfRecordForWeb(ByVal receipts As BusinessObjectCollection, ByVal profileId As Long) As Boolean
            If receipts.Count = 0 Then Return False
            Return ARReceipt_RetrieveCreditCardOfRecord(CType(receipts(0), BusinessObject), profileId) <> ""
        End Function

        ''' <summary>Moves payment from one order to another; the transfer is saved with the receipt.</summary>
        Public Function ARReceipt_CreateReceiptTransferOrderToOrder(ByVal receipt As BusinessObject, ByVal fromOrder As String, ByVal toOrder As String) As Boolean?
            SetValue(receipt, "XferOrderNumberFrom", fromOrder)
            SetValue(receipt, "XferOrderNumberTo", toOrder)
            Return SaveContainer(receipt)
        End Function

        ''' <summary>Moves an amount (0: the whole receipt) from one order line to another; saved with the receipt.</summary>
        Public Function ARReceipt_CreateReceiptTransferLineLevel(ByVal receipt As BusinessObject, ByVal fromOrder As String, ByVal fromLine As Integer, ByVal toOrder As String, ByVal toLine As Integer, ByVal amount As Decimal) As Boolean?
            SetValue(receipt, "XferOrderNumberFrom", fromOrder) : SetValue(receipt, "XferOrderLineNumberFrom", fromLine)
            SetValue(receipt, "XferOrderNumberTo", toOrder) : SetValue(receipt, "XferOrderLineNumberTo", toLine)
            If amount <> 0D Then SetValue(receipt, "ActualAmount", amount)
            Return SaveContainer(receipt)
        End Function

        Private Function SaveContainer(ByVal bo As BusinessObject) As Boolean
            Dim c As BusinessObjectCollection = TryCast(bo.Container, BusinessObjectCollection)
            Return c Is Nothing OrElse c.Save()
        End Function

        ''' <summary>The order lines the receipt pays ((order number, line number) pairs, or one order number and
        ''' its line number): kept with the receipt, each line's open balance (ActualTotalAmount less
        ''' PaidAmount of its OrderDetails row) added to the receipt's amount, the currency of its order taken.</summary>
        Public Sub ARReceipt_AddOrderLineToPayWithReceipt(ByVal receipt As BusinessObject, ByVal lines As Object, Optional ByVal lineNumber As Object = Nothing)
            Dim paid As List(Of Object) = Held(Of List(Of Object))(receipt, "LinesToPay")
            If TypeOf lines Is String Then lines = New Tuple(Of String, Integer)() {Tuple.Create(CStr(lines), ConvertTo(Of Integer)(lineNumber))}
            Dim all As List(Of Object) = If(TypeOf lines Is IEnumerable, CType(lines, IEnumerable).Cast(Of Object)().ToList(), New List(Of Object) From {lines})
            paid.AddRange(all)
            For Each l As Tuple(Of String, Integer) In all.OfType(Of Tuple(Of String, Integer))()
                Dim t As DataTable = Database.Data.Tables("OrderDetails")
                Dim row As DataRow = If(t Is Nothing, Nothing, t.Select().FirstOrDefault(Function(r) System.Convert.ToString(r("OrderNumber")) = l.Item1 AndAlso System.Convert.ToString(r("OrderLineNumber")) = CStr(l.Item2)))
                If row Is Nothing Then Continue For
                Dim balance As Decimal = ConvertTo(Of Decimal)(row("ActualTotalAmount")) - If(t.Columns.Contains("PaidAmount"), ConvertTo(Of Decimal)(row("PaidAmount")), 0D)
                SetValue(receipt, "ActualAmount", Value(Of Decimal)(receipt, "ActualAmount") + balance)
                Dim order As DataRow = FirstRow("OrderMasters", "OrderNumber", l.Item1)
                If String.IsNullOrEmpty(Value(Of String)(receipt, "CurrencyCode")) AndAlso order IsNot Nothing AndAlso order.Table.Columns.Contains("CurrencyCode") Then SetValue(receipt, "CurrencyCode", order("CurrencyCode"))
            Next
        End Sub

        ''' <summary>The line's card information takes the customer's card of record of this profile (the
        ''' customer of the information, else the bill-to customer of its order).</summary>
        Public Sub OrderDetailCCInfo_RetrieveCreditCardOfRecord(ByVal info As Object, ByVal profileId As Long, ByVal receiptType As String, Optional ByVal batchId As Object = Nothing)
            Dim bo As BusinessObject = TryCast(info, BusinessObject)
            If bo Is Nothing Then Return
            Dim order As DataRow = FirstRow("OrderMasters", "OrderNumber", Value(Of String)(bo, "OrderNumber"))
            If String.IsNullOrEmpty(Value(Of String)(bo, "MasterCustomerId")) AndAlso order IsNot Nothing Then
                SetValue(bo, "MasterCustomerId", order("BillMasterCustomerId")) : SetValue(bo, "SubCustomerId", order("BillSubCustomerId"))
            End If
            Dim row As DataRow = CardOfRecord(Value(Of String)(bo, "MasterCustomerId"), Value(Of Integer)(bo, "SubCustomerId"), profileId)
            If row Is Nothing Then Return
            SetValue(bo, "CustomerCreditCardProfileId", profileId)
            SetValue(bo, "ReceiptTypeCode", receiptType)
            If row.Table.Columns.Contains("CCReferenceDecrypted") Then SetValue(bo, "CCReferenceDecrypted", row("CCReferenceDecrypted"))
        End Sub

        ' ---------------------------------------------------------------- customers

        ''' <summary>Stores the card as the customer's card of record (a new CustomerCreditCards item) once the
        ''' card processor approves it.</summary>
        Public Function Customer_AddCreditCardOfRecord(ByVal customer As BusinessObject, ByVal card As API.CustomerInfo.ICreditCard) As Boolean
            Dim cards As IBusinessObjectCollection = CustomerCards(customer)
            If cards Is Nothing OrElse card Is Nothing OrElse Not CardApproved(customer, card) Then Return False
            Dim item As IBusinessObject = cards.AddNew()
            CopyCard(card, item)
            Return CardsSaved(customer, cards)
        End Function

        Public Function Customer_UpdateCreditCardOfRecord(ByVal customer As BusinessObject, ByVal profileId As Long, ByVal card As API.CustomerInfo.ICreditCard) As Boolean
            Dim item As IBusinessObject = CardItem(customer, profileId)
            If item Is Nothing Then Return NoCard(customer, profileId)
            If card Is Nothing Then Return False
            CopyCard(card, item)
            Return CardsSaved(customer, item.Container)
        End Function

        ''' <summary>A new card number for the profile: stored once the card processor approves it.</summary>
        Public Function Customer_ReplaceCreditCard(ByVal customer As BusinessObject, ByVal profileId As Long, ByVal card As API.CustomerInfo.ICreditCard) As Boolean
            Return card IsNot Nothing AndAlso CardApproved(customer, card) AndAlso Customer_UpdateCreditCardOfRecord(customer, profileId, card)
        End Function

        Public Function Customer_DeleteCreditCardOfRecord(ByVal customer As BusinessObject, ByVal profileId As Long) As Boolean
            Dim item As IBusinessObject = CardItem(customer, profileId)
            If item Is Nothing Then Return NoCard(customer, profileId)
            Dim cards As IBusinessObjectCollection = item.Container
            cards.Remove(item)
            Return CardsSaved(customer, cards)
        End Function

        Private Function CardItem(ByVal customer As BusinessObject, ByVal profileId As Long) As IBusinessObject
            Dim cards As IBusinessObjectCollection = CustomerCards(customer)
            Return If(cards Is Nothing, Nothing, cards.FindObject("CustomerCreditCardProfileId", profileId))
        End Function

        ''' <summary>Refuses a profile the customer has no card of record for: an issue on the customer's collection.</summary>
        Private Function NoCard(ByVal customer As BusinessObject, ByVal profileId As Long) As Boolean
            AddIssue(If(CObj(customer.Container), customer), "CustomerCreditCardProfileId", "The customer has no credit card of record with profile " & profileId & ".")
            Return False
        End Function

        ''' <summary>The card's given values (an update leaves what the card does not give).</summary>
        Private Sub CopyCard(ByVal card As API.CustomerInfo.ICreditCard, ByVal item As IBusinessObject)
            For Each v As KeyValuePair(Of String, Object) In {New KeyValuePair(Of String, Object)("CCReferenceDecrypted", card.CardNumber),
                    New KeyValuePair(Of String, Object)("CCName", card.NameOnCard), New KeyValuePair(Of String, Object)("CCAddress1", card.Address),
                    New KeyValuePair(Of String, Object)("CCCity", card.City), New KeyValuePair(Of String, Object)("CCState", card.State),
                    New KeyValuePair(Of String, Object)("CCPostalCode", card.Zip), New KeyValuePair(Of String, Object)("CCCountryCode", card.CountryCode)}
                If Not String.IsNullOrEmpty(CStr(v.Value)) Then item.Setter(v.Key, v.Value)
            Next
            If card.ExpirationDate <> Date.MinValue Then item.Setter("CCExpirationDate", card.ExpirationDate)
        End Sub

        ''' <summary>A new address detail of the customer (its first one is primary), with a new address.</summary>
        Public Function Customer_CreateDefaultAddress(ByVal customer As BusinessObject) As API.CustomerInfo.ICustomerAddressDetail
            Dim details As IBusinessObjectCollection = ChildrenByName(customer, "AddressDetails")
            If details Is Nothing Then Return Nothing
            Dim d As IBusinessObject = details.AddNew()
            d.Setter("PrioritySeq", If(details.Count = 1, 0, details.Count - 1))
            ' and the new address it details (numbered like the other addresses)
            Dim addresses As BusinessObjectCollection = CollectionFor(GetType(API.CustomerInfo.ICustomerAddress), customer)
            If addresses IsNot Nothing Then
                Dim a As IBusinessObject = AddNew(addresses)
                a.Setter("MasterCustomerId", customer.Getter("MasterCustomerId")) : a.Setter("SubCustomerId", customer.Getter("SubCustomerId"))
                d.Setter("CustomerAddressId", a.Getter("CustomerAddressId"))
                SetRelated(d, "Address", a)
            End If
            Return CType(d, API.CustomerInfo.ICustomerAddressDetail)
        End Function

        Public Function Customer_DeleteCustomerAddress(ByVal customer As BusinessObject, ByVal addressId As Long, Optional ByVal reason As String = Nothing) As Boolean
            Dim details As IBusinessObjectCollection = ChildrenByName(customer, "AddressDetails")
            Dim d As IBusinessObject = If(details Is Nothing, Nothing, details.FindObject("CustomerAddressId", addressId))
            If d Is Nothing Then Return False
            details.Remove(d)
            Return True
        End Function

        Public Function Customer_GetAddressDetailArray(ByVal customer As BusinessObject, ByVal addressId As Long) As IBusinessObject()
            Dim details As IBusinessObjectCollection = ChildrenByName(customer, "AddressDetails")
            If details Is Nothing Then Return New IBusinessObject() {}
            Return details.Cast(Of IBusinessObject)().Where(Function(d) System.Convert.ToString(d.Getter("CustomerAddressId")) = CStr(addressId)).ToArray()
        End Function

        Public Function Customer_DeleteRelatedDocument(ByVal customer As BusinessObject, ByVal documentId As Long) As Boolean
            Dim docs As IBusinessObjectCollection = ChildrenByName(customer, "RelatedDocuments")
            Dim d As IBusinessObject = If(docs Is Nothing, Nothing, docs.FindObject("CustomerRelatedDocumentId", documentId))
            If d Is Nothing Then Return False
            docs.Remove(d)
            Return True
        End Function

        ''' <summary>The customer's involvement: the tables of the request "CUS_INVOLVEMENT" for the customer.</summary>
        Public Function Customer_GetInvolvementInfo(ByVal customer As BusinessObject, ByVal activeOnly As Boolean) As DataSet
            Return RequestAnswer.Answer("CUS_INVOLVEMENT", {New KeyValuePair(Of String, Object)("MasterCustomerId", customer.Getter("MasterCustomerId")),
                                                             New KeyValuePair(Of String, Object)("SubCustomerId", customer.Getter("SubCustomerId"))})
        End Function

        ''' <summary>A new relationship of the customer to another customer.</summary>
        Public Function Customer_CreateRelationship(ByVal customer As BusinessObject, ByVal relatedMasterCustomerId As String, ByVal relatedSubCustomerId As Integer,
                                                    ByVal relationshipType As String, ByVal relationshipCode As String, ByVal reciprocalCode As String, ByVal beginDate As Object, ByVal primaryFlag As Boolean) As API.CustomerInfo.ICustomerRelationship
            Dim rels As IBusinessObjectCollection = ChildrenByName(customer, "Relationships")
            If rels Is Nothing Then Return Nothing
            Dim r As IBusinessObject = rels.AddNew()
            r.Setter("RelatedMasterCustomerId", relatedMasterCustomerId)
            r.Setter("RelatedSubCustomerId", relatedSubCustomerId)
            r.Setter("RelationshipType", relationshipType)
            r.Setter("RelationshipCode", relationshipCode)
            r.Setter("ReciprocalCode", reciprocalCode)
            r.Setter("BeginDate", If(beginDate, Date.Today))
            r.Setter("PrimaryFlag", primaryFlag)
            r.Setter("ActiveFlag", True)
            Return CType(r, API.CustomerInfo.ICustomerRelationship)
        End Function

        ''' <summary>The sign-in manager of the settings: the vendor of the SSO interface parameters.</summary>
        Public Function Customer_GetSSOLoginManager(ByVal customer As BusinessObject) As SSOLoginManager
            Dim p As InterfaceParameterList = [Global].InterfaceParameters
            Return New SSOLoginManager(p.GetParamDetailValue("SSO", "SSO", "SSO USERNAME"), Common.Encryption.Decrypt(p.GetParamDetailValue("SSO", "SSO", "SSO PASSWORD")),
                                       p.GetParamDetailValue("SSO", "SSO", "SSO WEB SERVICE URL"), p.GetParamDetailValue("SSO", "SSO", "SSO VENDOR IDENTIFIER"), True)
        End Function

        ''' <summary>Links the address detail to the address of another customer (its owner).</summary>
        Public Sub CustomerAddressDetail_LinkAddress(ByVal detail As BusinessObject, ByVal ownerMasterCustomerId As String, ByVal ownerSubCustomerId As Integer, ByVal ownerRecordType As String,
                                                     ByVal companyName As String, ByVal addressStatusCode As String, ByVal ownerAddressId As Long)
            SetValue(detail, "CompanyMasterCustomerId", ownerMasterCustomerId)
            SetValue(detail, "CompanySubCustomerId", ownerSubCustomerId)
            SetValue(detail, "OwnerRecordType", ownerRecordType)
            If companyName IsNot Nothing Then SetValue(detail, "CompanyName", companyName)
            If addressStatusCode IsNot Nothing Then SetValue(detail, "AddressStatusCode", addressStatusCode)
            SetValue(detail, "LinkedCustomerAddressId", ownerAddressId)
            SetValue(detail, "IsAddressLinked", True)
        End Sub

        Public Sub CustomerAddresses_Add(ByVal c As BusinessObjectCollection, ByVal address As API.CustomerInfo.ICustomerAddress)
            c.Add(address)
        End Sub

        Public Function CustomerAddressDetail_MakeAddressBad(ByVal detail As BusinessObject) As Boolean
            SetValue(detail, "AddressStatusCode", "BAD")
            Return True
        End Function

        ''' <summary>Makes this address the customer's primary one (priority 0), moving the others down.</summary>
        Public Sub CustomerAddressDetail_MakeAddressPrimary(ByVal detail As BusinessObject)
            Dim all As IBusinessObjectCollection = detail.Container
            If all IsNot Nothing Then
                For Each d As IBusinessObject In all
                    If d IsNot detail AndAlso ConvertTo(Of Integer)(d.Getter("PrioritySeq")) = 0 Then d.Setter("PrioritySeq", 1)
                Next
            End If
            SetValue(detail, "PrioritySeq", 0)
        End Sub

        ' ---------------------------------------------------------------- orders

        ''' <summary>No automatic adjustment applies to the stand-in's orders.</summary>
        Public Function OrderMaster_AutoAdjust(ByVal om As BusinessObject) As Boolean
            Return True
        End Function

        ''' <summary>Nothing to release: the order holds only rows of the in-memory database.</summary>
        Public Sub OrderMaster_Dispose(ByVal om As BusinessObject)
        End Sub

        Public Sub OrderMasters_Dispose(ByVal c As BusinessObjectCollection)
        End Sub

        Public Sub OrderMaster_UseOnlyNewLinesForWebBillMeNow(ByVal om As BusinessObject, ByVal onlyNew As Boolean)
            SetExtra(om, "UseOnlyNewLinesForWebBillMeNow", onlyNew)
        End Sub

        ''' <summary>A line ships free when its ship-via code is "FREE".</summary>
        Public Function OrderDetail_IsFreeShipViaCode(ByVal detail As BusinessObject) As Boolean
            Return String.Equals(Value(Of String)(detail, "ShipViaCode"), "FREE", StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>Adds the downloadable files to the line: a DCDFiles item per file id.</summary>
        Public Sub OrderDetail_AddDCDFiles(ByVal detail As BusinessObject, ByVal fileIds As Long())
            Dim files As IBusinessObjectCollection = ChildrenByName(detail, "DCDFiles")
            If files Is Nothing OrElse fileIds Is Nothing Then Return
            For Each id As Long In fileIds
                If files.FindObject("FileId", id) Is Nothing Then files.AddNew().Setter("FileId", id)
            Next
        End Sub

        ''' <summary>Assigns the booth to the line (its booth number recorded).</summary>
        Public Sub OrderDetail_AssignExhibitionBoothToOrder(ByVal detail As BusinessObject, ByVal booth As Object)
            SetRelated(detail, "Productbooth", booth)
            If TypeOf booth Is IBusinessObject Then SetValue(detail, "BoothNumber", CType(booth, IBusinessObject).Getter("BoothNumber"))
        End Sub

        ''' <summary>Adds the line's hotel reservation row for the ship-to customer of its order, no reservation
        ''' made yet: the URL is the meeting's hotel reservation address (MeetingProducts row of the line's
        ''' product: EnableHotelReservationFlag, HotelReservationURL, HotelReservationEventID) for the event and
        ''' that customer. Nothing for a product whose meeting takes no hotel reservations.</summary>
        Public Sub OrderDetail_CreateHotelReservationBridgeForShipCustomer(ByVal detail As BusinessObject)
            Dim meeting As DataRow = FirstRow("MeetingProducts", "ProductId", Value(Of Long)(detail, "ProductId"))
            Dim order As DataRow = FirstRow("OrderMasters", "OrderNumber", Value(Of String)(detail, "OrderNumber"))
            If meeting Is Nothing OrElse order Is Nothing OrElse Not ConvertTo(Of Boolean)(meeting("EnableHotelReservationFlag")) Then Return
            Dim hotels As IBusinessObjectCollection = CType(detail, API.OrderInfo.IOrderDetail).OrderDetailHotels
            Dim bridge As IBusinessObject = hotels.AddNew()
            bridge.Setter("HotelReservationId", "")
            bridge.Setter("HotelReservationStatus", "")
            bridge.Setter("HotelReservationURL", meeting("HotelReservationURL") & "?event=" & meeting("HotelReservationEventID") & "&customer=" & order("ShipMasterCustomerId") & "-" & order("ShipSubCustomerId"))
            hotels.Save()
        End Sub

        Public Sub OrderMaster_AddComponent(ByVal om As BusinessObject, ByVal productId As Long, ByVal parentLineNumber As Object)
            AddLine(om, productId, parentLineNumber)
        End Sub

        ''' <summary>Removes the lines added since the order was read.</summary>
        Public Sub OrderMaster_RemoveDirtyOrderLines(ByVal om As BusinessObject)
            Dim details As BusinessObjectCollection = CType(CType(om, API.OrderInfo.IOrderMaster).Details, BusinessObjectCollection)
            For Each d As IBusinessObject In details.Items.ToList()
                If IsNew(CType(d, BusinessObject)) Then details.Remove(d)
            Next
        End Sub

        ''' <summary>Bills the order to the employer of its ship-to customer.</summary>
        Public Sub OrderMaster_SetPrimaryEmployerAsBillTo(ByVal om As BusinessObject, ByVal billEmployer As Boolean)
            If Not billEmployer Then Return
            Dim employer As String = Value(Of String)(om, "EmployerMasterCustomerId")
            If String.IsNullOrEmpty(employer) Then Return
            SetValue(om, "BillMasterCustomerId", employer)
            SetValue(om, "BillSubCustomerId", Value(Of Integer)(om, "EmployerSubCustomerId"))
        End Sub

        Public Sub OrderMaster_SetShoppingCartShippingLocation(ByVal om As BusinessObject, ByVal postalCode As String, ByVal countryCode As String)
            SetValue(om, "ShipPostalCode", postalCode)
            SetValue(om, "ShipCountryCode", countryCode)
        End Sub

        ''' <summary>Schedules a payment of the line: a new PaymentSchedules item, pending, due on the date.</summary>
        Public Sub OrderDetail_CreatePaymentSchedule(ByVal detail As BusinessObject, ByVal amount As Object, ByVal dueDate As Date, Optional ByVal frequency As Object = Nothing, Optional ByVal count As Integer = 0)
            Dim schedules As IBusinessObjectCollection = ChildrenByName(detail, "PaymentSchedules")
            If schedules Is Nothing Then Return
            Dim s As IBusinessObject = schedules.AddNew()
            s.Setter("DueDate", dueDate)
            s.Setter("DueAmount", ConvertTo(Of Decimal)(amount))
            s.Setter("ActualDueAmount", ConvertTo(Of Decimal)(amount))
            s.Setter("PaymentStatusCode", "PENDING")
        End Sub

        Public Function OrderDetails_FindAll(ByVal c As BusinessObjectCollection, ByVal name As String, ByVal value As Object) As IBusinessObject()
            Return c.Cast(Of IBusinessObject)().Where(Function(i) String.Equals(System.Convert.ToString(ConvertTo(Of Object)(i.Getter(ColumnName(name)))), System.Convert.ToString(value), StringComparison.OrdinalIgnoreCase)).ToArray()
        End Function

        Public Function Booths_FindAll(ByVal booths As Object, ByVal values As Specialized.ListDictionary) As IBusinessObject()
            Dim c As IEnumerable = TryCast(booths, IEnumerable)
            If c Is Nothing Then Return New IBusinessObject() {}
            Return c.Cast(Of IBusinessObject)().Where(Function(i) values.Cast(Of DictionaryEntry)().All(Function(e) String.Equals(System.Convert.ToString(ConvertTo(Of Object)(i.Getter(System.Convert.ToString(e.Key)))), System.Convert.ToString(e.Value), StringComparison.OrdinalIgnoreCase))).ToArray()
        End Function

        ''' <summary>A new order: (ship customer, sub id, ...rate structure, ..., bill customer, sub id), or
        ''' (product, customer, sub id) which also adds the product's line.</summary>
        Public Function OrderMasters_CreateNewOrder(ByVal c As BusinessObjectCollection, ByVal p0 As Object, ByVal p1 As Object, ByVal p2 As Integer, ByVal p3 As Object,
                                                    Optional ByVal p4 As Object = Nothing, Optional ByVal p5 As Object = Nothing, Optional ByVal p6 As Integer = 0,
                                                    Optional ByVal billMasterCustomerId As String = Nothing, Optional ByVal billSubCustomerId As Integer = 0) As API.OrderInfo.IOrderMaster
            Dim om As BusinessObject = CType(AddNew(c), BusinessObject)
            om.Setter("OrderDate", Date.Today)
            om.Setter("OrderStatusCode", "A")
            Dim org As DataRow = FirstRow("ApplicationOrganizations", "OrganizationId", c.OrganizationId)
            If org IsNot Nothing AndAlso org.Table.Columns.Contains("CurrencyCode") Then om.Setter("CurrencyCode", org("CurrencyCode"))
            If TypeOf p0 Is String Then
                om.Setter("ShipMasterCustomerId", p0) : om.Setter("ShipSubCustomerId", p1)
                If p3 IsNot Nothing Then SetValue(om, "RateStructure", p3)
                om.Setter("BillMasterCustomerId", If(billMasterCustomerId, p0))
                om.Setter("BillSubCustomerId", If(billMasterCustomerId Is Nothing, p1, billSubCustomerId))
            Else
                om.Setter("ShipMasterCustomerId", p1) : om.Setter("ShipSubCustomerId", p2)
                om.Setter("BillMasterCustomerId", p1) : om.Setter("BillSubCustomerId", p2)
                AddLine(om, ConvertTo(Of Long)(p0), Nothing)
            End If
            Return CType(om, API.OrderInfo.IOrderMaster)
        End Function

        Public Sub OrderMasters_GetOrder(ByVal c As BusinessObjectCollection, ByVal orderNumber As String)
            FillByKeys(c, New Object() {orderNumber})
        End Sub

        Public Sub WebShoppingCartItems_CopyTo(ByVal c As BusinessObjectCollection, ByVal target As Object, ByVal index As Integer)
            Dim a As Array = CType(target, Array)
            For Each item As Object In c
                a.SetValue(item, index)
                index += 1
            Next
        End Sub

    End Module

End Namespace
