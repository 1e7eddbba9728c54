' Stand-in (generated from what the data services call): the interfaces of CALNENIX.API.WebInfo that the data services use, and the classes that implement them on the stand-in database.

Imports S = CALNENIX.StandIn.ObjectSupport

Namespace CALNENIX.API.WebInfo

    Public Interface IDCDFile
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property ValidFrom As Date
    End Interface

    Public Interface ISortProperties
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Sub Add(ByVal p0 As String, ByVal p1 As Object)
    End Interface

    Public Interface ITmarWebProductView
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property AddToCartFlag As Boolean
        Property AllowBackOrdersFlag As Boolean
        Property AllowGroupPurchase As Boolean
        Property AllowRecurringGiftFlag As Boolean
        Property AllowRegistrationOfOthersFlag As Boolean
        Property Alt1ImageAltText As String
        Property Alt1LargeImageFileName As String
        Property Alt1SmallImageFileName As String
        Property Alt2ImageAltText As String
        Property Alt2LargeImageFileName As String
        Property Alt2SmallImageFileName As String
        Property AvailableDate As Date
        Property AverageRating As Decimal
        Property BadgeFormat As String
        Property CECredit As String
        Property CurrencyLockCode As String
        Property DCDPreorderAvailableDate As Date
        Property DefaultImageAltText As String
        Property DigitalContentDeliveryIsbn As String
        Property DisplayBadgOnWebFlag As Boolean
        Property DisplayEmergencyContact As Boolean
        Property DisplayGroupSalePriceFlag As Boolean
        Property DisplaySpecialNeedsControl As Boolean
        Property EligibleForFreeShipping As Boolean
        Property FacilityAddress As String
        Property FacilityName As String
        Property GroupSaleEndDate As Date
        Property InventoryFlag As Boolean
        Property InventoryIsbn As String
        Property InventoryLimitedQuantityThreshold As Integer
        Property IsSimpleMeeting As Boolean
        Property LanguageLong As String
        Property LanguageShort As String
        Property LargeImageFileName As String
        Property ListComparisonPrice As Decimal
        Property ListPrice As Decimal
        Property ListSaleEndDate As Date
        Property LongName As String
        Property MaximumGroupListComparisonPrice As Decimal
        Property MaximumGroupMemberComparisonPrice As Decimal
        Property MeetingBadgeConfigMasterId As Long
        Property MeetingCapacity As Integer
        Property MeetingEndDate As Date
        Property MeetingEndTime As Date
        Property MeetingLastRegistrationDate As Date
        Property MeetingLimitedSeatsThreshold As Integer
        Property MeetingLocation As String
        Property MeetingRegistrations As Integer
        Property MeetingStartDate As Date
        Property MeetingStartTime As Date
        Property MeetingTimeZone As String
        Property MeetingWaitListCapacity As Integer
        Property MeetingWaitListRegistrations As Integer
        Property MemberComparisonPrice As Decimal
        Property MemberPrice As Decimal
        Property MemberSaleEndDate As Date
        Property MembersOnlyFlag As Boolean
        Property MinimumGroupListComparisonPrice As Decimal
        Property MinimumGroupMemberComparisonPrice As Decimal
        Property NextInvReceiptDate As Date
        Property PackageDiscountPercent As Decimal
        Property PageUrlMask As String
        Property ParentProduct As String
        Property PreorderAvailableDate As Date
        Property ProductClassCode As Global.CALNENIX.API.Core.ICode
        Property ProductClassCodeString As String
        Property ProductCode As String
        Property ProductId As Long
        Property ProductStatusCodeString As String
        Property ProductTypeCodeString As String
        Property QuestionnaireTitle As String
        Property RatingCount As Integer
        Property RenewableFlag As Boolean
        Property RepeatedEventID As String
        Property SEODescriptionContent As String
        Property SEOKeywordsContent As String
        Property SEOTitleContent As String
        Property SEOTwitterUsername As String
        Property SessionRoom As String
        Property ShoppingCartTag As String
        Property ShortName As String
        Property ShowEmployeesToNonManagersFlag As Boolean
        Property SmallImageFileName As String
        Property SubscriptionDigitalEditionFlag As Boolean
        Property SubscriptionFrequency As String
        Property SubscriptionPrintEditionFlag As Boolean
        Property Subsystem As String
        Property TimeZoneId As String
        Property TotalAvailableInventory As Integer
        Property TwitterHashtag As String
        Property WebDisplayRegistrantContactInfoFlag As Boolean
        Property WebLongDescription As String
        Property WebShippingMessageCode As Global.CALNENIX.API.Core.ICode
        Property WebShortDescription As String
        Property YourComparisonPrice As Decimal
        Property YourPrice As Decimal
        Property YourPriceMaxBadges As Integer
        Property YourPriceRateCode As String
        Property YourPriceRateStructure As String
        Property YourSaleEndDate As Date
    End Interface

    Public Interface ITmarWebProductViewList
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.WebInfo.ITmarWebProductView
        Function First() As Global.CALNENIX.API.WebInfo.ITmarWebProductView
    End Interface

    Public Interface IWebShoppingCartItem
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property AddToOrderFlag As Boolean
        Property AddedOn As Object
        Property AlwaysRenewFlag As Boolean
        Property Amount As Decimal
        Property AnonymousFlag As Boolean
        Property AnonymousUserId As String
        Property AppealCode As String
        Property AwardNomineeNominationId As Long
        Property CartItemQuestionnaires As Global.CALNENIX.API.WebInfo.IWebShoppingCartItemQuestionnaires
        Property CurrencyCode As String
        Property CurrencyLockCode As String
        Property DeliveryMethodCode As String
        Property DirectPriceUpdateFlag As Boolean
        Property EndDate As Date
        Property InTributeToDescription As String
        Property LabelName As String
        Property ListDonorAs As String
        Property ListPrice As Decimal
        Property LongName As String
        Property MarketCode As String
        Property MasterCustomerId As String
        Property MatchingGiftCompanyName As String
        Property MatchingGiftEmployeeName As String
        Property MaxBadges As Object
        Property MaxTickets As Object
        Property MbrSubBenefitFlag As Boolean
        Property MemberPrice As Decimal
        Property MembersOnlyFlag As Boolean
        Property OptedOutFlag As Boolean
        Property OrderLineNumber As Integer
        Property OrderNumber As String
        Property PayFrequencyCode As String
        Property PledgePeriods As Integer
        Property PreferredCurrency As String
        Property ProductCode As String
        Property ProductId As Long
        Property ProductTypeCode As String
        Property QualifiedRateStructures As String
        Property Quantity As Integer
        Property QuestionnaireWorkflowId As String
        Property RateCode As String
        Property RateStructure As String
        Property RecurringGiftFlag As Boolean
        Property RelatedWebShoppingCartItemId As Long
        Property SegmentName As String
        Property SegmentQualifier1 As String
        Property SegmentQualifier2 As String
        Property SegmentRuleCode As String
        Property ShipLabelName As String
        Property ShipMasterCustomerId As String
        Property ShipSubCustomerId As Integer
        Property ShoppingCartBadges As Global.CALNENIX.API.WebInfo.IWebShoppingCartItemBadges
        Property ShortName As String
        Property StartDate As Date
        Property SubCustomerId As Integer
        Property Subsystem As String
        Property TotalOfYourPrice As Decimal
        Property TributeTypeCode As String
        Property UmbrellaOptionProductId As Long
        Property WebShoppingCartItemId As Long
        Property WishListFlag As Boolean
        Property WorkflowId As String
        Property WorkflowName As String
    End Interface

    Public Interface IWebShoppingCartItemBadge
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property BadgeTypeCode As Global.CALNENIX.API.Core.ICode
        Property BadgeTypeCodeString As String
        Property City As String
        Property CompanyName As String
        Property CountryCode As String
        Property FirstName As String
        Property FullName As String
        Property JobTitle As String
        Property LastName As String
        Property NickName As String
        Property PostalCode As String
        Property RateCodeDescription As String
        Property State As String
        Property WebShoppingCartItemId As Long
    End Interface

    Public Interface IWebShoppingCartItemBadges
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.WebInfo.IWebShoppingCartItemBadge
        Function AddNew() As Global.CALNENIX.API.WebInfo.IWebShoppingCartItemBadge
        Function First() As Global.CALNENIX.API.WebInfo.IWebShoppingCartItemBadge
    End Interface

    Public Interface IWebShoppingCartItemQuestionnaire
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property AnswerDate As Date
        Property AnswerSubcode As String
        Property AnswerText As String
        Property ApplicationQuestionId As Long
        Property CustomerResponseDate As Date
        Property ProductId As Long
        Property QuestionResponseSeq As Integer
        Property QuestionText As String
        Property UniqueId As Long
        Property WebShoppingCartItemId As Long
    End Interface

    Public Interface IWebShoppingCartItemQuestionnaires
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.WebInfo.IWebShoppingCartItemQuestionnaire
        Function AddNew() As Global.CALNENIX.API.WebInfo.IWebShoppingCartItemQuestionnaire
        Function First() As Global.CALNENIX.API.WebInfo.IWebShoppingCartItemQuestionnaire
    End Interface

    Public Interface IWebShoppingCartItemWorkflow
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property WebShoppingCartItemId As Long
        Property WorkflowId As String
    End Interface

    Public Interface IWebShoppingCartItemWorkflows
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.WebInfo.IWebShoppingCartItemWorkflow
        Overloads Sub Fill(ByVal ParamArray keys As Object())
        Function First() As Global.CALNENIX.API.WebInfo.IWebShoppingCartItemWorkflow
    End Interface

    Public Interface IWebShoppingCartItems
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.WebInfo.IWebShoppingCartItem
        Shadows ReadOnly Property ValidationIssues As Global.CALNENIX.API.Core.Validation.IIssuesCollection
        Property IsDirty As Boolean
        Property SortProperties As Global.CALNENIX.API.WebInfo.ISortProperties
        Function AddNew() As Global.CALNENIX.API.WebInfo.IWebShoppingCartItem
        Sub CopyTo(ByVal p0 As Object, ByVal p1 As Integer)
        Overloads Sub Fill(ByVal ParamArray keys As Object())
        Function First() As Global.CALNENIX.API.WebInfo.IWebShoppingCartItem
        Sub Remove(ByVal p0 As Object)
        Overloads Function Save() As Boolean
    End Interface

