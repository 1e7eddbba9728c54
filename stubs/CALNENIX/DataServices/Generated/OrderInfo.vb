' Stand-in (generated from what the data services call): the interfaces of CALNENIX.API.OrderInfo that the data services use, and the classes that implement them on the stand-in database.

Imports S = CALNENIX.StandIn.ObjectSupport

Namespace CALNENIX.API.OrderInfo

    Public Interface IAppealInfo
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.OrderInfo.IAppealInfoItem
        Property Premiums As Global.CALNENIX.API.OrderInfo.IFundRaisingAppealPremiums
        Function First() As Global.CALNENIX.API.OrderInfo.IAppealInfoItem
    End Interface

    Public Interface IAppealInfoItem
        Inherits Global.CALNENIX.API.Core.IBusinessObject
    End Interface

    Public Interface ICurrencyInfo
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property CurrencyCode As String
        Property CurrencySymbol As String
    End Interface

    Public Interface IDCDInfo
        Inherits Global.CALNENIX.API.Core.IBusinessObject
    End Interface

    Public Interface IDCDInfoList
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.OrderInfo.IDCDInfo
        Function First() As Global.CALNENIX.API.OrderInfo.IDCDInfo
    End Interface

    Public Interface IFundRaisingAppealPremiums
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.FundRaisingInfo.IFundRaisingAppealPremium
        Function First() As Global.CALNENIX.API.FundRaisingInfo.IFundRaisingAppealPremium
    End Interface

    Public Interface IOrderDetail
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Shadows ReadOnly Property Container As Global.CALNENIX.API.OrderInfo.IOrderDetails
        Property ActualAdjustment As Decimal
        Property ActualExtendedAmount As Decimal
        Property ActualFreeShipAmount As Integer
        Property ActualTotalAmount As Decimal
        Property ActualUnitPrice As Decimal
        Property AddressTypeCode As Global.CALNENIX.API.Core.ICode
        Property AlwaysRenewFlag As Boolean
        Property Appeal As String
        Property AppealInfo As Global.CALNENIX.API.OrderInfo.IAppealInfo
        Property AssessSpaceReductionFee As Boolean
        Property AutoPayMethodCodeString As String
        Property AwardNominee As Global.CALNENIX.API.AwardInfo.IAwardNominee
        Property Badges As Global.CALNENIX.API.OrderInfo.IOrderDetailBadges
        Property BaseCouponAmount As Decimal
        Property BaseShipAmount As Decimal
        Property BaseTaxAmount As Decimal
        Property BaseTotalAmount As Decimal
        Property BaseUnitDiscount As Decimal
        Property BaseUnitPrice As Decimal
        Property Batch As Object
        Property BoothAdjustmentSqUnits As Decimal
        Property BoothLength As Decimal
        Property BoothNumber As String
        Property BoothWidth As Decimal
        Property CCInfo As Global.CALNENIX.API.OrderInfo.IOrderDetailCCInfo
        Property Campaign As String
        Property CampaignInfo As Global.CALNENIX.API.Core.ICode
        Property CanCreateHotelReservationBridge As Boolean
        Property Children As Global.CALNENIX.API.Core.ChildCollections
        Property ComponentQuantity As Integer
        Property Coupon As Global.CALNENIX.API.Core.ICode
        Property CouponCode As String
        Property CurrencyCode As String
        Property CurrencyInfo As Global.CALNENIX.API.OrderInfo.ICurrencyInfo
        Property CurrentBalanceDuebySchedule As Decimal
        Property CycleBeginDate As Date
        Property CycleEndDate As Date
        Property DCDInfoList As Global.CALNENIX.API.OrderInfo.IDCDInfoList
        Property Description As String
        Property DisplayAgencyUnitDiscount As Integer
        Property DisplayCouponAmount As Decimal
        Property DisplayFreeShipAmount As Decimal
        Property DisplayShipAmount As Decimal
        Property DisplayTaxAmount As Decimal
        Property DisplayTotalAmount As Decimal
        Property DisplayUnitDiscount As Integer
        Property DisplayUnitPrice As Decimal
        Property Fund As String
        Property FundInfo As Global.CALNENIX.API.Core.ICode
        Property Guid As String
        Property IsBillMe As Boolean
        Property IsEligibleForPaypalPaymentOption As Boolean
        Property IsLineDirty As Boolean
        Property IsLineValid As Boolean
        Property IsNewObjectFlag As Boolean
        Property IsProductAndCustomerQualifyForBillMe As Boolean
        Property IsRecordTypeDonation As Boolean
        Property KeyCode As String
        Property LineBalanceAmount As Decimal
        Property LineLevel As Integer
        Property LineStatusCodeString As String
        Property LineTypeCodeString As String
        Property ListCode As String
        Property MarketCode As String
        Property MarketCodeInfo As Global.CALNENIX.API.Core.ICode
        Property MembershipSubscriptions As Global.CALNENIX.API.OrderInfo.IOrderMembershipSubscriptions
        Property ObjectState As Global.CALNENIX.Enumerations.BusinessObjectState
        Property OrderDate As Date
        Property OrderDetailHotels As Global.CALNENIX.API.OrderInfo.IOrderDetailHotels
        Property OrderFundRaisingDetail As Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail
        Property OrderLineNumber As Integer
        Property OrderMaster As Global.CALNENIX.API.OrderInfo.IOrderMaster
        Property OrderNumber As String
        Property OrderQuantity As Long
        Property OrderQuestions As Global.CALNENIX.API.OrderInfo.IOrderQuestions
        Property OrderTransactions As Global.CALNENIX.API.AccountingInfo.IARTransactions
        Property OrganizationId As String
        Property OrganizationUnitId As String
        Property PaidAmount As Decimal
        Property ParentDetail As Global.CALNENIX.API.OrderInfo.IParentDetail
        Property PayFrequencyCodeString As String
        Property PaymentSchedules As Global.CALNENIX.API.OrderInfo.IOrderPaymentSchedules
        Property Product As Global.CALNENIX.API.ProductInfo.IProduct
        Property ProductDescription As String
        Property ProductDiscountId As String
        Property ProductDiscountList As Global.CALNENIX.API.OrderInfo.IProductDiscountList
        Property ProductId As Long
        Property ProductTypeCodeString As String
        Property Productbooth As Global.CALNENIX.API.ExhibitionInfo.IExhibitionProductBooth
        Property QuestionnaireExist As Boolean
        Property RateCode As Global.CALNENIX.API.Core.ICode
        Property RateCodeItem As Global.CALNENIX.API.OrderInfo.IRateCodeItem
        Property RateCodeString As String
        Property RateStructure As Global.CALNENIX.API.Core.ICode
        Property RateStructureString As String
        Property RelatedLineNumber As Integer
        Property RenewToCCFlag As Boolean
        Property Schema As Global.CALNENIX.API.Core.ISchema
        Property ShipAddress As Global.CALNENIX.API.OrderInfo.IShipAddress
        Property ShipAddressDetailInfo As Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail
        Property ShipAddressId As Long
        Property ShipAddressTypeCodeString As String
        Property ShipCustomer As Global.CALNENIX.API.CustomerInfo.ICustomer
        Property ShipMasterCustomerId As String
        Property ShipSubCustomerId As Integer
        Property ShipViaCode As Global.CALNENIX.API.Core.ICode
        Property ShipViaCodeString As String
        Property Subsystem As String
        Property TotalFinalBalance As Decimal
        Property UpdateableBenefitsOnSave As Global.System.Collections.Generic.List(Of System.Tuple(Of Long, Boolean, Boolean))
        Property ValidationIssues As Global.CALNENIX.API.Core.Validation.IIssuesCollection
        Property ValidationIssuesForMe As Global.CALNENIX.API.Core.Validation.IIssuesCollection
        Property WebShoppingCartItemId As Long
        Property GetOriginalPropertyValue(ByVal p0 As String) As Decimal
        Sub AddDCDFiles(ByVal p0 As Long())
        Sub AssignExhibitionBoothToOrder(ByVal p0 As Object)
        Sub CreateHotelReservationBridgeForShipCustomer()
        Sub CreatePaymentSchedule(ByVal p0 As Object, ByVal p1 As Date, Optional ByVal p2 As Object = Nothing, Optional ByVal p3 As Integer = Nothing)
        Function GetPropertyValue(ByVal p0 As String) As Object
        Function IsFreeShipViaCode() As Boolean
        Sub SetDisplayAmountValues(Optional ByVal p0 As Object = Nothing)
        Sub SetPropertyValue(ByVal p0 As Object, ByVal p1 As Object, ByVal p2 As Object)
    End Interface

    Public Interface IOrderDetailBadge
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property BadgeSeq As Long
        Property BadgeTypeCode As Global.CALNENIX.API.Core.ICode
        Property BadgeTypeCodeString As String
        Property City As String
        Property CompanyName As String
        Property CountryCode As Global.CALNENIX.API.Core.ICode
        Property CountryCodeString As String
        Property FirstName As String
        Property FullName As String
        Property IsDirty As Boolean
        Property LastName As String
        Property Nickname As String
        Property OrderLineNumber As Integer
        Property OrderNumber As String
        Property PaidFlag As Boolean
        Property PostalCode As String
        Property PrimaryJobTitle As String
        Property RateCodeString As String
        Property State As String
    End Interface

    Public Interface IOrderDetailBadges
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.OrderInfo.IOrderDetailBadge
        Shadows ReadOnly Property ValidationIssues As Global.CALNENIX.API.Core.Validation.IIssuesCollection
        Function AddNew() As Global.CALNENIX.API.OrderInfo.IOrderDetailBadge
        Overloads Sub Fill(ByVal ParamArray keys As Object())
        Function First() As Global.CALNENIX.API.OrderInfo.IOrderDetailBadge
        Sub RemoveAll()
        Overloads Function Save() As Boolean
    End Interface

    Public Interface IOrderDetailCCInfo
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property CCAddress1 As String
        Property CCCity As String
        Property CCCountryCode As String
        Property CCExpirationDate As Date
        Property CCName As String
        Property CCPostalCode As String
        Property CCReferenceDecrypted As String
        Property CCState As String
        Property CustomerCreditCardProfileId As Long
        Property Cvv2Number As String
        Property OrderDetail As Global.CALNENIX.API.OrderInfo.IOrderDetail
        Property ReceiptTypeCodeString As String
        Sub RetrieveCreditCardOfRecord(ByVal p0 As Long, ByVal p1 As String, Optional ByVal p2 As Object = Nothing)
    End Interface

    Public Interface IOrderDetailChildren
        Inherits Global.CALNENIX.API.Core.IBusinessObject
    End Interface

    Public Interface IOrderDetailChildrens
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.OrderInfo.IOrderDetailChildren
        Function First() As Global.CALNENIX.API.OrderInfo.IOrderDetailChildren
    End Interface

    Public Interface IOrderDetailECDInfo
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property DCDFileDetails As Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetupList
        Property DownloadCount As Long
        Property DownloadUntilDate As Date
        Property FileId As Long
        Property FileName As String
        Property NumberOfDownloadsPurchased As Long
        Property OrderDetail As Global.CALNENIX.API.OrderInfo.IOrderDetail
        Property OrderLineNumber As Decimal
        Property OrderNumber As String
        Property StatusString As String
    End Interface

    Public Interface IOrderDetailECDInfoList
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.OrderInfo.IOrderDetailECDInfo
        Overloads Sub Fill(ByVal ParamArray keys As Object())
        Function First() As Global.CALNENIX.API.OrderInfo.IOrderDetailECDInfo
    End Interface

    Public Interface IOrderDetailHotel
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property HotelReservationId As String
        Property HotelReservationStatus As String
        Property HotelReservationURL As String
    End Interface

    Public Interface IOrderDetailHotels
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.OrderInfo.IOrderDetailHotel
        Function First() As Global.CALNENIX.API.OrderInfo.IOrderDetailHotel
    End Interface

    Public Interface IOrderDetails
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.OrderInfo.IOrderDetail
        Function AddNew() As Global.CALNENIX.API.OrderInfo.IOrderDetail
        Overloads Sub Fill(ByVal ParamArray keys As Object())
        Function FindAll(ByVal p0 As String, ByVal p1 As Object) As Global.CALNENIX.API.Core.IBusinessObject()
        Function FindObject(ByVal p0 As String, ByVal p1 As Object) As Global.CALNENIX.API.OrderInfo.IOrderDetail
        Function First() As Global.CALNENIX.API.OrderInfo.IOrderDetail
        Sub Refresh(ByVal p0 As Boolean)
        Sub Remove(ByVal p0 As Global.CALNENIX.API.OrderInfo.IOrderDetail)
        Overloads Function Save() As Boolean
    End Interface

    Public Interface IOrderDomesticShipCountry
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property CountryCode As String
    End Interface

    Public Interface IOrderFundRaisingDetail
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property AnonymousFlag As Boolean
        Property GiftFrequencyCode As Global.CALNENIX.API.Core.ICode
        Property InTributeToDescription As String
        Property IsAddressValidated As Boolean
        Property ListDonorAs As String
        Property MatchingGiftCompanyName As String
        Property MatchingGiftEmployeeName As String
        Property OrderLineNumber As Integer
        Property OrderNumber As String
        Property PledgePaymentFrequencyCode As Global.CALNENIX.API.Core.ICode
        Property PledgePeriods As Integer
        Property RecurringGiftFlag As Boolean
        Property TributeAcknowledgementToAddress1 As String
        Property TributeAcknowledgementToAddress2 As String
        Property TributeAcknowledgementToCity As String
        Property TributeAcknowledgementToCompanyName As String
        Property TributeAcknowledgementToCountryCodeString As String
        Property TributeAcknowledgementToEmailAddress As String
        Property TributeAcknowledgementToFirstName As String
        Property TributeAcknowledgementToLastName As String
        Property TributeAcknowledgementToPostalCode As String
        Property TributeAcknowledgementToPrefixString As String
        Property TributeAcknowledgementToState As String
        Property TributeMessage As String
        Property TributeTypeCode As Global.CALNENIX.API.Core.ICode
        Property TributeTypeCodeString As String
    End Interface

    Public Interface IOrderFundRaisingDetails
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail
        Shadows ReadOnly Property ValidationIssues As Global.CALNENIX.API.Core.Validation.IIssuesCollection
        Overloads Sub Fill(ByVal ParamArray keys As Object())
        Function First() As Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail
    End Interface

    Public Interface IOrderMaster
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Shadows ReadOnly Property Container As Global.CALNENIX.API.OrderInfo.IOrderMasters
        Property AddModOperatorAlias As String
        Property AmountDisplayMode As Global.CALNENIX.Enumerations.OrderInfo.CurrencyToDisplay
        Property AutoCancel As Boolean
        Property BillAddressDetailInfo As Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail
        Property BillAddressId As Long
        Property BillAddressTypeCodeString As String
        Property BillMasterCustomerId As String
        Property BillSubCustomerId As Integer
        Property BillToCustomer As Global.CALNENIX.API.CustomerInfo.ICustomer
        Property CanBillPrimaryEmployer As Boolean
        Property CouponCode As String
        Property CurrencyCode As Global.CALNENIX.API.Core.ICode
        Property CurrencyCodeString As String
        Property DeferOrderCalculations As Boolean
        Property Details As Global.CALNENIX.API.OrderInfo.IOrderDetails
        Property DisplayCurrency As Object
        Property EmployerCustomer As Global.CALNENIX.API.CustomerInfo.ICustomer
        Property EmployerMasterCustomerId As String
        Property EmployerSubCustomerId As Integer
        Property ExcludedChaptersFromWebJoin As String
        Property FreeShippingQualificationTypeString As String
        Property IsAutoRefund As Boolean
        Property IsBilledToPrimaryEmployer As Boolean
        Property IsDataPreserved As Boolean
        Property IsDirtyLineExists As Boolean
        Property IsDomesticAddress As Boolean
        Property IsNewObjectFlag As Boolean
        Property KeyCode As String
        Property LinesRemovedDuringRenewal As String
        Property ListCode As String
        Property MarketCode As String
        Property OrderBalance As Decimal
        Property OrderMethodCode As Global.CALNENIX.API.Core.ICode
        Property OrderMethodCodeString As String
        Property OrderNumber As String
        Property OrderStatusCodeString As String
        Property OrganizationId As String
        Property OrganizationUnitId As String
        Property OriginalOrderNumber As String
        Property PONumber As String
        Property PreservedOrderDetails As Global.System.Collections.Generic.List(Of CALNENIX.API.OrderInfo.IOrderDetail)
        Property QualifiedForFreeShipping As Boolean
        Property RateStructureString As String
        Property ShipAddressDetailInfo As Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail
        Property ShipAddressId As Long
        Property ShipAddressTypeCodeString As String
        Property ShipMasterCustomerId As String
        Property ShipSubCustomerId As Integer
        Property ShipToCustomer As Global.CALNENIX.API.CustomerInfo.ICustomer
        Property TotalDiscountAmount As Decimal
        Property TotalShippingAmount As Decimal
        Property TotalTaxAmount As Decimal
        Property TotalUnitPrice As Decimal
        Property TotalWebBillMeNowOrderAmount As Decimal
        Property ValidationIssues As Global.CALNENIX.API.Core.Validation.IIssuesCollection
        Sub AddComponent(ByVal p0 As Long, ByVal p1 As Object)
        Function AddProduct(ByVal p0 As Long, Optional ByVal p1 As Object = Nothing, Optional ByVal p2 As Object = Nothing) As Global.CALNENIX.API.OrderInfo.IOrderDetail()
        Function AddSubProduct(ByVal p0 As Long, ByVal p1 As Integer) As Boolean
        Function AutoAdjust() As Boolean
        Sub CancelOrder(ByVal p0 As Integer)
        Function Delete(ByVal p0 As Integer) As Boolean
        Sub Dispose()
        Function GetAuditedSubscriptionOrMemberBenefitProduct() As Global.CALNENIX.API.SubscriptionInfo.ISubscriptionProduct
        Sub RemoveDirtyOrderLines()
        Sub SetPrimaryEmployerAsBillTo(ByVal p0 As Boolean)
        Sub SetShoppingCartShippingLocation(ByVal p0 As String, ByVal p1 As String)
        Sub UseOnlyNewLinesForWebBillMeNow(ByVal p0 As Boolean)
        Sub Validate()
    End Interface

    Public Interface IOrderMasters
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.OrderInfo.IOrderMaster
        Shadows ReadOnly Property ValidationIssues As Global.CALNENIX.API.Core.Validation.IIssuesCollection
        Property AddModOperatorAlias As String
        Property CreateOrderInPreviewMode As Boolean
        Property IsDomesticAddress As Boolean
        Property NotReadyToSaveFlag As Boolean
        Property SegmentQualifier1 As String
        Property SegmentQualifier2 As String
        Property WorkflowId As String
        Property WorkflowName As String
        Function AddNew() As Global.CALNENIX.API.OrderInfo.IOrderMaster
        Function CreateNewOrder(ByVal p0 As Object, ByVal p1 As Object, ByVal p2 As Integer, ByVal p3 As Object, Optional ByVal p4 As Object = Nothing, Optional ByVal p5 As Object = Nothing, Optional ByVal p6 As Integer = Nothing, Optional ByVal p7 As String = Nothing, Optional ByVal p8 As Integer = Nothing) As Global.CALNENIX.API.OrderInfo.IOrderMaster
        Sub Dispose()
        Overloads Sub Fill(ByVal ParamArray keys As Object())
        Function First() As Global.CALNENIX.API.OrderInfo.IOrderMaster
        Sub GetOrder(ByVal p0 As String)
        Function IsValid() As Boolean
        Sub Refresh(ByVal p0 As Boolean)
        Overloads Function Save() As Boolean
        Sub Validate()
    End Interface

    Public Interface IOrderMembershipSubscription
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property OptedOut As Boolean
        Property Product As Global.CALNENIX.API.ProductInfo.IProduct
        Property SubscriptionProductName As String
        Property ValidationIssues As Global.CALNENIX.API.Core.Validation.IIssuesCollection
        Function TransferToAlternateEdition() As Boolean
    End Interface

    Public Interface IOrderMembershipSubscriptions
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.OrderInfo.IOrderMembershipSubscription
        Sub DeleteTransferedUnfulfilledSubscription()
        Overloads Sub Fill(ByVal ParamArray keys As Object())
        Function First() As Global.CALNENIX.API.OrderInfo.IOrderMembershipSubscription
    End Interface

    Public Interface IOrderPaymentSchedule
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property ActualDueAmount As Decimal
        Property DueAmount As Decimal
        Property DueDate As Date
        Property PaymentStatusCodeString As String
    End Interface

    Public Interface IOrderPaymentSchedules
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.OrderInfo.IOrderPaymentSchedule
        Function First() As Global.CALNENIX.API.OrderInfo.IOrderPaymentSchedule
    End Interface

    Public Interface IOrderQuestion
        Inherits Global.CALNENIX.API.Core.IBusinessObject
    End Interface

    Public Interface IOrderQuestions
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.ApplicationInfo.IApplicationQuestionAnswer
        Function AddNew() As Global.CALNENIX.API.ApplicationInfo.IApplicationQuestionAnswer
        Function First() As Global.CALNENIX.API.ApplicationInfo.IApplicationQuestionAnswer
    End Interface

    Public Interface IParentDetail
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property Product As Global.CALNENIX.API.ProductInfo.IProduct
        Property ProductId As Long
    End Interface

    Public Interface IPreservedOrderDetail
        Inherits Global.CALNENIX.API.Core.IBusinessObject
    End Interface

    Public Interface IPreservedOrderDetails
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.OrderInfo.IPreservedOrderDetail
        Function First() As Global.CALNENIX.API.OrderInfo.IPreservedOrderDetail
    End Interface

    Public Interface IProductDiscountList
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.ProductInfo.IProductDiscount
        Property Description As String
        Property MarketCode As String
        Function First() As Global.CALNENIX.API.ProductInfo.IProductDiscount
    End Interface

    Public Interface IRateCodeItem
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property DefaultShipViaCodeString As String
        Property MembershipRateSubscriptions As Global.CALNENIX.API.MembershipInfo.IMembershipRateSubscriptions
    End Interface

    Public Interface IShipAddress
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property CountryCodeString As String
        Property FormattedAddress As String
    End Interface

    Public Interface IUpdateableBenefitsOnSave
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Function FirstOrDefault(ByVal p0 As Object) As Object
    End Interface

