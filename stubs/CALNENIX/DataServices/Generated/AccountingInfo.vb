' Stand-in (generated from what the data services call): the interfaces of CALNENIX.API.AccountingInfo that the data services use, and the classes that implement them on the stand-in database.

Imports S = CALNENIX.StandIn.ObjectSupport

Namespace CALNENIX.API.AccountingInfo

    Public Interface IARBatchDetail
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property CurrencyCode As Global.CALNENIX.API.Core.ICode
        Property CurrencyCodeString As String
        Property PaymentHandlerString As String
        Property ReceiptTypeCodeString As String
        Property ReceiptTypeInfo As Global.CALNENIX.API.AccountingInfo.IARReceiptType
    End Interface

    Public Interface IARBatchDetails
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.AccountingInfo.IARBatchDetail
        Overloads Sub Fill(ByVal ParamArray keys As Object())
        Function First() As Global.CALNENIX.API.AccountingInfo.IARBatchDetail
    End Interface

    Public Interface IARBatche
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property Details As Global.CALNENIX.API.AccountingInfo.IARBatchDetails
    End Interface

    Public Interface IARBatches
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.AccountingInfo.IARBatche
        Shadows ReadOnly Property ValidationIssues As Global.CALNENIX.API.Core.Validation.IIssuesCollection
        Function First() As Global.CALNENIX.API.AccountingInfo.IARBatche
    End Interface

    Public Interface IARReceipt
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Shadows ReadOnly Property Container As Global.CALNENIX.API.AccountingInfo.IARReceipts
        Property ActualAmount As Decimal
        Property AddCCToOrderLine As Boolean
        Property BankAccountNumber As String
        Property BankRoutingNumber As String
        Property BatchDetailInfo As Global.CALNENIX.API.AccountingInfo.IARBatchDetail
        Property BatchInfo As Global.CALNENIX.API.AccountingInfo.IBatchInfo
        Property BillMasterCustomerId As String
        Property BillSubCustomerId As Integer
        Property BirthDate As Date
        Property CCAddress1 As String
        Property CCAuthorization As String
        Property CCCity As String
        Property CCCountryCode As String
        Property CCExpirationDate As Date
        Property CCName As String
        Property CCPostalCode As String
        Property CCReference As String
        Property CCReferenceDecrypted As String
        Property CCState As String
        Property CheckReference As String
        Property CheckTypeCodeString As String
        Property Comments As String
        Property CurrencyCode As String
        Property CurrencyCodeList As String
        Property Cvv2Number As String
        Property DriversLicenseNumber As String
        Property DriversLicenseStateCode As String
        Property EmailAddress As String
        Property FederalTaxId As String
        Property IPAddress As String
        Property IsCreditCardReceipt As Boolean
        Property MasterCustomerId As String
        Property PartialCCAccountNumber As String
        Property PayorHasCreditCardOfRecord As Boolean
        Property PaypalPayorId As String
        Property PaypalToken As String
        Property PaypalTransactionId As String
        Property PersonalIdentifier As String
        Property PhoneNumber As String
        Property ReceiptDate As Date
        Property ReceiptNumber As Long
        Property ReceiptStatusCodeString As String
        Property ReceiptTypeCodeString As String
        Property ReceiptTypeInfo As Global.CALNENIX.API.AccountingInfo.IARReceiptType
        Property SubCustomerId As Integer
        Property Transactions As Global.CALNENIX.API.AccountingInfo.IARTransactions
        Property ValidationIssues As Global.CALNENIX.API.Core.Validation.IIssuesCollection
        Property XferOrderLineNumberFrom As Integer
        Property XferOrderLineNumberTo As Integer
        Property XferOrderNumberFrom As String
        Property XferOrderNumberTo As String
        Property XferPopulateFromOrder As Boolean
        Property XferPopulateToOrder As Boolean
        Property XferTransferMode As String
        Property Xrate As Decimal
        Property [ReadOnly](ByVal p0 As String) As Boolean
        Sub AddOrderLineToPayWithReceipt(ByVal p0 As Object, Optional ByVal p1 As Object = Nothing)
        Sub ApplyCash(ByVal p0 As Decimal, Optional ByVal p1 As String = Nothing, Optional ByVal p2 As Integer = Nothing, Optional ByVal p3 As Boolean = Nothing)
        Function AuthorizeCreditCard() As Boolean
        Function AuthorizeCreditCardAndSave() As Boolean
        Function CreateReceiptTransferLineLevel(ByVal p0 As String, ByVal p1 As Integer, ByVal p2 As String, ByVal p3 As Integer, ByVal p4 As Decimal) As Nullable(Of Boolean)
        Function CreateReceiptTransferOrderToOrder(ByVal p0 As String, ByVal p1 As String) As Nullable(Of Boolean)
        Sub RemoveUnpaidRows()
        Function RetrieveCreditCardOfRecord(Optional ByVal p0 As Long = Nothing) As String
        Function ReverseReceiptAndSave(ByVal p0 As Object, ByVal p1 As String) As String
        Sub SaveCreditCardOfRecord()
    End Interface

    Public Interface IARReceiptType
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property CreditCardReceiptFlag As Boolean
        Property WebDescription As String
        Function IsCreditCardNumberValidForReceiptType(ByVal p0 As String) As Boolean
    End Interface

    Public Interface IARReceipts
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.AccountingInfo.IARReceipt
        Shadows ReadOnly Property ValidationIssues As Global.CALNENIX.API.Core.Validation.IIssuesCollection
        Property AddModOperatorAlias As String
        Function AddNew() As Global.CALNENIX.API.AccountingInfo.IARReceipt
        Sub CreateReceiptForUnsavedOrder(ByVal p0 As Global.CALNENIX.API.OrderInfo.IOrderMasters, ByVal p1 As String, ByVal p2 As Decimal, ByVal p3 As Boolean, ByVal p4 As Boolean, ByVal p5 As Boolean, ByVal p6 As Long, Optional ByVal p7 As String = Nothing, Optional ByVal p8 As String = Nothing)
        Overloads Sub Fill(ByVal ParamArray keys As Object())
        Function First() As Global.CALNENIX.API.AccountingInfo.IARReceipt
        Overloads Function Save() As Boolean
        Function SetCreditCardOfRecordForWeb(ByVal p0 As Long) As Boolean
    End Interface

    Public Interface IARTransaction
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property ActualAmount As Decimal
        Property BaseAmount As Decimal
        Property BillMasterCustomerId As String
        Property BillSubCustomerId As Integer
        Property Children As Global.CALNENIX.API.Core.ChildCollections
        Property InvoiceNumber As String
        Property OrderLineNumber As Integer
        Property OrderNumber As String
        Property ReceiptNumber As Integer
        Property TransactionTypeCodeString As String
    End Interface

    Public Interface IARTransactions
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.AccountingInfo.IARTransaction
        Function First() As Global.CALNENIX.API.AccountingInfo.IARTransaction
        Sub RemoveAt(ByVal p0 As Integer)
    End Interface

    Public Interface IBatchInfo
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.AccountingInfo.IBatchInfoItem
        Property CCSettledFlag As Boolean
        Property Details As Global.CALNENIX.API.OrderInfo.IOrderDetails
        Property [ReadOnly](ByVal p0 As String) As Boolean
        Function First() As Global.CALNENIX.API.AccountingInfo.IBatchInfoItem
    End Interface

    Public Interface IBatchInfoItem
        Inherits Global.CALNENIX.API.Core.IBusinessObject
    End Interface

