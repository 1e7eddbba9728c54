' Stand-in (generated from what the data services call): the interfaces of CALNENIX.API.ProductInfo that the data services use, and the classes that implement them on the stand-in database.

Imports S = CALNENIX.StandIn.ObjectSupport

Namespace CALNENIX.API.ProductInfo

    Public Interface IBooths
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Function FindAll(ByVal p0 As Global.System.Collections.Specialized.ListDictionary) As Global.CALNENIX.API.Core.IBusinessObject()
    End Interface

    Public Interface IDCDFiles
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.WebInfo.IDCDFile
        Function First() As Global.CALNENIX.API.WebInfo.IDCDFile
    End Interface

    Public Interface IDCDProduct
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property DCDFiles As Global.CALNENIX.API.ProductInfo.IDCDFiles
        Property PreorderAvailableDate As Date
    End Interface

    Public Interface IDCDProducts
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.ProductInfo.IDCDProduct
        Function First() As Global.CALNENIX.API.ProductInfo.IDCDProduct
    End Interface

    Public Interface IExhibitionProduct
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property EnforceInventoryFlag As Boolean
    End Interface

    Public Interface IInventoryProduct
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property PreorderAvailableDate As Date
    End Interface

    Public Interface IMembershipGroupDetail
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property RecordTypeCodeString As String
        Property ZipLinkedFlag As Boolean
    End Interface

    Public Interface IMembershipProduct
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property MembershipGroupDetail As Global.CALNENIX.API.ProductInfo.IMembershipGroupDetail
        Property OnlineContentURL As String
    End Interface

    Public Interface IProduct
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property AvailableDate As Date
        Property Booths As Global.CALNENIX.API.ProductInfo.IBooths
        Property Components As Global.CALNENIX.API.ProductInfo.IProductComponents
        Property DCDFiles As Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetupList
        Property DCDProduct As Global.CALNENIX.API.ProductInfo.IDCDProduct
        Property DCDProductInfo As Global.CALNENIX.API.ProductInfo.IDCDProduct
        Property DirectPriceUpdateFlag As Boolean
        Property EligibleForFreeShipping As Boolean
        Property ExhibitionProduct As Global.CALNENIX.API.ProductInfo.IExhibitionProduct
        Property InventoryProduct As Global.CALNENIX.API.ProductInfo.IInventoryProduct
        Property IsDonationFlag As Boolean
        Property IsPackageProduct As Boolean
        Property MeetingProduct As Global.CALNENIX.API.MeetingInfo.IMeetingProduct
        Property MembershipProduct As Global.CALNENIX.API.ProductInfo.IMembershipProduct
        Property PackageDiscountPct As Decimal
        Property ProductClassCodeString As String
        Property ProductCode As String
        Property ProductId As Long
        Property RateCodes As Global.CALNENIX.API.ProductInfo.IProductRateCodes
        Property Relations As Global.CALNENIX.API.ProductInfo.IProductRelations
        Property RenewableFlag As Boolean
        Property ShortName As String
        Property SubscriptionProduct As Global.CALNENIX.API.SubscriptionInfo.ISubscriptionProduct
        Property WebControl As Global.CALNENIX.API.ProductInfo.IProductWebControl
        Property WebThankYouTextList As Global.CALNENIX.API.ProductInfo.IWebThankYouTextList
    End Interface

    Public Interface IProductComponent
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property ActiveFlag As Boolean
        Property ComponentProductId As Long
    End Interface

    Public Interface IProductComponents
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.ProductInfo.IProductComponent
        Function First() As Global.CALNENIX.API.ProductInfo.IProductComponent
    End Interface

    Public Interface IProductDiscount
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property ActiveFlag As Boolean
        Property Description As String
        Property DiscountPercentage As Decimal
        Property ProductClassCode As Global.CALNENIX.API.Core.ICode
        Property QuantityDiscountDisplayForOnlineCustomersFlag As Boolean
        Property QuantityFrom As Long
        Property QuantityTo As Long
        Property Subsystem As Global.CALNENIX.API.Core.ICode
    End Interface

    Public Interface IProductEducationCE
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property CECreditTypeCodeString As String
        Property CECredits As Decimal
    End Interface

    Public Interface IProductEducationCEs
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.ProductInfo.IProductEducationCE
        Overloads Sub Fill(ByVal ParamArray keys As Object())
        Function First() As Global.CALNENIX.API.ProductInfo.IProductEducationCE
    End Interface

    Public Interface IProductKeyword
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property Keyword As String
    End Interface

    Public Interface IProductKeywords
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.ProductInfo.IProductKeyword
        Overloads Sub Fill(ByVal ParamArray keys As Object())
        Function First() As Global.CALNENIX.API.ProductInfo.IProductKeyword
    End Interface

    Public Interface IProductOption
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property ProductOption1Code As Global.CALNENIX.API.Core.ICode
        Property ProductOption1Subcode As Global.CALNENIX.API.Core.ICode
        Property ProductOption2Code As Global.CALNENIX.API.Core.ICode
        Property ProductOption2Subcode As Global.CALNENIX.API.Core.ICode
    End Interface

    Public Interface IProductOptions
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.ProductInfo.IProductOption
        Overloads Sub Fill(ByVal ParamArray keys As Object())
        Function First() As Global.CALNENIX.API.ProductInfo.IProductOption
    End Interface

    Public Interface IProductPricing
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property CurrencyCodeString As String
        Property Price As Decimal
        Property PriceBeginDate As Date
        Property PriceEndDate As Date
        Property RateCodeString As String
        Property RateStructureString As String
    End Interface

    Public Interface IProductPricingList
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.ProductInfo.IProductPricing
        Function First() As Global.CALNENIX.API.ProductInfo.IProductPricing
    End Interface

    Public Interface IProductRateCode
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property EcommerceFlag As Boolean
        Property MembershipRateSubscriptions As Global.CALNENIX.API.MembershipInfo.IMembershipRateSubscriptions
        Property NumberOfUnits As Integer
        Property RateCodeString As String
        Property RateStructureString As String
        Property SortOrder As Integer
    End Interface

    Public Interface IProductRateCodes
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.ProductInfo.IProductRateCode
        Function First() As Global.CALNENIX.API.ProductInfo.IProductRateCode
    End Interface

    Public Interface IProductRelation
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property Description As String
        Property ExpirationDate As Date
        Property IsEndDateValid As Boolean
        Property IsStartDateValid As Boolean
        Property RelatedProductId As Long
        Property RelationTypeCodeString As String
        Property StartDate As Date
    End Interface

    Public Interface IProductRelations
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.ProductInfo.IProductRelation
        Overloads Sub Fill(ByVal ParamArray keys As Object())
        Function First() As Global.CALNENIX.API.ProductInfo.IProductRelation
    End Interface

    Public Interface IProductSEOMetadata
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property Content As String
        Property Name As String
    End Interface

    Public Interface IProductSEOMetadataList
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.ProductInfo.IProductSEOMetadata
        Overloads Sub Fill(ByVal ParamArray keys As Object())
        Function First() As Global.CALNENIX.API.ProductInfo.IProductSEOMetadata
    End Interface

    Public Interface IProductStarRating
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property Comments As String
        Property FlaggedByMasterCustomerId As String
        Property FlaggedBySubCustomerId As Integer
        Property InappropriateFlag As Boolean
        Property ProductId As Long
        Property ProductStarRatingId As Long
        Property RatingTitle As String
        Property ReviewerMasterCustomerId As String
        Property ReviewerSubCustomerId As Integer
        Property StarRating As Decimal
    End Interface

    Public Interface IProductStarRatings
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.ProductInfo.IProductStarRating
        Shadows ReadOnly Property ValidationIssues As Global.CALNENIX.API.Core.Validation.IIssuesCollection
        Function AddNew() As Global.CALNENIX.API.ProductInfo.IProductStarRating
        Overloads Sub Fill(ByVal ParamArray keys As Object())
        Function First() As Global.CALNENIX.API.ProductInfo.IProductStarRating
    End Interface

    Public Interface IProductWebControl
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property EcommerceBeginDate As Date
        Property EcommerceEndDate As Date
        Property ProductUrl As String
        Property ShippableFlag As Boolean
    End Interface

    Public Interface IProducts
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.ProductInfo.IProduct
        Overloads Sub Fill(ByVal ParamArray keys As Object())
        Function First() As Global.CALNENIX.API.ProductInfo.IProduct
    End Interface

    Public Interface IRateStructure
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property RateStructure As String
    End Interface

    Public Interface IRateStructures
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.ProductInfo.IRateStructure
        Overloads Sub Fill(ByVal ParamArray keys As Object())
        Function First() As Global.CALNENIX.API.ProductInfo.IRateStructure
    End Interface

    Public Interface IWebThankYouText
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property Text As String
    End Interface

    Public Interface IWebThankYouTextList
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.ProductInfo.IWebThankYouText
        Function First() As Global.CALNENIX.API.ProductInfo.IWebThankYouText
    End Interface