End Namespace

Namespace CALNENIX.API.Generated.FundRaisingInfo

    Partial Public Class FundRaisingAppealPremiums
        Implements Global.CALNENIX.API.OrderInfo.IFundRaisingAppealPremiums
        Private ReadOnly Property IFundRaisingAppealPremiums_Item(ByVal index As Integer) As Global.CALNENIX.API.FundRaisingInfo.IFundRaisingAppealPremium Implements Global.CALNENIX.API.OrderInfo.IFundRaisingAppealPremiums.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.FundRaisingInfo.IFundRaisingAppealPremium)
            End Get
        End Property
        Private Function IFundRaisingAppealPremiums_First() As Global.CALNENIX.API.FundRaisingInfo.IFundRaisingAppealPremium Implements Global.CALNENIX.API.OrderInfo.IFundRaisingAppealPremiums.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.FundRaisingInfo.IFundRaisingAppealPremium)
        End Function
    End Class

End Namespace

Namespace CALNENIX.API.Generated.OrderInfo

    <Serializable()>
    Partial Public Class AppealInfo
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.OrderInfo.IAppealInfo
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
        Private ReadOnly Property IAppealInfo_Item(ByVal index As Integer) As Global.CALNENIX.API.OrderInfo.IAppealInfoItem Implements Global.CALNENIX.API.OrderInfo.IAppealInfo.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.OrderInfo.IAppealInfoItem)
            End Get
        End Property
        Private Property IAppealInfo_Premiums As Global.CALNENIX.API.OrderInfo.IFundRaisingAppealPremiums Implements Global.CALNENIX.API.OrderInfo.IAppealInfo.Premiums
            Get
                Return CType(S.Children(Me, "Premiums", GetType(Global.CALNENIX.API.OrderInfo.IFundRaisingAppealPremiums)), Global.CALNENIX.API.OrderInfo.IFundRaisingAppealPremiums)
            End Get
            Set(ByVal value As Global.CALNENIX.API.OrderInfo.IFundRaisingAppealPremiums)
                S.SetRelated(Me, "Premiums", value)
            End Set
        End Property
        Private Function IAppealInfo_First() As Global.CALNENIX.API.OrderInfo.IAppealInfoItem Implements Global.CALNENIX.API.OrderInfo.IAppealInfo.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.OrderInfo.IAppealInfoItem)
        End Function
    End Class

    <Serializable()>
    Partial Public Class AppealInfoItem
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.OrderInfo.IAppealInfoItem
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

    <Serializable()>
    Partial Public Class CurrencyInfo
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.OrderInfo.ICurrencyInfo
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
        Private Property ICurrencyInfo_CurrencyCode As String Implements Global.CALNENIX.API.OrderInfo.ICurrencyInfo.CurrencyCode
            Get
                Return S.Value(Of String)(Me, "CurrencyCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CurrencyCode", value)
            End Set
        End Property
        Private Property ICurrencyInfo_CurrencySymbol As String Implements Global.CALNENIX.API.OrderInfo.ICurrencyInfo.CurrencySymbol
            Get
                Return S.Value(Of String)(Me, "CurrencySymbol")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CurrencySymbol", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class DCDInfo
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.OrderInfo.IDCDInfo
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

    <Serializable()>
    Partial Public Class DCDInfoList
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.OrderInfo.IDCDInfoList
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
        Private ReadOnly Property IDCDInfoList_Item(ByVal index As Integer) As Global.CALNENIX.API.OrderInfo.IDCDInfo Implements Global.CALNENIX.API.OrderInfo.IDCDInfoList.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.OrderInfo.IDCDInfo)
            End Get
        End Property
        Private Function IDCDInfoList_First() As Global.CALNENIX.API.OrderInfo.IDCDInfo Implements Global.CALNENIX.API.OrderInfo.IDCDInfoList.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.OrderInfo.IDCDInfo)
        End Function
    End Class

    Partial Public Class OrderDetail
        Implements Global.CALNENIX.API.OrderInfo.IOrderDetail
        Private ReadOnly Property IOrderDetail_Container As Global.CALNENIX.API.OrderInfo.IOrderDetails Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.Container
            Get
                Return TryCast(MyBase.Container, Global.CALNENIX.API.OrderInfo.IOrderDetails)
            End Get
        End Property
        Private Property IOrderDetail_ActualAdjustment As Decimal Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.ActualAdjustment
            Get
                Return S.Value(Of Decimal)(Me, "ActualAdjustment")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "ActualAdjustment", value)
            End Set
        End Property
        Private Property IOrderDetail_ActualExtendedAmount As Decimal Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.ActualExtendedAmount
            Get
                Return S.Value(Of Decimal)(Me, "ActualExtendedAmount")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "ActualExtendedAmount", value)
            End Set
        End Property
        Private Property IOrderDetail_ActualFreeShipAmount As Integer Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.ActualFreeShipAmount
            Get
                Return S.Value(Of Integer)(Me, "ActualFreeShipAmount")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "ActualFreeShipAmount", value)
            End Set
        End Property
        Private Property IOrderDetail_ActualTotalAmount As Decimal Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.ActualTotalAmount
            Get
                Return S.Value(Of Decimal)(Me, "ActualTotalAmount")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "ActualTotalAmount", value)
            End Set
        End Property
        Private Property IOrderDetail_ActualUnitPrice As Decimal Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.ActualUnitPrice
            Get
                Return S.Value(Of Decimal)(Me, "ActualUnitPrice")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "ActualUnitPrice", value)
            End Set
        End Property
        Private Property IOrderDetail_AddressTypeCode As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.AddressTypeCode
            Get
                Return S.Code(Me, "AddressTypeCode")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "AddressTypeCode", value)
            End Set
        End Property
        Private Property IOrderDetail_AlwaysRenewFlag As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.AlwaysRenewFlag
            Get
                Return S.Value(Of Boolean)(Me, "AlwaysRenewFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "AlwaysRenewFlag", value)
            End Set
        End Property
        Private Property IOrderDetail_Appeal As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.Appeal
            Get
                Return S.Value(Of String)(Me, "Appeal")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Appeal", value)
            End Set
        End Property
        Private Property IOrderDetail_AppealInfo As Global.CALNENIX.API.OrderInfo.IAppealInfo Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.AppealInfo
            Get
                Return CType(S.Children(Me, "AppealInfo", GetType(Global.CALNENIX.API.OrderInfo.IAppealInfo)), Global.CALNENIX.API.OrderInfo.IAppealInfo)
            End Get
            Set(ByVal value As Global.CALNENIX.API.OrderInfo.IAppealInfo)
                S.SetRelated(Me, "AppealInfo", value)
            End Set
        End Property
        Private Property IOrderDetail_AssessSpaceReductionFee As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.AssessSpaceReductionFee
            Get
                Return S.Value(Of Boolean)(Me, "AssessSpaceReductionFee")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "AssessSpaceReductionFee", value)
            End Set
        End Property
        Private Property IOrderDetail_AutoPayMethodCodeString As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.AutoPayMethodCodeString
            Get
                Return S.Value(Of String)(Me, "AutoPayMethodCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "AutoPayMethodCodeString", value)
            End Set
        End Property
        Private Property IOrderDetail_AwardNominee As Global.CALNENIX.API.AwardInfo.IAwardNominee Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.AwardNominee
            Get
                Return CType(S.Related(Me, "AwardNominee", GetType(Global.CALNENIX.API.AwardInfo.IAwardNominee)), Global.CALNENIX.API.AwardInfo.IAwardNominee)
            End Get
            Set(ByVal value As Global.CALNENIX.API.AwardInfo.IAwardNominee)
                S.SetRelated(Me, "AwardNominee", value)
            End Set
        End Property
        Private Property IOrderDetail_Badges As Global.CALNENIX.API.OrderInfo.IOrderDetailBadges Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.Badges
            Get
                Return CType(S.Children(Me, "Badges", GetType(Global.CALNENIX.API.OrderInfo.IOrderDetailBadges)), Global.CALNENIX.API.OrderInfo.IOrderDetailBadges)
            End Get
            Set(ByVal value As Global.CALNENIX.API.OrderInfo.IOrderDetailBadges)
                S.SetRelated(Me, "Badges", value)
            End Set
        End Property
        Private Property IOrderDetail_BaseCouponAmount As Decimal Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.BaseCouponAmount
            Get
                Return S.Value(Of Decimal)(Me, "BaseCouponAmount")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "BaseCouponAmount", value)
            End Set
        End Property
        Private Property IOrderDetail_BaseShipAmount As Decimal Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.BaseShipAmount
            Get
                Return S.Value(Of Decimal)(Me, "BaseShipAmount")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "BaseShipAmount", value)
            End Set
        End Property
        Private Property IOrderDetail_BaseTaxAmount As Decimal Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.BaseTaxAmount
            Get
                Return S.Value(Of Decimal)(Me, "BaseTaxAmount")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "BaseTaxAmount", value)
            End Set
        End Property
        Private Property IOrderDetail_BaseTotalAmount As Decimal Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.BaseTotalAmount
            Get
                Return S.Value(Of Decimal)(Me, "BaseTotalAmount")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "BaseTotalAmount", value)
            End Set
        End Property
        Private Property IOrderDetail_BaseUnitDiscount As Decimal Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.BaseUnitDiscount
            Get
                Return S.Value(Of Decimal)(Me, "BaseUnitDiscount")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "BaseUnitDiscount", value)
            End Set
        End Property
        Private Property IOrderDetail_BaseUnitPrice As Decimal Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.BaseUnitPrice
            Get
                Return S.Value(Of Decimal)(Me, "BaseUnitPrice")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "BaseUnitPrice", value)
            End Set
        End Property
        Private Property IOrderDetail_Batch As Object Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.Batch
            Get
                Return S.Value(Of Object)(Me, "Batch")
            End Get
            Set(ByVal value As Object)
                S.SetValue(Me, "Batch", value)
            End Set
        End Property
        Private Property IOrderDetail_BoothAdjustmentSqUnits As Decimal Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.BoothAdjustmentSqUnits
            Get
                Return S.Value(Of Decimal)(Me, "BoothAdjustmentSqUnits")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "BoothAdjustmentSqUnits", value)
            End Set
        End Property
        Private Property IOrderDetail_BoothLength As Decimal Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.BoothLength
            Get
                Return S.Value(Of Decimal)(Me, "BoothLength")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "BoothLength", value)
            End Set
        End Property
        Private Property IOrderDetail_BoothNumber As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.BoothNumber
            Get
                Return S.Value(Of String)(Me, "BoothNumber")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "BoothNumber", value)
            End Set
        End Property
        Private Property IOrderDetail_BoothWidth As Decimal Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.BoothWidth
            Get
                Return S.Value(Of Decimal)(Me, "BoothWidth")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "BoothWidth", value)
            End Set
        End Property
        Private Property IOrderDetail_CCInfo As Global.CALNENIX.API.OrderInfo.IOrderDetailCCInfo Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.CCInfo
            Get
                Return CType(S.Related(Me, "CCInfo", GetType(Global.CALNENIX.API.OrderInfo.IOrderDetailCCInfo)), Global.CALNENIX.API.OrderInfo.IOrderDetailCCInfo)
            End Get
            Set(ByVal value As Global.CALNENIX.API.OrderInfo.IOrderDetailCCInfo)
                S.SetRelated(Me, "CCInfo", value)
            End Set
        End Property
        Private Property IOrderDetail_Campaign As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.Campaign
            Get
                Return S.Value(Of String)(Me, "Campaign")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Campaign", value)
            End Set
        End Property
        Private Property IOrderDetail_CampaignInfo As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.CampaignInfo
            Get
                Return S.Code(Me, "CampaignInfo")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "CampaignInfo", value)
            End Set
        End Property
        Private Property IOrderDetail_CanCreateHotelReservationBridge As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.CanCreateHotelReservationBridge
            Get
                Return S.Value(Of Boolean)(Me, "CanCreateHotelReservationBridge")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "CanCreateHotelReservationBridge", value)
            End Set
        End Property
        Private Property IOrderDetail_Children As Global.CALNENIX.API.Core.ChildCollections Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.Children
            Get
                Return New Global.CALNENIX.API.Core.ChildCollections(Me)
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ChildCollections)
            End Set
        End Property
        Private Property IOrderDetail_ComponentQuantity As Integer Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.ComponentQuantity
            Get
                Return S.Value(Of Integer)(Me, "ComponentQuantity")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "ComponentQuantity", value)
            End Set
        End Property
        Private Property IOrderDetail_Coupon As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.Coupon
            Get
                Return S.Code(Me, "Coupon")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "Coupon", value)
            End Set
        End Property
        Private Property IOrderDetail_CouponCode As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.CouponCode
            Get
                Return S.Value(Of String)(Me, "CouponCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CouponCode", value)
            End Set
        End Property
        Private Property IOrderDetail_CurrencyCode As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.CurrencyCode
            Get
                Return S.Value(Of String)(Me, "CurrencyCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CurrencyCode", value)
            End Set
        End Property
        Private Property IOrderDetail_CurrencyInfo As Global.CALNENIX.API.OrderInfo.ICurrencyInfo Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.CurrencyInfo
            Get
                Return CType(S.Related(Me, "CurrencyInfo", GetType(Global.CALNENIX.API.OrderInfo.ICurrencyInfo)), Global.CALNENIX.API.OrderInfo.ICurrencyInfo)
            End Get
            Set(ByVal value As Global.CALNENIX.API.OrderInfo.ICurrencyInfo)
                S.SetRelated(Me, "CurrencyInfo", value)
            End Set
        End Property
        Private Property IOrderDetail_CurrentBalanceDuebySchedule As Decimal Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.CurrentBalanceDuebySchedule
            Get
                Return S.Value(Of Decimal)(Me, "CurrentBalanceDuebySchedule")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "CurrentBalanceDuebySchedule", value)
            End Set
        End Property
        Private Property IOrderDetail_CycleBeginDate As Date Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.CycleBeginDate
            Get
                Return S.Value(Of Date)(Me, "CycleBeginDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "CycleBeginDate", value)
            End Set
        End Property
        Private Property IOrderDetail_CycleEndDate As Date Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.CycleEndDate
            Get
                Return S.Value(Of Date)(Me, "CycleEndDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "CycleEndDate", value)
            End Set
        End Property
        Private Property IOrderDetail_DCDInfoList As Global.CALNENIX.API.OrderInfo.IDCDInfoList Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.DCDInfoList
            Get
                Return CType(S.Children(Me, "DCDInfoList", GetType(Global.CALNENIX.API.OrderInfo.IDCDInfoList)), Global.CALNENIX.API.OrderInfo.IDCDInfoList)
            End Get
            Set(ByVal value As Global.CALNENIX.API.OrderInfo.IDCDInfoList)
                S.SetRelated(Me, "DCDInfoList", value)
            End Set
        End Property
        Private Property IOrderDetail_Description As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.Description
            Get
                Return S.Value(Of String)(Me, "Description")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Description", value)
            End Set
        End Property
        Private Property IOrderDetail_DisplayAgencyUnitDiscount As Integer Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.DisplayAgencyUnitDiscount
            Get
                Return S.Value(Of Integer)(Me, "DisplayAgencyUnitDiscount")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "DisplayAgencyUnitDiscount", value)
            End Set
        End Property
        Private Property IOrderDetail_DisplayCouponAmount As Decimal Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.DisplayCouponAmount
            Get
                Return S.Value(Of Decimal)(Me, "DisplayCouponAmount")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "DisplayCouponAmount", value)
            End Set
        End Property
        Private Property IOrderDetail_DisplayFreeShipAmount As Decimal Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.DisplayFreeShipAmount
            Get
                Return S.Value(Of Decimal)(Me, "DisplayFreeShipAmount")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "DisplayFreeShipAmount", value)
            End Set
        End Property
        Private Property IOrderDetail_DisplayShipAmount As Decimal Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.DisplayShipAmount
            Get
                Return S.OrderDetail_ShipAmount(Me)
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "DisplayShipAmount", value)
            End Set
        End Property
        Private Property IOrderDetail_DisplayTaxAmount As Decimal Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.DisplayTaxAmount
            Get
                Return S.OrderDetail_TaxAmount(Me)
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "DisplayTaxAmount", value)
            End Set
        End Property
        Private Property IOrderDetail_DisplayTotalAmount As Decimal Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.DisplayTotalAmount
            Get
                Return S.DisplayAmount(Me, "DisplayTotalAmount", "ActualTotalAmount")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "DisplayTotalAmount", value)
            End Set
        End Property
        Private Property IOrderDetail_DisplayUnitDiscount As Integer Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.DisplayUnitDiscount
            Get
                Return S.Value(Of Integer)(Me, "DisplayUnitDiscount")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "DisplayUnitDiscount", value)
            End Set
        End Property
        Private Property IOrderDetail_DisplayUnitPrice As Decimal Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.DisplayUnitPrice
            Get
                Return S.DisplayAmount(Me, "DisplayUnitPrice", "ActualUnitPrice")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "DisplayUnitPrice", value) : S.SetValue(Me, "ActualUnitPrice", value) : S.OrderDetail_SetOrderQuantity(Me, S.Value(Of Long)(Me, "OrderQuantity"))
            End Set
        End Property
        Private Property IOrderDetail_Fund As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.Fund
            Get
                Return S.Value(Of String)(Me, "Fund")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Fund", value)
            End Set
        End Property
        Private Property IOrderDetail_FundInfo As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.FundInfo
            Get
                Return S.Code(Me, "FundInfo")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "FundInfo", value)
            End Set
        End Property
        Private Property IOrderDetail_Guid As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.Guid
            Get
                Return S.Value(Of String)(Me, "Guid")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Guid", value)
            End Set
        End Property
        Private Property IOrderDetail_IsBillMe As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.IsBillMe
            Get
                Return S.Value(Of Boolean)(Me, "IsBillMe")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "IsBillMe", value)
            End Set
        End Property
        Private Property IOrderDetail_IsEligibleForPaypalPaymentOption As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.IsEligibleForPaypalPaymentOption
            Get
                Return S.Value(Of Boolean)(Me, "IsEligibleForPaypalPaymentOption")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "IsEligibleForPaypalPaymentOption", value)
            End Set
        End Property
        Private Property IOrderDetail_IsLineDirty As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.IsLineDirty
            Get
                Return S.Value(Of Boolean)(Me, "IsLineDirty")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "IsLineDirty", value)
            End Set
        End Property
        Private Property IOrderDetail_IsLineValid As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.IsLineValid
            Get
                Return S.OrderDetail_IsLineValid(Me)
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "IsLineValid", value)
            End Set
        End Property
        Private Property IOrderDetail_IsNewObjectFlag As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.IsNewObjectFlag
            Get
                Return S.IsNew(Me)
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "IsNewObjectFlag", value)
            End Set
        End Property
        Private Property IOrderDetail_IsProductAndCustomerQualifyForBillMe As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.IsProductAndCustomerQualifyForBillMe
            Get
                Return S.Value(Of Boolean)(Me, "IsProductAndCustomerQualifyForBillMe")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "IsProductAndCustomerQualifyForBillMe", value)
            End Set
        End Property
        Private Property IOrderDetail_IsRecordTypeDonation As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.IsRecordTypeDonation
            Get
                Return S.Value(Of Boolean)(Me, "IsRecordTypeDonation")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "IsRecordTypeDonation", value)
            End Set
        End Property
        Private Property IOrderDetail_KeyCode As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.KeyCode
            Get
                Return S.Value(Of String)(Me, "KeyCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "KeyCode", value)
            End Set
        End Property
        Private Property IOrderDetail_LineBalanceAmount As Decimal Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.LineBalanceAmount
            Get
                Return S.Value(Of Decimal)(Me, "LineBalanceAmount")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "LineBalanceAmount", value)
            End Set
        End Property
        Private Property IOrderDetail_LineLevel As Integer Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.LineLevel
            Get
                Return S.Value(Of Integer)(Me, "LineLevel")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "LineLevel", value)
            End Set
        End Property
        Private Property IOrderDetail_LineStatusCodeString As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.LineStatusCodeString
            Get
                Return S.Value(Of String)(Me, "LineStatusCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "LineStatusCodeString", value)
            End Set
        End Property
        Private Property IOrderDetail_LineTypeCodeString As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.LineTypeCodeString
            Get
                Return S.Value(Of String)(Me, "LineTypeCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "LineTypeCodeString", value)
            End Set
        End Property
        Private Property IOrderDetail_ListCode As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.ListCode
            Get
                Return S.Value(Of String)(Me, "ListCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ListCode", value)
            End Set
        End Property
        Private Property IOrderDetail_MarketCode As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.MarketCode
            Get
                Return S.Value(Of String)(Me, "MarketCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "MarketCode", value)
            End Set
        End Property
        Private Property IOrderDetail_MarketCodeInfo As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.MarketCodeInfo
            Get
                Return S.Code(Me, "MarketCodeInfo")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "MarketCodeInfo", value)
            End Set
        End Property
        Private Property IOrderDetail_MembershipSubscriptions As Global.CALNENIX.API.OrderInfo.IOrderMembershipSubscriptions Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.MembershipSubscriptions
            Get
                Return CType(S.Children(Me, "MembershipSubscriptions", GetType(Global.CALNENIX.API.OrderInfo.IOrderMembershipSubscriptions)), Global.CALNENIX.API.OrderInfo.IOrderMembershipSubscriptions)
            End Get
            Set(ByVal value As Global.CALNENIX.API.OrderInfo.IOrderMembershipSubscriptions)
                S.SetRelated(Me, "MembershipSubscriptions", value)
            End Set
        End Property
        Private Property IOrderDetail_ObjectState As Global.CALNENIX.Enumerations.BusinessObjectState Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.ObjectState
            Get
                Return S.ObjectState(Me)
            End Get
            Set(ByVal value As Global.CALNENIX.Enumerations.BusinessObjectState)
                S.SetValue(Me, "ObjectState", value)
            End Set
        End Property
        Private Property IOrderDetail_OrderDate As Date Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.OrderDate
            Get
                Return S.Value(Of Date)(Me, "OrderDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "OrderDate", value)
            End Set
        End Property
        Private Property IOrderDetail_OrderDetailHotels As Global.CALNENIX.API.OrderInfo.IOrderDetailHotels Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.OrderDetailHotels
            Get
                Return CType(S.Children(Me, "OrderDetailHotels", GetType(Global.CALNENIX.API.OrderInfo.IOrderDetailHotels)), Global.CALNENIX.API.OrderInfo.IOrderDetailHotels)
            End Get
            Set(ByVal value As Global.CALNENIX.API.OrderInfo.IOrderDetailHotels)
                S.SetRelated(Me, "OrderDetailHotels", value)
            End Set
        End Property
        Private Property IOrderDetail_OrderFundRaisingDetail As Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.OrderFundRaisingDetail
            Get
                Return CType(S.Related(Me, "OrderFundRaisingDetail", GetType(Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail)), Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail)
            End Get
            Set(ByVal value As Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail)
                S.SetRelated(Me, "OrderFundRaisingDetail", value)
            End Set
        End Property
        Private Property IOrderDetail_OrderLineNumber As Integer Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.OrderLineNumber
            Get
                Return S.Value(Of Integer)(Me, "OrderLineNumber")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "OrderLineNumber", value)
            End Set
        End Property
        Private Property IOrderDetail_OrderMaster As Global.CALNENIX.API.OrderInfo.IOrderMaster Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.OrderMaster
            Get
                Return CType(S.Related(Me, "OrderMaster", GetType(Global.CALNENIX.API.OrderInfo.IOrderMaster)), Global.CALNENIX.API.OrderInfo.IOrderMaster)
            End Get
            Set(ByVal value As Global.CALNENIX.API.OrderInfo.IOrderMaster)
                S.SetRelated(Me, "OrderMaster", value)
            End Set
        End Property
        Private Property IOrderDetail_OrderNumber As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.OrderNumber
            Get
                Return S.Value(Of String)(Me, "OrderNumber")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "OrderNumber", value)
            End Set
        End Property
        Private Property IOrderDetail_OrderQuantity As Long Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.OrderQuantity
            Get
                Return S.Value(Of Long)(Me, "OrderQuantity")
            End Get
            Set(ByVal value As Long)
                S.OrderDetail_SetOrderQuantity(Me, value)
            End Set
        End Property
        Private Property IOrderDetail_OrderQuestions As Global.CALNENIX.API.OrderInfo.IOrderQuestions Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.OrderQuestions
            Get
                Return CType(S.Children(Me, "OrderQuestions", GetType(Global.CALNENIX.API.OrderInfo.IOrderQuestions)), Global.CALNENIX.API.OrderInfo.IOrderQuestions)
            End Get
            Set(ByVal value As Global.CALNENIX.API.OrderInfo.IOrderQuestions)
                S.SetRelated(Me, "OrderQuestions", value)
            End Set
        End Property
        Private Property IOrderDetail_OrderTransactions As Global.CALNENIX.API.AccountingInfo.IARTransactions Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.OrderTransactions
            Get
                Return CType(S.Children(Me, "OrderTransactions", GetType(Global.CALNENIX.API.AccountingInfo.IARTransactions)), Global.CALNENIX.API.AccountingInfo.IARTransactions)
            End Get
            Set(ByVal value As Global.CALNENIX.API.AccountingInfo.IARTransactions)
                S.SetRelated(Me, "OrderTransactions", value)
            End Set
        End Property
        Private Property IOrderDetail_OrganizationId As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.OrganizationId
            Get
                Return S.Value(Of String)(Me, "OrganizationId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "OrganizationId", value)
            End Set
        End Property
        Private Property IOrderDetail_OrganizationUnitId As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.OrganizationUnitId
            Get
                Return S.Value(Of String)(Me, "OrganizationUnitId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "OrganizationUnitId", value)
            End Set
        End Property
        Private Property IOrderDetail_PaidAmount As Decimal Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.PaidAmount
            Get
                Return S.Value(Of Decimal)(Me, "PaidAmount")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "PaidAmount", value)
            End Set
        End Property
        Private Property IOrderDetail_ParentDetail As Global.CALNENIX.API.OrderInfo.IParentDetail Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.ParentDetail
            Get
                Return CType(S.Related(Me, "ParentDetail", GetType(Global.CALNENIX.API.OrderInfo.IParentDetail)), Global.CALNENIX.API.OrderInfo.IParentDetail)
            End Get
            Set(ByVal value As Global.CALNENIX.API.OrderInfo.IParentDetail)
                S.SetRelated(Me, "ParentDetail", value)
            End Set
        End Property
        Private Property IOrderDetail_PayFrequencyCodeString As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.PayFrequencyCodeString
            Get
                Return S.Value(Of String)(Me, "PayFrequencyCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "PayFrequencyCodeString", value)
            End Set
        End Property
        Private Property IOrderDetail_PaymentSchedules As Global.CALNENIX.API.OrderInfo.IOrderPaymentSchedules Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.PaymentSchedules
            Get
                Return CType(S.Children(Me, "PaymentSchedules", GetType(Global.CALNENIX.API.OrderInfo.IOrderPaymentSchedules)), Global.CALNENIX.API.OrderInfo.IOrderPaymentSchedules)
            End Get
            Set(ByVal value As Global.CALNENIX.API.OrderInfo.IOrderPaymentSchedules)
                S.SetRelated(Me, "PaymentSchedules", value)
            End Set
        End Property
        Private Property IOrderDetail_Product As Global.CALNENIX.API.ProductInfo.IProduct Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.Product
            Get
                Return CType(S.Related(Me, "Product", GetType(Global.CALNENIX.API.ProductInfo.IProduct)), Global.CALNENIX.API.ProductInfo.IProduct)
            End Get
            Set(ByVal value As Global.CALNENIX.API.ProductInfo.IProduct)
                S.SetRelated(Me, "Product", value)
            End Set
        End Property
        Private Property IOrderDetail_ProductDescription As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.ProductDescription
            Get
                Return S.Value(Of String)(Me, "ProductDescription")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ProductDescription", value)
            End Set
        End Property
        Private Property IOrderDetail_ProductDiscountId As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.ProductDiscountId
            Get
                Return S.Value(Of String)(Me, "ProductDiscountId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ProductDiscountId", value)
            End Set
        End Property
        Private Property IOrderDetail_ProductDiscountList As Global.CALNENIX.API.OrderInfo.IProductDiscountList Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.ProductDiscountList
            Get
                Return CType(S.Children(Me, "ProductDiscountList", GetType(Global.CALNENIX.API.OrderInfo.IProductDiscountList)), Global.CALNENIX.API.OrderInfo.IProductDiscountList)
            End Get
            Set(ByVal value As Global.CALNENIX.API.OrderInfo.IProductDiscountList)
                S.SetRelated(Me, "ProductDiscountList", value)
            End Set
        End Property
        Private Property IOrderDetail_ProductId As Long Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.ProductId
            Get
                Return S.Value(Of Long)(Me, "ProductId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "ProductId", value)
            End Set
        End Property
        Private Property IOrderDetail_ProductTypeCodeString As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.ProductTypeCodeString
            Get
                Return S.Value(Of String)(Me, "ProductTypeCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ProductTypeCodeString", value)
            End Set
        End Property
        Private Property IOrderDetail_Productbooth As Global.CALNENIX.API.ExhibitionInfo.IExhibitionProductBooth Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.Productbooth
            Get
                Return CType(S.Related(Me, "Productbooth", GetType(Global.CALNENIX.API.ExhibitionInfo.IExhibitionProductBooth)), Global.CALNENIX.API.ExhibitionInfo.IExhibitionProductBooth)
            End Get
            Set(ByVal value As Global.CALNENIX.API.ExhibitionInfo.IExhibitionProductBooth)
                S.SetRelated(Me, "Productbooth", value)
            End Set
        End Property
        Private Property IOrderDetail_QuestionnaireExist As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.QuestionnaireExist
            Get
                Return S.Value(Of Boolean)(Me, "QuestionnaireExist")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "QuestionnaireExist", value)
            End Set
        End Property
        Private Property IOrderDetail_RateCode As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.RateCode
            Get
                Return S.Code(Me, "RateCode")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "RateCode", value)
            End Set
        End Property
        Private Property IOrderDetail_RateCodeItem As Global.CALNENIX.API.OrderInfo.IRateCodeItem Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.RateCodeItem
            Get
                Return CType(S.Related(Me, "RateCodeItem", GetType(Global.CALNENIX.API.OrderInfo.IRateCodeItem)), Global.CALNENIX.API.OrderInfo.IRateCodeItem)
            End Get
            Set(ByVal value As Global.CALNENIX.API.OrderInfo.IRateCodeItem)
                S.SetRelated(Me, "RateCodeItem", value)
            End Set
        End Property
        Private Property IOrderDetail_RateCodeString As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.RateCodeString
            Get
                Return S.Value(Of String)(Me, "RateCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "RateCodeString", value)
            End Set
        End Property
        Private Property IOrderDetail_RateStructure As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.RateStructure
            Get
                Return S.Code(Me, "RateStructure")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "RateStructure", value)
            End Set
        End Property
        Private Property IOrderDetail_RateStructureString As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.RateStructureString
            Get
                Return S.Value(Of String)(Me, "RateStructureString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "RateStructureString", value)
            End Set
        End Property
        Private Property IOrderDetail_RelatedLineNumber As Integer Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.RelatedLineNumber
            Get
                Return S.Value(Of Integer)(Me, "RelatedLineNumber")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "RelatedLineNumber", value)
            End Set
        End Property
        Private Property IOrderDetail_RenewToCCFlag As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.RenewToCCFlag
            Get
                Return S.Value(Of Boolean)(Me, "RenewToCCFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "RenewToCCFlag", value)
            End Set
        End Property
        Private Property IOrderDetail_Schema As Global.CALNENIX.API.Core.ISchema Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.Schema
            Get
                Return S.SchemaOf(Me)
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ISchema)
            End Set
        End Property
        Private Property IOrderDetail_ShipAddress As Global.CALNENIX.API.OrderInfo.IShipAddress Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.ShipAddress
            Get
                Return CType(S.Related(Me, "ShipAddress", GetType(Global.CALNENIX.API.OrderInfo.IShipAddress)), Global.CALNENIX.API.OrderInfo.IShipAddress)
            End Get
            Set(ByVal value As Global.CALNENIX.API.OrderInfo.IShipAddress)
                S.SetRelated(Me, "ShipAddress", value)
            End Set
        End Property
        Private Property IOrderDetail_ShipAddressDetailInfo As Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.ShipAddressDetailInfo
            Get
                Return CType(S.Related(Me, "ShipAddressDetailInfo", GetType(Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail)), Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail)
            End Get
            Set(ByVal value As Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail)
                S.SetRelated(Me, "ShipAddressDetailInfo", value)
            End Set
        End Property
        Private Property IOrderDetail_ShipAddressId As Long Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.ShipAddressId
            Get
                Return S.Value(Of Long)(Me, "ShipAddressId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "ShipAddressId", value)
            End Set
        End Property
        Private Property IOrderDetail_ShipAddressTypeCodeString As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.ShipAddressTypeCodeString
            Get
                Return S.Value(Of String)(Me, "ShipAddressTypeCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ShipAddressTypeCodeString", value)
            End Set
        End Property
        Private Property IOrderDetail_ShipCustomer As Global.CALNENIX.API.CustomerInfo.ICustomer Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.ShipCustomer
            Get
                Return CType(S.Related(Me, "ShipCustomer", GetType(Global.CALNENIX.API.CustomerInfo.ICustomer)), Global.CALNENIX.API.CustomerInfo.ICustomer)
            End Get
            Set(ByVal value As Global.CALNENIX.API.CustomerInfo.ICustomer)
                S.SetRelated(Me, "ShipCustomer", value)
            End Set
        End Property
        Private Property IOrderDetail_ShipMasterCustomerId As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.ShipMasterCustomerId
            Get
                Return S.Value(Of String)(Me, "ShipMasterCustomerId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ShipMasterCustomerId", value)
            End Set
        End Property
        Private Property IOrderDetail_ShipSubCustomerId As Integer Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.ShipSubCustomerId
            Get
                Return S.Value(Of Integer)(Me, "ShipSubCustomerId")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "ShipSubCustomerId", value)
            End Set
        End Property
        Private Property IOrderDetail_ShipViaCode As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.ShipViaCode
            Get
                Return S.Code(Me, "ShipViaCode")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "ShipViaCode", value)
            End Set
        End Property
        Private Property IOrderDetail_ShipViaCodeString As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.ShipViaCodeString
            Get
                Return S.Value(Of String)(Me, "ShipViaCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ShipViaCodeString", value)
            End Set
        End Property
        Private Property IOrderDetail_Subsystem As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.Subsystem
            Get
                Return S.Value(Of String)(Me, "Subsystem")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Subsystem", value)
            End Set
        End Property
        Private Property IOrderDetail_TotalFinalBalance As Decimal Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.TotalFinalBalance
            Get
                Return S.Value(Of Decimal)(Me, "TotalFinalBalance")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "TotalFinalBalance", value)
            End Set
        End Property
        Private Property IOrderDetail_UpdateableBenefitsOnSave As Global.System.Collections.Generic.List(Of System.Tuple(Of Long, Boolean, Boolean)) Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.UpdateableBenefitsOnSave
            Get
                Return S.Held(Of Global.System.Collections.Generic.List(Of System.Tuple(Of Long, Boolean, Boolean)))(Me, "UpdateableBenefitsOnSave")
            End Get
            Set(ByVal value As Global.System.Collections.Generic.List(Of System.Tuple(Of Long, Boolean, Boolean)))
                S.SetExtra(Me, "UpdateableBenefitsOnSave", value)
            End Set
        End Property
        Private Property IOrderDetail_ValidationIssues As Global.CALNENIX.API.Core.Validation.IIssuesCollection Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.ValidationIssues
            Get
                Return S.Issues(Me)
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.Validation.IIssuesCollection)
            End Set
        End Property
        Private Property IOrderDetail_ValidationIssuesForMe As Global.CALNENIX.API.Core.Validation.IIssuesCollection Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.ValidationIssuesForMe
            Get
                Return S.Issues(Me)
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.Validation.IIssuesCollection)
            End Set
        End Property
        Private Property IOrderDetail_WebShoppingCartItemId As Long Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.WebShoppingCartItemId
            Get
                Return S.Value(Of Long)(Me, "WebShoppingCartItemId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "WebShoppingCartItemId", value)
            End Set
        End Property
        Private Property IOrderDetail_GetOriginalPropertyValue(ByVal p0 As String) As Decimal Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.GetOriginalPropertyValue
            Get
                Return S.Extra(Of Decimal)(Me, S.Key("GetOriginalPropertyValue", p0))
            End Get
            Set(ByVal value As Decimal)
                S.SetExtra(Me, S.Key("GetOriginalPropertyValue", p0), value)
            End Set
        End Property
        Private Sub IOrderDetail_AddDCDFiles(ByVal p0 As Long()) Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.AddDCDFiles
            S.OrderDetail_AddDCDFiles(Me, p0)
        End Sub
        Private Sub IOrderDetail_AssignExhibitionBoothToOrder(ByVal p0 As Object) Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.AssignExhibitionBoothToOrder
            S.OrderDetail_AssignExhibitionBoothToOrder(Me, p0)
        End Sub
        Private Sub IOrderDetail_CreateHotelReservationBridgeForShipCustomer() Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.CreateHotelReservationBridgeForShipCustomer
            S.OrderDetail_CreateHotelReservationBridgeForShipCustomer(Me)
        End Sub
        Private Sub IOrderDetail_CreatePaymentSchedule(ByVal p0 As Object, ByVal p1 As Date, Optional ByVal p2 As Object = Nothing, Optional ByVal p3 As Integer = Nothing) Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.CreatePaymentSchedule
            S.OrderDetail_CreatePaymentSchedule(Me, p0, p1, p2, p3)
        End Sub
        Private Function IOrderDetail_GetPropertyValue(ByVal p0 As String) As Object Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.GetPropertyValue
            Return Me.Getter(p0)
        End Function
        Private Function IOrderDetail_IsFreeShipViaCode() As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.IsFreeShipViaCode
            Return S.OrderDetail_IsFreeShipViaCode(Me)
        End Function
        Private Sub IOrderDetail_SetDisplayAmountValues(Optional ByVal p0 As Object = Nothing) Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.SetDisplayAmountValues
            
        End Sub
        Private Sub IOrderDetail_SetPropertyValue(ByVal p0 As Object, ByVal p1 As Object, ByVal p2 As Object) Implements Global.CALNENIX.API.OrderInfo.IOrderDetail.SetPropertyValue
            S.SetValue(Me, p0, p1, p2)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class OrderDetailBadge
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.OrderInfo.IOrderDetailBadge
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
        Private Property IOrderDetailBadge_BadgeSeq As Long Implements Global.CALNENIX.API.OrderInfo.IOrderDetailBadge.BadgeSeq
            Get
                Return S.Value(Of Long)(Me, "BadgeSeq")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "BadgeSeq", value)
            End Set
        End Property
        Private Property IOrderDetailBadge_BadgeTypeCode As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.OrderInfo.IOrderDetailBadge.BadgeTypeCode
            Get
                Return S.Code(Me, "BadgeTypeCode")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "BadgeTypeCode", value)
            End Set
        End Property
        Private Property IOrderDetailBadge_BadgeTypeCodeString As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetailBadge.BadgeTypeCodeString
            Get
                Return S.Value(Of String)(Me, "BadgeTypeCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "BadgeTypeCodeString", value)
            End Set
        End Property
        Private Property IOrderDetailBadge_City As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetailBadge.City
            Get
                Return S.Value(Of String)(Me, "City")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "City", value)
            End Set
        End Property
        Private Property IOrderDetailBadge_CompanyName As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetailBadge.CompanyName
            Get
                Return S.Value(Of String)(Me, "CompanyName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CompanyName", value)
            End Set
        End Property
        Private Property IOrderDetailBadge_CountryCode As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.OrderInfo.IOrderDetailBadge.CountryCode
            Get
                Return S.Code(Me, "CountryCode")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "CountryCode", value)
            End Set
        End Property
        Private Property IOrderDetailBadge_CountryCodeString As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetailBadge.CountryCodeString
            Get
                Return S.Value(Of String)(Me, "CountryCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CountryCodeString", value)
            End Set
        End Property
        Private Property IOrderDetailBadge_FirstName As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetailBadge.FirstName
            Get
                Return S.Value(Of String)(Me, "FirstName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "FirstName", value)
            End Set
        End Property
        Private Property IOrderDetailBadge_FullName As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetailBadge.FullName
            Get
                Return S.Value(Of String)(Me, "FullName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "FullName", value)
            End Set
        End Property
        Private Property IOrderDetailBadge_IsDirty As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderDetailBadge.IsDirty
            Get
                Return S.Value(Of Boolean)(Me, "IsDirty")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "IsDirty", value)
            End Set
        End Property
        Private Property IOrderDetailBadge_LastName As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetailBadge.LastName
            Get
                Return S.Value(Of String)(Me, "LastName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "LastName", value)
            End Set
        End Property
        Private Property IOrderDetailBadge_Nickname As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetailBadge.Nickname
            Get
                Return S.Value(Of String)(Me, "Nickname")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Nickname", value)
            End Set
        End Property
        Private Property IOrderDetailBadge_OrderLineNumber As Integer Implements Global.CALNENIX.API.OrderInfo.IOrderDetailBadge.OrderLineNumber
            Get
                Return S.Value(Of Integer)(Me, "OrderLineNumber")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "OrderLineNumber", value)
            End Set
        End Property
        Private Property IOrderDetailBadge_OrderNumber As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetailBadge.OrderNumber
            Get
                Return S.Value(Of String)(Me, "OrderNumber")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "OrderNumber", value)
            End Set
        End Property
        Private Property IOrderDetailBadge_PaidFlag As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderDetailBadge.PaidFlag
            Get
                Return S.Value(Of Boolean)(Me, "PaidFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "PaidFlag", value)
            End Set
        End Property
        Private Property IOrderDetailBadge_PostalCode As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetailBadge.PostalCode
            Get
                Return S.Value(Of String)(Me, "PostalCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "PostalCode", value)
            End Set
        End Property
        Private Property IOrderDetailBadge_PrimaryJobTitle As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetailBadge.PrimaryJobTitle
            Get
                Return S.Value(Of String)(Me, "PrimaryJobTitle")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "PrimaryJobTitle", value)
            End Set
        End Property
        Private Property IOrderDetailBadge_RateCodeString As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetailBadge.RateCodeString
            Get
                Return S.Value(Of String)(Me, "RateCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "RateCodeString", value)
            End Set
        End Property
        Private Property IOrderDetailBadge_State As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetailBadge.State
            Get
                Return S.Value(Of String)(Me, "State")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "State", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class OrderDetailBadges
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.OrderInfo.IOrderDetailBadges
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
        Private ReadOnly Property IOrderDetailBadges_Item(ByVal index As Integer) As Global.CALNENIX.API.OrderInfo.IOrderDetailBadge Implements Global.CALNENIX.API.OrderInfo.IOrderDetailBadges.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.OrderInfo.IOrderDetailBadge)
            End Get
        End Property
        Private ReadOnly Property IOrderDetailBadges_ValidationIssues As Global.CALNENIX.API.Core.Validation.IIssuesCollection Implements Global.CALNENIX.API.OrderInfo.IOrderDetailBadges.ValidationIssues
            Get
                Return MyBase.ValidationIssues
            End Get
        End Property
        Private Function IOrderDetailBadges_AddNew() As Global.CALNENIX.API.OrderInfo.IOrderDetailBadge Implements Global.CALNENIX.API.OrderInfo.IOrderDetailBadges.AddNew
            Return CType(S.AddNew(Me), Global.CALNENIX.API.OrderInfo.IOrderDetailBadge)
        End Function
        Private Sub IOrderDetailBadges_Fill(ByVal ParamArray keys As Object()) Implements Global.CALNENIX.API.OrderInfo.IOrderDetailBadges.Fill
            S.FillByKeys(Me, keys)
        End Sub
        Private Function IOrderDetailBadges_First() As Global.CALNENIX.API.OrderInfo.IOrderDetailBadge Implements Global.CALNENIX.API.OrderInfo.IOrderDetailBadges.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.OrderInfo.IOrderDetailBadge)
        End Function
        Private Sub IOrderDetailBadges_RemoveAll() Implements Global.CALNENIX.API.OrderInfo.IOrderDetailBadges.RemoveAll
            S.RemoveAll(Me)
        End Sub
        Private Function IOrderDetailBadges_Save() As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderDetailBadges.Save
            Return S.Save(Me)
        End Function
    End Class

    <Serializable()>
    Partial Public Class OrderDetailCCInfo
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.OrderInfo.IOrderDetailCCInfo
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
        Private Property IOrderDetailCCInfo_CCAddress1 As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetailCCInfo.CCAddress1
            Get
                Return S.Value(Of String)(Me, "CCAddress1")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CCAddress1", value)
            End Set
        End Property
        Private Property IOrderDetailCCInfo_CCCity As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetailCCInfo.CCCity
            Get
                Return S.Value(Of String)(Me, "CCCity")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CCCity", value)
            End Set
        End Property
        Private Property IOrderDetailCCInfo_CCCountryCode As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetailCCInfo.CCCountryCode
            Get
                Return S.Value(Of String)(Me, "CCCountryCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CCCountryCode", value)
            End Set
        End Property
        Private Property IOrderDetailCCInfo_CCExpirationDate As Date Implements Global.CALNENIX.API.OrderInfo.IOrderDetailCCInfo.CCExpirationDate
            Get
                Return S.Value(Of Date)(Me, "CCExpirationDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "CCExpirationDate", value)
            End Set
        End Property
        Private Property IOrderDetailCCInfo_CCName As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetailCCInfo.CCName
            Get
                Return S.Value(Of String)(Me, "CCName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CCName", value)
            End Set
        End Property
        Private Property IOrderDetailCCInfo_CCPostalCode As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetailCCInfo.CCPostalCode
            Get
                Return S.Value(Of String)(Me, "CCPostalCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CCPostalCode", value)
            End Set
        End Property
        Private Property IOrderDetailCCInfo_CCReferenceDecrypted As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetailCCInfo.CCReferenceDecrypted
            Get
                Return S.Value(Of String)(Me, "CCReferenceDecrypted")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CCReferenceDecrypted", value)
            End Set
        End Property
        Private Property IOrderDetailCCInfo_CCState As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetailCCInfo.CCState
            Get
                Return S.Value(Of String)(Me, "CCState")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CCState", value)
            End Set
        End Property
        Private Property IOrderDetailCCInfo_CustomerCreditCardProfileId As Long Implements Global.CALNENIX.API.OrderInfo.IOrderDetailCCInfo.CustomerCreditCardProfileId
            Get
                Return S.Value(Of Long)(Me, "CustomerCreditCardProfileId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "CustomerCreditCardProfileId", value)
            End Set
        End Property
        Private Property IOrderDetailCCInfo_Cvv2Number As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetailCCInfo.Cvv2Number
            Get
                Return S.Value(Of String)(Me, "Cvv2Number")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Cvv2Number", value)
            End Set
        End Property
        Private Property IOrderDetailCCInfo_OrderDetail As Global.CALNENIX.API.OrderInfo.IOrderDetail Implements Global.CALNENIX.API.OrderInfo.IOrderDetailCCInfo.OrderDetail
            Get
                Return CType(S.Related(Me, "OrderDetail", GetType(Global.CALNENIX.API.OrderInfo.IOrderDetail)), Global.CALNENIX.API.OrderInfo.IOrderDetail)
            End Get
            Set(ByVal value As Global.CALNENIX.API.OrderInfo.IOrderDetail)
                S.SetRelated(Me, "OrderDetail", value)
            End Set
        End Property
        Private Property IOrderDetailCCInfo_ReceiptTypeCodeString As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetailCCInfo.ReceiptTypeCodeString
            Get
                Return S.Value(Of String)(Me, "ReceiptTypeCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ReceiptTypeCodeString", value)
            End Set
        End Property
        Private Sub IOrderDetailCCInfo_RetrieveCreditCardOfRecord(ByVal p0 As Long, ByVal p1 As String, Optional ByVal p2 As Object = Nothing) Implements Global.CALNENIX.API.OrderInfo.IOrderDetailCCInfo.RetrieveCreditCardOfRecord
            S.OrderDetailCCInfo_RetrieveCreditCardOfRecord(Me, p0, p1, p2)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class OrderDetailChildren
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.OrderInfo.IOrderDetailChildren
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

    <Serializable()>
    Partial Public Class OrderDetailChildrens
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.OrderInfo.IOrderDetailChildrens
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
        Private ReadOnly Property IOrderDetailChildrens_Item(ByVal index As Integer) As Global.CALNENIX.API.OrderInfo.IOrderDetailChildren Implements Global.CALNENIX.API.OrderInfo.IOrderDetailChildrens.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.OrderInfo.IOrderDetailChildren)
            End Get
        End Property
        Private Function IOrderDetailChildrens_First() As Global.CALNENIX.API.OrderInfo.IOrderDetailChildren Implements Global.CALNENIX.API.OrderInfo.IOrderDetailChildrens.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.OrderInfo.IOrderDetailChildren)
        End Function
    End Class

    <Serializable()>
    Partial Public Class OrderDetailECDInfo
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.OrderInfo.IOrderDetailECDInfo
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
        Private Property IOrderDetailECDInfo_DCDFileDetails As Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetupList Implements Global.CALNENIX.API.OrderInfo.IOrderDetailECDInfo.DCDFileDetails
            Get
                Return CType(S.Children(Me, "DCDFileDetails", GetType(Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetupList)), Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetupList)
            End Get
            Set(ByVal value As Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetupList)
                S.SetRelated(Me, "DCDFileDetails", value)
            End Set
        End Property
        Private Property IOrderDetailECDInfo_DownloadCount As Long Implements Global.CALNENIX.API.OrderInfo.IOrderDetailECDInfo.DownloadCount
            Get
                Return S.Value(Of Long)(Me, "DownloadCount")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "DownloadCount", value)
            End Set
        End Property
        Private Property IOrderDetailECDInfo_DownloadUntilDate As Date Implements Global.CALNENIX.API.OrderInfo.IOrderDetailECDInfo.DownloadUntilDate
            Get
                Return S.Value(Of Date)(Me, "DownloadUntilDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "DownloadUntilDate", value)
            End Set
        End Property
        Private Property IOrderDetailECDInfo_FileId As Long Implements Global.CALNENIX.API.OrderInfo.IOrderDetailECDInfo.FileId
            Get
                Return S.Value(Of Long)(Me, "FileId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "FileId", value)
            End Set
        End Property
        Private Property IOrderDetailECDInfo_FileName As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetailECDInfo.FileName
            Get
                Return S.Value(Of String)(Me, "FileName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "FileName", value)
            End Set
        End Property
        Private Property IOrderDetailECDInfo_NumberOfDownloadsPurchased As Long Implements Global.CALNENIX.API.OrderInfo.IOrderDetailECDInfo.NumberOfDownloadsPurchased
            Get
                Return S.Value(Of Long)(Me, "NumberOfDownloadsPurchased")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "NumberOfDownloadsPurchased", value)
            End Set
        End Property
        Private Property IOrderDetailECDInfo_OrderDetail As Global.CALNENIX.API.OrderInfo.IOrderDetail Implements Global.CALNENIX.API.OrderInfo.IOrderDetailECDInfo.OrderDetail
            Get
                Return CType(S.Related(Me, "OrderDetail", GetType(Global.CALNENIX.API.OrderInfo.IOrderDetail)), Global.CALNENIX.API.OrderInfo.IOrderDetail)
            End Get
            Set(ByVal value As Global.CALNENIX.API.OrderInfo.IOrderDetail)
                S.SetRelated(Me, "OrderDetail", value)
            End Set
        End Property
        Private Property IOrderDetailECDInfo_OrderLineNumber As Decimal Implements Global.CALNENIX.API.OrderInfo.IOrderDetailECDInfo.OrderLineNumber
            Get
                Return S.Value(Of Decimal)(Me, "OrderLineNumber")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "OrderLineNumber", value)
            End Set
        End Property
        Private Property IOrderDetailECDInfo_OrderNumber As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetailECDInfo.OrderNumber
            Get
                Return S.Value(Of String)(Me, "OrderNumber")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "OrderNumber", value)
            End Set
        End Property
        Private Property IOrderDetailECDInfo_StatusString As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetailECDInfo.StatusString
            Get
                Return S.Value(Of String)(Me, "StatusString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "StatusString", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class OrderDetailECDInfoList
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.OrderInfo.IOrderDetailECDInfoList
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
        Private ReadOnly Property IOrderDetailECDInfoList_Item(ByVal index As Integer) As Global.CALNENIX.API.OrderInfo.IOrderDetailECDInfo Implements Global.CALNENIX.API.OrderInfo.IOrderDetailECDInfoList.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.OrderInfo.IOrderDetailECDInfo)
            End Get
        End Property
        Private Sub IOrderDetailECDInfoList_Fill(ByVal ParamArray keys As Object()) Implements Global.CALNENIX.API.OrderInfo.IOrderDetailECDInfoList.Fill
            S.FillByKeys(Me, keys)
        End Sub
        Private Function IOrderDetailECDInfoList_First() As Global.CALNENIX.API.OrderInfo.IOrderDetailECDInfo Implements Global.CALNENIX.API.OrderInfo.IOrderDetailECDInfoList.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.OrderInfo.IOrderDetailECDInfo)
        End Function
    End Class

    <Serializable()>
    Partial Public Class OrderDetailHotel
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.OrderInfo.IOrderDetailHotel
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
        Private Property IOrderDetailHotel_HotelReservationId As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetailHotel.HotelReservationId
            Get
                Return S.Value(Of String)(Me, "HotelReservationId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "HotelReservationId", value)
            End Set
        End Property
        Private Property IOrderDetailHotel_HotelReservationStatus As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetailHotel.HotelReservationStatus
            Get
                Return S.Value(Of String)(Me, "HotelReservationStatus")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "HotelReservationStatus", value)
            End Set
        End Property
        Private Property IOrderDetailHotel_HotelReservationURL As String Implements Global.CALNENIX.API.OrderInfo.IOrderDetailHotel.HotelReservationURL
            Get
                Return S.Value(Of String)(Me, "HotelReservationURL")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "HotelReservationURL", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class OrderDetailHotels
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.OrderInfo.IOrderDetailHotels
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
        Private ReadOnly Property IOrderDetailHotels_Item(ByVal index As Integer) As Global.CALNENIX.API.OrderInfo.IOrderDetailHotel Implements Global.CALNENIX.API.OrderInfo.IOrderDetailHotels.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.OrderInfo.IOrderDetailHotel)
            End Get
        End Property
        Private Function IOrderDetailHotels_First() As Global.CALNENIX.API.OrderInfo.IOrderDetailHotel Implements Global.CALNENIX.API.OrderInfo.IOrderDetailHotels.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.OrderInfo.IOrderDetailHotel)
        End Function
    End Class

    Partial Public Class OrderDetails
        Implements Global.CALNENIX.API.OrderInfo.IOrderDetails
        Private ReadOnly Property IOrderDetails_Item(ByVal index As Integer) As Global.CALNENIX.API.OrderInfo.IOrderDetail Implements Global.CALNENIX.API.OrderInfo.IOrderDetails.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.OrderInfo.IOrderDetail)
            End Get
        End Property
        Private Function IOrderDetails_AddNew() As Global.CALNENIX.API.OrderInfo.IOrderDetail Implements Global.CALNENIX.API.OrderInfo.IOrderDetails.AddNew
            Return CType(S.AddNew(Me), Global.CALNENIX.API.OrderInfo.IOrderDetail)
        End Function
        Private Sub IOrderDetails_Fill(ByVal ParamArray keys As Object()) Implements Global.CALNENIX.API.OrderInfo.IOrderDetails.Fill
            S.FillByKeys(Me, keys)
        End Sub
        Private Function IOrderDetails_FindAll(ByVal p0 As String, ByVal p1 As Object) As Global.CALNENIX.API.Core.IBusinessObject() Implements Global.CALNENIX.API.OrderInfo.IOrderDetails.FindAll
            Return S.OrderDetails_FindAll(Me, p0, p1)
        End Function
        Private Function IOrderDetails_FindObject(ByVal p0 As String, ByVal p1 As Object) As Global.CALNENIX.API.OrderInfo.IOrderDetail Implements Global.CALNENIX.API.OrderInfo.IOrderDetails.FindObject
            Return CType(S.FindObject(Me, p0, p1), Global.CALNENIX.API.OrderInfo.IOrderDetail)
        End Function
        Private Function IOrderDetails_First() As Global.CALNENIX.API.OrderInfo.IOrderDetail Implements Global.CALNENIX.API.OrderInfo.IOrderDetails.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.OrderInfo.IOrderDetail)
        End Function
        Private Sub IOrderDetails_Refresh(ByVal p0 As Boolean) Implements Global.CALNENIX.API.OrderInfo.IOrderDetails.Refresh
            S.Refresh(Me)
        End Sub
        Private Sub IOrderDetails_Remove(ByVal p0 As Global.CALNENIX.API.OrderInfo.IOrderDetail) Implements Global.CALNENIX.API.OrderInfo.IOrderDetails.Remove
            S.Remove(Me, p0)
        End Sub
        Private Function IOrderDetails_Save() As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderDetails.Save
            Return S.Save(Me)
        End Function
    End Class

    Partial Public Class OrderDomesticShipCountry
        Implements Global.CALNENIX.API.OrderInfo.IOrderDomesticShipCountry
        Private Property IOrderDomesticShipCountry_CountryCode As String Implements Global.CALNENIX.API.OrderInfo.IOrderDomesticShipCountry.CountryCode
            Get
                Return S.Value(Of String)(Me, "CountryCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CountryCode", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class OrderFundRaisingDetail
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail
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
        Private Property IOrderFundRaisingDetail_AnonymousFlag As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail.AnonymousFlag
            Get
                Return S.Value(Of Boolean)(Me, "AnonymousFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "AnonymousFlag", value)
            End Set
        End Property
        Private Property IOrderFundRaisingDetail_GiftFrequencyCode As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail.GiftFrequencyCode
            Get
                Return S.Code(Me, "GiftFrequencyCode")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "GiftFrequencyCode", value)
            End Set
        End Property
        Private Property IOrderFundRaisingDetail_InTributeToDescription As String Implements Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail.InTributeToDescription
            Get
                Return S.Value(Of String)(Me, "InTributeToDescription")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "InTributeToDescription", value)
            End Set
        End Property
        Private Property IOrderFundRaisingDetail_IsAddressValidated As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail.IsAddressValidated
            Get
                Return S.Value(Of Boolean)(Me, "IsAddressValidated")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "IsAddressValidated", value)
            End Set
        End Property
        Private Property IOrderFundRaisingDetail_ListDonorAs As String Implements Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail.ListDonorAs
            Get
                Return S.Value(Of String)(Me, "ListDonorAs")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ListDonorAs", value)
            End Set
        End Property
        Private Property IOrderFundRaisingDetail_MatchingGiftCompanyName As String Implements Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail.MatchingGiftCompanyName
            Get
                Return S.Value(Of String)(Me, "MatchingGiftCompanyName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "MatchingGiftCompanyName", value)
            End Set
        End Property
        Private Property IOrderFundRaisingDetail_MatchingGiftEmployeeName As String Implements Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail.MatchingGiftEmployeeName
            Get
                Return S.Value(Of String)(Me, "MatchingGiftEmployeeName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "MatchingGiftEmployeeName", value)
            End Set
        End Property
        Private Property IOrderFundRaisingDetail_OrderLineNumber As Integer Implements Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail.OrderLineNumber
            Get
                Return S.Value(Of Integer)(Me, "OrderLineNumber")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "OrderLineNumber", value)
            End Set
        End Property
        Private Property IOrderFundRaisingDetail_OrderNumber As String Implements Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail.OrderNumber
            Get
                Return S.Value(Of String)(Me, "OrderNumber")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "OrderNumber", value)
            End Set
        End Property
        Private Property IOrderFundRaisingDetail_PledgePaymentFrequencyCode As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail.PledgePaymentFrequencyCode
            Get
                Return S.Code(Me, "PledgePaymentFrequencyCode")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "PledgePaymentFrequencyCode", value)
            End Set
        End Property
        Private Property IOrderFundRaisingDetail_PledgePeriods As Integer Implements Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail.PledgePeriods
            Get
                Return S.Value(Of Integer)(Me, "PledgePeriods")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "PledgePeriods", value)
            End Set
        End Property
        Private Property IOrderFundRaisingDetail_RecurringGiftFlag As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail.RecurringGiftFlag
            Get
                Return S.Value(Of Boolean)(Me, "RecurringGiftFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "RecurringGiftFlag", value)
            End Set
        End Property
        Private Property IOrderFundRaisingDetail_TributeAcknowledgementToAddress1 As String Implements Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail.TributeAcknowledgementToAddress1
            Get
                Return S.Value(Of String)(Me, "TributeAcknowledgementToAddress1")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "TributeAcknowledgementToAddress1", value)
            End Set
        End Property
        Private Property IOrderFundRaisingDetail_TributeAcknowledgementToAddress2 As String Implements Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail.TributeAcknowledgementToAddress2
            Get
                Return S.Value(Of String)(Me, "TributeAcknowledgementToAddress2")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "TributeAcknowledgementToAddress2", value)
            End Set
        End Property
        Private Property IOrderFundRaisingDetail_TributeAcknowledgementToCity As String Implements Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail.TributeAcknowledgementToCity
            Get
                Return S.Value(Of String)(Me, "TributeAcknowledgementToCity")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "TributeAcknowledgementToCity", value)
            End Set
        End Property
        Private Property IOrderFundRaisingDetail_TributeAcknowledgementToCompanyName As String Implements Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail.TributeAcknowledgementToCompanyName
            Get
                Return S.Value(Of String)(Me, "TributeAcknowledgementToCompanyName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "TributeAcknowledgementToCompanyName", value)
            End Set
        End Property
        Private Property IOrderFundRaisingDetail_TributeAcknowledgementToCountryCodeString As String Implements Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail.TributeAcknowledgementToCountryCodeString
            Get
                Return S.Value(Of String)(Me, "TributeAcknowledgementToCountryCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "TributeAcknowledgementToCountryCodeString", value)
            End Set
        End Property
        Private Property IOrderFundRaisingDetail_TributeAcknowledgementToEmailAddress As String Implements Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail.TributeAcknowledgementToEmailAddress
            Get
                Return S.Value(Of String)(Me, "TributeAcknowledgementToEmailAddress")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "TributeAcknowledgementToEmailAddress", value)
            End Set
        End Property
        Private Property IOrderFundRaisingDetail_TributeAcknowledgementToFirstName As String Implements Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail.TributeAcknowledgementToFirstName
            Get
                Return S.Value(Of String)(Me, "TributeAcknowledgementToFirstName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "TributeAcknowledgementToFirstName", value)
            End Set
        End Property
        Private Property IOrderFundRaisingDetail_TributeAcknowledgementToLastName As String Implements Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail.TributeAcknowledgementToLastName
            Get
                Return S.Value(Of String)(Me, "TributeAcknowledgementToLastName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "TributeAcknowledgementToLastName", value)
            End Set
        End Property
        Private Property IOrderFundRaisingDetail_TributeAcknowledgementToPostalCode As String Implements Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail.TributeAcknowledgementToPostalCode
            Get
                Return S.Value(Of String)(Me, "TributeAcknowledgementToPostalCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "TributeAcknowledgementToPostalCode", value)
            End Set
        End Property
        Private Property IOrderFundRaisingDetail_TributeAcknowledgementToPrefixString As String Implements Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail.TributeAcknowledgementToPrefixString
            Get
                Return S.Value(Of String)(Me, "TributeAcknowledgementToPrefixString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "TributeAcknowledgementToPrefixString", value)
            End Set
        End Property
        Private Property IOrderFundRaisingDetail_TributeAcknowledgementToState As String Implements Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail.TributeAcknowledgementToState
            Get
                Return S.Value(Of String)(Me, "TributeAcknowledgementToState")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "TributeAcknowledgementToState", value)
            End Set
        End Property
        Private Property IOrderFundRaisingDetail_TributeMessage As String Implements Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail.TributeMessage
            Get
                Return S.Value(Of String)(Me, "TributeMessage")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "TributeMessage", value)
            End Set
        End Property
        Private Property IOrderFundRaisingDetail_TributeTypeCode As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail.TributeTypeCode
            Get
                Return S.Code(Me, "TributeTypeCode")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "TributeTypeCode", value)
            End Set
        End Property
        Private Property IOrderFundRaisingDetail_TributeTypeCodeString As String Implements Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail.TributeTypeCodeString
            Get
                Return S.Value(Of String)(Me, "TributeTypeCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "TributeTypeCodeString", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class OrderFundRaisingDetails
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetails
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
        Private ReadOnly Property IOrderFundRaisingDetails_Item(ByVal index As Integer) As Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail Implements Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetails.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail)
            End Get
        End Property
        Private ReadOnly Property IOrderFundRaisingDetails_ValidationIssues As Global.CALNENIX.API.Core.Validation.IIssuesCollection Implements Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetails.ValidationIssues
            Get
                Return MyBase.ValidationIssues
            End Get
        End Property
        Private Sub IOrderFundRaisingDetails_Fill(ByVal ParamArray keys As Object()) Implements Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetails.Fill
            S.FillByKeys(Me, keys)
        End Sub
        Private Function IOrderFundRaisingDetails_First() As Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail Implements Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetails.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.OrderInfo.IOrderFundRaisingDetail)
        End Function
    End Class

    Partial Public Class OrderMaster
        Implements Global.CALNENIX.API.OrderInfo.IOrderMaster
        Private ReadOnly Property IOrderMaster_Container As Global.CALNENIX.API.OrderInfo.IOrderMasters Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.Container
            Get
                Return TryCast(MyBase.Container, Global.CALNENIX.API.OrderInfo.IOrderMasters)
            End Get
        End Property
        Private Property IOrderMaster_AddModOperatorAlias As String Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.AddModOperatorAlias
            Get
                Return S.Value(Of String)(Me, "AddModOperatorAlias")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "AddModOperatorAlias", value)
            End Set
        End Property
        Private Property IOrderMaster_AmountDisplayMode As Global.CALNENIX.Enumerations.OrderInfo.CurrencyToDisplay Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.AmountDisplayMode
            Get
                Return S.Value(Of Global.CALNENIX.Enumerations.OrderInfo.CurrencyToDisplay)(Me, "AmountDisplayMode")
            End Get
            Set(ByVal value As Global.CALNENIX.Enumerations.OrderInfo.CurrencyToDisplay)
                S.SetValue(Me, "AmountDisplayMode", value)
            End Set
        End Property
        Private Property IOrderMaster_AutoCancel As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.AutoCancel
            Get
                Return S.Value(Of Boolean)(Me, "AutoCancel")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "AutoCancel", value)
            End Set
        End Property
        Private Property IOrderMaster_BillAddressDetailInfo As Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.BillAddressDetailInfo
            Get
                Return CType(S.Related(Me, "BillAddressDetailInfo", GetType(Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail)), Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail)
            End Get
            Set(ByVal value As Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail)
                S.SetRelated(Me, "BillAddressDetailInfo", value)
            End Set
        End Property
        Private Property IOrderMaster_BillAddressId As Long Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.BillAddressId
            Get
                Return S.Value(Of Long)(Me, "BillAddressId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "BillAddressId", value)
            End Set
        End Property
        Private Property IOrderMaster_BillAddressTypeCodeString As String Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.BillAddressTypeCodeString
            Get
                Return S.Value(Of String)(Me, "BillAddressTypeCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "BillAddressTypeCodeString", value)
            End Set
        End Property
        Private Property IOrderMaster_BillMasterCustomerId As String Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.BillMasterCustomerId
            Get
                Return S.Value(Of String)(Me, "BillMasterCustomerId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "BillMasterCustomerId", value)
            End Set
        End Property
        Private Property IOrderMaster_BillSubCustomerId As Integer Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.BillSubCustomerId
            Get
                Return S.Value(Of Integer)(Me, "BillSubCustomerId")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "BillSubCustomerId", value)
            End Set
        End Property
        Private Property IOrderMaster_BillToCustomer As Global.CALNENIX.API.CustomerInfo.ICustomer Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.BillToCustomer
            Get
                Return CType(S.Related(Me, "BillToCustomer", GetType(Global.CALNENIX.API.CustomerInfo.ICustomer)), Global.CALNENIX.API.CustomerInfo.ICustomer)
            End Get
            Set(ByVal value As Global.CALNENIX.API.CustomerInfo.ICustomer)
                S.SetRelated(Me, "BillToCustomer", value)
            End Set
        End Property
        Private Property IOrderMaster_CanBillPrimaryEmployer As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.CanBillPrimaryEmployer
            Get
                Return S.Value(Of Boolean)(Me, "CanBillPrimaryEmployer")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "CanBillPrimaryEmployer", value)
            End Set
        End Property
        Private Property IOrderMaster_CouponCode As String Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.CouponCode
            Get
                Return S.Value(Of String)(Me, "CouponCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CouponCode", value)
            End Set
        End Property
        Private Property IOrderMaster_CurrencyCode As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.CurrencyCode
            Get
                Return S.Code(Me, "CurrencyCode")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "CurrencyCode", value)
            End Set
        End Property
        Private Property IOrderMaster_CurrencyCodeString As String Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.CurrencyCodeString
            Get
                Return S.Value(Of String)(Me, "CurrencyCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CurrencyCodeString", value)
            End Set
        End Property
        Private Property IOrderMaster_DeferOrderCalculations As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.DeferOrderCalculations
            Get
                Return S.Value(Of Boolean)(Me, "DeferOrderCalculations")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "DeferOrderCalculations", value)
                If Not value Then S.OrderMaster_Calculate(Me)
            End Set
        End Property
        Private Property IOrderMaster_Details As Global.CALNENIX.API.OrderInfo.IOrderDetails Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.Details
            Get
                Return CType(S.Children(Me, "Details", GetType(Global.CALNENIX.API.OrderInfo.IOrderDetails)), Global.CALNENIX.API.OrderInfo.IOrderDetails)
            End Get
            Set(ByVal value As Global.CALNENIX.API.OrderInfo.IOrderDetails)
                S.SetRelated(Me, "Details", value)
            End Set
        End Property
        Private Property IOrderMaster_DisplayCurrency As Object Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.DisplayCurrency
            Get
                Return S.Value(Of Object)(Me, "DisplayCurrency")
            End Get
            Set(ByVal value As Object)
                S.SetValue(Me, "DisplayCurrency", value)
            End Set
        End Property
        Private Property IOrderMaster_EmployerCustomer As Global.CALNENIX.API.CustomerInfo.ICustomer Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.EmployerCustomer
            Get
                Return CType(S.Related(Me, "EmployerCustomer", GetType(Global.CALNENIX.API.CustomerInfo.ICustomer)), Global.CALNENIX.API.CustomerInfo.ICustomer)
            End Get
            Set(ByVal value As Global.CALNENIX.API.CustomerInfo.ICustomer)
                S.SetRelated(Me, "EmployerCustomer", value)
            End Set
        End Property
        Private Property IOrderMaster_EmployerMasterCustomerId As String Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.EmployerMasterCustomerId
            Get
                Return S.Value(Of String)(Me, "EmployerMasterCustomerId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "EmployerMasterCustomerId", value)
            End Set
        End Property
        Private Property IOrderMaster_EmployerSubCustomerId As Integer Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.EmployerSubCustomerId
            Get
                Return S.Value(Of Integer)(Me, "EmployerSubCustomerId")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "EmployerSubCustomerId", value)
            End Set
        End Property
        Private Property IOrderMaster_ExcludedChaptersFromWebJoin As String Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.ExcludedChaptersFromWebJoin
            Get
                Return S.Value(Of String)(Me, "ExcludedChaptersFromWebJoin")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ExcludedChaptersFromWebJoin", value)
            End Set
        End Property
        Private Property IOrderMaster_FreeShippingQualificationTypeString As String Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.FreeShippingQualificationTypeString
            Get
                Return S.Value(Of String)(Me, "FreeShippingQualificationTypeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "FreeShippingQualificationTypeString", value)
            End Set
        End Property
        Private Property IOrderMaster_IsAutoRefund As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.IsAutoRefund
            Get
                Return S.Value(Of Boolean)(Me, "IsAutoRefund")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "IsAutoRefund", value)
            End Set
        End Property
        Private Property IOrderMaster_IsBilledToPrimaryEmployer As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.IsBilledToPrimaryEmployer
            Get
                Return S.Value(Of Boolean)(Me, "IsBilledToPrimaryEmployer")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "IsBilledToPrimaryEmployer", value)
            End Set
        End Property
        Private Property IOrderMaster_IsDataPreserved As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.IsDataPreserved
            Get
                Return S.Value(Of Boolean)(Me, "IsDataPreserved")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "IsDataPreserved", value)
            End Set
        End Property
        Private Property IOrderMaster_IsDirtyLineExists As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.IsDirtyLineExists
            Get
                Return S.Value(Of Boolean)(Me, "IsDirtyLineExists")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "IsDirtyLineExists", value)
            End Set
        End Property
        Private Property IOrderMaster_IsDomesticAddress As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.IsDomesticAddress
            Get
                Return S.Value(Of Boolean)(Me, "IsDomesticAddress")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "IsDomesticAddress", value)
            End Set
        End Property
        Private Property IOrderMaster_IsNewObjectFlag As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.IsNewObjectFlag
            Get
                Return S.IsNew(Me)
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "IsNewObjectFlag", value)
            End Set
        End Property
        Private Property IOrderMaster_KeyCode As String Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.KeyCode
            Get
                Return S.Value(Of String)(Me, "KeyCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "KeyCode", value)
            End Set
        End Property
        Private Property IOrderMaster_LinesRemovedDuringRenewal As String Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.LinesRemovedDuringRenewal
            Get
                Return S.Value(Of String)(Me, "LinesRemovedDuringRenewal")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "LinesRemovedDuringRenewal", value)
            End Set
        End Property
        Private Property IOrderMaster_ListCode As String Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.ListCode
            Get
                Return S.Value(Of String)(Me, "ListCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ListCode", value)
            End Set
        End Property
        Private Property IOrderMaster_MarketCode As String Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.MarketCode
            Get
                Return S.Value(Of String)(Me, "MarketCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "MarketCode", value)
            End Set
        End Property
        Private Property IOrderMaster_OrderBalance As Decimal Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.OrderBalance
            Get
                Return S.OrderMaster_OrderBalance_Get(Me)
            End Get
            Set(ByVal value As Decimal)
            End Set
        End Property
        Private Property IOrderMaster_OrderMethodCode As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.OrderMethodCode
            Get
                Return S.Code(Me, "OrderMethodCode")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "OrderMethodCode", value)
            End Set
        End Property
        Private Property IOrderMaster_OrderMethodCodeString As String Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.OrderMethodCodeString
            Get
                Return S.Value(Of String)(Me, "OrderMethodCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "OrderMethodCodeString", value)
            End Set
        End Property
        Private Property IOrderMaster_OrderNumber As String Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.OrderNumber
            Get
                Return S.Value(Of String)(Me, "OrderNumber")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "OrderNumber", value)
            End Set
        End Property
        Private Property IOrderMaster_OrderStatusCodeString As String Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.OrderStatusCodeString
            Get
                Return S.Value(Of String)(Me, "OrderStatusCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "OrderStatusCodeString", value)
            End Set
        End Property
        Private Property IOrderMaster_OrganizationId As String Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.OrganizationId
            Get
                Return S.Value(Of String)(Me, "OrganizationId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "OrganizationId", value)
            End Set
        End Property
        Private Property IOrderMaster_OrganizationUnitId As String Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.OrganizationUnitId
            Get
                Return S.Value(Of String)(Me, "OrganizationUnitId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "OrganizationUnitId", value)
            End Set
        End Property
        Private Property IOrderMaster_OriginalOrderNumber As String Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.OriginalOrderNumber
            Get
                Return S.Value(Of String)(Me, "OriginalOrderNumber")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "OriginalOrderNumber", value)
            End Set
        End Property
        Private Property IOrderMaster_PONumber As String Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.PONumber
            Get
                Return S.Value(Of String)(Me, "PONumber")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "PONumber", value)
            End Set
        End Property
        Private Property IOrderMaster_PreservedOrderDetails As Global.System.Collections.Generic.List(Of CALNENIX.API.OrderInfo.IOrderDetail) Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.PreservedOrderDetails
            Get
                Return S.Held(Of Global.System.Collections.Generic.List(Of CALNENIX.API.OrderInfo.IOrderDetail))(Me, "PreservedOrderDetails")
            End Get
            Set(ByVal value As Global.System.Collections.Generic.List(Of CALNENIX.API.OrderInfo.IOrderDetail))
                S.SetExtra(Me, "PreservedOrderDetails", value)
            End Set
        End Property
        Private Property IOrderMaster_QualifiedForFreeShipping As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.QualifiedForFreeShipping
            Get
                Return S.Value(Of Boolean)(Me, "QualifiedForFreeShipping")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "QualifiedForFreeShipping", value)
            End Set
        End Property
        Private Property IOrderMaster_RateStructureString As String Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.RateStructureString
            Get
                Return S.Value(Of String)(Me, "RateStructureString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "RateStructureString", value)
            End Set
        End Property
        Private Property IOrderMaster_ShipAddressDetailInfo As Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.ShipAddressDetailInfo
            Get
                Return CType(S.Related(Me, "ShipAddressDetailInfo", GetType(Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail)), Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail)
            End Get
            Set(ByVal value As Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail)
                S.SetRelated(Me, "ShipAddressDetailInfo", value)
            End Set
        End Property
        Private Property IOrderMaster_ShipAddressId As Long Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.ShipAddressId
            Get
                Return S.Value(Of Long)(Me, "ShipAddressId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "ShipAddressId", value)
            End Set
        End Property
        Private Property IOrderMaster_ShipAddressTypeCodeString As String Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.ShipAddressTypeCodeString
            Get
                Return S.Value(Of String)(Me, "ShipAddressTypeCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ShipAddressTypeCodeString", value)
            End Set
        End Property
        Private Property IOrderMaster_ShipMasterCustomerId As String Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.ShipMasterCustomerId
            Get
                Return S.Value(Of String)(Me, "ShipMasterCustomerId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ShipMasterCustomerId", value)
            End Set
        End Property
        Private Property IOrderMaster_ShipSubCustomerId As Integer Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.ShipSubCustomerId
            Get
                Return S.Value(Of Integer)(Me, "ShipSubCustomerId")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "ShipSubCustomerId", value)
            End Set
        End Property
        Private Property IOrderMaster_ShipToCustomer As Global.CALNENIX.API.CustomerInfo.ICustomer Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.ShipToCustomer
            Get
                Return CType(S.Related(Me, "ShipToCustomer", GetType(Global.CALNENIX.API.CustomerInfo.ICustomer)), Global.CALNENIX.API.CustomerInfo.ICustomer)
            End Get
            Set(ByVal value As Global.CALNENIX.API.CustomerInfo.ICustomer)
                S.SetRelated(Me, "ShipToCustomer", value)
            End Set
        End Property
        Private Property IOrderMaster_TotalDiscountAmount As Decimal Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.TotalDiscountAmount
            Get
                Return S.Value(Of Decimal)(Me, "TotalDiscountAmount")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "TotalDiscountAmount", value)
            End Set
        End Property
        Private Property IOrderMaster_TotalShippingAmount As Decimal Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.TotalShippingAmount
            Get
                Return S.OrderMaster_TotalShippingAmount(Me)
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "TotalShippingAmount", value)
            End Set
        End Property
        Private Property IOrderMaster_TotalTaxAmount As Decimal Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.TotalTaxAmount
            Get
                Return S.OrderMaster_TotalTaxAmount(Me)
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "TotalTaxAmount", value)
            End Set
        End Property
        Private Property IOrderMaster_TotalUnitPrice As Decimal Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.TotalUnitPrice
            Get
                Return S.OrderMaster_TotalUnitPrice(Me)
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "TotalUnitPrice", value)
            End Set
        End Property
        Private Property IOrderMaster_TotalWebBillMeNowOrderAmount As Decimal Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.TotalWebBillMeNowOrderAmount
            Get
                Return S.OrderMaster_TotalWebBillMeNowOrderAmount(Me)
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "TotalWebBillMeNowOrderAmount", value)
            End Set
        End Property
        Private Property IOrderMaster_ValidationIssues As Global.CALNENIX.API.Core.Validation.IIssuesCollection Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.ValidationIssues
            Get
                Return S.Issues(Me)
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.Validation.IIssuesCollection)
            End Set
        End Property
        Private Sub IOrderMaster_AddComponent(ByVal p0 As Long, ByVal p1 As Object) Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.AddComponent
            S.OrderMaster_AddComponent(Me, p0, p1)
        End Sub
        Private Function IOrderMaster_AddProduct(ByVal p0 As Long, Optional ByVal p1 As Object = Nothing, Optional ByVal p2 As Object = Nothing) As Global.CALNENIX.API.OrderInfo.IOrderDetail() Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.AddProduct
            Return S.OrderMaster_AddProduct(Me, p0, p1, p2)
        End Function
        Private Function IOrderMaster_AddSubProduct(ByVal p0 As Long, ByVal p1 As Integer) As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.AddSubProduct
            Return S.OrderMaster_AddSubProduct(Me, p0, p1)
        End Function
        Private Function IOrderMaster_AutoAdjust() As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.AutoAdjust
            Return S.OrderMaster_AutoAdjust(Me)
        End Function
        Private Sub IOrderMaster_CancelOrder(ByVal p0 As Integer) Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.CancelOrder
            S.OrderMaster_CancelOrder(Me, p0)
        End Sub
        Private Function IOrderMaster_Delete(ByVal p0 As Integer) As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.Delete
            Return S.OrderMaster_Delete(Me, p0)
        End Function
        Private Sub IOrderMaster_Dispose() Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.Dispose
            S.OrderMaster_Dispose(Me)
        End Sub
        Private Function IOrderMaster_GetAuditedSubscriptionOrMemberBenefitProduct() As Global.CALNENIX.API.SubscriptionInfo.ISubscriptionProduct Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.GetAuditedSubscriptionOrMemberBenefitProduct
            Return Nothing
        End Function
        Private Sub IOrderMaster_RemoveDirtyOrderLines() Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.RemoveDirtyOrderLines
            S.OrderMaster_RemoveDirtyOrderLines(Me)
        End Sub
        Private Sub IOrderMaster_SetPrimaryEmployerAsBillTo(ByVal p0 As Boolean) Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.SetPrimaryEmployerAsBillTo
            S.OrderMaster_SetPrimaryEmployerAsBillTo(Me, p0)
        End Sub
        Private Sub IOrderMaster_SetShoppingCartShippingLocation(ByVal p0 As String, ByVal p1 As String) Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.SetShoppingCartShippingLocation
            S.OrderMaster_SetShoppingCartShippingLocation(Me, p0, p1)
        End Sub
        Private Sub IOrderMaster_UseOnlyNewLinesForWebBillMeNow(ByVal p0 As Boolean) Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.UseOnlyNewLinesForWebBillMeNow
            S.OrderMaster_UseOnlyNewLinesForWebBillMeNow(Me, p0)
        End Sub
        Private Sub IOrderMaster_Validate() Implements Global.CALNENIX.API.OrderInfo.IOrderMaster.Validate
            S.ValidateItem(Me)
        End Sub
    End Class

    Partial Public Class OrderMasters
        Implements Global.CALNENIX.API.OrderInfo.IOrderMasters
        ''' <summary>The orders are calculated before they are saved.</summary>
        Public Overrides Function Save() As Boolean
            For Each om As Global.CALNENIX.API.Core.BusinessObject In Me
                S.OrderMaster_Calculate(om)
            Next
            Return MyBase.Save()
        End Function
        Private ReadOnly Property IOrderMasters_Item(ByVal index As Integer) As Global.CALNENIX.API.OrderInfo.IOrderMaster Implements Global.CALNENIX.API.OrderInfo.IOrderMasters.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.OrderInfo.IOrderMaster)
            End Get
        End Property
        Private ReadOnly Property IOrderMasters_ValidationIssues As Global.CALNENIX.API.Core.Validation.IIssuesCollection Implements Global.CALNENIX.API.OrderInfo.IOrderMasters.ValidationIssues
            Get
                Return MyBase.ValidationIssues
            End Get
        End Property
        Private Property IOrderMasters_AddModOperatorAlias As String Implements Global.CALNENIX.API.OrderInfo.IOrderMasters.AddModOperatorAlias
            Get
                Return S.Extra(Of String)(Me, "AddModOperatorAlias")
            End Get
            Set(ByVal value As String)
                S.SetExtra(Me, "AddModOperatorAlias", value)
            End Set
        End Property
        Private Property IOrderMasters_CreateOrderInPreviewMode As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderMasters.CreateOrderInPreviewMode
            Get
                Return S.Extra(Of Boolean)(Me, "CreateOrderInPreviewMode")
            End Get
            Set(ByVal value As Boolean)
                S.SetExtra(Me, "CreateOrderInPreviewMode", value)
            End Set
        End Property
        Private Property IOrderMasters_IsDomesticAddress As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderMasters.IsDomesticAddress
            Get
                Return S.Extra(Of Boolean)(Me, "IsDomesticAddress")
            End Get
            Set(ByVal value As Boolean)
                S.SetExtra(Me, "IsDomesticAddress", value)
            End Set
        End Property
        Private Property IOrderMasters_NotReadyToSaveFlag As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderMasters.NotReadyToSaveFlag
            Get
                Return S.Extra(Of Boolean)(Me, "NotReadyToSaveFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetExtra(Me, "NotReadyToSaveFlag", value)
            End Set
        End Property
        Private Property IOrderMasters_SegmentQualifier1 As String Implements Global.CALNENIX.API.OrderInfo.IOrderMasters.SegmentQualifier1
            Get
                Return S.Extra(Of String)(Me, "SegmentQualifier1")
            End Get
            Set(ByVal value As String)
                S.SetExtra(Me, "SegmentQualifier1", value)
            End Set
        End Property
        Private Property IOrderMasters_SegmentQualifier2 As String Implements Global.CALNENIX.API.OrderInfo.IOrderMasters.SegmentQualifier2
            Get
                Return S.Extra(Of String)(Me, "SegmentQualifier2")
            End Get
            Set(ByVal value As String)
                S.SetExtra(Me, "SegmentQualifier2", value)
            End Set
        End Property
        Private Property IOrderMasters_WorkflowId As String Implements Global.CALNENIX.API.OrderInfo.IOrderMasters.WorkflowId
            Get
                Return S.Extra(Of String)(Me, "WorkflowId")
            End Get
            Set(ByVal value As String)
                S.SetExtra(Me, "WorkflowId", value)
            End Set
        End Property
        Private Property IOrderMasters_WorkflowName As String Implements Global.CALNENIX.API.OrderInfo.IOrderMasters.WorkflowName
            Get
                Return S.Extra(Of String)(Me, "WorkflowName")
            End Get
            Set(ByVal value As String)
                S.SetExtra(Me, "WorkflowName", value)
            End Set
        End Property
        Private Function IOrderMasters_AddNew() As Global.CALNENIX.API.OrderInfo.IOrderMaster Implements Global.CALNENIX.API.OrderInfo.IOrderMasters.AddNew
            Return CType(S.OrderMasters_AddNew(Me), Global.CALNENIX.API.OrderInfo.IOrderMaster)
        End Function
        Private Function IOrderMasters_CreateNewOrder(ByVal p0 As Object, ByVal p1 As Object, ByVal p2 As Integer, ByVal p3 As Object, Optional ByVal p4 As Object = Nothing, Optional ByVal p5 As Object = Nothing, Optional ByVal p6 As Integer = Nothing, Optional ByVal p7 As String = Nothing, Optional ByVal p8 As Integer = Nothing) As Global.CALNENIX.API.OrderInfo.IOrderMaster Implements Global.CALNENIX.API.OrderInfo.IOrderMasters.CreateNewOrder
            Return S.OrderMasters_CreateNewOrder(Me, p0, p1, p2, p3, p4, p5, p6, p7, p8)
        End Function
        Private Sub IOrderMasters_Dispose() Implements Global.CALNENIX.API.OrderInfo.IOrderMasters.Dispose
            S.OrderMasters_Dispose(Me)
        End Sub
        Private Sub IOrderMasters_Fill(ByVal ParamArray keys As Object()) Implements Global.CALNENIX.API.OrderInfo.IOrderMasters.Fill
            S.FillByKeys(Me, keys)
        End Sub
        Private Function IOrderMasters_First() As Global.CALNENIX.API.OrderInfo.IOrderMaster Implements Global.CALNENIX.API.OrderInfo.IOrderMasters.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.OrderInfo.IOrderMaster)
        End Function
        Private Sub IOrderMasters_GetOrder(ByVal p0 As String) Implements Global.CALNENIX.API.OrderInfo.IOrderMasters.GetOrder
            S.OrderMasters_GetOrder(Me, p0)
        End Sub
        Private Function IOrderMasters_IsValid() As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderMasters.IsValid
            Return S.IsValid(Me)
        End Function
        Private Sub IOrderMasters_Refresh(ByVal p0 As Boolean) Implements Global.CALNENIX.API.OrderInfo.IOrderMasters.Refresh
            S.Refresh(Me)
        End Sub
        Private Function IOrderMasters_Save() As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderMasters.Save
            Return S.Save(Me)
        End Function
        Private Sub IOrderMasters_Validate() Implements Global.CALNENIX.API.OrderInfo.IOrderMasters.Validate
            For Each om As Global.CALNENIX.API.Core.BusinessObject In Me
                S.OrderMaster_Calculate(om)
            Next
            S.IsValid(Me)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class OrderMembershipSubscription
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.OrderInfo.IOrderMembershipSubscription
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
        Private Property IOrderMembershipSubscription_OptedOut As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderMembershipSubscription.OptedOut
            Get
                Return S.Value(Of Boolean)(Me, "OptedOut")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "OptedOut", value)
            End Set
        End Property
        Private Property IOrderMembershipSubscription_Product As Global.CALNENIX.API.ProductInfo.IProduct Implements Global.CALNENIX.API.OrderInfo.IOrderMembershipSubscription.Product
            Get
                Return CType(S.Related(Me, "Product", GetType(Global.CALNENIX.API.ProductInfo.IProduct)), Global.CALNENIX.API.ProductInfo.IProduct)
            End Get
            Set(ByVal value As Global.CALNENIX.API.ProductInfo.IProduct)
                S.SetRelated(Me, "Product", value)
            End Set
        End Property
        Private Property IOrderMembershipSubscription_SubscriptionProductName As String Implements Global.CALNENIX.API.OrderInfo.IOrderMembershipSubscription.SubscriptionProductName
            Get
                Return S.Value(Of String)(Me, "SubscriptionProductName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "SubscriptionProductName", value)
            End Set
        End Property
        Private Property IOrderMembershipSubscription_ValidationIssues As Global.CALNENIX.API.Core.Validation.IIssuesCollection Implements Global.CALNENIX.API.OrderInfo.IOrderMembershipSubscription.ValidationIssues
            Get
                Return S.Issues(Me)
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.Validation.IIssuesCollection)
            End Set
        End Property
        Private Function IOrderMembershipSubscription_TransferToAlternateEdition() As Boolean Implements Global.CALNENIX.API.OrderInfo.IOrderMembershipSubscription.TransferToAlternateEdition
            Return Nothing
        End Function
    End Class

    <Serializable()>
    Partial Public Class OrderMembershipSubscriptions
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.OrderInfo.IOrderMembershipSubscriptions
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
        Private ReadOnly Property IOrderMembershipSubscriptions_Item(ByVal index As Integer) As Global.CALNENIX.API.OrderInfo.IOrderMembershipSubscription Implements Global.CALNENIX.API.OrderInfo.IOrderMembershipSubscriptions.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.OrderInfo.IOrderMembershipSubscription)
            End Get
        End Property
        Private Sub IOrderMembershipSubscriptions_DeleteTransferedUnfulfilledSubscription() Implements Global.CALNENIX.API.OrderInfo.IOrderMembershipSubscriptions.DeleteTransferedUnfulfilledSubscription
            
        End Sub
        Private Sub IOrderMembershipSubscriptions_Fill(ByVal ParamArray keys As Object()) Implements Global.CALNENIX.API.OrderInfo.IOrderMembershipSubscriptions.Fill
            S.FillByKeys(Me, keys)
        End Sub
        Private Function IOrderMembershipSubscriptions_First() As Global.CALNENIX.API.OrderInfo.IOrderMembershipSubscription Implements Global.CALNENIX.API.OrderInfo.IOrderMembershipSubscriptions.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.OrderInfo.IOrderMembershipSubscription)
        End Function
    End Class

    <Serializable()>
    Partial Public Class OrderPaymentSchedule
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.OrderInfo.IOrderPaymentSchedule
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
        Private Property IOrderPaymentSchedule_ActualDueAmount As Decimal Implements Global.CALNENIX.API.OrderInfo.IOrderPaymentSchedule.ActualDueAmount
            Get
                Return S.Value(Of Decimal)(Me, "ActualDueAmount")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "ActualDueAmount", value)
            End Set
        End Property
        Private Property IOrderPaymentSchedule_DueAmount As Decimal Implements Global.CALNENIX.API.OrderInfo.IOrderPaymentSchedule.DueAmount
            Get
                Return S.Value(Of Decimal)(Me, "DueAmount")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "DueAmount", value)
            End Set
        End Property
        Private Property IOrderPaymentSchedule_DueDate As Date Implements Global.CALNENIX.API.OrderInfo.IOrderPaymentSchedule.DueDate
            Get
                Return S.Value(Of Date)(Me, "DueDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "DueDate", value)
            End Set
        End Property
        Private Property IOrderPaymentSchedule_PaymentStatusCodeString As String Implements Global.CALNENIX.API.OrderInfo.IOrderPaymentSchedule.PaymentStatusCodeString
            Get
                Return S.Value(Of String)(Me, "PaymentStatusCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "PaymentStatusCodeString", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class OrderPaymentSchedules
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.OrderInfo.IOrderPaymentSchedules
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
        Private ReadOnly Property IOrderPaymentSchedules_Item(ByVal index As Integer) As Global.CALNENIX.API.OrderInfo.IOrderPaymentSchedule Implements Global.CALNENIX.API.OrderInfo.IOrderPaymentSchedules.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.OrderInfo.IOrderPaymentSchedule)
            End Get
        End Property
        Private Function IOrderPaymentSchedules_First() As Global.CALNENIX.API.OrderInfo.IOrderPaymentSchedule Implements Global.CALNENIX.API.OrderInfo.IOrderPaymentSchedules.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.OrderInfo.IOrderPaymentSchedule)
        End Function
    End Class

    <Serializable()>
    Partial Public Class OrderQuestion
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.OrderInfo.IOrderQuestion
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

    <Serializable()>
    Partial Public Class OrderQuestions
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.OrderInfo.IOrderQuestions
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
        Private ReadOnly Property IOrderQuestions_Item(ByVal index As Integer) As Global.CALNENIX.API.ApplicationInfo.IApplicationQuestionAnswer Implements Global.CALNENIX.API.OrderInfo.IOrderQuestions.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.ApplicationInfo.IApplicationQuestionAnswer)
            End Get
        End Property
        Private Function IOrderQuestions_AddNew() As Global.CALNENIX.API.ApplicationInfo.IApplicationQuestionAnswer Implements Global.CALNENIX.API.OrderInfo.IOrderQuestions.AddNew
            Return CType(S.AddNew(Me), Global.CALNENIX.API.ApplicationInfo.IApplicationQuestionAnswer)
        End Function
        Private Function IOrderQuestions_First() As Global.CALNENIX.API.ApplicationInfo.IApplicationQuestionAnswer Implements Global.CALNENIX.API.OrderInfo.IOrderQuestions.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.ApplicationInfo.IApplicationQuestionAnswer)
        End Function
    End Class

    <Serializable()>
    Partial Public Class ParentDetail
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.OrderInfo.IParentDetail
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
        Private Property IParentDetail_Product As Global.CALNENIX.API.ProductInfo.IProduct Implements Global.CALNENIX.API.OrderInfo.IParentDetail.Product
            Get
                Return CType(S.Related(Me, "Product", GetType(Global.CALNENIX.API.ProductInfo.IProduct)), Global.CALNENIX.API.ProductInfo.IProduct)
            End Get
            Set(ByVal value As Global.CALNENIX.API.ProductInfo.IProduct)
                S.SetRelated(Me, "Product", value)
            End Set
        End Property
        Private Property IParentDetail_ProductId As Long Implements Global.CALNENIX.API.OrderInfo.IParentDetail.ProductId
            Get
                Return S.Value(Of Long)(Me, "ProductId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "ProductId", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class PreservedOrderDetail
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.OrderInfo.IPreservedOrderDetail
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

    <Serializable()>
    Partial Public Class PreservedOrderDetails
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.OrderInfo.IPreservedOrderDetails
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
        Private ReadOnly Property IPreservedOrderDetails_Item(ByVal index As Integer) As Global.CALNENIX.API.OrderInfo.IPreservedOrderDetail Implements Global.CALNENIX.API.OrderInfo.IPreservedOrderDetails.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.OrderInfo.IPreservedOrderDetail)
            End Get
        End Property
        Private Function IPreservedOrderDetails_First() As Global.CALNENIX.API.OrderInfo.IPreservedOrderDetail Implements Global.CALNENIX.API.OrderInfo.IPreservedOrderDetails.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.OrderInfo.IPreservedOrderDetail)
        End Function
    End Class

    <Serializable()>
    Partial Public Class ProductDiscountList
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.OrderInfo.IProductDiscountList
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
        Private ReadOnly Property IProductDiscountList_Item(ByVal index As Integer) As Global.CALNENIX.API.ProductInfo.IProductDiscount Implements Global.CALNENIX.API.OrderInfo.IProductDiscountList.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.ProductInfo.IProductDiscount)
            End Get
        End Property
        Private Property IProductDiscountList_Description As String Implements Global.CALNENIX.API.OrderInfo.IProductDiscountList.Description
            Get
                Return S.Extra(Of String)(Me, "Description")
            End Get
            Set(ByVal value As String)
                S.SetExtra(Me, "Description", value)
            End Set
        End Property
        Private Property IProductDiscountList_MarketCode As String Implements Global.CALNENIX.API.OrderInfo.IProductDiscountList.MarketCode
            Get
                Return S.Extra(Of String)(Me, "MarketCode")
            End Get
            Set(ByVal value As String)
                S.SetExtra(Me, "MarketCode", value)
            End Set
        End Property
        Private Function IProductDiscountList_First() As Global.CALNENIX.API.ProductInfo.IProductDiscount Implements Global.CALNENIX.API.OrderInfo.IProductDiscountList.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.ProductInfo.IProductDiscount)
        End Function
    End Class

    <Serializable()>
    Partial Public Class RateCodeItem
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.OrderInfo.IRateCodeItem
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
        Private Property IRateCodeItem_DefaultShipViaCodeString As String Implements Global.CALNENIX.API.OrderInfo.IRateCodeItem.DefaultShipViaCodeString
            Get
                Return S.Value(Of String)(Me, "DefaultShipViaCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "DefaultShipViaCodeString", value)
            End Set
        End Property
        Private Property IRateCodeItem_MembershipRateSubscriptions As Global.CALNENIX.API.MembershipInfo.IMembershipRateSubscriptions Implements Global.CALNENIX.API.OrderInfo.IRateCodeItem.MembershipRateSubscriptions
            Get
                Return CType(S.Children(Me, "MembershipRateSubscriptions", GetType(Global.CALNENIX.API.MembershipInfo.IMembershipRateSubscriptions)), Global.CALNENIX.API.MembershipInfo.IMembershipRateSubscriptions)
            End Get
            Set(ByVal value As Global.CALNENIX.API.MembershipInfo.IMembershipRateSubscriptions)
                S.SetRelated(Me, "MembershipRateSubscriptions", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class ShipAddress
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.OrderInfo.IShipAddress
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
        Private Property IShipAddress_CountryCodeString As String Implements Global.CALNENIX.API.OrderInfo.IShipAddress.CountryCodeString
            Get
                Return S.Value(Of String)(Me, "CountryCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CountryCodeString", value)
            End Set
        End Property
        Private Property IShipAddress_FormattedAddress As String Implements Global.CALNENIX.API.OrderInfo.IShipAddress.FormattedAddress
            Get
                Return S.Value(Of String)(Me, "FormattedAddress")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "FormattedAddress", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class UpdateableBenefitsOnSave
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.OrderInfo.IUpdateableBenefitsOnSave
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
        Private Function IUpdateableBenefitsOnSave_FirstOrDefault(ByVal p0 As Object) As Object Implements Global.CALNENIX.API.OrderInfo.IUpdateableBenefitsOnSave.FirstOrDefault
            Return Nothing
        End Function
    End Class

    ''' <summary>The list the related ParentDetail items are read from.</summary>
    <Serializable()>
    Partial Public Class ParentDetails
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As Global.CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
    End Class

End Namespace