End Namespace

Namespace CALNENIX.API.Generated.WebInfo

    <Serializable()>
    Partial Public Class DCDFile
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.WebInfo.IDCDFile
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
        Private Property IDCDFile_ValidFrom As Date Implements Global.CALNENIX.API.WebInfo.IDCDFile.ValidFrom
            Get
                Return S.Value(Of Date)(Me, "ValidFrom")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "ValidFrom", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class SortProperties
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.WebInfo.ISortProperties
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
        Public ReadOnly Property Names As New List(Of KeyValuePair(Of String, Object))
        Private Sub ISortProperties_Add(ByVal p0 As String, ByVal p1 As Object) Implements Global.CALNENIX.API.WebInfo.ISortProperties.Add
            Names.Add(New KeyValuePair(Of String, Object)(p0, p1))
        End Sub
    End Class

    <Serializable()>
    Partial Public Class TmarWebProductView
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView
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
        Private Property ITmarWebProductView_AddToCartFlag As Boolean Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.AddToCartFlag
            Get
                Return S.Value(Of Boolean)(Me, "AddToCartFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "AddToCartFlag", value)
            End Set
        End Property
        Private Property ITmarWebProductView_AllowBackOrdersFlag As Boolean Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.AllowBackOrdersFlag
            Get
                Return S.Value(Of Boolean)(Me, "AllowBackOrdersFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "AllowBackOrdersFlag", value)
            End Set
        End Property
        Private Property ITmarWebProductView_AllowGroupPurchase As Boolean Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.AllowGroupPurchase
            Get
                Return S.Value(Of Boolean)(Me, "AllowGroupPurchase")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "AllowGroupPurchase", value)
            End Set
        End Property
        Private Property ITmarWebProductView_AllowRecurringGiftFlag As Boolean Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.AllowRecurringGiftFlag
            Get
                Return S.Value(Of Boolean)(Me, "AllowRecurringGiftFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "AllowRecurringGiftFlag", value)
            End Set
        End Property
        Private Property ITmarWebProductView_AllowRegistrationOfOthersFlag As Boolean Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.AllowRegistrationOfOthersFlag
            Get
                Return S.Value(Of Boolean)(Me, "AllowRegistrationOfOthersFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "AllowRegistrationOfOthersFlag", value)
            End Set
        End Property
        Private Property ITmarWebProductView_Alt1ImageAltText As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.Alt1ImageAltText
            Get
                Return S.Value(Of String)(Me, "Alt1ImageAltText")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Alt1ImageAltText", value)
            End Set
        End Property
        Private Property ITmarWebProductView_Alt1LargeImageFileName As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.Alt1LargeImageFileName
            Get
                Return S.Value(Of String)(Me, "Alt1LargeImageFileName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Alt1LargeImageFileName", value)
            End Set
        End Property
        Private Property ITmarWebProductView_Alt1SmallImageFileName As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.Alt1SmallImageFileName
            Get
                Return S.Value(Of String)(Me, "Alt1SmallImageFileName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Alt1SmallImageFileName", value)
            End Set
        End Property
        Private Property ITmarWebProductView_Alt2ImageAltText As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.Alt2ImageAltText
            Get
                Return S.Value(Of String)(Me, "Alt2ImageAltText")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Alt2ImageAltText", value)
            End Set
        End Property
        Private Property ITmarWebProductView_Alt2LargeImageFileName As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.Alt2LargeImageFileName
            Get
                Return S.Value(Of String)(Me, "Alt2LargeImageFileName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Alt2LargeImageFileName", value)
            End Set
        End Property
        Private Property ITmarWebProductView_Alt2SmallImageFileName As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.Alt2SmallImageFileName
            Get
                Return S.Value(Of String)(Me, "Alt2SmallImageFileName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Alt2SmallImageFileName", value)
            End Set
        End Property
        Private Property ITmarWebProductView_AvailableDate As Date Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.AvailableDate
            Get
                Return S.Value(Of Date)(Me, "AvailableDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "AvailableDate", value)
            End Set
        End Property
        Private Property ITmarWebProductView_AverageRating As Decimal Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.AverageRating
            Get
                Return S.Value(Of Decimal)(Me, "AverageRating")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "AverageRating", value)
            End Set
        End Property
        Private Property ITmarWebProductView_BadgeFormat As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.BadgeFormat
            Get
                Return S.Value(Of String)(Me, "BadgeFormat")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "BadgeFormat", value)
            End Set
        End Property
        Private Property ITmarWebProductView_CECredit As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.CECredit
            Get
                Return S.Value(Of String)(Me, "CECredit")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CECredit", value)
            End Set
        End Property
        Private Property ITmarWebProductView_CurrencyLockCode As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.CurrencyLockCode
            Get
                Return S.Value(Of String)(Me, "CurrencyLockCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CurrencyLockCode", value)
            End Set
        End Property
        Private Property ITmarWebProductView_DCDPreorderAvailableDate As Date Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.DCDPreorderAvailableDate
            Get
                Return S.Value(Of Date)(Me, "DCDPreorderAvailableDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "DCDPreorderAvailableDate", value)
            End Set
        End Property
        Private Property ITmarWebProductView_DefaultImageAltText As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.DefaultImageAltText
            Get
                Return S.Value(Of String)(Me, "DefaultImageAltText")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "DefaultImageAltText", value)
            End Set
        End Property
        Private Property ITmarWebProductView_DigitalContentDeliveryIsbn As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.DigitalContentDeliveryIsbn
            Get
                Return S.Value(Of String)(Me, "DigitalContentDeliveryIsbn")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "DigitalContentDeliveryIsbn", value)
            End Set
        End Property
        Private Property ITmarWebProductView_DisplayBadgOnWebFlag As Boolean Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.DisplayBadgOnWebFlag
            Get
                Return S.Value(Of Boolean)(Me, "DisplayBadgOnWebFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "DisplayBadgOnWebFlag", value)
            End Set
        End Property
        Private Property ITmarWebProductView_DisplayEmergencyContact As Boolean Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.DisplayEmergencyContact
            Get
                Return S.Value(Of Boolean)(Me, "DisplayEmergencyContact")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "DisplayEmergencyContact", value)
            End Set
        End Property
        Private Property ITmarWebProductView_DisplayGroupSalePriceFlag As Boolean Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.DisplayGroupSalePriceFlag
            Get
                Return S.Value(Of Boolean)(Me, "DisplayGroupSalePriceFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "DisplayGroupSalePriceFlag", value)
            End Set
        End Property
        Private Property ITmarWebProductView_DisplaySpecialNeedsControl As Boolean Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.DisplaySpecialNeedsControl
            Get
                Return S.Value(Of Boolean)(Me, "DisplaySpecialNeedsControl")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "DisplaySpecialNeedsControl", value)
            End Set
        End Property
        Private Property ITmarWebProductView_EligibleForFreeShipping As Boolean Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.EligibleForFreeShipping
            Get
                Return S.Value(Of Boolean)(Me, "EligibleForFreeShipping")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "EligibleForFreeShipping", value)
            End Set
        End Property
        Private Property ITmarWebProductView_FacilityAddress As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.FacilityAddress
            Get
                Return S.Value(Of String)(Me, "FacilityAddress")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "FacilityAddress", value)
            End Set
        End Property
        Private Property ITmarWebProductView_FacilityName As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.FacilityName
            Get
                Return S.Value(Of String)(Me, "FacilityName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "FacilityName", value)
            End Set
        End Property
        Private Property ITmarWebProductView_GroupSaleEndDate As Date Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.GroupSaleEndDate
            Get
                Return S.Value(Of Date)(Me, "GroupSaleEndDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "GroupSaleEndDate", value)
            End Set
        End Property
        Private Property ITmarWebProductView_InventoryFlag As Boolean Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.InventoryFlag
            Get
                Return S.Value(Of Boolean)(Me, "InventoryFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "InventoryFlag", value)
            End Set
        End Property
        Private Property ITmarWebProductView_InventoryIsbn As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.InventoryIsbn
            Get
                Return S.Value(Of String)(Me, "InventoryIsbn")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "InventoryIsbn", value)
            End Set
        End Property
        Private Property ITmarWebProductView_InventoryLimitedQuantityThreshold As Integer Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.InventoryLimitedQuantityThreshold
            Get
                Return S.Value(Of Integer)(Me, "InventoryLimitedQuantityThreshold")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "InventoryLimitedQuantityThreshold", value)
            End Set
        End Property
        Private Property ITmarWebProductView_IsSimpleMeeting As Boolean Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.IsSimpleMeeting
            Get
                Return S.Value(Of Boolean)(Me, "IsSimpleMeeting")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "IsSimpleMeeting", value)
            End Set
        End Property
        Private Property ITmarWebProductView_LanguageLong As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.LanguageLong
            Get
                Return S.Value(Of String)(Me, "LanguageLong")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "LanguageLong", value)
            End Set
        End Property
        Private Property ITmarWebProductView_LanguageShort As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.LanguageShort
            Get
                Return S.Value(Of String)(Me, "LanguageShort")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "LanguageShort", value)
            End Set
        End Property
        Private Property ITmarWebProductView_LargeImageFileName As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.LargeImageFileName
            Get
                Return S.Value(Of String)(Me, "LargeImageFileName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "LargeImageFileName", value)
            End Set
        End Property
        Private Property ITmarWebProductView_ListComparisonPrice As Decimal Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.ListComparisonPrice
            Get
                Return S.Value(Of Decimal)(Me, "ListComparisonPrice")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "ListComparisonPrice", value)
            End Set
        End Property
        Private Property ITmarWebProductView_ListPrice As Decimal Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.ListPrice
            Get
                Return S.Value(Of Decimal)(Me, "ListPrice")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "ListPrice", value)
            End Set
        End Property
        Private Property ITmarWebProductView_ListSaleEndDate As Date Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.ListSaleEndDate
            Get
                Return S.Value(Of Date)(Me, "ListSaleEndDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "ListSaleEndDate", value)
            End Set
        End Property
        Private Property ITmarWebProductView_LongName As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.LongName
            Get
                Return S.Value(Of String)(Me, "LongName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "LongName", value)
            End Set
        End Property
        Private Property ITmarWebProductView_MaximumGroupListComparisonPrice As Decimal Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.MaximumGroupListComparisonPrice
            Get
                Return S.Value(Of Decimal)(Me, "MaximumGroupListComparisonPrice")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "MaximumGroupListComparisonPrice", value)
            End Set
        End Property
        Private Property ITmarWebProductView_MaximumGroupMemberComparisonPrice As Decimal Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.MaximumGroupMemberComparisonPrice
            Get
                Return S.Value(Of Decimal)(Me, "MaximumGroupMemberComparisonPrice")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "MaximumGroupMemberComparisonPrice", value)
            End Set
        End Property
        Private Property ITmarWebProductView_MeetingBadgeConfigMasterId As Long Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.MeetingBadgeConfigMasterId
            Get
                Return S.Value(Of Long)(Me, "MeetingBadgeConfigMasterId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "MeetingBadgeConfigMasterId", value)
            End Set
        End Property
        Private Property ITmarWebProductView_MeetingCapacity As Integer Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.MeetingCapacity
            Get
                Return S.Value(Of Integer)(Me, "MeetingCapacity")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "MeetingCapacity", value)
            End Set
        End Property
        Private Property ITmarWebProductView_MeetingEndDate As Date Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.MeetingEndDate
            Get
                Return S.Value(Of Date)(Me, "MeetingEndDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "MeetingEndDate", value)
            End Set
        End Property
        Private Property ITmarWebProductView_MeetingEndTime As Date Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.MeetingEndTime
            Get
                Return S.Value(Of Date)(Me, "MeetingEndTime")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "MeetingEndTime", value)
            End Set
        End Property
        Private Property ITmarWebProductView_MeetingLastRegistrationDate As Date Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.MeetingLastRegistrationDate
            Get
                Return S.Value(Of Date)(Me, "MeetingLastRegistrationDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "MeetingLastRegistrationDate", value)
            End Set
        End Property
        Private Property ITmarWebProductView_MeetingLimitedSeatsThreshold As Integer Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.MeetingLimitedSeatsThreshold
            Get
                Return S.Value(Of Integer)(Me, "MeetingLimitedSeatsThreshold")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "MeetingLimitedSeatsThreshold", value)
            End Set
        End Property
        Private Property ITmarWebProductView_MeetingLocation As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.MeetingLocation
            Get
                Return S.Value(Of String)(Me, "MeetingLocation")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "MeetingLocation", value)
            End Set
        End Property
        Private Property ITmarWebProductView_MeetingRegistrations As Integer Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.MeetingRegistrations
            Get
                Return S.Value(Of Integer)(Me, "MeetingRegistrations")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "MeetingRegistrations", value)
            End Set
        End Property
        Private Property ITmarWebProductView_MeetingStartDate As Date Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.MeetingStartDate
            Get
                Return S.Value(Of Date)(Me, "MeetingStartDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "MeetingStartDate", value)
            End Set
        End Property
        Private Property ITmarWebProductView_MeetingStartTime As Date Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.MeetingStartTime
            Get
                Return S.Value(Of Date)(Me, "MeetingStartTime")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "MeetingStartTime", value)
            End Set
        End Property
        Private Property ITmarWebProductView_MeetingTimeZone As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.MeetingTimeZone
            Get
                Return S.Value(Of String)(Me, "MeetingTimeZone")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "MeetingTimeZone", value)
            End Set
        End Property
        Private Property ITmarWebProductView_MeetingWaitListCapacity As Integer Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.MeetingWaitListCapacity
            Get
                Return S.Value(Of Integer)(Me, "MeetingWaitListCapacity")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "MeetingWaitListCapacity", value)
            End Set
        End Property
        Private Property ITmarWebProductView_MeetingWaitListRegistrations As Integer Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.MeetingWaitListRegistrations
            Get
                Return S.Value(Of Integer)(Me, "MeetingWaitListRegistrations")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "MeetingWaitListRegistrations", value)
            End Set
        End Property
        Private Property ITmarWebProductView_MemberComparisonPrice As Decimal Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.MemberComparisonPrice
            Get
                Return S.Value(Of Decimal)(Me, "MemberComparisonPrice")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "MemberComparisonPrice", value)
            End Set
        End Property
        Private Property ITmarWebProductView_MemberPrice As Decimal Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.MemberPrice
            Get
                Return S.Value(Of Decimal)(Me, "MemberPrice")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "MemberPrice", value)
            End Set
        End Property
        Private Property ITmarWebProductView_MemberSaleEndDate As Date Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.MemberSaleEndDate
            Get
                Return S.Value(Of Date)(Me, "MemberSaleEndDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "MemberSaleEndDate", value)
            End Set
        End Property
        Private Property ITmarWebProductView_MembersOnlyFlag As Boolean Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.MembersOnlyFlag
            Get
                Return S.Value(Of Boolean)(Me, "MembersOnlyFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "MembersOnlyFlag", value)
            End Set
        End Property
        Private Property ITmarWebProductView_MinimumGroupListComparisonPrice As Decimal Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.MinimumGroupListComparisonPrice
            Get
                Return S.Value(Of Decimal)(Me, "MinimumGroupListComparisonPrice")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "MinimumGroupListComparisonPrice", value)
            End Set
        End Property
        Private Property ITmarWebProductView_MinimumGroupMemberComparisonPrice As Decimal Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.MinimumGroupMemberComparisonPrice
            Get
                Return S.Value(Of Decimal)(Me, "MinimumGroupMemberComparisonPrice")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "MinimumGroupMemberComparisonPrice", value)
            End Set
        End Property
        Private Property ITmarWebProductView_NextInvReceiptDate As Date Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.NextInvReceiptDate
            Get
                Return S.Value(Of Date)(Me, "NextInvReceiptDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "NextInvReceiptDate", value)
            End Set
        End Property
        Private Property ITmarWebProductView_PackageDiscountPercent As Decimal Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.PackageDiscountPercent
            Get
                Return S.Value(Of Decimal)(Me, "PackageDiscountPercent")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "PackageDiscountPercent", value)
            End Set
        End Property
        Private Property ITmarWebProductView_PageUrlMask As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.PageUrlMask
            Get
                Return S.Value(Of String)(Me, "PageUrlMask")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "PageUrlMask", value)
            End Set
        End Property
        Private Property ITmarWebProductView_ParentProduct As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.ParentProduct
            Get
                Return S.Value(Of String)(Me, "ParentProduct")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ParentProduct", value)
            End Set
        End Property
        Private Property ITmarWebProductView_PreorderAvailableDate As Date Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.PreorderAvailableDate
            Get
                Return S.Value(Of Date)(Me, "PreorderAvailableDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "PreorderAvailableDate", value)
            End Set
        End Property
        Private Property ITmarWebProductView_ProductClassCode As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.ProductClassCode
            Get
                Return S.Code(Me, "ProductClassCode")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "ProductClassCode", value)
            End Set
        End Property
        Private Property ITmarWebProductView_ProductClassCodeString As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.ProductClassCodeString
            Get
                Return S.Value(Of String)(Me, "ProductClassCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ProductClassCodeString", value)
            End Set
        End Property
        Private Property ITmarWebProductView_ProductCode As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.ProductCode
            Get
                Return S.Value(Of String)(Me, "ProductCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ProductCode", value)
            End Set
        End Property
        Private Property ITmarWebProductView_ProductId As Long Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.ProductId
            Get
                Return S.Value(Of Long)(Me, "ProductId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "ProductId", value)
            End Set
        End Property
        Private Property ITmarWebProductView_ProductStatusCodeString As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.ProductStatusCodeString
            Get
                Return S.Value(Of String)(Me, "ProductStatusCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ProductStatusCodeString", value)
            End Set
        End Property
        Private Property ITmarWebProductView_ProductTypeCodeString As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.ProductTypeCodeString
            Get
                Return S.Value(Of String)(Me, "ProductTypeCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ProductTypeCodeString", value)
            End Set
        End Property
        Private Property ITmarWebProductView_QuestionnaireTitle As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.QuestionnaireTitle
            Get
                Return S.Value(Of String)(Me, "QuestionnaireTitle")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "QuestionnaireTitle", value)
            End Set
        End Property
        Private Property ITmarWebProductView_RatingCount As Integer Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.RatingCount
            Get
                Return S.Value(Of Integer)(Me, "RatingCount")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "RatingCount", value)
            End Set
        End Property
        Private Property ITmarWebProductView_RenewableFlag As Boolean Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.RenewableFlag
            Get
                Return S.Value(Of Boolean)(Me, "RenewableFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "RenewableFlag", value)
            End Set
        End Property
        Private Property ITmarWebProductView_RepeatedEventID As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.RepeatedEventID
            Get
                Return S.Value(Of String)(Me, "RepeatedEventID")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "RepeatedEventID", value)
            End Set
        End Property
        Private Property ITmarWebProductView_SEODescriptionContent As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.SEODescriptionContent
            Get
                Return S.Value(Of String)(Me, "SEODescriptionContent")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "SEODescriptionContent", value)
            End Set
        End Property
        Private Property ITmarWebProductView_SEOKeywordsContent As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.SEOKeywordsContent
            Get
                Return S.Value(Of String)(Me, "SEOKeywordsContent")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "SEOKeywordsContent", value)
            End Set
        End Property
        Private Property ITmarWebProductView_SEOTitleContent As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.SEOTitleContent
            Get
                Return S.Value(Of String)(Me, "SEOTitleContent")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "SEOTitleContent", value)
            End Set
        End Property
        Private Property ITmarWebProductView_SEOTwitterUsername As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.SEOTwitterUsername
            Get
                Return S.Value(Of String)(Me, "SEOTwitterUsername")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "SEOTwitterUsername", value)
            End Set
        End Property
        Private Property ITmarWebProductView_SessionRoom As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.SessionRoom
            Get
                Return S.Value(Of String)(Me, "SessionRoom")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "SessionRoom", value)
            End Set
        End Property
        Private Property ITmarWebProductView_ShoppingCartTag As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.ShoppingCartTag
            Get
                Return S.Value(Of String)(Me, "ShoppingCartTag")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ShoppingCartTag", value)
            End Set
        End Property
        Private Property ITmarWebProductView_ShortName As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.ShortName
            Get
                Return S.Value(Of String)(Me, "ShortName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ShortName", value)
            End Set
        End Property
        Private Property ITmarWebProductView_ShowEmployeesToNonManagersFlag As Boolean Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.ShowEmployeesToNonManagersFlag
            Get
                Return S.Value(Of Boolean)(Me, "ShowEmployeesToNonManagersFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "ShowEmployeesToNonManagersFlag", value)
            End Set
        End Property
        Private Property ITmarWebProductView_SmallImageFileName As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.SmallImageFileName
            Get
                Return S.Value(Of String)(Me, "SmallImageFileName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "SmallImageFileName", value)
            End Set
        End Property
        Private Property ITmarWebProductView_SubscriptionDigitalEditionFlag As Boolean Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.SubscriptionDigitalEditionFlag
            Get
                Return S.Value(Of Boolean)(Me, "SubscriptionDigitalEditionFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "SubscriptionDigitalEditionFlag", value)
            End Set
        End Property
        Private Property ITmarWebProductView_SubscriptionFrequency As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.SubscriptionFrequency
            Get
                Return S.Value(Of String)(Me, "SubscriptionFrequency")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "SubscriptionFrequency", value)
            End Set
        End Property
        Private Property ITmarWebProductView_SubscriptionPrintEditionFlag As Boolean Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.SubscriptionPrintEditionFlag
            Get
                Return S.Value(Of Boolean)(Me, "SubscriptionPrintEditionFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "SubscriptionPrintEditionFlag", value)
            End Set
        End Property
        Private Property ITmarWebProductView_Subsystem As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.Subsystem
            Get
                Return S.Value(Of String)(Me, "Subsystem")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Subsystem", value)
            End Set
        End Property
        Private Property ITmarWebProductView_TimeZoneId As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.TimeZoneId
            Get
                Return S.Value(Of String)(Me, "TimeZoneId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "TimeZoneId", value)
            End Set
        End Property
        Private Property ITmarWebProductView_TotalAvailableInventory As Integer Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.TotalAvailableInventory
            Get
                Return S.Value(Of Integer)(Me, "TotalAvailableInventory")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "TotalAvailableInventory", value)
            End Set
        End Property
        Private Property ITmarWebProductView_TwitterHashtag As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.TwitterHashtag
            Get
                Return S.Value(Of String)(Me, "TwitterHashtag")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "TwitterHashtag", value)
            End Set
        End Property
        Private Property ITmarWebProductView_WebDisplayRegistrantContactInfoFlag As Boolean Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.WebDisplayRegistrantContactInfoFlag
            Get
                Return S.Value(Of Boolean)(Me, "WebDisplayRegistrantContactInfoFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "WebDisplayRegistrantContactInfoFlag", value)
            End Set
        End Property
        Private Property ITmarWebProductView_WebLongDescription As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.WebLongDescription
            Get
                Return S.Value(Of String)(Me, "WebLongDescription")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "WebLongDescription", value)
            End Set
        End Property
        Private Property ITmarWebProductView_WebShippingMessageCode As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.WebShippingMessageCode
            Get
                Return S.Code(Me, "WebShippingMessageCode")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "WebShippingMessageCode", value)
            End Set
        End Property
        Private Property ITmarWebProductView_WebShortDescription As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.WebShortDescription
            Get
                Return S.Value(Of String)(Me, "WebShortDescription")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "WebShortDescription", value)
            End Set
        End Property
        Private Property ITmarWebProductView_YourComparisonPrice As Decimal Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.YourComparisonPrice
            Get
                Return S.Value(Of Decimal)(Me, "YourComparisonPrice")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "YourComparisonPrice", value)
            End Set
        End Property
        Private Property ITmarWebProductView_YourPrice As Decimal Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.YourPrice
            Get
                Return S.Value(Of Decimal)(Me, "YourPrice")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "YourPrice", value)
            End Set
        End Property
        Private Property ITmarWebProductView_YourPriceMaxBadges As Integer Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.YourPriceMaxBadges
            Get
                Return S.Value(Of Integer)(Me, "YourPriceMaxBadges")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "YourPriceMaxBadges", value)
            End Set
        End Property
        Private Property ITmarWebProductView_YourPriceRateCode As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.YourPriceRateCode
            Get
                Return S.Value(Of String)(Me, "YourPriceRateCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "YourPriceRateCode", value)
            End Set
        End Property
        Private Property ITmarWebProductView_YourPriceRateStructure As String Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.YourPriceRateStructure
            Get
                Return S.Value(Of String)(Me, "YourPriceRateStructure")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "YourPriceRateStructure", value)
            End Set
        End Property
        Private Property ITmarWebProductView_YourSaleEndDate As Date Implements Global.CALNENIX.API.WebInfo.ITmarWebProductView.YourSaleEndDate
            Get
                Return S.Value(Of Date)(Me, "YourSaleEndDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "YourSaleEndDate", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class TmarWebProductViewList
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.WebInfo.ITmarWebProductViewList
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
        Private ReadOnly Property ITmarWebProductViewList_Item(ByVal index As Integer) As Global.CALNENIX.API.WebInfo.ITmarWebProductView Implements Global.CALNENIX.API.WebInfo.ITmarWebProductViewList.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.WebInfo.ITmarWebProductView)
            End Get
        End Property
        Private Function ITmarWebProductViewList_First() As Global.CALNENIX.API.WebInfo.ITmarWebProductView Implements Global.CALNENIX.API.WebInfo.ITmarWebProductViewList.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.WebInfo.ITmarWebProductView)
        End Function
    End Class

    <Serializable()>
    Partial Public Class WebShoppingCartItem
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem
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
        Private Property IWebShoppingCartItem_AddToOrderFlag As Boolean Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.AddToOrderFlag
            Get
                Return S.Value(Of Boolean)(Me, "AddToOrderFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "AddToOrderFlag", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_AddedOn As Object Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.AddedOn
            Get
                Return S.Value(Of Object)(Me, "AddedOn")
            End Get
            Set(ByVal value As Object)
                S.SetValue(Me, "AddedOn", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_AlwaysRenewFlag As Boolean Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.AlwaysRenewFlag
            Get
                Return S.Value(Of Boolean)(Me, "AlwaysRenewFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "AlwaysRenewFlag", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_Amount As Decimal Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.Amount
            Get
                Return S.Value(Of Decimal)(Me, "Amount")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "Amount", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_AnonymousFlag As Boolean Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.AnonymousFlag
            Get
                Return S.Value(Of Boolean)(Me, "AnonymousFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "AnonymousFlag", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_AnonymousUserId As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.AnonymousUserId
            Get
                Return S.Value(Of String)(Me, "AnonymousUserId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "AnonymousUserId", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_AppealCode As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.AppealCode
            Get
                Return S.Value(Of String)(Me, "AppealCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "AppealCode", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_AwardNomineeNominationId As Long Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.AwardNomineeNominationId
            Get
                Return S.Value(Of Long)(Me, "AwardNomineeNominationId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "AwardNomineeNominationId", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_CartItemQuestionnaires As Global.CALNENIX.API.WebInfo.IWebShoppingCartItemQuestionnaires Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.CartItemQuestionnaires
            Get
                Return CType(S.Children(Me, "CartItemQuestionnaires", GetType(Global.CALNENIX.API.WebInfo.IWebShoppingCartItemQuestionnaires)), Global.CALNENIX.API.WebInfo.IWebShoppingCartItemQuestionnaires)
            End Get
            Set(ByVal value As Global.CALNENIX.API.WebInfo.IWebShoppingCartItemQuestionnaires)
                S.SetRelated(Me, "CartItemQuestionnaires", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_CurrencyCode As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.CurrencyCode
            Get
                Return S.Value(Of String)(Me, "CurrencyCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CurrencyCode", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_CurrencyLockCode As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.CurrencyLockCode
            Get
                Return S.Value(Of String)(Me, "CurrencyLockCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CurrencyLockCode", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_DeliveryMethodCode As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.DeliveryMethodCode
            Get
                Return S.Value(Of String)(Me, "DeliveryMethodCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "DeliveryMethodCode", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_DirectPriceUpdateFlag As Boolean Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.DirectPriceUpdateFlag
            Get
                Return S.Value(Of Boolean)(Me, "DirectPriceUpdateFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "DirectPriceUpdateFlag", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_EndDate As Date Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.EndDate
            Get
                Return S.Value(Of Date)(Me, "EndDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "EndDate", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_InTributeToDescription As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.InTributeToDescription
            Get
                Return S.Value(Of String)(Me, "InTributeToDescription")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "InTributeToDescription", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_LabelName As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.LabelName
            Get
                Return S.Value(Of String)(Me, "LabelName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "LabelName", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_ListDonorAs As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.ListDonorAs
            Get
                Return S.Value(Of String)(Me, "ListDonorAs")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ListDonorAs", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_ListPrice As Decimal Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.ListPrice
            Get
                Return S.Value(Of Decimal)(Me, "ListPrice")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "ListPrice", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_LongName As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.LongName
            Get
                Return S.Value(Of String)(Me, "LongName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "LongName", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_MarketCode As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.MarketCode
            Get
                Return S.Value(Of String)(Me, "MarketCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "MarketCode", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_MasterCustomerId As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.MasterCustomerId
            Get
                Return S.Value(Of String)(Me, "MasterCustomerId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "MasterCustomerId", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_MatchingGiftCompanyName As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.MatchingGiftCompanyName
            Get
                Return S.Value(Of String)(Me, "MatchingGiftCompanyName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "MatchingGiftCompanyName", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_MatchingGiftEmployeeName As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.MatchingGiftEmployeeName
            Get
                Return S.Value(Of String)(Me, "MatchingGiftEmployeeName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "MatchingGiftEmployeeName", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_MaxBadges As Object Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.MaxBadges
            Get
                Return S.Value(Of Object)(Me, "MaxBadges")
            End Get
            Set(ByVal value As Object)
                S.SetValue(Me, "MaxBadges", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_MaxTickets As Object Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.MaxTickets
            Get
                Return S.Value(Of Object)(Me, "MaxTickets")
            End Get
            Set(ByVal value As Object)
                S.SetValue(Me, "MaxTickets", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_MbrSubBenefitFlag As Boolean Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.MbrSubBenefitFlag
            Get
                Return S.Value(Of Boolean)(Me, "MbrSubBenefitFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "MbrSubBenefitFlag", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_MemberPrice As Decimal Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.MemberPrice
            Get
                Return S.Value(Of Decimal)(Me, "MemberPrice")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "MemberPrice", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_MembersOnlyFlag As Boolean Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.MembersOnlyFlag
            Get
                Return S.Value(Of Boolean)(Me, "MembersOnlyFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "MembersOnlyFlag", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_OptedOutFlag As Boolean Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.OptedOutFlag
            Get
                Return S.Value(Of Boolean)(Me, "OptedOutFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "OptedOutFlag", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_OrderLineNumber As Integer Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.OrderLineNumber
            Get
                Return S.Value(Of Integer)(Me, "OrderLineNumber")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "OrderLineNumber", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_OrderNumber As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.OrderNumber
            Get
                Return S.Value(Of String)(Me, "OrderNumber")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "OrderNumber", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_PayFrequencyCode As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.PayFrequencyCode
            Get
                Return S.Value(Of String)(Me, "PayFrequencyCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "PayFrequencyCode", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_PledgePeriods As Integer Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.PledgePeriods
            Get
                Return S.Value(Of Integer)(Me, "PledgePeriods")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "PledgePeriods", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_PreferredCurrency As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.PreferredCurrency
            Get
                Return S.Value(Of String)(Me, "PreferredCurrency")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "PreferredCurrency", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_ProductCode As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.ProductCode
            Get
                Return S.Value(Of String)(Me, "ProductCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ProductCode", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_ProductId As Long Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.ProductId
            Get
                Return S.Value(Of Long)(Me, "ProductId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "ProductId", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_ProductTypeCode As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.ProductTypeCode
            Get
                Return S.Value(Of String)(Me, "ProductTypeCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ProductTypeCode", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_QualifiedRateStructures As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.QualifiedRateStructures
            Get
                Return S.Value(Of String)(Me, "QualifiedRateStructures")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "QualifiedRateStructures", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_Quantity As Integer Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.Quantity
            Get
                Return S.Value(Of Integer)(Me, "Quantity")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "Quantity", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_QuestionnaireWorkflowId As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.QuestionnaireWorkflowId
            Get
                Return S.Value(Of String)(Me, "QuestionnaireWorkflowId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "QuestionnaireWorkflowId", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_RateCode As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.RateCode
            Get
                Return S.Value(Of String)(Me, "RateCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "RateCode", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_RateStructure As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.RateStructure
            Get
                Return S.Value(Of String)(Me, "RateStructure")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "RateStructure", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_RecurringGiftFlag As Boolean Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.RecurringGiftFlag
            Get
                Return S.Value(Of Boolean)(Me, "RecurringGiftFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "RecurringGiftFlag", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_RelatedWebShoppingCartItemId As Long Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.RelatedWebShoppingCartItemId
            Get
                Return S.Value(Of Long)(Me, "RelatedWebShoppingCartItemId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "RelatedWebShoppingCartItemId", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_SegmentName As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.SegmentName
            Get
                Return S.Value(Of String)(Me, "SegmentName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "SegmentName", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_SegmentQualifier1 As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.SegmentQualifier1
            Get
                Return S.Value(Of String)(Me, "SegmentQualifier1")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "SegmentQualifier1", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_SegmentQualifier2 As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.SegmentQualifier2
            Get
                Return S.Value(Of String)(Me, "SegmentQualifier2")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "SegmentQualifier2", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_SegmentRuleCode As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.SegmentRuleCode
            Get
                Return S.Value(Of String)(Me, "SegmentRuleCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "SegmentRuleCode", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_ShipLabelName As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.ShipLabelName
            Get
                Return S.Value(Of String)(Me, "ShipLabelName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ShipLabelName", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_ShipMasterCustomerId As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.ShipMasterCustomerId
            Get
                Return S.Value(Of String)(Me, "ShipMasterCustomerId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ShipMasterCustomerId", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_ShipSubCustomerId As Integer Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.ShipSubCustomerId
            Get
                Return S.Value(Of Integer)(Me, "ShipSubCustomerId")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "ShipSubCustomerId", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_ShoppingCartBadges As Global.CALNENIX.API.WebInfo.IWebShoppingCartItemBadges Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.ShoppingCartBadges
            Get
                Return CType(S.Children(Me, "ShoppingCartBadges", GetType(Global.CALNENIX.API.WebInfo.IWebShoppingCartItemBadges)), Global.CALNENIX.API.WebInfo.IWebShoppingCartItemBadges)
            End Get
            Set(ByVal value As Global.CALNENIX.API.WebInfo.IWebShoppingCartItemBadges)
                S.SetRelated(Me, "ShoppingCartBadges", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_ShortName As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.ShortName
            Get
                Return S.Value(Of String)(Me, "ShortName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ShortName", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_StartDate As Date Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.StartDate
            Get
                Return S.Value(Of Date)(Me, "StartDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "StartDate", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_SubCustomerId As Integer Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.SubCustomerId
            Get
                Return S.Value(Of Integer)(Me, "SubCustomerId")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "SubCustomerId", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_Subsystem As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.Subsystem
            Get
                Return S.Value(Of String)(Me, "Subsystem")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Subsystem", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_TotalOfYourPrice As Decimal Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.TotalOfYourPrice
            Get
                Return S.Value(Of Decimal)(Me, "TotalOfYourPrice")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "TotalOfYourPrice", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_TributeTypeCode As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.TributeTypeCode
            Get
                Return S.Value(Of String)(Me, "TributeTypeCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "TributeTypeCode", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_UmbrellaOptionProductId As Long Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.UmbrellaOptionProductId
            Get
                Return S.Value(Of Long)(Me, "UmbrellaOptionProductId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "UmbrellaOptionProductId", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_WebShoppingCartItemId As Long Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.WebShoppingCartItemId
            Get
                Return S.Value(Of Long)(Me, "WebShoppingCartItemId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "WebShoppingCartItemId", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_WishListFlag As Boolean Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.WishListFlag
            Get
                Return S.Value(Of Boolean)(Me, "WishListFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "WishListFlag", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_WorkflowId As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.WorkflowId
            Get
                Return S.Value(Of String)(Me, "WorkflowId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "WorkflowId", value)
            End Set
        End Property
        Private Property IWebShoppingCartItem_WorkflowName As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItem.WorkflowName
            Get
                Return S.Value(Of String)(Me, "WorkflowName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "WorkflowName", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class WebShoppingCartItemBadge
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemBadge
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
        Private Property IWebShoppingCartItemBadge_BadgeTypeCode As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemBadge.BadgeTypeCode
            Get
                Return S.Code(Me, "BadgeTypeCode")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "BadgeTypeCode", value)
            End Set
        End Property
        Private Property IWebShoppingCartItemBadge_BadgeTypeCodeString As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemBadge.BadgeTypeCodeString
            Get
                Return S.Value(Of String)(Me, "BadgeTypeCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "BadgeTypeCodeString", value)
            End Set
        End Property
        Private Property IWebShoppingCartItemBadge_City As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemBadge.City
            Get
                Return S.Value(Of String)(Me, "City")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "City", value)
            End Set
        End Property
        Private Property IWebShoppingCartItemBadge_CompanyName As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemBadge.CompanyName
            Get
                Return S.Value(Of String)(Me, "CompanyName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CompanyName", value)
            End Set
        End Property
        Private Property IWebShoppingCartItemBadge_CountryCode As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemBadge.CountryCode
            Get
                Return S.Value(Of String)(Me, "CountryCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CountryCode", value)
            End Set
        End Property
        Private Property IWebShoppingCartItemBadge_FirstName As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemBadge.FirstName
            Get
                Return S.Value(Of String)(Me, "FirstName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "FirstName", value)
            End Set
        End Property
        Private Property IWebShoppingCartItemBadge_FullName As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemBadge.FullName
            Get
                Return S.Value(Of String)(Me, "FullName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "FullName", value)
            End Set
        End Property
        Private Property IWebShoppingCartItemBadge_JobTitle As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemBadge.JobTitle
            Get
                Return S.Value(Of String)(Me, "JobTitle")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "JobTitle", value)
            End Set
        End Property
        Private Property IWebShoppingCartItemBadge_LastName As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemBadge.LastName
            Get
                Return S.Value(Of String)(Me, "LastName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "LastName", value)
            End Set
        End Property
        Private Property IWebShoppingCartItemBadge_NickName As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemBadge.NickName
            Get
                Return S.Value(Of String)(Me, "NickName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "NickName", value)
            End Set
        End Property
        Private Property IWebShoppingCartItemBadge_PostalCode As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemBadge.PostalCode
            Get
                Return S.Value(Of String)(Me, "PostalCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "PostalCode", value)
            End Set
        End Property
        Private Property IWebShoppingCartItemBadge_RateCodeDescription As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemBadge.RateCodeDescription
            Get
                Return S.Value(Of String)(Me, "RateCodeDescription")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "RateCodeDescription", value)
            End Set
        End Property
        Private Property IWebShoppingCartItemBadge_State As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemBadge.State
            Get
                Return S.Value(Of String)(Me, "State")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "State", value)
            End Set
        End Property
        Private Property IWebShoppingCartItemBadge_WebShoppingCartItemId As Long Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemBadge.WebShoppingCartItemId
            Get
                Return S.Value(Of Long)(Me, "WebShoppingCartItemId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "WebShoppingCartItemId", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class WebShoppingCartItemBadges
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemBadges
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
        Private ReadOnly Property IWebShoppingCartItemBadges_Item(ByVal index As Integer) As Global.CALNENIX.API.WebInfo.IWebShoppingCartItemBadge Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemBadges.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.WebInfo.IWebShoppingCartItemBadge)
            End Get
        End Property
        Private Function IWebShoppingCartItemBadges_AddNew() As Global.CALNENIX.API.WebInfo.IWebShoppingCartItemBadge Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemBadges.AddNew
            Return CType(S.AddNew(Me), Global.CALNENIX.API.WebInfo.IWebShoppingCartItemBadge)
        End Function
        Private Function IWebShoppingCartItemBadges_First() As Global.CALNENIX.API.WebInfo.IWebShoppingCartItemBadge Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemBadges.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.WebInfo.IWebShoppingCartItemBadge)
        End Function
    End Class

    <Serializable()>
    Partial Public Class WebShoppingCartItemQuestionnaire
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemQuestionnaire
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
        Private Property IWebShoppingCartItemQuestionnaire_AnswerDate As Date Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemQuestionnaire.AnswerDate
            Get
                Return S.Value(Of Date)(Me, "AnswerDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "AnswerDate", value)
            End Set
        End Property
        Private Property IWebShoppingCartItemQuestionnaire_AnswerSubcode As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemQuestionnaire.AnswerSubcode
            Get
                Return S.Value(Of String)(Me, "AnswerSubcode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "AnswerSubcode", value)
            End Set
        End Property
        Private Property IWebShoppingCartItemQuestionnaire_AnswerText As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemQuestionnaire.AnswerText
            Get
                Return S.Value(Of String)(Me, "AnswerText")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "AnswerText", value)
            End Set
        End Property
        Private Property IWebShoppingCartItemQuestionnaire_ApplicationQuestionId As Long Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemQuestionnaire.ApplicationQuestionId
            Get
                Return S.Value(Of Long)(Me, "ApplicationQuestionId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "ApplicationQuestionId", value)
            End Set
        End Property
        Private Property IWebShoppingCartItemQuestionnaire_CustomerResponseDate As Date Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemQuestionnaire.CustomerResponseDate
            Get
                Return S.Value(Of Date)(Me, "CustomerResponseDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "CustomerResponseDate", value)
            End Set
        End Property
        Private Property IWebShoppingCartItemQuestionnaire_ProductId As Long Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemQuestionnaire.ProductId
            Get
                Return S.Value(Of Long)(Me, "ProductId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "ProductId", value)
            End Set
        End Property
        Private Property IWebShoppingCartItemQuestionnaire_QuestionResponseSeq As Integer Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemQuestionnaire.QuestionResponseSeq
            Get
                Return S.Value(Of Integer)(Me, "QuestionResponseSeq")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "QuestionResponseSeq", value)
            End Set
        End Property
        Private Property IWebShoppingCartItemQuestionnaire_QuestionText As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemQuestionnaire.QuestionText
            Get
                Return S.Value(Of String)(Me, "QuestionText")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "QuestionText", value)
            End Set
        End Property
        Private Property IWebShoppingCartItemQuestionnaire_UniqueId As Long Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemQuestionnaire.UniqueId
            Get
                Return S.Value(Of Long)(Me, "UniqueId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "UniqueId", value)
            End Set
        End Property
        Private Property IWebShoppingCartItemQuestionnaire_WebShoppingCartItemId As Long Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemQuestionnaire.WebShoppingCartItemId
            Get
                Return S.Value(Of Long)(Me, "WebShoppingCartItemId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "WebShoppingCartItemId", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class WebShoppingCartItemQuestionnaires
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemQuestionnaires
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
        Private ReadOnly Property IWebShoppingCartItemQuestionnaires_Item(ByVal index As Integer) As Global.CALNENIX.API.WebInfo.IWebShoppingCartItemQuestionnaire Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemQuestionnaires.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.WebInfo.IWebShoppingCartItemQuestionnaire)
            End Get
        End Property
        Private Function IWebShoppingCartItemQuestionnaires_AddNew() As Global.CALNENIX.API.WebInfo.IWebShoppingCartItemQuestionnaire Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemQuestionnaires.AddNew
            Return CType(S.AddNew(Me), Global.CALNENIX.API.WebInfo.IWebShoppingCartItemQuestionnaire)
        End Function
        Private Function IWebShoppingCartItemQuestionnaires_First() As Global.CALNENIX.API.WebInfo.IWebShoppingCartItemQuestionnaire Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemQuestionnaires.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.WebInfo.IWebShoppingCartItemQuestionnaire)
        End Function
    End Class

    <Serializable()>
    Partial Public Class WebShoppingCartItemWorkflow
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemWorkflow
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
        Private Property IWebShoppingCartItemWorkflow_WebShoppingCartItemId As Long Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemWorkflow.WebShoppingCartItemId
            Get
                Return S.Value(Of Long)(Me, "WebShoppingCartItemId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "WebShoppingCartItemId", value)
            End Set
        End Property
        Private Property IWebShoppingCartItemWorkflow_WorkflowId As String Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemWorkflow.WorkflowId
            Get
                Return S.Value(Of String)(Me, "WorkflowId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "WorkflowId", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class WebShoppingCartItemWorkflows
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemWorkflows
        ''' <summary>The platform keeps these rows in WEB_SHOPPING_CART_ITEM_WORKFLOW, the table the cart
        ''' workflow upload writes.</summary>
        Protected Overrides Sub InitializeSchema()
            Dim sc As New Global.CALNENIX.API.Core.Schema With {.Name = Me.GetType().FullName, .TableName = "WEB_SHOPPING_CART_ITEM_WORKFLOW"}
            For Each p As String() In {({"WebShoppingCartItemWorkflowId", "WEB_SHOPPING_CART_ITEM_WORKFLOW_ID"}), ({"WebShoppingCartItemId", "WEB_SHOPPING_CART_ITEM_ID"}),
                                       ({"WorkflowId", "WORKFLOW_ID"}), ({"WorkflowName", "WORKFLOW_NAME"}), ({"WorkflowData", "WORKFLOW_DATA"})}
                sc.PropertyInfoList.Add(New Global.CALNENIX.API.Core.PropertyInfo With {.Name = p(0), .ColumnName = p(1)})
            Next
            Schemas.Add(sc)
        End Sub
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
        Private ReadOnly Property IWebShoppingCartItemWorkflows_Item(ByVal index As Integer) As Global.CALNENIX.API.WebInfo.IWebShoppingCartItemWorkflow Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemWorkflows.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.WebInfo.IWebShoppingCartItemWorkflow)
            End Get
        End Property
        Private Sub IWebShoppingCartItemWorkflows_Fill(ByVal ParamArray keys As Object()) Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemWorkflows.Fill
            S.FillByKeys(Me, keys)
        End Sub
        Private Function IWebShoppingCartItemWorkflows_First() As Global.CALNENIX.API.WebInfo.IWebShoppingCartItemWorkflow Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItemWorkflows.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.WebInfo.IWebShoppingCartItemWorkflow)
        End Function
    End Class

    <Serializable()>
    Partial Public Class WebShoppingCartItems
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItems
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
        Private ReadOnly Property IWebShoppingCartItems_Item(ByVal index As Integer) As Global.CALNENIX.API.WebInfo.IWebShoppingCartItem Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItems.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.WebInfo.IWebShoppingCartItem)
            End Get
        End Property
        Private ReadOnly Property IWebShoppingCartItems_ValidationIssues As Global.CALNENIX.API.Core.Validation.IIssuesCollection Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItems.ValidationIssues
            Get
                Return MyBase.ValidationIssues
            End Get
        End Property
        Private Property IWebShoppingCartItems_IsDirty As Boolean Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItems.IsDirty
            Get
                Return S.IsDirty(Me)
            End Get
            Set(ByVal value As Boolean)
                S.SetExtra(Me, "IsDirty", value)
            End Set
        End Property
        Private _sortProperties As New SortProperties
        Private Property IWebShoppingCartItems_SortProperties As Global.CALNENIX.API.WebInfo.ISortProperties Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItems.SortProperties
            Get
                Return _sortProperties
            End Get
            Set(ByVal value As Global.CALNENIX.API.WebInfo.ISortProperties)
                _sortProperties = CType(value, SortProperties)
            End Set
        End Property
        ''' <summary>The rows in the (ascending) order the sort properties give.</summary>
        Public Overrides Sub Fill()
            MyBase.Fill()
            For Each k As KeyValuePair(Of String, Object) In Enumerable.Reverse(_sortProperties.Names)
                Dim key As String = k.Key
                Dim sorted As List(Of Global.CALNENIX.API.Core.IBusinessObject) = Items.OrderBy(Function(i) i.Getter(key)).ToList()
                Items.Clear() : Items.AddRange(sorted)
            Next
        End Sub
        Private Function IWebShoppingCartItems_AddNew() As Global.CALNENIX.API.WebInfo.IWebShoppingCartItem Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItems.AddNew
            Return CType(S.AddNew(Me), Global.CALNENIX.API.WebInfo.IWebShoppingCartItem)
        End Function
        Private Sub IWebShoppingCartItems_CopyTo(ByVal p0 As Object, ByVal p1 As Integer) Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItems.CopyTo
            S.WebShoppingCartItems_CopyTo(Me, p0, p1)
        End Sub
        Private Sub IWebShoppingCartItems_Fill(ByVal ParamArray keys As Object()) Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItems.Fill
            S.FillByKeys(Me, keys)
        End Sub
        Private Function IWebShoppingCartItems_First() As Global.CALNENIX.API.WebInfo.IWebShoppingCartItem Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItems.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.WebInfo.IWebShoppingCartItem)
        End Function
        Private Sub IWebShoppingCartItems_Remove(ByVal p0 As Object) Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItems.Remove
            S.Remove(Me, p0)
        End Sub
        Private Function IWebShoppingCartItems_Save() As Boolean Implements Global.CALNENIX.API.WebInfo.IWebShoppingCartItems.Save
            Return S.Save(Me)
        End Function
    End Class

End Namespace