End Namespace

Namespace CALNENIX.API.Generated.InventoriedProductInfo

    Partial Public Class InventoryProduct
        Implements Global.CALNENIX.API.ProductInfo.IInventoryProduct
        Private Property IInventoryProduct_PreorderAvailableDate As Date Implements Global.CALNENIX.API.ProductInfo.IInventoryProduct.PreorderAvailableDate
            Get
                Return S.Value(Of Date)(Me, "PreorderAvailableDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "PreorderAvailableDate", value)
            End Set
        End Property
    End Class

End Namespace

Namespace CALNENIX.API.Generated.MembershipInfo

    Partial Public Class MembershipGroupDetail
        Implements Global.CALNENIX.API.ProductInfo.IMembershipGroupDetail
        Private Property IMembershipGroupDetail_RecordTypeCodeString As String Implements Global.CALNENIX.API.ProductInfo.IMembershipGroupDetail.RecordTypeCodeString
            Get
                Return S.Value(Of String)(Me, "RecordTypeCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "RecordTypeCodeString", value)
            End Set
        End Property
        Private Property IMembershipGroupDetail_ZipLinkedFlag As Boolean Implements Global.CALNENIX.API.ProductInfo.IMembershipGroupDetail.ZipLinkedFlag
            Get
                Return S.Value(Of Boolean)(Me, "ZipLinkedFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "ZipLinkedFlag", value)
            End Set
        End Property
    End Class

    Partial Public Class MembershipProduct
        Implements Global.CALNENIX.API.ProductInfo.IMembershipProduct
        Private Property IMembershipProduct_MembershipGroupDetail As Global.CALNENIX.API.ProductInfo.IMembershipGroupDetail Implements Global.CALNENIX.API.ProductInfo.IMembershipProduct.MembershipGroupDetail
            Get
                Return CType(S.Related(Me, "MembershipGroupDetail", GetType(Global.CALNENIX.API.ProductInfo.IMembershipGroupDetail)), Global.CALNENIX.API.ProductInfo.IMembershipGroupDetail)
            End Get
            Set(ByVal value As Global.CALNENIX.API.ProductInfo.IMembershipGroupDetail)
                S.SetRelated(Me, "MembershipGroupDetail", value)
            End Set
        End Property
        Private Property IMembershipProduct_OnlineContentURL As String Implements Global.CALNENIX.API.ProductInfo.IMembershipProduct.OnlineContentURL
            Get
                Return S.Value(Of String)(Me, "OnlineContentURL")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "OnlineContentURL", value)
            End Set
        End Property
    End Class

End Namespace

Namespace CALNENIX.API.Generated.ProductInfo

    <Serializable()>
    Partial Public Class Booths
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.ProductInfo.IBooths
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
        Private Function IBooths_FindAll(ByVal p0 As Global.System.Collections.Specialized.ListDictionary) As Global.CALNENIX.API.Core.IBusinessObject() Implements Global.CALNENIX.API.ProductInfo.IBooths.FindAll
            Return S.Booths_FindAll(Me, p0)
        End Function
    End Class

    <Serializable()>
    Partial Public Class DCDFiles
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.ProductInfo.IDCDFiles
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
        Private ReadOnly Property IDCDFiles_Item(ByVal index As Integer) As Global.CALNENIX.API.WebInfo.IDCDFile Implements Global.CALNENIX.API.ProductInfo.IDCDFiles.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.WebInfo.IDCDFile)
            End Get
        End Property
        Private Function IDCDFiles_First() As Global.CALNENIX.API.WebInfo.IDCDFile Implements Global.CALNENIX.API.ProductInfo.IDCDFiles.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.WebInfo.IDCDFile)
        End Function
    End Class

    <Serializable()>
    Partial Public Class DCDProduct
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.ProductInfo.IDCDProduct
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
        Private Property IDCDProduct_DCDFiles As Global.CALNENIX.API.ProductInfo.IDCDFiles Implements Global.CALNENIX.API.ProductInfo.IDCDProduct.DCDFiles
            Get
                Return CType(S.Children(Me, "DCDFiles", GetType(Global.CALNENIX.API.ProductInfo.IDCDFiles)), Global.CALNENIX.API.ProductInfo.IDCDFiles)
            End Get
            Set(ByVal value As Global.CALNENIX.API.ProductInfo.IDCDFiles)
                S.SetRelated(Me, "DCDFiles", value)
            End Set
        End Property
        Private Property IDCDProduct_PreorderAvailableDate As Date Implements Global.CALNENIX.API.ProductInfo.IDCDProduct.PreorderAvailableDate
            Get
                Return S.Value(Of Date)(Me, "PreorderAvailableDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "PreorderAvailableDate", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class DCDProducts
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.ProductInfo.IDCDProducts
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
        Private ReadOnly Property IDCDProducts_Item(ByVal index As Integer) As Global.CALNENIX.API.ProductInfo.IDCDProduct Implements Global.CALNENIX.API.ProductInfo.IDCDProducts.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.ProductInfo.IDCDProduct)
            End Get
        End Property
        Private Function IDCDProducts_First() As Global.CALNENIX.API.ProductInfo.IDCDProduct Implements Global.CALNENIX.API.ProductInfo.IDCDProducts.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.ProductInfo.IDCDProduct)
        End Function
    End Class

    <Serializable()>
    Partial Public Class ExhibitionProduct
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.ProductInfo.IExhibitionProduct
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
        Private Property IExhibitionProduct_EnforceInventoryFlag As Boolean Implements Global.CALNENIX.API.ProductInfo.IExhibitionProduct.EnforceInventoryFlag
            Get
                Return S.Value(Of Boolean)(Me, "EnforceInventoryFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "EnforceInventoryFlag", value)
            End Set
        End Property
    End Class

    Partial Public Class Product
        Implements Global.CALNENIX.API.ProductInfo.IProduct
        Private Property IProduct_AvailableDate As Date Implements Global.CALNENIX.API.ProductInfo.IProduct.AvailableDate
            Get
                Return S.Value(Of Date)(Me, "AvailableDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "AvailableDate", value)
            End Set
        End Property
        Private Property IProduct_Booths As Global.CALNENIX.API.ProductInfo.IBooths Implements Global.CALNENIX.API.ProductInfo.IProduct.Booths
            Get
                Return CType(S.Related(Me, "Booths", GetType(Global.CALNENIX.API.ProductInfo.IBooths)), Global.CALNENIX.API.ProductInfo.IBooths)
            End Get
            Set(ByVal value As Global.CALNENIX.API.ProductInfo.IBooths)
                S.SetRelated(Me, "Booths", value)
            End Set
        End Property
        Private Property IProduct_Components As Global.CALNENIX.API.ProductInfo.IProductComponents Implements Global.CALNENIX.API.ProductInfo.IProduct.Components
            Get
                Return CType(S.Children(Me, "Components", GetType(Global.CALNENIX.API.ProductInfo.IProductComponents)), Global.CALNENIX.API.ProductInfo.IProductComponents)
            End Get
            Set(ByVal value As Global.CALNENIX.API.ProductInfo.IProductComponents)
                S.SetRelated(Me, "Components", value)
            End Set
        End Property
        Private Property IProduct_DCDFiles As Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetupList Implements Global.CALNENIX.API.ProductInfo.IProduct.DCDFiles
            Get
                Return CType(S.Children(Me, "DCDFiles", GetType(Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetupList)), Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetupList)
            End Get
            Set(ByVal value As Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetupList)
                S.SetRelated(Me, "DCDFiles", value)
            End Set
        End Property
        Private Property IProduct_DCDProduct As Global.CALNENIX.API.ProductInfo.IDCDProduct Implements Global.CALNENIX.API.ProductInfo.IProduct.DCDProduct
            Get
                Return CType(S.Related(Me, "DCDProduct", GetType(Global.CALNENIX.API.ProductInfo.IDCDProduct)), Global.CALNENIX.API.ProductInfo.IDCDProduct)
            End Get
            Set(ByVal value As Global.CALNENIX.API.ProductInfo.IDCDProduct)
                S.SetRelated(Me, "DCDProduct", value)
            End Set
        End Property
        Private Property IProduct_DCDProductInfo As Global.CALNENIX.API.ProductInfo.IDCDProduct Implements Global.CALNENIX.API.ProductInfo.IProduct.DCDProductInfo
            Get
                Return CType(S.Related(Me, "DCDProductInfo", GetType(Global.CALNENIX.API.ProductInfo.IDCDProduct)), Global.CALNENIX.API.ProductInfo.IDCDProduct)
            End Get
            Set(ByVal value As Global.CALNENIX.API.ProductInfo.IDCDProduct)
                S.SetRelated(Me, "DCDProductInfo", value)
            End Set
        End Property
        Private Property IProduct_DirectPriceUpdateFlag As Boolean Implements Global.CALNENIX.API.ProductInfo.IProduct.DirectPriceUpdateFlag
            Get
                Return S.Value(Of Boolean)(Me, "DirectPriceUpdateFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "DirectPriceUpdateFlag", value)
            End Set
        End Property
        Private Property IProduct_EligibleForFreeShipping As Boolean Implements Global.CALNENIX.API.ProductInfo.IProduct.EligibleForFreeShipping
            Get
                Return S.Value(Of Boolean)(Me, "EligibleForFreeShipping")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "EligibleForFreeShipping", value)
            End Set
        End Property
        Private Property IProduct_ExhibitionProduct As Global.CALNENIX.API.ProductInfo.IExhibitionProduct Implements Global.CALNENIX.API.ProductInfo.IProduct.ExhibitionProduct
            Get
                Return CType(S.Related(Me, "ExhibitionProduct", GetType(Global.CALNENIX.API.ProductInfo.IExhibitionProduct)), Global.CALNENIX.API.ProductInfo.IExhibitionProduct)
            End Get
            Set(ByVal value As Global.CALNENIX.API.ProductInfo.IExhibitionProduct)
                S.SetRelated(Me, "ExhibitionProduct", value)
            End Set
        End Property
        Private Property IProduct_InventoryProduct As Global.CALNENIX.API.ProductInfo.IInventoryProduct Implements Global.CALNENIX.API.ProductInfo.IProduct.InventoryProduct
            Get
                Return CType(S.Related(Me, "InventoryProduct", GetType(Global.CALNENIX.API.ProductInfo.IInventoryProduct)), Global.CALNENIX.API.ProductInfo.IInventoryProduct)
            End Get
            Set(ByVal value As Global.CALNENIX.API.ProductInfo.IInventoryProduct)
                S.SetRelated(Me, "InventoryProduct", value)
            End Set
        End Property
        Private Property IProduct_IsDonationFlag As Boolean Implements Global.CALNENIX.API.ProductInfo.IProduct.IsDonationFlag
            Get
                Return S.Value(Of Boolean)(Me, "IsDonationFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "IsDonationFlag", value)
            End Set
        End Property
        Private Property IProduct_IsPackageProduct As Boolean Implements Global.CALNENIX.API.ProductInfo.IProduct.IsPackageProduct
            Get
                Return S.Value(Of Boolean)(Me, "IsPackageProduct")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "IsPackageProduct", value)
            End Set
        End Property
        Private Property IProduct_MeetingProduct As Global.CALNENIX.API.MeetingInfo.IMeetingProduct Implements Global.CALNENIX.API.ProductInfo.IProduct.MeetingProduct
            Get
                Return CType(S.Related(Me, "MeetingProduct", GetType(Global.CALNENIX.API.MeetingInfo.IMeetingProduct)), Global.CALNENIX.API.MeetingInfo.IMeetingProduct)
            End Get
            Set(ByVal value As Global.CALNENIX.API.MeetingInfo.IMeetingProduct)
                S.SetRelated(Me, "MeetingProduct", value)
            End Set
        End Property
        Private Property IProduct_MembershipProduct As Global.CALNENIX.API.ProductInfo.IMembershipProduct Implements Global.CALNENIX.API.ProductInfo.IProduct.MembershipProduct
            Get
                Return CType(S.Related(Me, "MembershipProduct", GetType(Global.CALNENIX.API.ProductInfo.IMembershipProduct)), Global.CALNENIX.API.ProductInfo.IMembershipProduct)
            End Get
            Set(ByVal value As Global.CALNENIX.API.ProductInfo.IMembershipProduct)
                S.SetRelated(Me, "MembershipProduct", value)
            End Set
        End Property
        Private Property IProduct_PackageDiscountPct As Decimal Implements Global.CALNENIX.API.ProductInfo.IProduct.PackageDiscountPct
            Get
                Return S.Value(Of Decimal)(Me, "PackageDiscountPct")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "PackageDiscountPct", value)
            End Set
        End Property
        Private Property IProduct_ProductClassCodeString As String Implements Global.CALNENIX.API.ProductInfo.IProduct.ProductClassCodeString
            Get
                Return S.Value(Of String)(Me, "ProductClassCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ProductClassCodeString", value)
            End Set
        End Property
        Private Property IProduct_ProductCode As String Implements Global.CALNENIX.API.ProductInfo.IProduct.ProductCode
            Get
                Return S.Value(Of String)(Me, "ProductCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ProductCode", value)
            End Set
        End Property
        Private Property IProduct_ProductId As Long Implements Global.CALNENIX.API.ProductInfo.IProduct.ProductId
            Get
                Return S.Value(Of Long)(Me, "ProductId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "ProductId", value)
            End Set
        End Property
        Private Property IProduct_RateCodes As Global.CALNENIX.API.ProductInfo.IProductRateCodes Implements Global.CALNENIX.API.ProductInfo.IProduct.RateCodes
            Get
                Return CType(S.Children(Me, "RateCodes", GetType(Global.CALNENIX.API.ProductInfo.IProductRateCodes)), Global.CALNENIX.API.ProductInfo.IProductRateCodes)
            End Get
            Set(ByVal value As Global.CALNENIX.API.ProductInfo.IProductRateCodes)
                S.SetRelated(Me, "RateCodes", value)
            End Set
        End Property
        Private Property IProduct_Relations As Global.CALNENIX.API.ProductInfo.IProductRelations Implements Global.CALNENIX.API.ProductInfo.IProduct.Relations
            Get
                Return CType(S.Children(Me, "Relations", GetType(Global.CALNENIX.API.ProductInfo.IProductRelations)), Global.CALNENIX.API.ProductInfo.IProductRelations)
            End Get
            Set(ByVal value As Global.CALNENIX.API.ProductInfo.IProductRelations)
                S.SetRelated(Me, "Relations", value)
            End Set
        End Property
        Private Property IProduct_RenewableFlag As Boolean Implements Global.CALNENIX.API.ProductInfo.IProduct.RenewableFlag
            Get
                Return S.Value(Of Boolean)(Me, "RenewableFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "RenewableFlag", value)
            End Set
        End Property
        Private Property IProduct_ShortName As String Implements Global.CALNENIX.API.ProductInfo.IProduct.ShortName
            Get
                Return S.Value(Of String)(Me, "ShortName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ShortName", value)
            End Set
        End Property
        Private Property IProduct_SubscriptionProduct As Global.CALNENIX.API.SubscriptionInfo.ISubscriptionProduct Implements Global.CALNENIX.API.ProductInfo.IProduct.SubscriptionProduct
            Get
                Return CType(S.Related(Me, "SubscriptionProduct", GetType(Global.CALNENIX.API.SubscriptionInfo.ISubscriptionProduct)), Global.CALNENIX.API.SubscriptionInfo.ISubscriptionProduct)
            End Get
            Set(ByVal value As Global.CALNENIX.API.SubscriptionInfo.ISubscriptionProduct)
                S.SetRelated(Me, "SubscriptionProduct", value)
            End Set
        End Property
        Private Property IProduct_WebControl As Global.CALNENIX.API.ProductInfo.IProductWebControl Implements Global.CALNENIX.API.ProductInfo.IProduct.WebControl
            Get
                Return CType(S.Related(Me, "WebControl", GetType(Global.CALNENIX.API.ProductInfo.IProductWebControl)), Global.CALNENIX.API.ProductInfo.IProductWebControl)
            End Get
            Set(ByVal value As Global.CALNENIX.API.ProductInfo.IProductWebControl)
                S.SetRelated(Me, "WebControl", value)
            End Set
        End Property
        Private Property IProduct_WebThankYouTextList As Global.CALNENIX.API.ProductInfo.IWebThankYouTextList Implements Global.CALNENIX.API.ProductInfo.IProduct.WebThankYouTextList
            Get
                Return CType(S.Children(Me, "WebThankYouTextList", GetType(Global.CALNENIX.API.ProductInfo.IWebThankYouTextList)), Global.CALNENIX.API.ProductInfo.IWebThankYouTextList)
            End Get
            Set(ByVal value As Global.CALNENIX.API.ProductInfo.IWebThankYouTextList)
                S.SetRelated(Me, "WebThankYouTextList", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class ProductComponent
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.ProductInfo.IProductComponent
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
        Private Property IProductComponent_ActiveFlag As Boolean Implements Global.CALNENIX.API.ProductInfo.IProductComponent.ActiveFlag
            Get
                Return S.Value(Of Boolean)(Me, "ActiveFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "ActiveFlag", value)
            End Set
        End Property
        Private Property IProductComponent_ComponentProductId As Long Implements Global.CALNENIX.API.ProductInfo.IProductComponent.ComponentProductId
            Get
                Return S.Value(Of Long)(Me, "ComponentProductId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "ComponentProductId", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class ProductComponents
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.ProductInfo.IProductComponents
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
        Private ReadOnly Property IProductComponents_Item(ByVal index As Integer) As Global.CALNENIX.API.ProductInfo.IProductComponent Implements Global.CALNENIX.API.ProductInfo.IProductComponents.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.ProductInfo.IProductComponent)
            End Get
        End Property
        Private Function IProductComponents_First() As Global.CALNENIX.API.ProductInfo.IProductComponent Implements Global.CALNENIX.API.ProductInfo.IProductComponents.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.ProductInfo.IProductComponent)
        End Function
    End Class

    <Serializable()>
    Partial Public Class ProductDiscount
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.ProductInfo.IProductDiscount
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
        Private Property IProductDiscount_ActiveFlag As Boolean Implements Global.CALNENIX.API.ProductInfo.IProductDiscount.ActiveFlag
            Get
                Return S.Value(Of Boolean)(Me, "ActiveFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "ActiveFlag", value)
            End Set
        End Property
        Private Property IProductDiscount_Description As String Implements Global.CALNENIX.API.ProductInfo.IProductDiscount.Description
            Get
                Return S.Value(Of String)(Me, "Description")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Description", value)
            End Set
        End Property
        Private Property IProductDiscount_DiscountPercentage As Decimal Implements Global.CALNENIX.API.ProductInfo.IProductDiscount.DiscountPercentage
            Get
                Return S.Value(Of Decimal)(Me, "DiscountPercentage")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "DiscountPercentage", value)
            End Set
        End Property
        Private Property IProductDiscount_ProductClassCode As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.ProductInfo.IProductDiscount.ProductClassCode
            Get
                Return S.Code(Me, "ProductClassCode")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "ProductClassCode", value)
            End Set
        End Property
        Private Property IProductDiscount_QuantityDiscountDisplayForOnlineCustomersFlag As Boolean Implements Global.CALNENIX.API.ProductInfo.IProductDiscount.QuantityDiscountDisplayForOnlineCustomersFlag
            Get
                Return S.Value(Of Boolean)(Me, "QuantityDiscountDisplayForOnlineCustomersFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "QuantityDiscountDisplayForOnlineCustomersFlag", value)
            End Set
        End Property
        Private Property IProductDiscount_QuantityFrom As Long Implements Global.CALNENIX.API.ProductInfo.IProductDiscount.QuantityFrom
            Get
                Return S.Value(Of Long)(Me, "QuantityFrom")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "QuantityFrom", value)
            End Set
        End Property
        Private Property IProductDiscount_QuantityTo As Long Implements Global.CALNENIX.API.ProductInfo.IProductDiscount.QuantityTo
            Get
                Return S.Value(Of Long)(Me, "QuantityTo")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "QuantityTo", value)
            End Set
        End Property
        Private Property IProductDiscount_Subsystem As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.ProductInfo.IProductDiscount.Subsystem
            Get
                Return S.Code(Me, "Subsystem")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "Subsystem", value)
            End Set
        End Property
    End Class

    Partial Public Class ProductEducationCE
        Implements Global.CALNENIX.API.ProductInfo.IProductEducationCE
        Private Property IProductEducationCE_CECreditTypeCodeString As String Implements Global.CALNENIX.API.ProductInfo.IProductEducationCE.CECreditTypeCodeString
            Get
                Return S.Value(Of String)(Me, "CECreditTypeCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CECreditTypeCodeString", value)
            End Set
        End Property
        Private Property IProductEducationCE_CECredits As Decimal Implements Global.CALNENIX.API.ProductInfo.IProductEducationCE.CECredits
            Get
                Return S.Value(Of Decimal)(Me, "CECredits")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "CECredits", value)
            End Set
        End Property
    End Class

    Partial Public Class ProductEducationCEs
        Implements Global.CALNENIX.API.ProductInfo.IProductEducationCEs
        Private ReadOnly Property IProductEducationCEs_Item(ByVal index As Integer) As Global.CALNENIX.API.ProductInfo.IProductEducationCE Implements Global.CALNENIX.API.ProductInfo.IProductEducationCEs.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.ProductInfo.IProductEducationCE)
            End Get
        End Property
        Private Sub IProductEducationCEs_Fill(ByVal ParamArray keys As Object()) Implements Global.CALNENIX.API.ProductInfo.IProductEducationCEs.Fill
            S.FillByKeys(Me, keys)
        End Sub
        Private Function IProductEducationCEs_First() As Global.CALNENIX.API.ProductInfo.IProductEducationCE Implements Global.CALNENIX.API.ProductInfo.IProductEducationCEs.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.ProductInfo.IProductEducationCE)
        End Function
    End Class

    <Serializable()>
    Partial Public Class ProductKeyword
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.ProductInfo.IProductKeyword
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
        Private Property IProductKeyword_Keyword As String Implements Global.CALNENIX.API.ProductInfo.IProductKeyword.Keyword
            Get
                Return S.Value(Of String)(Me, "Keyword")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Keyword", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class ProductKeywords
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.ProductInfo.IProductKeywords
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
        Private ReadOnly Property IProductKeywords_Item(ByVal index As Integer) As Global.CALNENIX.API.ProductInfo.IProductKeyword Implements Global.CALNENIX.API.ProductInfo.IProductKeywords.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.ProductInfo.IProductKeyword)
            End Get
        End Property
        Private Sub IProductKeywords_Fill(ByVal ParamArray keys As Object()) Implements Global.CALNENIX.API.ProductInfo.IProductKeywords.Fill
            S.FillByKeys(Me, keys)
        End Sub
        Private Function IProductKeywords_First() As Global.CALNENIX.API.ProductInfo.IProductKeyword Implements Global.CALNENIX.API.ProductInfo.IProductKeywords.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.ProductInfo.IProductKeyword)
        End Function
    End Class

    <Serializable()>
    Partial Public Class ProductOption
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.ProductInfo.IProductOption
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
        Private Property IProductOption_ProductOption1Code As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.ProductInfo.IProductOption.ProductOption1Code
            Get
                Return S.Code(Me, "ProductOption1Code")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "ProductOption1Code", value)
            End Set
        End Property
        Private Property IProductOption_ProductOption1Subcode As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.ProductInfo.IProductOption.ProductOption1Subcode
            Get
                Return S.Code(Me, "ProductOption1Subcode")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "ProductOption1Subcode", value)
            End Set
        End Property
        Private Property IProductOption_ProductOption2Code As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.ProductInfo.IProductOption.ProductOption2Code
            Get
                Return S.Code(Me, "ProductOption2Code")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "ProductOption2Code", value)
            End Set
        End Property
        Private Property IProductOption_ProductOption2Subcode As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.ProductInfo.IProductOption.ProductOption2Subcode
            Get
                Return S.Code(Me, "ProductOption2Subcode")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "ProductOption2Subcode", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class ProductOptions
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.ProductInfo.IProductOptions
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
        Private ReadOnly Property IProductOptions_Item(ByVal index As Integer) As Global.CALNENIX.API.ProductInfo.IProductOption Implements Global.CALNENIX.API.ProductInfo.IProductOptions.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.ProductInfo.IProductOption)
            End Get
        End Property
        Private Sub IProductOptions_Fill(ByVal ParamArray keys As Object()) Implements Global.CALNENIX.API.ProductInfo.IProductOptions.Fill
            S.FillByKeys(Me, keys)
        End Sub
        Private Function IProductOptions_First() As Global.CALNENIX.API.ProductInfo.IProductOption Implements Global.CALNENIX.API.ProductInfo.IProductOptions.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.ProductInfo.IProductOption)
        End Function
    End Class

    <Serializable()>
    Partial Public Class ProductPricing
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.ProductInfo.IProductPricing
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
        Private Property IProductPricing_CurrencyCodeString As String Implements Global.CALNENIX.API.ProductInfo.IProductPricing.CurrencyCodeString
            Get
                Return S.Value(Of String)(Me, "CurrencyCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CurrencyCodeString", value)
            End Set
        End Property
        Private Property IProductPricing_Price As Decimal Implements Global.CALNENIX.API.ProductInfo.IProductPricing.Price
            Get
                Return S.Value(Of Decimal)(Me, "Price")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "Price", value)
            End Set
        End Property
        Private Property IProductPricing_PriceBeginDate As Date Implements Global.CALNENIX.API.ProductInfo.IProductPricing.PriceBeginDate
            Get
                Return S.Value(Of Date)(Me, "PriceBeginDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "PriceBeginDate", value)
            End Set
        End Property
        Private Property IProductPricing_PriceEndDate As Date Implements Global.CALNENIX.API.ProductInfo.IProductPricing.PriceEndDate
            Get
                Return S.Value(Of Date)(Me, "PriceEndDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "PriceEndDate", value)
            End Set
        End Property
        Private Property IProductPricing_RateCodeString As String Implements Global.CALNENIX.API.ProductInfo.IProductPricing.RateCodeString
            Get
                Return S.Value(Of String)(Me, "RateCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "RateCodeString", value)
            End Set
        End Property
        Private Property IProductPricing_RateStructureString As String Implements Global.CALNENIX.API.ProductInfo.IProductPricing.RateStructureString
            Get
                Return S.Value(Of String)(Me, "RateStructureString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "RateStructureString", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class ProductPricingList
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.ProductInfo.IProductPricingList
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
        Private ReadOnly Property IProductPricingList_Item(ByVal index As Integer) As Global.CALNENIX.API.ProductInfo.IProductPricing Implements Global.CALNENIX.API.ProductInfo.IProductPricingList.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.ProductInfo.IProductPricing)
            End Get
        End Property
        Private Function IProductPricingList_First() As Global.CALNENIX.API.ProductInfo.IProductPricing Implements Global.CALNENIX.API.ProductInfo.IProductPricingList.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.ProductInfo.IProductPricing)
        End Function
    End Class

    Partial Public Class ProductRateCode
        Implements Global.CALNENIX.API.ProductInfo.IProductRateCode
        Private Property IProductRateCode_EcommerceFlag As Boolean Implements Global.CALNENIX.API.ProductInfo.IProductRateCode.EcommerceFlag
            Get
                Return S.Value(Of Boolean)(Me, "EcommerceFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "EcommerceFlag", value)
            End Set
        End Property
        Private Property IProductRateCode_MembershipRateSubscriptions As Global.CALNENIX.API.MembershipInfo.IMembershipRateSubscriptions Implements Global.CALNENIX.API.ProductInfo.IProductRateCode.MembershipRateSubscriptions
            Get
                Return CType(S.Children(Me, "MembershipRateSubscriptions", GetType(Global.CALNENIX.API.MembershipInfo.IMembershipRateSubscriptions)), Global.CALNENIX.API.MembershipInfo.IMembershipRateSubscriptions)
            End Get
            Set(ByVal value As Global.CALNENIX.API.MembershipInfo.IMembershipRateSubscriptions)
                S.SetRelated(Me, "MembershipRateSubscriptions", value)
            End Set
        End Property
        Private Property IProductRateCode_NumberOfUnits As Integer Implements Global.CALNENIX.API.ProductInfo.IProductRateCode.NumberOfUnits
            Get
                Return S.Value(Of Integer)(Me, "NumberOfUnits")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "NumberOfUnits", value)
            End Set
        End Property
        Private Property IProductRateCode_RateCodeString As String Implements Global.CALNENIX.API.ProductInfo.IProductRateCode.RateCodeString
            Get
                Return S.Value(Of String)(Me, "RateCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "RateCodeString", value)
            End Set
        End Property
        Private Property IProductRateCode_RateStructureString As String Implements Global.CALNENIX.API.ProductInfo.IProductRateCode.RateStructureString
            Get
                Return S.Value(Of String)(Me, "RateStructureString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "RateStructureString", value)
            End Set
        End Property
        Private Property IProductRateCode_SortOrder As Integer Implements Global.CALNENIX.API.ProductInfo.IProductRateCode.SortOrder
            Get
                Return S.Value(Of Integer)(Me, "SortOrder")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "SortOrder", value)
            End Set
        End Property
    End Class

    Partial Public Class ProductRateCodes
        Implements Global.CALNENIX.API.ProductInfo.IProductRateCodes
        Private ReadOnly Property IProductRateCodes_Item(ByVal index As Integer) As Global.CALNENIX.API.ProductInfo.IProductRateCode Implements Global.CALNENIX.API.ProductInfo.IProductRateCodes.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.ProductInfo.IProductRateCode)
            End Get
        End Property
        Private Function IProductRateCodes_First() As Global.CALNENIX.API.ProductInfo.IProductRateCode Implements Global.CALNENIX.API.ProductInfo.IProductRateCodes.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.ProductInfo.IProductRateCode)
        End Function
    End Class

    <Serializable()>
    Partial Public Class ProductRelation
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.ProductInfo.IProductRelation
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
        Private Property IProductRelation_Description As String Implements Global.CALNENIX.API.ProductInfo.IProductRelation.Description
            Get
                Return S.Value(Of String)(Me, "Description")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Description", value)
            End Set
        End Property
        Private Property IProductRelation_ExpirationDate As Date Implements Global.CALNENIX.API.ProductInfo.IProductRelation.ExpirationDate
            Get
                Return S.Value(Of Date)(Me, "ExpirationDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "ExpirationDate", value)
            End Set
        End Property
        Private Property IProductRelation_IsEndDateValid As Boolean Implements Global.CALNENIX.API.ProductInfo.IProductRelation.IsEndDateValid
            Get
                Return S.Value(Of Date)(Me, "ExpirationDate") = Date.MinValue OrElse S.Value(Of Date)(Me, "ExpirationDate") >= Date.Today ' no end date, or not passed
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "IsEndDateValid", value)
            End Set
        End Property
        Private Property IProductRelation_IsStartDateValid As Boolean Implements Global.CALNENIX.API.ProductInfo.IProductRelation.IsStartDateValid
            Get
                Return S.Value(Of Date)(Me, "StartDate") <= Date.Today ' begun (no start date counts as begun)
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "IsStartDateValid", value)
            End Set
        End Property
        Private Property IProductRelation_RelatedProductId As Long Implements Global.CALNENIX.API.ProductInfo.IProductRelation.RelatedProductId
            Get
                Return S.Value(Of Long)(Me, "RelatedProductId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "RelatedProductId", value)
            End Set
        End Property
        Private Property IProductRelation_RelationTypeCodeString As String Implements Global.CALNENIX.API.ProductInfo.IProductRelation.RelationTypeCodeString
            Get
                Return S.Value(Of String)(Me, "RelationTypeCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "RelationTypeCodeString", value)
            End Set
        End Property
        Private Property IProductRelation_StartDate As Date Implements Global.CALNENIX.API.ProductInfo.IProductRelation.StartDate
            Get
                Return S.Value(Of Date)(Me, "StartDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "StartDate", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class ProductRelations
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.ProductInfo.IProductRelations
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
        Private ReadOnly Property IProductRelations_Item(ByVal index As Integer) As Global.CALNENIX.API.ProductInfo.IProductRelation Implements Global.CALNENIX.API.ProductInfo.IProductRelations.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.ProductInfo.IProductRelation)
            End Get
        End Property
        Private Sub IProductRelations_Fill(ByVal ParamArray keys As Object()) Implements Global.CALNENIX.API.ProductInfo.IProductRelations.Fill
            S.FillByKeys(Me, keys)
        End Sub
        Private Function IProductRelations_First() As Global.CALNENIX.API.ProductInfo.IProductRelation Implements Global.CALNENIX.API.ProductInfo.IProductRelations.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.ProductInfo.IProductRelation)
        End Function
    End Class

    <Serializable()>
    Partial Public Class ProductSEOMetadata
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.ProductInfo.IProductSEOMetadata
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
        Private Property IProductSEOMetadata_Content As String Implements Global.CALNENIX.API.ProductInfo.IProductSEOMetadata.Content
            Get
                Return S.Value(Of String)(Me, "Content")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Content", value)
            End Set
        End Property
        Private Property IProductSEOMetadata_Name As String Implements Global.CALNENIX.API.ProductInfo.IProductSEOMetadata.Name
            Get
                Return S.Value(Of String)(Me, "Name")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Name", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class ProductSEOMetadataList
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.ProductInfo.IProductSEOMetadataList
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
        Private ReadOnly Property IProductSEOMetadataList_Item(ByVal index As Integer) As Global.CALNENIX.API.ProductInfo.IProductSEOMetadata Implements Global.CALNENIX.API.ProductInfo.IProductSEOMetadataList.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.ProductInfo.IProductSEOMetadata)
            End Get
        End Property
        Private Sub IProductSEOMetadataList_Fill(ByVal ParamArray keys As Object()) Implements Global.CALNENIX.API.ProductInfo.IProductSEOMetadataList.Fill
            S.FillByKeys(Me, keys)
        End Sub
        Private Function IProductSEOMetadataList_First() As Global.CALNENIX.API.ProductInfo.IProductSEOMetadata Implements Global.CALNENIX.API.ProductInfo.IProductSEOMetadataList.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.ProductInfo.IProductSEOMetadata)
        End Function
    End Class

    <Serializable()>
    Partial Public Class ProductStarRating
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.ProductInfo.IProductStarRating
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
        Private Property IProductStarRating_Comments As String Implements Global.CALNENIX.API.ProductInfo.IProductStarRating.Comments
            Get
                Return S.Value(Of String)(Me, "Comments")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Comments", value)
            End Set
        End Property
        Private Property IProductStarRating_FlaggedByMasterCustomerId As String Implements Global.CALNENIX.API.ProductInfo.IProductStarRating.FlaggedByMasterCustomerId
            Get
                Return S.Value(Of String)(Me, "FlaggedByMasterCustomerId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "FlaggedByMasterCustomerId", value)
            End Set
        End Property
        Private Property IProductStarRating_FlaggedBySubCustomerId As Integer Implements Global.CALNENIX.API.ProductInfo.IProductStarRating.FlaggedBySubCustomerId
            Get
                Return S.Value(Of Integer)(Me, "FlaggedBySubCustomerId")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "FlaggedBySubCustomerId", value)
            End Set
        End Property
        Private Property IProductStarRating_InappropriateFlag As Boolean Implements Global.CALNENIX.API.ProductInfo.IProductStarRating.InappropriateFlag
            Get
                Return S.Value(Of Boolean)(Me, "InappropriateFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "InappropriateFlag", value)
            End Set
        End Property
        Private Property IProductStarRating_ProductId As Long Implements Global.CALNENIX.API.ProductInfo.IProductStarRating.ProductId
            Get
                Return S.Value(Of Long)(Me, "ProductId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "ProductId", value)
            End Set
        End Property
        Private Property IProductStarRating_ProductStarRatingId As Long Implements Global.CALNENIX.API.ProductInfo.IProductStarRating.ProductStarRatingId
            Get
                Return S.Value(Of Long)(Me, "ProductStarRatingId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "ProductStarRatingId", value)
            End Set
        End Property
        Private Property IProductStarRating_RatingTitle As String Implements Global.CALNENIX.API.ProductInfo.IProductStarRating.RatingTitle
            Get
                Return S.Value(Of String)(Me, "RatingTitle")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "RatingTitle", value)
            End Set
        End Property
        Private Property IProductStarRating_ReviewerMasterCustomerId As String Implements Global.CALNENIX.API.ProductInfo.IProductStarRating.ReviewerMasterCustomerId
            Get
                Return S.Value(Of String)(Me, "ReviewerMasterCustomerId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ReviewerMasterCustomerId", value)
            End Set
        End Property
        Private Property IProductStarRating_ReviewerSubCustomerId As Integer Implements Global.CALNENIX.API.ProductInfo.IProductStarRating.ReviewerSubCustomerId
            Get
                Return S.Value(Of Integer)(Me, "ReviewerSubCustomerId")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "ReviewerSubCustomerId", value)
            End Set
        End Property
        Private Property IProductStarRating_StarRating As Decimal Implements Global.CALNENIX.API.ProductInfo.IProductStarRating.StarRating
            Get
                Return S.Value(Of Decimal)(Me, "StarRating")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "StarRating", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class ProductStarRatings
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.ProductInfo.IProductStarRatings
        Public Sub New()
            MyBase.New()
        End Sub
        ''' <summary>A new rating's id is numbered on save.</summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            Schema.Add(New Global.CALNENIX.API.Core.LongValuePropertyInfo("ProductStarRatingId") With {.IsAutoNumbered = True})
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
        Private ReadOnly Property IProductStarRatings_Item(ByVal index As Integer) As Global.CALNENIX.API.ProductInfo.IProductStarRating Implements Global.CALNENIX.API.ProductInfo.IProductStarRatings.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.ProductInfo.IProductStarRating)
            End Get
        End Property
        Private ReadOnly Property IProductStarRatings_ValidationIssues As Global.CALNENIX.API.Core.Validation.IIssuesCollection Implements Global.CALNENIX.API.ProductInfo.IProductStarRatings.ValidationIssues
            Get
                Return MyBase.ValidationIssues
            End Get
        End Property
        Private Function IProductStarRatings_AddNew() As Global.CALNENIX.API.ProductInfo.IProductStarRating Implements Global.CALNENIX.API.ProductInfo.IProductStarRatings.AddNew
            Return CType(S.AddNew(Me), Global.CALNENIX.API.ProductInfo.IProductStarRating)
        End Function
        Private Sub IProductStarRatings_Fill(ByVal ParamArray keys As Object()) Implements Global.CALNENIX.API.ProductInfo.IProductStarRatings.Fill
            S.FillByKeys(Me, keys)
        End Sub
        Private Function IProductStarRatings_First() As Global.CALNENIX.API.ProductInfo.IProductStarRating Implements Global.CALNENIX.API.ProductInfo.IProductStarRatings.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.ProductInfo.IProductStarRating)
        End Function
    End Class

    <Serializable()>
    Partial Public Class ProductWebControl
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.ProductInfo.IProductWebControl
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
        Private Property IProductWebControl_EcommerceBeginDate As Date Implements Global.CALNENIX.API.ProductInfo.IProductWebControl.EcommerceBeginDate
            Get
                Return S.Value(Of Date)(Me, "EcommerceBeginDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "EcommerceBeginDate", value)
            End Set
        End Property
        Private Property IProductWebControl_EcommerceEndDate As Date Implements Global.CALNENIX.API.ProductInfo.IProductWebControl.EcommerceEndDate
            Get
                Return S.Value(Of Date)(Me, "EcommerceEndDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "EcommerceEndDate", value)
            End Set
        End Property
        Private Property IProductWebControl_ProductUrl As String Implements Global.CALNENIX.API.ProductInfo.IProductWebControl.ProductUrl
            Get
                Return S.Value(Of String)(Me, "ProductUrl")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ProductUrl", value)
            End Set
        End Property
        Private Property IProductWebControl_ShippableFlag As Boolean Implements Global.CALNENIX.API.ProductInfo.IProductWebControl.ShippableFlag
            Get
                Return S.Value(Of Boolean)(Me, "ShippableFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "ShippableFlag", value)
            End Set
        End Property
    End Class

    Partial Public Class Products
        Implements Global.CALNENIX.API.ProductInfo.IProducts
        Private ReadOnly Property IProducts_Item(ByVal index As Integer) As Global.CALNENIX.API.ProductInfo.IProduct Implements Global.CALNENIX.API.ProductInfo.IProducts.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.ProductInfo.IProduct)
            End Get
        End Property
        Private Sub IProducts_Fill(ByVal ParamArray keys As Object()) Implements Global.CALNENIX.API.ProductInfo.IProducts.Fill
            S.FillByKeys(Me, keys)
        End Sub
        Private Function IProducts_First() As Global.CALNENIX.API.ProductInfo.IProduct Implements Global.CALNENIX.API.ProductInfo.IProducts.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.ProductInfo.IProduct)
        End Function
    End Class

    Partial Public Class RateStructure
        Implements Global.CALNENIX.API.ProductInfo.IRateStructure
        Private Property IRateStructure_RateStructure As String Implements Global.CALNENIX.API.ProductInfo.IRateStructure.RateStructure
            Get
                Return S.Value(Of String)(Me, "RateStructure")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "RateStructure", value)
            End Set
        End Property
    End Class

    Partial Public Class RateStructures
        Implements Global.CALNENIX.API.ProductInfo.IRateStructures
        Private ReadOnly Property IRateStructures_Item(ByVal index As Integer) As Global.CALNENIX.API.ProductInfo.IRateStructure Implements Global.CALNENIX.API.ProductInfo.IRateStructures.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.ProductInfo.IRateStructure)
            End Get
        End Property
        Private Sub IRateStructures_Fill(ByVal ParamArray keys As Object()) Implements Global.CALNENIX.API.ProductInfo.IRateStructures.Fill
            S.FillByKeys(Me, keys)
        End Sub
        Private Function IRateStructures_First() As Global.CALNENIX.API.ProductInfo.IRateStructure Implements Global.CALNENIX.API.ProductInfo.IRateStructures.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.ProductInfo.IRateStructure)
        End Function
    End Class

    <Serializable()>
    Partial Public Class WebThankYouText
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.ProductInfo.IWebThankYouText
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
        Private Property IWebThankYouText_Text As String Implements Global.CALNENIX.API.ProductInfo.IWebThankYouText.Text
            Get
                Return S.Value(Of String)(Me, "Text")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Text", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class WebThankYouTextList
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.ProductInfo.IWebThankYouTextList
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
        Private ReadOnly Property IWebThankYouTextList_Item(ByVal index As Integer) As Global.CALNENIX.API.ProductInfo.IWebThankYouText Implements Global.CALNENIX.API.ProductInfo.IWebThankYouTextList.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.ProductInfo.IWebThankYouText)
            End Get
        End Property
        Private Function IWebThankYouTextList_First() As Global.CALNENIX.API.ProductInfo.IWebThankYouText Implements Global.CALNENIX.API.ProductInfo.IWebThankYouTextList.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.ProductInfo.IWebThankYouText)
        End Function
    End Class

    ''' <summary>The list the related ExhibitionProduct items are read from.</summary>
    <Serializable()>
    Partial Public Class ExhibitionProducts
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