End Namespace

Namespace CALNENIX.API.Generated.AccountingInfo

    <Serializable()>
    Partial Public Class ARBatchDetail
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.AccountingInfo.IARBatchDetail
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As Global.CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        Private Property IARBatchDetail_CurrencyCode As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.AccountingInfo.IARBatchDetail.CurrencyCode
            Get
                Return S.Code(Me, "CurrencyCode")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "CurrencyCode", value)
            End Set
        End Property
        Private Property IARBatchDetail_CurrencyCodeString As String Implements Global.CALNENIX.API.AccountingInfo.IARBatchDetail.CurrencyCodeString
            Get
                Return S.Value(Of String)(Me, "CurrencyCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CurrencyCodeString", value)
            End Set
        End Property
        Private Property IARBatchDetail_PaymentHandlerString As String Implements Global.CALNENIX.API.AccountingInfo.IARBatchDetail.PaymentHandlerString
            Get
                Return S.Value(Of String)(Me, "PaymentHandlerString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "PaymentHandlerString", value)
            End Set
        End Property
        Private Property IARBatchDetail_ReceiptTypeCodeString As String Implements Global.CALNENIX.API.AccountingInfo.IARBatchDetail.ReceiptTypeCodeString
            Get
                Return S.Value(Of String)(Me, "ReceiptTypeCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ReceiptTypeCodeString", value)
            End Set
        End Property
        Private Property IARBatchDetail_ReceiptTypeInfo As Global.CALNENIX.API.AccountingInfo.IARReceiptType Implements Global.CALNENIX.API.AccountingInfo.IARBatchDetail.ReceiptTypeInfo
            Get
                Return CType(S.Related(Me, "ReceiptTypeInfo", GetType(Global.CALNENIX.API.AccountingInfo.IARReceiptType)), Global.CALNENIX.API.AccountingInfo.IARReceiptType)
            End Get
            Set(ByVal value As Global.CALNENIX.API.AccountingInfo.IARReceiptType)
                S.SetRelated(Me, "ReceiptTypeInfo", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class ARBatchDetails
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.AccountingInfo.IARBatchDetails
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As Global.CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        Private ReadOnly Property IARBatchDetails_Item(ByVal index As Integer) As Global.CALNENIX.API.AccountingInfo.IARBatchDetail Implements Global.CALNENIX.API.AccountingInfo.IARBatchDetails.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.AccountingInfo.IARBatchDetail)
            End Get
        End Property
        Private Sub IARBatchDetails_Fill(ByVal ParamArray keys As Object()) Implements Global.CALNENIX.API.AccountingInfo.IARBatchDetails.Fill
            S.FillByKeys(Me, keys)
        End Sub
        Private Function IARBatchDetails_First() As Global.CALNENIX.API.AccountingInfo.IARBatchDetail Implements Global.CALNENIX.API.AccountingInfo.IARBatchDetails.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.AccountingInfo.IARBatchDetail)
        End Function
    End Class

    <Serializable()>
    Partial Public Class ARBatche
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.AccountingInfo.IARBatche
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As Global.CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        Private Property IARBatche_Details As Global.CALNENIX.API.AccountingInfo.IARBatchDetails Implements Global.CALNENIX.API.AccountingInfo.IARBatche.Details
            Get
                Return CType(S.Children(Me, "Details", GetType(Global.CALNENIX.API.AccountingInfo.IARBatchDetails)), Global.CALNENIX.API.AccountingInfo.IARBatchDetails)
            End Get
            Set(ByVal value As Global.CALNENIX.API.AccountingInfo.IARBatchDetails)
                S.SetRelated(Me, "Details", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class ARBatches
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.AccountingInfo.IARBatches
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As Global.CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        Private ReadOnly Property IARBatches_Item(ByVal index As Integer) As Global.CALNENIX.API.AccountingInfo.IARBatche Implements Global.CALNENIX.API.AccountingInfo.IARBatches.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.AccountingInfo.IARBatche)
            End Get
        End Property
        Private ReadOnly Property IARBatches_ValidationIssues As Global.CALNENIX.API.Core.Validation.IIssuesCollection Implements Global.CALNENIX.API.AccountingInfo.IARBatches.ValidationIssues
            Get
                Return MyBase.ValidationIssues
            End Get
        End Property
        Private Function IARBatches_First() As Global.CALNENIX.API.AccountingInfo.IARBatche Implements Global.CALNENIX.API.AccountingInfo.IARBatches.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.AccountingInfo.IARBatche)
        End Function
    End Class

    Partial Public Class ARReceipt
        Implements Global.CALNENIX.API.AccountingInfo.IARReceipt
        Private ReadOnly Property IARReceipt_Container As Global.CALNENIX.API.AccountingInfo.IARReceipts Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.Container
            Get
                Return TryCast(MyBase.Container, Global.CALNENIX.API.AccountingInfo.IARReceipts)
            End Get
        End Property
        Private Property IARReceipt_ActualAmount As Decimal Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.ActualAmount
            Get
                Return S.Value(Of Decimal)(Me, "ActualAmount")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "ActualAmount", value)
            End Set
        End Property
        Private Property IARReceipt_AddCCToOrderLine As Boolean Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.AddCCToOrderLine
            Get
                Return S.Value(Of Boolean)(Me, "AddCCToOrderLine")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "AddCCToOrderLine", value)
            End Set
        End Property
        Private Property IARReceipt_BankAccountNumber As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.BankAccountNumber
            Get
                Return S.Value(Of String)(Me, "BankAccountNumber")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "BankAccountNumber", value)
            End Set
        End Property
        Private Property IARReceipt_BankRoutingNumber As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.BankRoutingNumber
            Get
                Return S.Value(Of String)(Me, "BankRoutingNumber")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "BankRoutingNumber", value)
            End Set
        End Property
        Private Property IARReceipt_BatchDetailInfo As Global.CALNENIX.API.AccountingInfo.IARBatchDetail Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.BatchDetailInfo
            Get
                Return CType(S.ARReceipt_BatchDetailInfo(Me), Global.CALNENIX.API.AccountingInfo.IARBatchDetail)
            End Get
            Set(ByVal value As Global.CALNENIX.API.AccountingInfo.IARBatchDetail)
                S.SetRelated(Me, "BatchDetailInfo", value)
            End Set
        End Property
        Private Property IARReceipt_BatchInfo As Global.CALNENIX.API.AccountingInfo.IBatchInfo Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.BatchInfo
            Get
                Return CType(S.Children(Me, "BatchInfo", GetType(Global.CALNENIX.API.AccountingInfo.IBatchInfo)), Global.CALNENIX.API.AccountingInfo.IBatchInfo)
            End Get
            Set(ByVal value As Global.CALNENIX.API.AccountingInfo.IBatchInfo)
                S.SetRelated(Me, "BatchInfo", value)
            End Set
        End Property
        Private Property IARReceipt_BillMasterCustomerId As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.BillMasterCustomerId
            Get
                Return S.Value(Of String)(Me, "BillMasterCustomerId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "BillMasterCustomerId", value)
            End Set
        End Property
        Private Property IARReceipt_BillSubCustomerId As Integer Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.BillSubCustomerId
            Get
                Return S.Value(Of Integer)(Me, "BillSubCustomerId")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "BillSubCustomerId", value)
            End Set
        End Property
        Private Property IARReceipt_BirthDate As Date Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.BirthDate
            Get
                Return S.Value(Of Date)(Me, "BirthDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "BirthDate", value)
            End Set
        End Property
        Private Property IARReceipt_CCAddress1 As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.CCAddress1
            Get
                Return S.Value(Of String)(Me, "CCAddress1")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CCAddress1", value)
            End Set
        End Property
        Private Property IARReceipt_CCAuthorization As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.CCAuthorization
            Get
                Return S.Value(Of String)(Me, "CCAuthorization")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CCAuthorization", value)
            End Set
        End Property
        Private Property IARReceipt_CCCity As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.CCCity
            Get
                Return S.Value(Of String)(Me, "CCCity")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CCCity", value)
            End Set
        End Property
        Private Property IARReceipt_CCCountryCode As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.CCCountryCode
            Get
                Return S.Value(Of String)(Me, "CCCountryCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CCCountryCode", value)
            End Set
        End Property
        Private Property IARReceipt_CCExpirationDate As Date Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.CCExpirationDate
            Get
                Return S.Value(Of Date)(Me, "CCExpirationDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "CCExpirationDate", value)
            End Set
        End Property
        Private Property IARReceipt_CCName As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.CCName
            Get
                Return S.Value(Of String)(Me, "CCName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CCName", value)
            End Set
        End Property
        Private Property IARReceipt_CCPostalCode As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.CCPostalCode
            Get
                Return S.Value(Of String)(Me, "CCPostalCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CCPostalCode", value)
            End Set
        End Property
        Private Property IARReceipt_CCReference As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.CCReference
            Get
                Return S.Value(Of String)(Me, "CCReference")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CCReference", value)
            End Set
        End Property
        Private Property IARReceipt_CCReferenceDecrypted As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.CCReferenceDecrypted
            Get
                Return S.Value(Of String)(Me, "CCReferenceDecrypted")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CCReferenceDecrypted", value)
            End Set
        End Property
        Private Property IARReceipt_CCState As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.CCState
            Get
                Return S.Value(Of String)(Me, "CCState")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CCState", value)
            End Set
        End Property
        Private Property IARReceipt_CheckReference As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.CheckReference
            Get
                Return S.Value(Of String)(Me, "CheckReference")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CheckReference", value)
            End Set
        End Property
        Private Property IARReceipt_CheckTypeCodeString As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.CheckTypeCodeString
            Get
                Return S.Value(Of String)(Me, "CheckTypeCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CheckTypeCodeString", value)
            End Set
        End Property
        Private Property IARReceipt_Comments As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.Comments
            Get
                Return S.Value(Of String)(Me, "Comments")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Comments", value)
            End Set
        End Property
        Private Property IARReceipt_CurrencyCode As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.CurrencyCode
            Get
                Return S.Value(Of String)(Me, "CurrencyCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CurrencyCode", value)
            End Set
        End Property
        Private Property IARReceipt_CurrencyCodeList As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.CurrencyCodeList
            Get
                Return S.Value(Of String)(Me, "CurrencyCodeList")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CurrencyCodeList", value)
            End Set
        End Property
        Private Property IARReceipt_Cvv2Number As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.Cvv2Number
            Get
                Return S.Value(Of String)(Me, "Cvv2Number")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Cvv2Number", value)
            End Set
        End Property
        Private Property IARReceipt_DriversLicenseNumber As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.DriversLicenseNumber
            Get
                Return S.Value(Of String)(Me, "DriversLicenseNumber")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "DriversLicenseNumber", value)
            End Set
        End Property
        Private Property IARReceipt_DriversLicenseStateCode As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.DriversLicenseStateCode
            Get
                Return S.Value(Of String)(Me, "DriversLicenseStateCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "DriversLicenseStateCode", value)
            End Set
        End Property
        Private Property IARReceipt_EmailAddress As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.EmailAddress
            Get
                Return S.Value(Of String)(Me, "EmailAddress")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "EmailAddress", value)
            End Set
        End Property
        Private Property IARReceipt_FederalTaxId As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.FederalTaxId
            Get
                Return S.Value(Of String)(Me, "FederalTaxId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "FederalTaxId", value)
            End Set
        End Property
        Private Property IARReceipt_IPAddress As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.IPAddress
            Get
                Return S.Value(Of String)(Me, "IPAddress")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "IPAddress", value)
            End Set
        End Property
        Private Property IARReceipt_IsCreditCardReceipt As Boolean Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.IsCreditCardReceipt
            Get
                Return S.Value(Of Boolean)(Me, "IsCreditCardReceipt")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "IsCreditCardReceipt", value)
            End Set
        End Property
        Private Property IARReceipt_MasterCustomerId As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.MasterCustomerId
            Get
                Return S.Value(Of String)(Me, "MasterCustomerId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "MasterCustomerId", value)
            End Set
        End Property
        Private Property IARReceipt_PartialCCAccountNumber As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.PartialCCAccountNumber
            Get
                Return S.Value(Of String)(Me, "PartialCCAccountNumber")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "PartialCCAccountNumber", value)
            End Set
        End Property
        Private Property IARReceipt_PayorHasCreditCardOfRecord As Boolean Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.PayorHasCreditCardOfRecord
            Get
                Return S.ARReceipt_PayorHasCreditCardOfRecord(Me)
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "PayorHasCreditCardOfRecord", value)
            End Set
        End Property
        Private Property IARReceipt_PaypalPayorId As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.PaypalPayorId
            Get
                Return S.Value(Of String)(Me, "PaypalPayorId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "PaypalPayorId", value)
            End Set
        End Property
        Private Property IARReceipt_PaypalToken As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.PaypalToken
            Get
                Return S.Value(Of String)(Me, "PaypalToken")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "PaypalToken", value)
            End Set
        End Property
        Private Property IARReceipt_PaypalTransactionId As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.PaypalTransactionId
            Get
                Return S.Value(Of String)(Me, "PaypalTransactionId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "PaypalTransactionId", value)
            End Set
        End Property
        Private Property IARReceipt_PersonalIdentifier As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.PersonalIdentifier
            Get
                Return S.Value(Of String)(Me, "PersonalIdentifier")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "PersonalIdentifier", value)
            End Set
        End Property
        Private Property IARReceipt_PhoneNumber As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.PhoneNumber
            Get
                Return S.Value(Of String)(Me, "PhoneNumber")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "PhoneNumber", value)
            End Set
        End Property
        Private Property IARReceipt_ReceiptDate As Date Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.ReceiptDate
            Get
                Return S.Value(Of Date)(Me, "ReceiptDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "ReceiptDate", value)
            End Set
        End Property
        Private Property IARReceipt_ReceiptNumber As Long Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.ReceiptNumber
            Get
                Return S.Value(Of Long)(Me, "ReceiptNumber")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "ReceiptNumber", value)
            End Set
        End Property
        Private Property IARReceipt_ReceiptStatusCodeString As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.ReceiptStatusCodeString
            Get
                Return S.Value(Of String)(Me, "ReceiptStatusCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ReceiptStatusCodeString", value)
            End Set
        End Property
        Private Property IARReceipt_ReceiptTypeCodeString As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.ReceiptTypeCodeString
            Get
                Return S.Value(Of String)(Me, "ReceiptTypeCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ReceiptTypeCodeString", value)
            End Set
        End Property
        Private Property IARReceipt_ReceiptTypeInfo As Global.CALNENIX.API.AccountingInfo.IARReceiptType Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.ReceiptTypeInfo
            Get
                Return CType(S.Related(Me, "ReceiptTypeInfo", GetType(Global.CALNENIX.API.AccountingInfo.IARReceiptType)), Global.CALNENIX.API.AccountingInfo.IARReceiptType)
            End Get
            Set(ByVal value As Global.CALNENIX.API.AccountingInfo.IARReceiptType)
                S.SetRelated(Me, "ReceiptTypeInfo", value)
            End Set
        End Property
        Private Property IARReceipt_SubCustomerId As Integer Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.SubCustomerId
            Get
                Return S.Value(Of Integer)(Me, "SubCustomerId")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "SubCustomerId", value)
            End Set
        End Property
        Private Property IARReceipt_Transactions As Global.CALNENIX.API.AccountingInfo.IARTransactions Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.Transactions
            Get
                Return CType(S.Children(Me, "Transactions", GetType(Global.CALNENIX.API.AccountingInfo.IARTransactions)), Global.CALNENIX.API.AccountingInfo.IARTransactions)
            End Get
            Set(ByVal value As Global.CALNENIX.API.AccountingInfo.IARTransactions)
                S.SetRelated(Me, "Transactions", value)
            End Set
        End Property
        Private Property IARReceipt_ValidationIssues As Global.CALNENIX.API.Core.Validation.IIssuesCollection Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.ValidationIssues
            Get
                Return S.Issues(Me)
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.Validation.IIssuesCollection)
            End Set
        End Property
        Private Property IARReceipt_XferOrderLineNumberFrom As Integer Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.XferOrderLineNumberFrom
            Get
                Return S.Value(Of Integer)(Me, "XferOrderLineNumberFrom")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "XferOrderLineNumberFrom", value)
            End Set
        End Property
        Private Property IARReceipt_XferOrderLineNumberTo As Integer Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.XferOrderLineNumberTo
            Get
                Return S.Value(Of Integer)(Me, "XferOrderLineNumberTo")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "XferOrderLineNumberTo", value)
            End Set
        End Property
        Private Property IARReceipt_XferOrderNumberFrom As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.XferOrderNumberFrom
            Get
                Return S.Value(Of String)(Me, "XferOrderNumberFrom")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "XferOrderNumberFrom", value)
            End Set
        End Property
        Private Property IARReceipt_XferOrderNumberTo As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.XferOrderNumberTo
            Get
                Return S.Value(Of String)(Me, "XferOrderNumberTo")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "XferOrderNumberTo", value)
            End Set
        End Property
        Private Property IARReceipt_XferPopulateFromOrder As Boolean Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.XferPopulateFromOrder
            Get
                Return S.Value(Of Boolean)(Me, "XferPopulateFromOrder")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "XferPopulateFromOrder", value)
            End Set
        End Property
        Private Property IARReceipt_XferPopulateToOrder As Boolean Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.XferPopulateToOrder
            Get
                Return S.Value(Of Boolean)(Me, "XferPopulateToOrder")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "XferPopulateToOrder", value)
            End Set
        End Property
        Private Property IARReceipt_XferTransferMode As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.XferTransferMode
            Get
                Return S.Value(Of String)(Me, "XferTransferMode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "XferTransferMode", value)
            End Set
        End Property
        Private Property IARReceipt_Xrate As Decimal Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.Xrate
            Get
                Return S.Value(Of Decimal)(Me, "Xrate")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "Xrate", value)
            End Set
        End Property
        Private Property IARReceipt_ReadOnly(ByVal p0 As String) As Boolean Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.[ReadOnly]
            Get
                Return S.Extra(Of Boolean)(Me, S.Key("ReadOnly", p0))
            End Get
            Set(ByVal value As Boolean)
                S.SetExtra(Me, S.Key("ReadOnly", p0), value)
            End Set
        End Property
        Private Sub IARReceipt_AddOrderLineToPayWithReceipt(ByVal p0 As Object, Optional ByVal p1 As Object = Nothing) Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.AddOrderLineToPayWithReceipt
            S.ARReceipt_AddOrderLineToPayWithReceipt(Me, p0, p1)
        End Sub
        Private Sub IARReceipt_ApplyCash(ByVal p0 As Decimal, Optional ByVal p1 As String = Nothing, Optional ByVal p2 As Integer = Nothing, Optional ByVal p3 As Boolean = Nothing) Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.ApplyCash
            S.ARReceipt_ApplyCash(Me, p0, p1, p2, p3)
        End Sub
        Private Function IARReceipt_AuthorizeCreditCard() As Boolean Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.AuthorizeCreditCard
            Return S.ARReceipt_AuthorizeCreditCard(Me)
        End Function
        Private Function IARReceipt_AuthorizeCreditCardAndSave() As Boolean Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.AuthorizeCreditCardAndSave
            Return S.ARReceipt_AuthorizeCreditCardAndSave(Me)
        End Function
        Private Function IARReceipt_CreateReceiptTransferLineLevel(ByVal p0 As String, ByVal p1 As Integer, ByVal p2 As String, ByVal p3 As Integer, ByVal p4 As Decimal) As Nullable(Of Boolean) Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.CreateReceiptTransferLineLevel
            Return S.ARReceipt_CreateReceiptTransferLineLevel(Me, p0, p1, p2, p3, p4)
        End Function
        Private Function IARReceipt_CreateReceiptTransferOrderToOrder(ByVal p0 As String, ByVal p1 As String) As Nullable(Of Boolean) Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.CreateReceiptTransferOrderToOrder
            Return S.ARReceipt_CreateReceiptTransferOrderToOrder(Me, p0, p1)
        End Function
        Private Sub IARReceipt_RemoveUnpaidRows() Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.RemoveUnpaidRows
            S.ARReceipt_RemoveUnpaidRows(Me)
        End Sub
        Private Function IARReceipt_RetrieveCreditCardOfRecord(Optional ByVal p0 As Long = Nothing) As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.RetrieveCreditCardOfRecord
            Return S.ARReceipt_RetrieveCreditCardOfRecord(Me, p0)
        End Function
        Private Function IARReceipt_ReverseReceiptAndSave(ByVal p0 As Object, ByVal p1 As String) As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.ReverseReceiptAndSave
            Return S.ARReceipt_ReverseReceiptAndSave(Me, p0, p1)
        End Function
        Private Sub IARReceipt_SaveCreditCardOfRecord() Implements Global.CALNENIX.API.AccountingInfo.IARReceipt.SaveCreditCardOfRecord
            S.ARReceipt_SaveCreditCardOfRecord(Me)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class ARReceiptType
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.AccountingInfo.IARReceiptType
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As Global.CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        Private Property IARReceiptType_CreditCardReceiptFlag As Boolean Implements Global.CALNENIX.API.AccountingInfo.IARReceiptType.CreditCardReceiptFlag
            Get
                Return S.Value(Of Boolean)(Me, "CreditCardReceiptFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "CreditCardReceiptFlag", value)
            End Set
        End Property
        Private Property IARReceiptType_WebDescription As String Implements Global.CALNENIX.API.AccountingInfo.IARReceiptType.WebDescription
            Get
                Return S.Value(Of String)(Me, "WebDescription")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "WebDescription", value)
            End Set
        End Property
        Private Function IARReceiptType_IsCreditCardNumberValidForReceiptType(ByVal p0 As String) As Boolean Implements Global.CALNENIX.API.AccountingInfo.IARReceiptType.IsCreditCardNumberValidForReceiptType
            Return S.ARReceiptType_IsCreditCardNumberValidForReceiptType(Me, p0)
        End Function
    End Class

    ''' <summary>The receipt types (table ARReceiptTypes) that ReceiptTypeInfo reads.</summary>
    <Serializable()>
    Partial Public Class ARReceiptTypes
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
    End Class

    Partial Public Class ARReceipts
        Implements Global.CALNENIX.API.AccountingInfo.IARReceipts
        Private ReadOnly Property IARReceipts_Item(ByVal index As Integer) As Global.CALNENIX.API.AccountingInfo.IARReceipt Implements Global.CALNENIX.API.AccountingInfo.IARReceipts.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.AccountingInfo.IARReceipt)
            End Get
        End Property
        Private ReadOnly Property IARReceipts_ValidationIssues As Global.CALNENIX.API.Core.Validation.IIssuesCollection Implements Global.CALNENIX.API.AccountingInfo.IARReceipts.ValidationIssues
            Get
                Return MyBase.ValidationIssues
            End Get
        End Property
        Private Property IARReceipts_AddModOperatorAlias As String Implements Global.CALNENIX.API.AccountingInfo.IARReceipts.AddModOperatorAlias
            Get
                Return S.Extra(Of String)(Me, "AddModOperatorAlias")
            End Get
            Set(ByVal value As String)
                S.SetExtra(Me, "AddModOperatorAlias", value)
            End Set
        End Property
        Private Function IARReceipts_AddNew() As Global.CALNENIX.API.AccountingInfo.IARReceipt Implements Global.CALNENIX.API.AccountingInfo.IARReceipts.AddNew
            Return CType(S.AddNew(Me), Global.CALNENIX.API.AccountingInfo.IARReceipt)
        End Function
        Private Sub IARReceipts_CreateReceiptForUnsavedOrder(ByVal p0 As Global.CALNENIX.API.OrderInfo.IOrderMasters, ByVal p1 As String, ByVal p2 As Decimal, ByVal p3 As Boolean, ByVal p4 As Boolean, ByVal p5 As Boolean, ByVal p6 As Long, Optional ByVal p7 As String = Nothing, Optional ByVal p8 As String = Nothing) Implements Global.CALNENIX.API.AccountingInfo.IARReceipts.CreateReceiptForUnsavedOrder
            S.ARReceipts_CreateReceiptForUnsavedOrder(Me, p0, p1, p2, p3, p4, p5, p6, p7, p8)
        End Sub
        Private Sub IARReceipts_Fill(ByVal ParamArray keys As Object()) Implements Global.CALNENIX.API.AccountingInfo.IARReceipts.Fill
            S.FillByKeys(Me, keys)
        End Sub
        Private Function IARReceipts_First() As Global.CALNENIX.API.AccountingInfo.IARReceipt Implements Global.CALNENIX.API.AccountingInfo.IARReceipts.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.AccountingInfo.IARReceipt)
        End Function
        Private Function IARReceipts_Save() As Boolean Implements Global.CALNENIX.API.AccountingInfo.IARReceipts.Save
            Return S.Save(Me)
        End Function
        Private Function IARReceipts_SetCreditCardOfRecordForWeb(ByVal p0 As Long) As Boolean Implements Global.CALNENIX.API.AccountingInfo.IARReceipts.SetCreditCardOfRecordForWeb
            Return S.ARReceipts_SetCreditCardOfRecordForWeb(Me, p0)
        End Function
    End Class

    <Serializable()>
    Partial Public Class ARTransaction
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.AccountingInfo.IARTransaction
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As Global.CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        Private Property IARTransaction_ActualAmount As Decimal Implements Global.CALNENIX.API.AccountingInfo.IARTransaction.ActualAmount
            Get
                Return S.Value(Of Decimal)(Me, "ActualAmount")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "ActualAmount", value)
            End Set
        End Property
        Private Property IARTransaction_BaseAmount As Decimal Implements Global.CALNENIX.API.AccountingInfo.IARTransaction.BaseAmount
            Get
                Return S.Value(Of Decimal)(Me, "BaseAmount")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "BaseAmount", value)
            End Set
        End Property
        Private Property IARTransaction_BillMasterCustomerId As String Implements Global.CALNENIX.API.AccountingInfo.IARTransaction.BillMasterCustomerId
            Get
                Return S.Value(Of String)(Me, "BillMasterCustomerId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "BillMasterCustomerId", value)
            End Set
        End Property
        Private Property IARTransaction_BillSubCustomerId As Integer Implements Global.CALNENIX.API.AccountingInfo.IARTransaction.BillSubCustomerId
            Get
                Return S.Value(Of Integer)(Me, "BillSubCustomerId")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "BillSubCustomerId", value)
            End Set
        End Property
        Private Property IARTransaction_Children As Global.CALNENIX.API.Core.ChildCollections Implements Global.CALNENIX.API.AccountingInfo.IARTransaction.Children
            Get
                Return New Global.CALNENIX.API.Core.ChildCollections(Me)
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ChildCollections)
            End Set
        End Property
        Private Property IARTransaction_InvoiceNumber As String Implements Global.CALNENIX.API.AccountingInfo.IARTransaction.InvoiceNumber
            Get
                Return S.Value(Of String)(Me, "InvoiceNumber")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "InvoiceNumber", value)
            End Set
        End Property
        Private Property IARTransaction_OrderLineNumber As Integer Implements Global.CALNENIX.API.AccountingInfo.IARTransaction.OrderLineNumber
            Get
                Return S.Value(Of Integer)(Me, "OrderLineNumber")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "OrderLineNumber", value)
            End Set
        End Property
        Private Property IARTransaction_OrderNumber As String Implements Global.CALNENIX.API.AccountingInfo.IARTransaction.OrderNumber
            Get
                Return S.Value(Of String)(Me, "OrderNumber")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "OrderNumber", value)
            End Set
        End Property
        Private Property IARTransaction_ReceiptNumber As Integer Implements Global.CALNENIX.API.AccountingInfo.IARTransaction.ReceiptNumber
            Get
                Return S.Value(Of Integer)(Me, "ReceiptNumber")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "ReceiptNumber", value)
            End Set
        End Property
        Private Property IARTransaction_TransactionTypeCodeString As String Implements Global.CALNENIX.API.AccountingInfo.IARTransaction.TransactionTypeCodeString
            Get
                Return S.Value(Of String)(Me, "TransactionTypeCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "TransactionTypeCodeString", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class ARTransactions
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.AccountingInfo.IARTransactions
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As Global.CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        Private ReadOnly Property IARTransactions_Item(ByVal index As Integer) As Global.CALNENIX.API.AccountingInfo.IARTransaction Implements Global.CALNENIX.API.AccountingInfo.IARTransactions.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.AccountingInfo.IARTransaction)
            End Get
        End Property
        Private Function IARTransactions_First() As Global.CALNENIX.API.AccountingInfo.IARTransaction Implements Global.CALNENIX.API.AccountingInfo.IARTransactions.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.AccountingInfo.IARTransaction)
        End Function
        Private Sub IARTransactions_RemoveAt(ByVal p0 As Integer) Implements Global.CALNENIX.API.AccountingInfo.IARTransactions.RemoveAt
            S.RemoveAt(Me, p0)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class BatchInfo
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.AccountingInfo.IBatchInfo
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As Global.CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        Private ReadOnly Property IBatchInfo_Item(ByVal index As Integer) As Global.CALNENIX.API.AccountingInfo.IBatchInfoItem Implements Global.CALNENIX.API.AccountingInfo.IBatchInfo.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.AccountingInfo.IBatchInfoItem)
            End Get
        End Property
        Private Property IBatchInfo_CCSettledFlag As Boolean Implements Global.CALNENIX.API.AccountingInfo.IBatchInfo.CCSettledFlag
            Get
                Return S.Extra(Of Boolean)(Me, "CCSettledFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetExtra(Me, "CCSettledFlag", value)
            End Set
        End Property
        Private Property IBatchInfo_Details As Global.CALNENIX.API.OrderInfo.IOrderDetails Implements Global.CALNENIX.API.AccountingInfo.IBatchInfo.Details
            Get
                Return CType(S.Children(Me, "Details", GetType(Global.CALNENIX.API.OrderInfo.IOrderDetails)), Global.CALNENIX.API.OrderInfo.IOrderDetails)
            End Get
            Set(ByVal value As Global.CALNENIX.API.OrderInfo.IOrderDetails)
                S.SetRelated(Me, "Details", value)
            End Set
        End Property
        Private Property IBatchInfo_ReadOnly(ByVal p0 As String) As Boolean Implements Global.CALNENIX.API.AccountingInfo.IBatchInfo.[ReadOnly]
            Get
                Return S.Extra(Of Boolean)(Me, S.Key("ReadOnly", p0))
            End Get
            Set(ByVal value As Boolean)
                S.SetExtra(Me, S.Key("ReadOnly", p0), value)
            End Set
        End Property
        Private Function IBatchInfo_First() As Global.CALNENIX.API.AccountingInfo.IBatchInfoItem Implements Global.CALNENIX.API.AccountingInfo.IBatchInfo.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.AccountingInfo.IBatchInfoItem)
        End Function
    End Class

    <Serializable()>
    Partial Public Class BatchInfoItem
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.AccountingInfo.IBatchInfoItem
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As Global.CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

End Namespace
