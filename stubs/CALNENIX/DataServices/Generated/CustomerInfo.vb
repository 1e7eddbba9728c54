' Stand-in (generated from what the data services call): the interfaces of CALNENIX.API.CustomerInfo that the data services use, and the classes that implement them on the stand-in database.

Imports S = CALNENIX.StandIn.ObjectSupport

Namespace CALNENIX.API.CustomerInfo

    Public Interface IBusinessContext
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property OrgId As String
        Property OrgUnitId As String
    End Interface

    Public Interface ICreditCard
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property Address As String
        Property CVV2Number As String
        Property CardNumber As String
        Property City As String
        Property CountryCode As String
        Property ExpirationDate As Date
        Property NameOnCard As String
        Property State As String
        Property Zip As String
    End Interface

    Public Interface ICustomer
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property AddressDetails As Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetails
        Property Addresses As Global.CALNENIX.API.CustomerInfo.ICustomerAddresses
        Property AllowAdvocacyFlag As Boolean
        Property AllowEmailFlag As Boolean
        Property AllowFaxFlag As Boolean
        Property AllowInternalMailFlag As Boolean
        Property AllowLabelSalesFlag As Boolean
        Property AllowPhoneFlag As Boolean
        Property AllowSolicitationFlag As Boolean
        Property AllowSystemNotificationFlag As Boolean
        Property BirthDate As Date
        Property Communications As Global.CALNENIX.API.CustomerInfo.ICustomerCommunications
        Property CurrencyCode As Global.CALNENIX.API.Core.ICode
        Property CustomerClassCodeString As String
        Property EthnicityCodeString As String
        Property FederalTaxId As String
        Property FirstName As String
        Property GDPRConsentOptInOptOut As Global.CALNENIX.API.ApplicationInfo.IApplicationGdprMasterConsentOptInOptOuts
        Property GenderCodeString As String
        Property GuestCheckoutFlag As Boolean
        Property ImageId As Long
        Property IncludeInDirectoryFlag As Boolean
        Property IncludeInWebMobileDirectoryFlag As Boolean
        Property IsNewObjectFlag As Boolean
        Property JobFunctionCodeString As String
        Property LabelName As String
        Property LastFirstName As String
        Property LastName As String
        Property LiveRelationships As Global.CALNENIX.API.CustomerInfo.ILiveRelationships
        Property MasterCustomerId As String
        Property MiddleName As String
        Property NameCredentials As String
        Property NamePrefixString As String
        Property NameSuffixString As String
        Property Nickname As String
        Property OriginalSourceCode As Global.CALNENIX.API.Core.ICode
        Property OriginalSourceCodeString As String
        Property PreferredCommMethodCodeList As Global.System.Collections.Generic.List(Of CALNENIX.API.Core.CodeEntry)
        Property PrimaryAddress As Global.CALNENIX.API.CustomerInfo.IPrimaryAddress
        Property PrimaryEmailAddress As String
        Property PrimaryEmailRecord As Global.CALNENIX.API.CustomerInfo.IPrimaryEmailRecord
        Property PrimaryEmployer As Global.CALNENIX.API.CustomerInfo.ICustomer
        Property PrimaryJobTitle As String
        Property PublishHomePhoneFlag As Boolean
        Property PublishPrimaryEmailFlag As Boolean
        Property PublishPrimaryFaxFlag As Boolean
        Property PublishPrimaryPhoneFlag As Boolean
        Property PublishWorkPhoneFlag As Boolean
        Property RecordType As String
        Property Relationships As Global.CALNENIX.API.CustomerInfo.ICustomerRelationships
        Property SSOCustomerToken As String
        Property SSOCustomerTokenNeeded As Boolean
        Property SSONewCustomerChoosePassword As Boolean
        Property SourceRow As Global.System.Data.DataRow
        Property SubCustomerId As Integer
        Property WebPassword As String
        Property WebUserID As String
        Function AddCreditCardOfRecord(ByVal p0 As Global.CALNENIX.API.CustomerInfo.ICreditCard) As Boolean
        Function CreateDefaultAddress() As Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail
        Function CreateRelationship(ByVal p0 As String, ByVal p1 As Integer, ByVal p2 As String, ByVal p3 As String, ByVal p4 As String, ByVal p5 As Object, ByVal p6 As Boolean) As Global.CALNENIX.API.CustomerInfo.ICustomerRelationship
        Function DeleteCreditCardOfRecord(ByVal p0 As Long) As Boolean
        Function DeleteCustomerAddress(ByVal p0 As Long, ByVal p1 As String) As Boolean
        Function DeleteRelatedDocument(ByVal p0 As Long) As Boolean
        Function GetAddressDetailArray(ByVal p0 As Long) As Global.CALNENIX.API.Core.IBusinessObject()
        Function GetInvolvementInfo(ByVal p0 As Boolean) As Global.System.Data.DataSet
        Function GetPotentialOneClickDuplicateCustomer() As String
        Function GetSSOLoginManager() As Global.CALNENIX.SSOLoginManager
        Function ReplaceCreditCard(ByVal p0 As Long, ByVal p1 As Global.CALNENIX.API.CustomerInfo.ICreditCard) As Boolean
        Function UpdateCreditCardOfRecord(ByVal p0 As Long, ByVal p1 As Global.CALNENIX.API.CustomerInfo.ICreditCard) As Boolean
    End Interface

    Public Interface ICustomerActivities
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.CustomerInfo.ICustomerActivity
        Function AddNew() As Global.CALNENIX.API.CustomerInfo.ICustomerActivity
        Overloads Sub Fill(ByVal ParamArray keys As Object())
        Function First() As Global.CALNENIX.API.CustomerInfo.ICustomerActivity
        Overloads Function Save() As Boolean
    End Interface

    Public Interface ICustomerActivity
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property ActivityCode As Global.CALNENIX.API.Core.ICode
        Property ActivityDate As Date
        Property ActivityText As String
        Property CallTopicCode As Global.CALNENIX.API.Core.ICode
        Property CallTopicSubcode As Global.CALNENIX.API.Core.ICode
        Property CallTypeCode As Global.CALNENIX.API.Core.ICode
        Property CustomerActivityId As Long
        Property MasterCustomerId As String
        Property ParentActivityId As Long
        Property PersonContacted As Object
        Property PrivateContactFlag As Boolean
        Property ResolvedFlag As Boolean
        Property StaffUserId As Global.CALNENIX.API.Core.ICode
        Property SubCustomerId As Integer
        Property Subsystem As Global.CALNENIX.API.Core.ICode
    End Interface

    Public Interface ICustomerAddress
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property Address1 As String
        Property Address2 As String
        Property Address3 As String
        Property Address4 As String
        Property AddressStatusCode As Global.CALNENIX.API.Core.ICode
        Property City As String
        Property CountryCode As Global.CALNENIX.API.Core.ICode
        Property CountryCodeString As String
        Property County As String
        Property CustomerAddressId As Long
        Property Details As Global.CALNENIX.API.OrderInfo.IOrderDetails
        Property IsAddressValidated As Boolean
        Property IsAddressValidationAutoRespond As Boolean
        Property PostalCode As String
        Property State As String
        Property ValidationIssuesForMe As Global.CALNENIX.API.Core.Validation.IIssuesCollection
    End Interface

    Public Interface ICustomerAddressDetail
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property Address As Global.CALNENIX.API.CustomerInfo.ICustomerAddress
        Property AddressLabelWithoutAddressTypeCode As String
        Property AddressLabelWithoutAddressTypeCodeAndStreet As String
        Property AddressStatusCode As Global.CALNENIX.API.Core.ICode
        Property AddressStatusCodeString As String
        Property AddressTypeCode As Global.CALNENIX.API.Core.ICode
        Property AddressTypeCodeString As String
        Property AttentionLine As String
        Property BillToFlag As Boolean
        Property CompanyMasterCustomer As String
        Property CompanyName As String
        Property CompanySubCustomer As Integer
        Property ConfidentialFlag As Boolean
        Property CreateCorporateRelationshipFlag As Boolean
        Property CustomerAddressId As Long
        Property DirectoryFlag As Boolean
        Property FormattedDetail As String
        Property IsAddressLinked As Boolean
        Property JobTitle As String
        Property LabelName As String
        Property MailStop As String
        Property ManualBadStatusFlag As Boolean
        Property PersonalLine As String
        Property PrioritySeq As Integer
        Property RecurFlag As Boolean
        Property SeasonalEndDate As Date
        Property SeasonalStartDate As Date
        Property ShipToFlag As Boolean
        Property WebMobileDirectory As Boolean
        Sub LinkAddress(ByVal p0 As String, ByVal p1 As Integer, ByVal p2 As String, ByVal p3 As String, ByVal p4 As String, ByVal p5 As Long)
        Function MakeAddressBad() As Boolean
        Sub MakeAddressPrimary()
    End Interface

    Public Interface ICustomerAddressDetails
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail
        Overloads Sub Fill(ByVal ParamArray keys As Object())
        Function FindObject(ByVal p0 As Object, Optional ByVal p1 As Nullable(Of Long) = Nothing) As Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail
        Function First() As Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail
        Overloads Function Save() As Boolean
    End Interface

    Public Interface ICustomerAddresses
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.CustomerInfo.ICustomerAddress
        Sub Add(ByVal p0 As Global.CALNENIX.API.CustomerInfo.ICustomerAddress)
        Function First() As Global.CALNENIX.API.CustomerInfo.ICustomerAddress
        Sub Validate()
    End Interface

    Public Interface ICustomerAuditDefault
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property CompanySizeCodeString As String
        Property IndustryCodeString As String
        Property JobFunctionCodeString As String
        Property JobTitleCodeString As String
        Property MasterCustomerId As String
        Property PersonalInfo As String
        Property QualificationBatch As Object
        Property QualificationDate As Date
        Property ResponderName As String
        Property SicCodeString As String
        Property SubCustomerId As Integer
    End Interface

    Public Interface ICustomerAuditDefaults
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.CustomerInfo.ICustomerAuditDefault
        Function AddNew() As Global.CALNENIX.API.CustomerInfo.ICustomerAuditDefault
        Overloads Sub Fill(ByVal ParamArray keys As Object())
        Function First() As Global.CALNENIX.API.CustomerInfo.ICustomerAuditDefault
        Overloads Function Save() As Boolean
    End Interface

    Public Interface ICustomerCommunication
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property ActiveFlag As Boolean
        Property CommLocationCode As Global.CALNENIX.API.Core.ICode
        Property CommLocationCodeString As String
        Property CommTypeCode As Global.CALNENIX.API.Core.ICode
        Property CommTypeCodeString As String
        Property Comments As String
        Property CountryCode As String
        Property DoNotCallDate As Date
        Property DoNotCallFlag As Boolean
        Property FormattedPhoneAddress As String
        Property IsNewObjectFlag As Boolean
        Property PhoneAreaCode As String
        Property PhoneCountryCode As String
        Property PhoneExtension As String
        Property PhoneNumber As String
        Property PrimaryFlag As Boolean
        Property PublishFlag As Boolean
        Property SearchPhoneAddress As String
        Property UseForDigitalSubscriptionFlag As Boolean
        Property ValidationIssues As Global.CALNENIX.API.Core.Validation.IIssuesCollection
        Property WebMobileDirectory As Boolean
    End Interface

    Public Interface ICustomerCommunications
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.CustomerInfo.ICustomerCommunication
        Function AddNew() As Global.CALNENIX.API.CustomerInfo.ICustomerCommunication
        Function FindObject(ByVal p0 As Global.System.Collections.Specialized.ListDictionary) As Global.CALNENIX.API.CustomerInfo.ICustomerCommunication
        Function First() As Global.CALNENIX.API.CustomerInfo.ICustomerCommunication
        Sub Remove(ByVal p0 As Global.CALNENIX.API.CustomerInfo.ICustomerCommunication)
    End Interface

    Public Interface ICustomerCreditCard
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property CCAddress1 As String
        Property CCCity As String
        Property CCCountryCode As String
        Property CCExpirationDate As Date
        Property CCName As String
        Property CCPostalCode As String
        Property CCReferenceDecrypted As String
        Property CCState As String
        Property Cvv2Number As String
        Property MasterCustomerId As String
        Property ReceiptTypeCodeString As String
        Property SubCustomerId As Integer
        Property ValidationIssues As Global.CALNENIX.API.Core.Validation.IIssuesCollection
    End Interface

    Public Interface ICustomerCreditCards
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.CustomerInfo.ICustomerCreditCard
        Property AddModOperatorAlias As String
        Property BusinessContext As Global.CALNENIX.API.CustomerInfo.IBusinessContext
        Property EnableIncrementalDataLoad As Boolean
        Function AddNew() As Global.CALNENIX.API.CustomerInfo.ICustomerCreditCard
        Overloads Sub Fill(ByVal ParamArray keys As Object())
        Function First() As Global.CALNENIX.API.CustomerInfo.ICustomerCreditCard
        Sub RemoveAt(ByVal p0 As Integer)
        Overloads Function Save() As Boolean
    End Interface

    Public Interface ICustomerPhoneStructure
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property MaxLength As Integer
        Property MinLength As Integer
    End Interface

    Public Interface ICustomerPhoneStructures
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.CustomerInfo.ICustomerPhoneStructure
        Function FindObject(ByVal p0 As String, ByVal p1 As String) As Global.CALNENIX.API.CustomerInfo.ICustomerPhoneStructure
        Function First() As Global.CALNENIX.API.CustomerInfo.ICustomerPhoneStructure
    End Interface

    Public Interface ICustomerRelationship
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property ActiveFlag As Boolean
        Property BeginDate As Date
        Property EndDate As Date
        Property PrimaryContactFlag As Boolean
        Property PrimaryEmployerFlag As Boolean
        Property ReciprocalCode As Global.CALNENIX.API.Core.ICode
        Property ReciprocalCodeString As String
        Property RelatedMasterCustomerId As String
        Property RelatedName As String
        Property RelatedSubCustomerId As Integer
        Property RelationshipCodeString As String
        Property RelationshipTypeString As String
        Property SubCustomerId As Integer
    End Interface

    Public Interface ICustomerRelationships
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.CustomerInfo.ICustomerRelationship
        Function AddNew() As Global.CALNENIX.API.CustomerInfo.ICustomerRelationship
        Overloads Sub Fill(ByVal ParamArray keys As Object())
        Function First() As Global.CALNENIX.API.CustomerInfo.ICustomerRelationship
    End Interface

    Public Interface ICustomerSegmentControl
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property CanAddMemberFlag As Boolean
        Property CanAssignGroupManager As Boolean
        Property CanEditSegmentOwnerFlag As Boolean
        Property CanPlaceOrderFlag As Boolean
        Property CanRemoveMemberFlag As Boolean
        Property MasterCustomerId As String
        Property OrganizationId As String
        Property OrganizationUnitId As String
        Property ReadOnlyFlag As Boolean
        Property SegmentControlFlag As Boolean
        Property SegmentQualifier1 As Object
        Property SegmentQualifier2 As Object
        Property SegmentRuleCodeString As String
        Property SubCustomerId As Integer
        Property UserId As String
        Property WebSegmentControlFlag As Boolean
    End Interface

    Public Interface ICustomerSegmentControls
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.CustomerInfo.ICustomerSegmentControl
        Shadows ReadOnly Property ValidationIssues As Global.CALNENIX.API.Core.Validation.IIssuesCollection
        Function AddNew() As Global.CALNENIX.API.CustomerInfo.ICustomerSegmentControl
        Overloads Sub Fill(ByVal ParamArray keys As Object())
        Function First() As Global.CALNENIX.API.CustomerInfo.ICustomerSegmentControl
    End Interface

    Public Interface ICustomers
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.CustomerInfo.ICustomer
        Shadows ReadOnly Property ValidationIssues As Global.CALNENIX.API.Core.Validation.IIssuesCollection
        Property AddModOperatorAlias As String
        Function AddNew() As Global.CALNENIX.API.CustomerInfo.ICustomer
        Overloads Sub Fill(ByVal ParamArray keys As Object())
        Function First() As Global.CALNENIX.API.CustomerInfo.ICustomer
        Overloads Function Save() As Boolean
        Sub Validate()
    End Interface

    Public Interface IGDPRConsentOptInOptOutItem
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property DataCategoryString As String
        Property OptInDate As Date
        Property OptInOptOutFlag As Boolean
    End Interface

    Public Interface ILiveRelationship
        Inherits Global.CALNENIX.API.Core.IBusinessObject
    End Interface

    Public Interface ILiveRelationships
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.CustomerInfo.ILiveRelationship
        Function First() As Global.CALNENIX.API.CustomerInfo.ILiveRelationship
    End Interface

    Public Interface IPrimaryAddress
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property CustomerAddressId As Long
        Property JobTitle As String
    End Interface

    Public Interface IPrimaryEmailRecord
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property FormattedPhoneAddress As String
    End Interface

End Namespace

Namespace CALNENIX.API.Generated.CustomerInfo

    <Serializable()>
    Partial Public Class BusinessContext
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.CustomerInfo.IBusinessContext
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
        Private Property IBusinessContext_OrgId As String Implements Global.CALNENIX.API.CustomerInfo.IBusinessContext.OrgId
            Get
                Return S.Value(Of String)(Me, "OrgId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "OrgId", value)
            End Set
        End Property
        Private Property IBusinessContext_OrgUnitId As String Implements Global.CALNENIX.API.CustomerInfo.IBusinessContext.OrgUnitId
            Get
                Return S.Value(Of String)(Me, "OrgUnitId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "OrgUnitId", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class CreditCard
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.CustomerInfo.ICreditCard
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
        Private Property ICreditCard_Address As String Implements Global.CALNENIX.API.CustomerInfo.ICreditCard.Address
            Get
                Return S.Value(Of String)(Me, "Address")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Address", value)
            End Set
        End Property
        Private Property ICreditCard_CVV2Number As String Implements Global.CALNENIX.API.CustomerInfo.ICreditCard.CVV2Number
            Get
                Return S.Value(Of String)(Me, "CVV2Number")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CVV2Number", value)
            End Set
        End Property
        Private Property ICreditCard_CardNumber As String Implements Global.CALNENIX.API.CustomerInfo.ICreditCard.CardNumber
            Get
                Return S.Value(Of String)(Me, "CardNumber")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CardNumber", value)
            End Set
        End Property
        Private Property ICreditCard_City As String Implements Global.CALNENIX.API.CustomerInfo.ICreditCard.City
            Get
                Return S.Value(Of String)(Me, "City")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "City", value)
            End Set
        End Property
        Private Property ICreditCard_CountryCode As String Implements Global.CALNENIX.API.CustomerInfo.ICreditCard.CountryCode
            Get
                Return S.Value(Of String)(Me, "CountryCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CountryCode", value)
            End Set
        End Property
        Private Property ICreditCard_ExpirationDate As Date Implements Global.CALNENIX.API.CustomerInfo.ICreditCard.ExpirationDate
            Get
                Return S.Value(Of Date)(Me, "ExpirationDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "ExpirationDate", value)
            End Set
        End Property
        Private Property ICreditCard_NameOnCard As String Implements Global.CALNENIX.API.CustomerInfo.ICreditCard.NameOnCard
            Get
                Return S.Value(Of String)(Me, "NameOnCard")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "NameOnCard", value)
            End Set
        End Property
        Private Property ICreditCard_State As String Implements Global.CALNENIX.API.CustomerInfo.ICreditCard.State
            Get
                Return S.Value(Of String)(Me, "State")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "State", value)
            End Set
        End Property
        Private Property ICreditCard_Zip As String Implements Global.CALNENIX.API.CustomerInfo.ICreditCard.Zip
            Get
                Return S.Value(Of String)(Me, "Zip")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Zip", value)
            End Set
        End Property
    End Class

    Partial Public Class Customer
        Implements Global.CALNENIX.API.CustomerInfo.ICustomer
        Private Property ICustomer_AddressDetails As Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetails Implements Global.CALNENIX.API.CustomerInfo.ICustomer.AddressDetails
            Get
                Return CType(S.Children(Me, "AddressDetails", GetType(Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetails)), Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetails)
            End Get
            Set(ByVal value As Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetails)
                S.SetRelated(Me, "AddressDetails", value)
            End Set
        End Property
        Private Property ICustomer_Addresses As Global.CALNENIX.API.CustomerInfo.ICustomerAddresses Implements Global.CALNENIX.API.CustomerInfo.ICustomer.Addresses
            Get
                Return CType(S.Children(Me, "Addresses", GetType(Global.CALNENIX.API.CustomerInfo.ICustomerAddresses)), Global.CALNENIX.API.CustomerInfo.ICustomerAddresses)
            End Get
            Set(ByVal value As Global.CALNENIX.API.CustomerInfo.ICustomerAddresses)
                S.SetRelated(Me, "Addresses", value)
            End Set
        End Property
        Private Property ICustomer_AllowAdvocacyFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomer.AllowAdvocacyFlag
            Get
                Return S.Value(Of Boolean)(Me, "AllowAdvocacyFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "AllowAdvocacyFlag", value)
            End Set
        End Property
        Private Property ICustomer_AllowEmailFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomer.AllowEmailFlag
            Get
                Return S.Value(Of Boolean)(Me, "AllowEmailFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "AllowEmailFlag", value)
            End Set
        End Property
        Private Property ICustomer_AllowFaxFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomer.AllowFaxFlag
            Get
                Return S.Value(Of Boolean)(Me, "AllowFaxFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "AllowFaxFlag", value)
            End Set
        End Property
        Private Property ICustomer_AllowInternalMailFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomer.AllowInternalMailFlag
            Get
                Return S.Value(Of Boolean)(Me, "AllowInternalMailFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "AllowInternalMailFlag", value)
            End Set
        End Property
        Private Property ICustomer_AllowLabelSalesFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomer.AllowLabelSalesFlag
            Get
                Return S.Value(Of Boolean)(Me, "AllowLabelSalesFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "AllowLabelSalesFlag", value)
            End Set
        End Property
        Private Property ICustomer_AllowPhoneFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomer.AllowPhoneFlag
            Get
                Return S.Value(Of Boolean)(Me, "AllowPhoneFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "AllowPhoneFlag", value)
            End Set
        End Property
        Private Property ICustomer_AllowSolicitationFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomer.AllowSolicitationFlag
            Get
                Return S.Value(Of Boolean)(Me, "AllowSolicitationFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "AllowSolicitationFlag", value)
            End Set
        End Property
        Private Property ICustomer_AllowSystemNotificationFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomer.AllowSystemNotificationFlag
            Get
                Return S.Value(Of Boolean)(Me, "AllowSystemNotificationFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "AllowSystemNotificationFlag", value)
            End Set
        End Property
        Private Property ICustomer_BirthDate As Date Implements Global.CALNENIX.API.CustomerInfo.ICustomer.BirthDate
            Get
                Return S.Value(Of Date)(Me, "BirthDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "BirthDate", value)
            End Set
        End Property
        Private Property ICustomer_Communications As Global.CALNENIX.API.CustomerInfo.ICustomerCommunications Implements Global.CALNENIX.API.CustomerInfo.ICustomer.Communications
            Get
                Return CType(S.Children(Me, "Communications", GetType(Global.CALNENIX.API.CustomerInfo.ICustomerCommunications)), Global.CALNENIX.API.CustomerInfo.ICustomerCommunications)
            End Get
            Set(ByVal value As Global.CALNENIX.API.CustomerInfo.ICustomerCommunications)
                S.SetRelated(Me, "Communications", value)
            End Set
        End Property
        Private Property ICustomer_CurrencyCode As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.CustomerInfo.ICustomer.CurrencyCode
            Get
                Return S.Code(Me, "CurrencyCode")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "CurrencyCode", value)
            End Set
        End Property
        Private Property ICustomer_CustomerClassCodeString As String Implements Global.CALNENIX.API.CustomerInfo.ICustomer.CustomerClassCodeString
            Get
                Return S.Value(Of String)(Me, "CustomerClassCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CustomerClassCodeString", value)
            End Set
        End Property
        Private Property ICustomer_EthnicityCodeString As String Implements Global.CALNENIX.API.CustomerInfo.ICustomer.EthnicityCodeString
            Get
                Return S.Value(Of String)(Me, "EthnicityCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "EthnicityCodeString", value)
            End Set
        End Property
        Private Property ICustomer_FederalTaxId As String Implements Global.CALNENIX.API.CustomerInfo.ICustomer.FederalTaxId
            Get
                Return S.Value(Of String)(Me, "FederalTaxId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "FederalTaxId", value)
            End Set
        End Property
        Private Property ICustomer_FirstName As String Implements Global.CALNENIX.API.CustomerInfo.ICustomer.FirstName
            Get
                Return S.Value(Of String)(Me, "FirstName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "FirstName", value)
            End Set
        End Property
        Private Property ICustomer_GDPRConsentOptInOptOut As Global.CALNENIX.API.ApplicationInfo.IApplicationGdprMasterConsentOptInOptOuts Implements Global.CALNENIX.API.CustomerInfo.ICustomer.GDPRConsentOptInOptOut
            Get
                Return CType(S.Children(Me, "GDPRConsentOptInOptOut", GetType(Global.CALNENIX.API.ApplicationInfo.IApplicationGdprMasterConsentOptInOptOuts)), Global.CALNENIX.API.ApplicationInfo.IApplicationGdprMasterConsentOptInOptOuts)
            End Get
            Set(ByVal value As Global.CALNENIX.API.ApplicationInfo.IApplicationGdprMasterConsentOptInOptOuts)
                S.SetRelated(Me, "GDPRConsentOptInOptOut", value)
            End Set
        End Property
        Private Property ICustomer_GenderCodeString As String Implements Global.CALNENIX.API.CustomerInfo.ICustomer.GenderCodeString
            Get
                Return S.Value(Of String)(Me, "GenderCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "GenderCodeString", value)
            End Set
        End Property
        Private Property ICustomer_GuestCheckoutFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomer.GuestCheckoutFlag
            Get
                Return S.Value(Of Boolean)(Me, "GuestCheckoutFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "GuestCheckoutFlag", value)
            End Set
        End Property
        Private Property ICustomer_ImageId As Long Implements Global.CALNENIX.API.CustomerInfo.ICustomer.ImageId
            Get
                Return S.Value(Of Long)(Me, "ImageId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "ImageId", value)
            End Set
        End Property
        Private Property ICustomer_IncludeInDirectoryFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomer.IncludeInDirectoryFlag
            Get
                Return S.Value(Of Boolean)(Me, "IncludeInDirectoryFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "IncludeInDirectoryFlag", value)
            End Set
        End Property
        Private Property ICustomer_IncludeInWebMobileDirectoryFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomer.IncludeInWebMobileDirectoryFlag
            Get
                Return S.Value(Of Boolean)(Me, "IncludeInWebMobileDirectoryFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "IncludeInWebMobileDirectoryFlag", value)
            End Set
        End Property
        Private Property ICustomer_IsNewObjectFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomer.IsNewObjectFlag
            Get
                Return S.IsNew(Me)
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "IsNewObjectFlag", value)
            End Set
        End Property
        Private Property ICustomer_JobFunctionCodeString As String Implements Global.CALNENIX.API.CustomerInfo.ICustomer.JobFunctionCodeString
            Get
                Return S.Value(Of String)(Me, "JobFunctionCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "JobFunctionCodeString", value)
            End Set
        End Property
        Private Property ICustomer_LabelName As String Implements Global.CALNENIX.API.CustomerInfo.ICustomer.LabelName
            Get
                Return S.Value(Of String)(Me, "LabelName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "LabelName", value)
            End Set
        End Property
        Private Property ICustomer_LastFirstName As String Implements Global.CALNENIX.API.CustomerInfo.ICustomer.LastFirstName
            Get
                Return S.Value(Of String)(Me, "LastFirstName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "LastFirstName", value)
            End Set
        End Property
        Private Property ICustomer_LastName As String Implements Global.CALNENIX.API.CustomerInfo.ICustomer.LastName
            Get
                Return S.Value(Of String)(Me, "LastName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "LastName", value)
            End Set
        End Property
        Private Property ICustomer_LiveRelationships As Global.CALNENIX.API.CustomerInfo.ILiveRelationships Implements Global.CALNENIX.API.CustomerInfo.ICustomer.LiveRelationships
            Get
                Return CType(S.Children(Me, "LiveRelationships", GetType(Global.CALNENIX.API.CustomerInfo.ILiveRelationships)), Global.CALNENIX.API.CustomerInfo.ILiveRelationships)
            End Get
            Set(ByVal value As Global.CALNENIX.API.CustomerInfo.ILiveRelationships)
                S.SetRelated(Me, "LiveRelationships", value)
            End Set
        End Property
        Private Property ICustomer_MasterCustomerId As String Implements Global.CALNENIX.API.CustomerInfo.ICustomer.MasterCustomerId
            Get
                Return S.Value(Of String)(Me, "MasterCustomerId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "MasterCustomerId", value)
            End Set
        End Property
        Private Property ICustomer_MiddleName As String Implements Global.CALNENIX.API.CustomerInfo.ICustomer.MiddleName
            Get
                Return S.Value(Of String)(Me, "MiddleName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "MiddleName", value)
            End Set
        End Property
        Private Property ICustomer_NameCredentials As String Implements Global.CALNENIX.API.CustomerInfo.ICustomer.NameCredentials
            Get
                Return S.Value(Of String)(Me, "NameCredentials")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "NameCredentials", value)
            End Set
        End Property
        Private Property ICustomer_NamePrefixString As String Implements Global.CALNENIX.API.CustomerInfo.ICustomer.NamePrefixString
            Get
                Return S.Value(Of String)(Me, "NamePrefixString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "NamePrefixString", value)
            End Set
        End Property
        Private Property ICustomer_NameSuffixString As String Implements Global.CALNENIX.API.CustomerInfo.ICustomer.NameSuffixString
            Get
                Return S.Value(Of String)(Me, "NameSuffixString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "NameSuffixString", value)
            End Set
        End Property
        Private Property ICustomer_Nickname As String Implements Global.CALNENIX.API.CustomerInfo.ICustomer.Nickname
            Get
                Return S.Value(Of String)(Me, "Nickname")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Nickname", value)
            End Set
        End Property
        Private Property ICustomer_OriginalSourceCode As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.CustomerInfo.ICustomer.OriginalSourceCode
            Get
                Return S.Code(Me, "OriginalSourceCode")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "OriginalSourceCode", value)
            End Set
        End Property
        Private Property ICustomer_OriginalSourceCodeString As String Implements Global.CALNENIX.API.CustomerInfo.ICustomer.OriginalSourceCodeString
            Get
                Return S.Value(Of String)(Me, "OriginalSourceCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "OriginalSourceCodeString", value)
            End Set
        End Property
        Private Property ICustomer_PreferredCommMethodCodeList As Global.System.Collections.Generic.List(Of CALNENIX.API.Core.CodeEntry) Implements Global.CALNENIX.API.CustomerInfo.ICustomer.PreferredCommMethodCodeList
            Get
                Return S.CodeEntries(Me, "PreferredCommMethodCode")
            End Get
            Set(ByVal value As Global.System.Collections.Generic.List(Of CALNENIX.API.Core.CodeEntry))
                S.SetExtra(Me, "PreferredCommMethodCodeList", value)
            End Set
        End Property
        Private Property ICustomer_PrimaryAddress As Global.CALNENIX.API.CustomerInfo.IPrimaryAddress Implements Global.CALNENIX.API.CustomerInfo.ICustomer.PrimaryAddress
            Get
                Return CType(S.Related(Me, "PrimaryAddress", GetType(Global.CALNENIX.API.CustomerInfo.IPrimaryAddress)), Global.CALNENIX.API.CustomerInfo.IPrimaryAddress)
            End Get
            Set(ByVal value As Global.CALNENIX.API.CustomerInfo.IPrimaryAddress)
                S.SetRelated(Me, "PrimaryAddress", value)
            End Set
        End Property
        Private Property ICustomer_PrimaryEmailAddress As String Implements Global.CALNENIX.API.CustomerInfo.ICustomer.PrimaryEmailAddress
            Get
                Return S.Value(Of String)(Me, "PrimaryEmailAddress")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "PrimaryEmailAddress", value)
            End Set
        End Property
        Private Property ICustomer_PrimaryEmailRecord As Global.CALNENIX.API.CustomerInfo.IPrimaryEmailRecord Implements Global.CALNENIX.API.CustomerInfo.ICustomer.PrimaryEmailRecord
            Get
                Return CType(S.Related(Me, "PrimaryEmailRecord", GetType(Global.CALNENIX.API.CustomerInfo.IPrimaryEmailRecord)), Global.CALNENIX.API.CustomerInfo.IPrimaryEmailRecord)
            End Get
            Set(ByVal value As Global.CALNENIX.API.CustomerInfo.IPrimaryEmailRecord)
                S.SetRelated(Me, "PrimaryEmailRecord", value)
            End Set
        End Property
        Private Property ICustomer_PrimaryEmployer As Global.CALNENIX.API.CustomerInfo.ICustomer Implements Global.CALNENIX.API.CustomerInfo.ICustomer.PrimaryEmployer
            Get
                Return CType(S.Related(Me, "PrimaryEmployer", GetType(Global.CALNENIX.API.CustomerInfo.ICustomer)), Global.CALNENIX.API.CustomerInfo.ICustomer)
            End Get
            Set(ByVal value As Global.CALNENIX.API.CustomerInfo.ICustomer)
                S.SetRelated(Me, "PrimaryEmployer", value)
            End Set
        End Property
        Private Property ICustomer_PrimaryJobTitle As String Implements Global.CALNENIX.API.CustomerInfo.ICustomer.PrimaryJobTitle
            Get
                Return S.Value(Of String)(Me, "PrimaryJobTitle")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "PrimaryJobTitle", value)
            End Set
        End Property
        Private Property ICustomer_PublishHomePhoneFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomer.PublishHomePhoneFlag
            Get
                Return S.Value(Of Boolean)(Me, "PublishHomePhoneFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "PublishHomePhoneFlag", value)
            End Set
        End Property
        Private Property ICustomer_PublishPrimaryEmailFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomer.PublishPrimaryEmailFlag
            Get
                Return S.Value(Of Boolean)(Me, "PublishPrimaryEmailFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "PublishPrimaryEmailFlag", value)
            End Set
        End Property
        Private Property ICustomer_PublishPrimaryFaxFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomer.PublishPrimaryFaxFlag
            Get
                Return S.Value(Of Boolean)(Me, "PublishPrimaryFaxFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "PublishPrimaryFaxFlag", value)
            End Set
        End Property
        Private Property ICustomer_PublishPrimaryPhoneFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomer.PublishPrimaryPhoneFlag
            Get
                Return S.Value(Of Boolean)(Me, "PublishPrimaryPhoneFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "PublishPrimaryPhoneFlag", value)
            End Set
        End Property
        Private Property ICustomer_PublishWorkPhoneFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomer.PublishWorkPhoneFlag
            Get
                Return S.Value(Of Boolean)(Me, "PublishWorkPhoneFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "PublishWorkPhoneFlag", value)
            End Set
        End Property
        Private Property ICustomer_RecordType As String Implements Global.CALNENIX.API.CustomerInfo.ICustomer.RecordType
            Get
                Return S.Value(Of String)(Me, "RecordType")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "RecordType", value)
            End Set
        End Property
        Private Property ICustomer_Relationships As Global.CALNENIX.API.CustomerInfo.ICustomerRelationships Implements Global.CALNENIX.API.CustomerInfo.ICustomer.Relationships
            Get
                Return CType(S.Children(Me, "Relationships", GetType(Global.CALNENIX.API.CustomerInfo.ICustomerRelationships)), Global.CALNENIX.API.CustomerInfo.ICustomerRelationships)
            End Get
            Set(ByVal value As Global.CALNENIX.API.CustomerInfo.ICustomerRelationships)
                S.SetRelated(Me, "Relationships", value)
            End Set
        End Property
        Private Property ICustomer_SSOCustomerToken As String Implements Global.CALNENIX.API.CustomerInfo.ICustomer.SSOCustomerToken
            Get
                Return S.Value(Of String)(Me, "SSOCustomerToken")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "SSOCustomerToken", value)
            End Set
        End Property
        Private Property ICustomer_SSOCustomerTokenNeeded As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomer.SSOCustomerTokenNeeded
            Get
                Return S.Value(Of Boolean)(Me, "SSOCustomerTokenNeeded")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "SSOCustomerTokenNeeded", value)
            End Set
        End Property
        Private Property ICustomer_SSONewCustomerChoosePassword As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomer.SSONewCustomerChoosePassword
            Get
                Return S.Value(Of Boolean)(Me, "SSONewCustomerChoosePassword")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "SSONewCustomerChoosePassword", value)
            End Set
        End Property
        Private Property ICustomer_SourceRow As Global.System.Data.DataRow Implements Global.CALNENIX.API.CustomerInfo.ICustomer.SourceRow
            Get
                Return Me.Row
            End Get
            Set(ByVal value As Global.System.Data.DataRow)
            End Set
        End Property
        Private Property ICustomer_SubCustomerId As Integer Implements Global.CALNENIX.API.CustomerInfo.ICustomer.SubCustomerId
            Get
                Return S.Value(Of Integer)(Me, "SubCustomerId")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "SubCustomerId", value)
            End Set
        End Property
        Private Property ICustomer_WebPassword As String Implements Global.CALNENIX.API.CustomerInfo.ICustomer.WebPassword
            Get
                Return S.Value(Of String)(Me, "WebPassword")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "WebPassword", value)
            End Set
        End Property
        Private Property ICustomer_WebUserID As String Implements Global.CALNENIX.API.CustomerInfo.ICustomer.WebUserID
            Get
                Return S.Value(Of String)(Me, "WebUserID")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "WebUserID", value)
            End Set
        End Property
        Private Function ICustomer_AddCreditCardOfRecord(ByVal p0 As Global.CALNENIX.API.CustomerInfo.ICreditCard) As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomer.AddCreditCardOfRecord
            Return S.Customer_AddCreditCardOfRecord(Me, p0)
        End Function
        Private Function ICustomer_CreateDefaultAddress() As Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail Implements Global.CALNENIX.API.CustomerInfo.ICustomer.CreateDefaultAddress
            Return S.Customer_CreateDefaultAddress(Me)
        End Function
        Private Function ICustomer_CreateRelationship(ByVal p0 As String, ByVal p1 As Integer, ByVal p2 As String, ByVal p3 As String, ByVal p4 As String, ByVal p5 As Object, ByVal p6 As Boolean) As Global.CALNENIX.API.CustomerInfo.ICustomerRelationship Implements Global.CALNENIX.API.CustomerInfo.ICustomer.CreateRelationship
            Return S.Customer_CreateRelationship(Me, p0, p1, p2, p3, p4, p5, p6)
        End Function
        Private Function ICustomer_DeleteCreditCardOfRecord(ByVal p0 As Long) As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomer.DeleteCreditCardOfRecord
            Return S.Customer_DeleteCreditCardOfRecord(Me, p0)
        End Function
        Private Function ICustomer_DeleteCustomerAddress(ByVal p0 As Long, ByVal p1 As String) As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomer.DeleteCustomerAddress
            Return S.Customer_DeleteCustomerAddress(Me, p0, p1)
        End Function
        Private Function ICustomer_DeleteRelatedDocument(ByVal p0 As Long) As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomer.DeleteRelatedDocument
            Return S.Customer_DeleteRelatedDocument(Me, p0)
        End Function
        Private Function ICustomer_GetAddressDetailArray(ByVal p0 As Long) As Global.CALNENIX.API.Core.IBusinessObject() Implements Global.CALNENIX.API.CustomerInfo.ICustomer.GetAddressDetailArray
            Return S.Customer_GetAddressDetailArray(Me, p0)
        End Function
        Private Function ICustomer_GetInvolvementInfo(ByVal p0 As Boolean) As Global.System.Data.DataSet Implements Global.CALNENIX.API.CustomerInfo.ICustomer.GetInvolvementInfo
            Return S.Customer_GetInvolvementInfo(Me, p0)
        End Function
        Private Function ICustomer_GetPotentialOneClickDuplicateCustomer() As String Implements Global.CALNENIX.API.CustomerInfo.ICustomer.GetPotentialOneClickDuplicateCustomer
            Return Nothing
        End Function
        Private Function ICustomer_GetSSOLoginManager() As Global.CALNENIX.SSOLoginManager Implements Global.CALNENIX.API.CustomerInfo.ICustomer.GetSSOLoginManager
            Return S.Customer_GetSSOLoginManager(Me)
        End Function
        Private Function ICustomer_ReplaceCreditCard(ByVal p0 As Long, ByVal p1 As Global.CALNENIX.API.CustomerInfo.ICreditCard) As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomer.ReplaceCreditCard
            Return S.Customer_ReplaceCreditCard(Me, p0, p1)
        End Function
        Private Function ICustomer_UpdateCreditCardOfRecord(ByVal p0 As Long, ByVal p1 As Global.CALNENIX.API.CustomerInfo.ICreditCard) As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomer.UpdateCreditCardOfRecord
            Return S.Customer_UpdateCreditCardOfRecord(Me, p0, p1)
        End Function
    End Class

    Partial Public Class CustomerActivities
        Implements Global.CALNENIX.API.CustomerInfo.ICustomerActivities
        Private ReadOnly Property ICustomerActivities_Item(ByVal index As Integer) As Global.CALNENIX.API.CustomerInfo.ICustomerActivity Implements Global.CALNENIX.API.CustomerInfo.ICustomerActivities.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.CustomerInfo.ICustomerActivity)
            End Get
        End Property
        Private Function ICustomerActivities_AddNew() As Global.CALNENIX.API.CustomerInfo.ICustomerActivity Implements Global.CALNENIX.API.CustomerInfo.ICustomerActivities.AddNew
            Return CType(S.AddNew(Me), Global.CALNENIX.API.CustomerInfo.ICustomerActivity)
        End Function
        Private Sub ICustomerActivities_Fill(ByVal ParamArray keys As Object()) Implements Global.CALNENIX.API.CustomerInfo.ICustomerActivities.Fill
            S.FillByKeys(Me, keys)
        End Sub
        Private Function ICustomerActivities_First() As Global.CALNENIX.API.CustomerInfo.ICustomerActivity Implements Global.CALNENIX.API.CustomerInfo.ICustomerActivities.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.CustomerInfo.ICustomerActivity)
        End Function
        Private Function ICustomerActivities_Save() As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerActivities.Save
            Return S.Save(Me)
        End Function
    End Class

    <Serializable()>
    Partial Public Class CustomerActivity
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.CustomerInfo.ICustomerActivity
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
        Private Property ICustomerActivity_ActivityCode As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.CustomerInfo.ICustomerActivity.ActivityCode
            Get
                Return S.Code(Me, "ActivityCode")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "ActivityCode", value)
            End Set
        End Property
        Private Property ICustomerActivity_ActivityDate As Date Implements Global.CALNENIX.API.CustomerInfo.ICustomerActivity.ActivityDate
            Get
                Return S.Value(Of Date)(Me, "ActivityDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "ActivityDate", value)
            End Set
        End Property
        Private Property ICustomerActivity_ActivityText As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerActivity.ActivityText
            Get
                Return S.Value(Of String)(Me, "ActivityText")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ActivityText", value)
            End Set
        End Property
        Private Property ICustomerActivity_CallTopicCode As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.CustomerInfo.ICustomerActivity.CallTopicCode
            Get
                Return S.Code(Me, "CallTopicCode")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "CallTopicCode", value)
            End Set
        End Property
        Private Property ICustomerActivity_CallTopicSubcode As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.CustomerInfo.ICustomerActivity.CallTopicSubcode
            Get
                Return S.Code(Me, "CallTopicSubcode")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "CallTopicSubcode", value)
            End Set
        End Property
        Private Property ICustomerActivity_CallTypeCode As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.CustomerInfo.ICustomerActivity.CallTypeCode
            Get
                Return S.Code(Me, "CallTypeCode")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "CallTypeCode", value)
            End Set
        End Property
        Private Property ICustomerActivity_CustomerActivityId As Long Implements Global.CALNENIX.API.CustomerInfo.ICustomerActivity.CustomerActivityId
            Get
                Return S.Value(Of Long)(Me, "CustomerActivityId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "CustomerActivityId", value)
            End Set
        End Property
        Private Property ICustomerActivity_MasterCustomerId As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerActivity.MasterCustomerId
            Get
                Return S.Value(Of String)(Me, "MasterCustomerId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "MasterCustomerId", value)
            End Set
        End Property
        Private Property ICustomerActivity_ParentActivityId As Long Implements Global.CALNENIX.API.CustomerInfo.ICustomerActivity.ParentActivityId
            Get
                Return S.Value(Of Long)(Me, "ParentActivityId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "ParentActivityId", value)
            End Set
        End Property
        Private Property ICustomerActivity_PersonContacted As Object Implements Global.CALNENIX.API.CustomerInfo.ICustomerActivity.PersonContacted
            Get
                Return S.Value(Of Object)(Me, "PersonContacted")
            End Get
            Set(ByVal value As Object)
                S.SetValue(Me, "PersonContacted", value)
            End Set
        End Property
        Private Property ICustomerActivity_PrivateContactFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerActivity.PrivateContactFlag
            Get
                Return S.Value(Of Boolean)(Me, "PrivateContactFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "PrivateContactFlag", value)
            End Set
        End Property
        Private Property ICustomerActivity_ResolvedFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerActivity.ResolvedFlag
            Get
                Return S.Value(Of Boolean)(Me, "ResolvedFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "ResolvedFlag", value)
            End Set
        End Property
        Private Property ICustomerActivity_StaffUserId As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.CustomerInfo.ICustomerActivity.StaffUserId
            Get
                Return S.Code(Me, "StaffUserId")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "StaffUserId", value)
            End Set
        End Property
        Private Property ICustomerActivity_SubCustomerId As Integer Implements Global.CALNENIX.API.CustomerInfo.ICustomerActivity.SubCustomerId
            Get
                Return S.Value(Of Integer)(Me, "SubCustomerId")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "SubCustomerId", value)
            End Set
        End Property
        Private Property ICustomerActivity_Subsystem As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.CustomerInfo.ICustomerActivity.Subsystem
            Get
                Return S.Code(Me, "Subsystem")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "Subsystem", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class CustomerAddress
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddress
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
        Private Property ICustomerAddress_Address1 As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddress.Address1
            Get
                Return S.Value(Of String)(Me, "Address1")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Address1", value)
            End Set
        End Property
        Private Property ICustomerAddress_Address2 As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddress.Address2
            Get
                Return S.Value(Of String)(Me, "Address2")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Address2", value)
            End Set
        End Property
        Private Property ICustomerAddress_Address3 As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddress.Address3
            Get
                Return S.Value(Of String)(Me, "Address3")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Address3", value)
            End Set
        End Property
        Private Property ICustomerAddress_Address4 As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddress.Address4
            Get
                Return S.Value(Of String)(Me, "Address4")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Address4", value)
            End Set
        End Property
        Private Property ICustomerAddress_AddressStatusCode As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddress.AddressStatusCode
            Get
                Return S.Code(Me, "AddressStatusCode")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "AddressStatusCode", value)
            End Set
        End Property
        Private Property ICustomerAddress_City As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddress.City
            Get
                Return S.Value(Of String)(Me, "City")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "City", value)
            End Set
        End Property
        Private Property ICustomerAddress_CountryCode As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddress.CountryCode
            Get
                Return S.Code(Me, "CountryCode")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "CountryCode", value)
            End Set
        End Property
        Private Property ICustomerAddress_CountryCodeString As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddress.CountryCodeString
            Get
                Return S.Value(Of String)(Me, "CountryCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CountryCodeString", value)
            End Set
        End Property
        Private Property ICustomerAddress_County As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddress.County
            Get
                Return S.Value(Of String)(Me, "County")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "County", value)
            End Set
        End Property
        Private Property ICustomerAddress_CustomerAddressId As Long Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddress.CustomerAddressId
            Get
                Return S.Value(Of Long)(Me, "CustomerAddressId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "CustomerAddressId", value)
            End Set
        End Property
        Private Property ICustomerAddress_Details As Global.CALNENIX.API.OrderInfo.IOrderDetails Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddress.Details
            Get
                Return CType(S.Children(Me, "Details", GetType(Global.CALNENIX.API.OrderInfo.IOrderDetails)), Global.CALNENIX.API.OrderInfo.IOrderDetails)
            End Get
            Set(ByVal value As Global.CALNENIX.API.OrderInfo.IOrderDetails)
                S.SetRelated(Me, "Details", value)
            End Set
        End Property
        Private Property ICustomerAddress_IsAddressValidated As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddress.IsAddressValidated
            Get
                Return S.Value(Of Boolean)(Me, "IsAddressValidated")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "IsAddressValidated", value)
            End Set
        End Property
        Private Property ICustomerAddress_IsAddressValidationAutoRespond As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddress.IsAddressValidationAutoRespond
            Get
                Return S.Value(Of Boolean)(Me, "IsAddressValidationAutoRespond")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "IsAddressValidationAutoRespond", value)
            End Set
        End Property
        Private Property ICustomerAddress_PostalCode As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddress.PostalCode
            Get
                Return S.Value(Of String)(Me, "PostalCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "PostalCode", value)
            End Set
        End Property
        Private Property ICustomerAddress_State As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddress.State
            Get
                Return S.Value(Of String)(Me, "State")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "State", value)
            End Set
        End Property
        Private Property ICustomerAddress_ValidationIssuesForMe As Global.CALNENIX.API.Core.Validation.IIssuesCollection Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddress.ValidationIssuesForMe
            Get
                Return S.Issues(Me)
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.Validation.IIssuesCollection)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class CustomerAddressDetail
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail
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
        Private Property ICustomerAddressDetail_Address As Global.CALNENIX.API.CustomerInfo.ICustomerAddress Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail.Address
            Get
                Return CType(S.Related(Me, "Address", GetType(Global.CALNENIX.API.CustomerInfo.ICustomerAddress)), Global.CALNENIX.API.CustomerInfo.ICustomerAddress)
            End Get
            Set(ByVal value As Global.CALNENIX.API.CustomerInfo.ICustomerAddress)
                S.SetRelated(Me, "Address", value)
            End Set
        End Property
        Private Property ICustomerAddressDetail_AddressLabelWithoutAddressTypeCode As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail.AddressLabelWithoutAddressTypeCode
            Get
                Return S.Value(Of String)(Me, "AddressLabelWithoutAddressTypeCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "AddressLabelWithoutAddressTypeCode", value)
            End Set
        End Property
        Private Property ICustomerAddressDetail_AddressLabelWithoutAddressTypeCodeAndStreet As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail.AddressLabelWithoutAddressTypeCodeAndStreet
            Get
                Return S.Value(Of String)(Me, "AddressLabelWithoutAddressTypeCodeAndStreet")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "AddressLabelWithoutAddressTypeCodeAndStreet", value)
            End Set
        End Property
        Private Property ICustomerAddressDetail_AddressStatusCode As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail.AddressStatusCode
            Get
                Return S.Code(Me, "AddressStatusCode")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "AddressStatusCode", value)
            End Set
        End Property
        Private Property ICustomerAddressDetail_AddressStatusCodeString As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail.AddressStatusCodeString
            Get
                Return S.Value(Of String)(Me, "AddressStatusCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "AddressStatusCodeString", value)
            End Set
        End Property
        Private Property ICustomerAddressDetail_AddressTypeCode As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail.AddressTypeCode
            Get
                Return S.Code(Me, "AddressTypeCode")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "AddressTypeCode", value)
            End Set
        End Property
        Private Property ICustomerAddressDetail_AddressTypeCodeString As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail.AddressTypeCodeString
            Get
                Return S.Value(Of String)(Me, "AddressTypeCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "AddressTypeCodeString", value)
            End Set
        End Property
        Private Property ICustomerAddressDetail_AttentionLine As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail.AttentionLine
            Get
                Return S.Value(Of String)(Me, "AttentionLine")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "AttentionLine", value)
            End Set
        End Property
        Private Property ICustomerAddressDetail_BillToFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail.BillToFlag
            Get
                Return S.Value(Of Boolean)(Me, "BillToFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "BillToFlag", value)
            End Set
        End Property
        Private Property ICustomerAddressDetail_CompanyMasterCustomer As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail.CompanyMasterCustomer
            Get
                Return S.Value(Of String)(Me, "CompanyMasterCustomer")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CompanyMasterCustomer", value)
            End Set
        End Property
        Private Property ICustomerAddressDetail_CompanyName As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail.CompanyName
            Get
                Return S.Value(Of String)(Me, "CompanyName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CompanyName", value)
            End Set
        End Property
        Private Property ICustomerAddressDetail_CompanySubCustomer As Integer Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail.CompanySubCustomer
            Get
                Return S.Value(Of Integer)(Me, "CompanySubCustomer")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "CompanySubCustomer", value)
            End Set
        End Property
        Private Property ICustomerAddressDetail_ConfidentialFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail.ConfidentialFlag
            Get
                Return S.Value(Of Boolean)(Me, "ConfidentialFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "ConfidentialFlag", value)
            End Set
        End Property
        Private Property ICustomerAddressDetail_CreateCorporateRelationshipFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail.CreateCorporateRelationshipFlag
            Get
                Return S.Value(Of Boolean)(Me, "CreateCorporateRelationshipFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "CreateCorporateRelationshipFlag", value)
            End Set
        End Property
        Private Property ICustomerAddressDetail_CustomerAddressId As Long Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail.CustomerAddressId
            Get
                Return S.Value(Of Long)(Me, "CustomerAddressId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "CustomerAddressId", value)
            End Set
        End Property
        Private Property ICustomerAddressDetail_DirectoryFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail.DirectoryFlag
            Get
                Return S.Value(Of Boolean)(Me, "DirectoryFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "DirectoryFlag", value)
            End Set
        End Property
        Private Property ICustomerAddressDetail_FormattedDetail As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail.FormattedDetail
            Get
                Return S.Value(Of String)(Me, "FormattedDetail")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "FormattedDetail", value)
            End Set
        End Property
        Private Property ICustomerAddressDetail_IsAddressLinked As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail.IsAddressLinked
            Get
                Return S.Value(Of Boolean)(Me, "IsAddressLinked")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "IsAddressLinked", value)
            End Set
        End Property
        Private Property ICustomerAddressDetail_JobTitle As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail.JobTitle
            Get
                Return S.Value(Of String)(Me, "JobTitle")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "JobTitle", value)
            End Set
        End Property
        Private Property ICustomerAddressDetail_LabelName As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail.LabelName
            Get
                Return S.Value(Of String)(Me, "LabelName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "LabelName", value)
            End Set
        End Property
        Private Property ICustomerAddressDetail_MailStop As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail.MailStop
            Get
                Return S.Value(Of String)(Me, "MailStop")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "MailStop", value)
            End Set
        End Property
        Private Property ICustomerAddressDetail_ManualBadStatusFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail.ManualBadStatusFlag
            Get
                Return S.Value(Of Boolean)(Me, "ManualBadStatusFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "ManualBadStatusFlag", value)
            End Set
        End Property
        Private Property ICustomerAddressDetail_PersonalLine As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail.PersonalLine
            Get
                Return S.Value(Of String)(Me, "PersonalLine")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "PersonalLine", value)
            End Set
        End Property
        Private Property ICustomerAddressDetail_PrioritySeq As Integer Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail.PrioritySeq
            Get
                Return S.Value(Of Integer)(Me, "PrioritySeq")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "PrioritySeq", value)
            End Set
        End Property
        Private Property ICustomerAddressDetail_RecurFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail.RecurFlag
            Get
                Return S.Value(Of Boolean)(Me, "RecurFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "RecurFlag", value)
            End Set
        End Property
        Private Property ICustomerAddressDetail_SeasonalEndDate As Date Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail.SeasonalEndDate
            Get
                Return S.Value(Of Date)(Me, "SeasonalEndDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "SeasonalEndDate", value)
            End Set
        End Property
        Private Property ICustomerAddressDetail_SeasonalStartDate As Date Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail.SeasonalStartDate
            Get
                Return S.Value(Of Date)(Me, "SeasonalStartDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "SeasonalStartDate", value)
            End Set
        End Property
        Private Property ICustomerAddressDetail_ShipToFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail.ShipToFlag
            Get
                Return S.Value(Of Boolean)(Me, "ShipToFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "ShipToFlag", value)
            End Set
        End Property
        Private Property ICustomerAddressDetail_WebMobileDirectory As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail.WebMobileDirectory
            Get
                Return S.Value(Of Boolean)(Me, "WebMobileDirectory")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "WebMobileDirectory", value)
            End Set
        End Property
        Private Sub ICustomerAddressDetail_LinkAddress(ByVal p0 As String, ByVal p1 As Integer, ByVal p2 As String, ByVal p3 As String, ByVal p4 As String, ByVal p5 As Long) Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail.LinkAddress
            S.CustomerAddressDetail_LinkAddress(Me, p0, p1, p2, p3, p4, p5)
        End Sub
        Private Function ICustomerAddressDetail_MakeAddressBad() As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail.MakeAddressBad
            Return S.CustomerAddressDetail_MakeAddressBad(Me)
        End Function
        Private Sub ICustomerAddressDetail_MakeAddressPrimary() Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail.MakeAddressPrimary
            S.CustomerAddressDetail_MakeAddressPrimary(Me)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class CustomerAddressDetails
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetails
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
        Private ReadOnly Property ICustomerAddressDetails_Item(ByVal index As Integer) As Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetails.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail)
            End Get
        End Property
        Private Sub ICustomerAddressDetails_Fill(ByVal ParamArray keys As Object()) Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetails.Fill
            S.FillByKeys(Me, keys)
        End Sub
        Private Function ICustomerAddressDetails_FindObject(ByVal p0 As Object, Optional ByVal p1 As Nullable(Of Long) = Nothing) As Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetails.FindObject
            Return CType(S.FindObject(Me, p0, p1), Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail)
        End Function
        Private Function ICustomerAddressDetails_First() As Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetails.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetail)
        End Function
        Private Function ICustomerAddressDetails_Save() As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddressDetails.Save
            Return S.Save(Me)
        End Function
    End Class

    <Serializable()>
    Partial Public Class CustomerAddresses
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddresses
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
        Private ReadOnly Property ICustomerAddresses_Item(ByVal index As Integer) As Global.CALNENIX.API.CustomerInfo.ICustomerAddress Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddresses.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.CustomerInfo.ICustomerAddress)
            End Get
        End Property
        Private Sub ICustomerAddresses_Add(ByVal p0 As Global.CALNENIX.API.CustomerInfo.ICustomerAddress) Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddresses.Add
            S.CustomerAddresses_Add(Me, p0)
        End Sub
        Private Function ICustomerAddresses_First() As Global.CALNENIX.API.CustomerInfo.ICustomerAddress Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddresses.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.CustomerInfo.ICustomerAddress)
        End Function
        Private Sub ICustomerAddresses_Validate() Implements Global.CALNENIX.API.CustomerInfo.ICustomerAddresses.Validate
            S.IsValid(Me)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class CustomerAuditDefault
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.CustomerInfo.ICustomerAuditDefault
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
        Private Property ICustomerAuditDefault_CompanySizeCodeString As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerAuditDefault.CompanySizeCodeString
            Get
                Return S.Value(Of String)(Me, "CompanySizeCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CompanySizeCodeString", value)
            End Set
        End Property
        Private Property ICustomerAuditDefault_IndustryCodeString As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerAuditDefault.IndustryCodeString
            Get
                Return S.Value(Of String)(Me, "IndustryCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "IndustryCodeString", value)
            End Set
        End Property
        Private Property ICustomerAuditDefault_JobFunctionCodeString As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerAuditDefault.JobFunctionCodeString
            Get
                Return S.Value(Of String)(Me, "JobFunctionCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "JobFunctionCodeString", value)
            End Set
        End Property
        Private Property ICustomerAuditDefault_JobTitleCodeString As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerAuditDefault.JobTitleCodeString
            Get
                Return S.Value(Of String)(Me, "JobTitleCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "JobTitleCodeString", value)
            End Set
        End Property
        Private Property ICustomerAuditDefault_MasterCustomerId As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerAuditDefault.MasterCustomerId
            Get
                Return S.Value(Of String)(Me, "MasterCustomerId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "MasterCustomerId", value)
            End Set
        End Property
        Private Property ICustomerAuditDefault_PersonalInfo As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerAuditDefault.PersonalInfo
            Get
                Return S.Value(Of String)(Me, "PersonalInfo")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "PersonalInfo", value)
            End Set
        End Property
        Private Property ICustomerAuditDefault_QualificationBatch As Object Implements Global.CALNENIX.API.CustomerInfo.ICustomerAuditDefault.QualificationBatch
            Get
                Return S.Value(Of Object)(Me, "QualificationBatch")
            End Get
            Set(ByVal value As Object)
                S.SetValue(Me, "QualificationBatch", value)
            End Set
        End Property
        Private Property ICustomerAuditDefault_QualificationDate As Date Implements Global.CALNENIX.API.CustomerInfo.ICustomerAuditDefault.QualificationDate
            Get
                Return S.Value(Of Date)(Me, "QualificationDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "QualificationDate", value)
            End Set
        End Property
        Private Property ICustomerAuditDefault_ResponderName As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerAuditDefault.ResponderName
            Get
                Return S.Value(Of String)(Me, "ResponderName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ResponderName", value)
            End Set
        End Property
        Private Property ICustomerAuditDefault_SicCodeString As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerAuditDefault.SicCodeString
            Get
                Return S.Value(Of String)(Me, "SicCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "SicCodeString", value)
            End Set
        End Property
        Private Property ICustomerAuditDefault_SubCustomerId As Integer Implements Global.CALNENIX.API.CustomerInfo.ICustomerAuditDefault.SubCustomerId
            Get
                Return S.Value(Of Integer)(Me, "SubCustomerId")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "SubCustomerId", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class CustomerAuditDefaults
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.CustomerInfo.ICustomerAuditDefaults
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
        Private ReadOnly Property ICustomerAuditDefaults_Item(ByVal index As Integer) As Global.CALNENIX.API.CustomerInfo.ICustomerAuditDefault Implements Global.CALNENIX.API.CustomerInfo.ICustomerAuditDefaults.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.CustomerInfo.ICustomerAuditDefault)
            End Get
        End Property
        Private Function ICustomerAuditDefaults_AddNew() As Global.CALNENIX.API.CustomerInfo.ICustomerAuditDefault Implements Global.CALNENIX.API.CustomerInfo.ICustomerAuditDefaults.AddNew
            Return CType(S.AddNew(Me), Global.CALNENIX.API.CustomerInfo.ICustomerAuditDefault)
        End Function
        Private Sub ICustomerAuditDefaults_Fill(ByVal ParamArray keys As Object()) Implements Global.CALNENIX.API.CustomerInfo.ICustomerAuditDefaults.Fill
            S.FillByKeys(Me, keys)
        End Sub
        Private Function ICustomerAuditDefaults_First() As Global.CALNENIX.API.CustomerInfo.ICustomerAuditDefault Implements Global.CALNENIX.API.CustomerInfo.ICustomerAuditDefaults.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.CustomerInfo.ICustomerAuditDefault)
        End Function
        Private Function ICustomerAuditDefaults_Save() As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerAuditDefaults.Save
            Return S.Save(Me)
        End Function
    End Class

    <Serializable()>
    Partial Public Class CustomerCommunication
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.CustomerInfo.ICustomerCommunication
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
        Private Property ICustomerCommunication_ActiveFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerCommunication.ActiveFlag
            Get
                Return S.Value(Of Boolean)(Me, "ActiveFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "ActiveFlag", value)
            End Set
        End Property
        Private Property ICustomerCommunication_CommLocationCode As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.CustomerInfo.ICustomerCommunication.CommLocationCode
            Get
                Return S.Code(Me, "CommLocationCode")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "CommLocationCode", value)
            End Set
        End Property
        Private Property ICustomerCommunication_CommLocationCodeString As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerCommunication.CommLocationCodeString
            Get
                Return S.Value(Of String)(Me, "CommLocationCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CommLocationCodeString", value)
            End Set
        End Property
        Private Property ICustomerCommunication_CommTypeCode As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.CustomerInfo.ICustomerCommunication.CommTypeCode
            Get
                Return S.Code(Me, "CommTypeCode")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "CommTypeCode", value)
            End Set
        End Property
        Private Property ICustomerCommunication_CommTypeCodeString As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerCommunication.CommTypeCodeString
            Get
                Return S.Value(Of String)(Me, "CommTypeCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CommTypeCodeString", value)
            End Set
        End Property
        Private Property ICustomerCommunication_Comments As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerCommunication.Comments
            Get
                Return S.Value(Of String)(Me, "Comments")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Comments", value)
            End Set
        End Property
        Private Property ICustomerCommunication_CountryCode As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerCommunication.CountryCode
            Get
                Return S.Value(Of String)(Me, "CountryCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CountryCode", value)
            End Set
        End Property
        Private Property ICustomerCommunication_DoNotCallDate As Date Implements Global.CALNENIX.API.CustomerInfo.ICustomerCommunication.DoNotCallDate
            Get
                Return S.Value(Of Date)(Me, "DoNotCallDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "DoNotCallDate", value)
            End Set
        End Property
        Private Property ICustomerCommunication_DoNotCallFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerCommunication.DoNotCallFlag
            Get
                Return S.Value(Of Boolean)(Me, "DoNotCallFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "DoNotCallFlag", value)
            End Set
        End Property
        Private Property ICustomerCommunication_FormattedPhoneAddress As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerCommunication.FormattedPhoneAddress
            Get
                Return S.Value(Of String)(Me, "FormattedPhoneAddress")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "FormattedPhoneAddress", value)
            End Set
        End Property
        Private Property ICustomerCommunication_IsNewObjectFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerCommunication.IsNewObjectFlag
            Get
                Return S.IsNew(Me)
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "IsNewObjectFlag", value)
            End Set
        End Property
        Private Property ICustomerCommunication_PhoneAreaCode As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerCommunication.PhoneAreaCode
            Get
                Return S.Value(Of String)(Me, "PhoneAreaCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "PhoneAreaCode", value)
            End Set
        End Property
        Private Property ICustomerCommunication_PhoneCountryCode As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerCommunication.PhoneCountryCode
            Get
                Return S.Value(Of String)(Me, "PhoneCountryCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "PhoneCountryCode", value)
            End Set
        End Property
        Private Property ICustomerCommunication_PhoneExtension As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerCommunication.PhoneExtension
            Get
                Return S.Value(Of String)(Me, "PhoneExtension")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "PhoneExtension", value)
            End Set
        End Property
        Private Property ICustomerCommunication_PhoneNumber As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerCommunication.PhoneNumber
            Get
                Return S.Value(Of String)(Me, "PhoneNumber")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "PhoneNumber", value)
            End Set
        End Property
        Private Property ICustomerCommunication_PrimaryFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerCommunication.PrimaryFlag
            Get
                Return S.Value(Of Boolean)(Me, "PrimaryFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "PrimaryFlag", value)
            End Set
        End Property
        Private Property ICustomerCommunication_PublishFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerCommunication.PublishFlag
            Get
                Return S.Value(Of Boolean)(Me, "PublishFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "PublishFlag", value)
            End Set
        End Property
        Private Property ICustomerCommunication_SearchPhoneAddress As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerCommunication.SearchPhoneAddress
            Get
                Return S.Value(Of String)(Me, "SearchPhoneAddress")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "SearchPhoneAddress", value)
            End Set
        End Property
        Private Property ICustomerCommunication_UseForDigitalSubscriptionFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerCommunication.UseForDigitalSubscriptionFlag
            Get
                Return S.Value(Of Boolean)(Me, "UseForDigitalSubscriptionFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "UseForDigitalSubscriptionFlag", value)
            End Set
        End Property
        Private Property ICustomerCommunication_ValidationIssues As Global.CALNENIX.API.Core.Validation.IIssuesCollection Implements Global.CALNENIX.API.CustomerInfo.ICustomerCommunication.ValidationIssues
            Get
                Return S.Issues(Me)
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.Validation.IIssuesCollection)
            End Set
        End Property
        Private Property ICustomerCommunication_WebMobileDirectory As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerCommunication.WebMobileDirectory
            Get
                Return S.Value(Of Boolean)(Me, "WebMobileDirectory")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "WebMobileDirectory", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class CustomerCommunications
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.CustomerInfo.ICustomerCommunications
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
        Private ReadOnly Property ICustomerCommunications_Item(ByVal index As Integer) As Global.CALNENIX.API.CustomerInfo.ICustomerCommunication Implements Global.CALNENIX.API.CustomerInfo.ICustomerCommunications.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.CustomerInfo.ICustomerCommunication)
            End Get
        End Property
        Private Function ICustomerCommunications_AddNew() As Global.CALNENIX.API.CustomerInfo.ICustomerCommunication Implements Global.CALNENIX.API.CustomerInfo.ICustomerCommunications.AddNew
            Return CType(S.AddNew(Me), Global.CALNENIX.API.CustomerInfo.ICustomerCommunication)
        End Function
        Private Function ICustomerCommunications_FindObject(ByVal p0 As Global.System.Collections.Specialized.ListDictionary) As Global.CALNENIX.API.CustomerInfo.ICustomerCommunication Implements Global.CALNENIX.API.CustomerInfo.ICustomerCommunications.FindObject
            Return CType(S.FindObject(Me, p0), Global.CALNENIX.API.CustomerInfo.ICustomerCommunication)
        End Function
        Private Function ICustomerCommunications_First() As Global.CALNENIX.API.CustomerInfo.ICustomerCommunication Implements Global.CALNENIX.API.CustomerInfo.ICustomerCommunications.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.CustomerInfo.ICustomerCommunication)
        End Function
        Private Sub ICustomerCommunications_Remove(ByVal p0 As Global.CALNENIX.API.CustomerInfo.ICustomerCommunication) Implements Global.CALNENIX.API.CustomerInfo.ICustomerCommunications.Remove
            S.Remove(Me, p0)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class CustomerCreditCard
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.CustomerInfo.ICustomerCreditCard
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
        Private Property ICustomerCreditCard_CCAddress1 As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerCreditCard.CCAddress1
            Get
                Return S.Value(Of String)(Me, "CCAddress1")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CCAddress1", value)
            End Set
        End Property
        Private Property ICustomerCreditCard_CCCity As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerCreditCard.CCCity
            Get
                Return S.Value(Of String)(Me, "CCCity")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CCCity", value)
            End Set
        End Property
        Private Property ICustomerCreditCard_CCCountryCode As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerCreditCard.CCCountryCode
            Get
                Return S.Value(Of String)(Me, "CCCountryCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CCCountryCode", value)
            End Set
        End Property
        Private Property ICustomerCreditCard_CCExpirationDate As Date Implements Global.CALNENIX.API.CustomerInfo.ICustomerCreditCard.CCExpirationDate
            Get
                Return S.Value(Of Date)(Me, "CCExpirationDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "CCExpirationDate", value)
            End Set
        End Property
        Private Property ICustomerCreditCard_CCName As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerCreditCard.CCName
            Get
                Return S.Value(Of String)(Me, "CCName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CCName", value)
            End Set
        End Property
        Private Property ICustomerCreditCard_CCPostalCode As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerCreditCard.CCPostalCode
            Get
                Return S.Value(Of String)(Me, "CCPostalCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CCPostalCode", value)
            End Set
        End Property
        Private Property ICustomerCreditCard_CCReferenceDecrypted As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerCreditCard.CCReferenceDecrypted
            Get
                Return S.Value(Of String)(Me, "CCReferenceDecrypted")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CCReferenceDecrypted", value)
            End Set
        End Property
        Private Property ICustomerCreditCard_CCState As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerCreditCard.CCState
            Get
                Return S.Value(Of String)(Me, "CCState")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CCState", value)
            End Set
        End Property
        Private Property ICustomerCreditCard_Cvv2Number As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerCreditCard.Cvv2Number
            Get
                Return S.Value(Of String)(Me, "Cvv2Number")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Cvv2Number", value)
            End Set
        End Property
        Private Property ICustomerCreditCard_MasterCustomerId As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerCreditCard.MasterCustomerId
            Get
                Return S.Value(Of String)(Me, "MasterCustomerId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "MasterCustomerId", value)
            End Set
        End Property
        Private Property ICustomerCreditCard_ReceiptTypeCodeString As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerCreditCard.ReceiptTypeCodeString
            Get
                Return S.Value(Of String)(Me, "ReceiptTypeCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ReceiptTypeCodeString", value)
            End Set
        End Property
        Private Property ICustomerCreditCard_SubCustomerId As Integer Implements Global.CALNENIX.API.CustomerInfo.ICustomerCreditCard.SubCustomerId
            Get
                Return S.Value(Of Integer)(Me, "SubCustomerId")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "SubCustomerId", value)
            End Set
        End Property
        Private Property ICustomerCreditCard_ValidationIssues As Global.CALNENIX.API.Core.Validation.IIssuesCollection Implements Global.CALNENIX.API.CustomerInfo.ICustomerCreditCard.ValidationIssues
            Get
                Return S.Issues(Me)
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.Validation.IIssuesCollection)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class CustomerCreditCards
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.CustomerInfo.ICustomerCreditCards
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
        Private ReadOnly Property ICustomerCreditCards_Item(ByVal index As Integer) As Global.CALNENIX.API.CustomerInfo.ICustomerCreditCard Implements Global.CALNENIX.API.CustomerInfo.ICustomerCreditCards.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.CustomerInfo.ICustomerCreditCard)
            End Get
        End Property
        Private Property ICustomerCreditCards_AddModOperatorAlias As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerCreditCards.AddModOperatorAlias
            Get
                Return S.Extra(Of String)(Me, "AddModOperatorAlias")
            End Get
            Set(ByVal value As String)
                S.SetExtra(Me, "AddModOperatorAlias", value)
            End Set
        End Property
        Private Property ICustomerCreditCards_BusinessContext As Global.CALNENIX.API.CustomerInfo.IBusinessContext Implements Global.CALNENIX.API.CustomerInfo.ICustomerCreditCards.BusinessContext
            Get
                Return S.CollectionContext(Me)
            End Get
            Set(ByVal value As Global.CALNENIX.API.CustomerInfo.IBusinessContext)
                S.SetRelated(Me, "BusinessContext", value)
            End Set
        End Property
        Private Property ICustomerCreditCards_EnableIncrementalDataLoad As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerCreditCards.EnableIncrementalDataLoad
            Get
                Return S.Extra(Of Boolean)(Me, "EnableIncrementalDataLoad")
            End Get
            Set(ByVal value As Boolean)
                S.SetExtra(Me, "EnableIncrementalDataLoad", value)
            End Set
        End Property
        Private Function ICustomerCreditCards_AddNew() As Global.CALNENIX.API.CustomerInfo.ICustomerCreditCard Implements Global.CALNENIX.API.CustomerInfo.ICustomerCreditCards.AddNew
            Return CType(S.AddNew(Me), Global.CALNENIX.API.CustomerInfo.ICustomerCreditCard)
        End Function
        Private Sub ICustomerCreditCards_Fill(ByVal ParamArray keys As Object()) Implements Global.CALNENIX.API.CustomerInfo.ICustomerCreditCards.Fill
            S.FillByKeys(Me, keys)
        End Sub
        Private Function ICustomerCreditCards_First() As Global.CALNENIX.API.CustomerInfo.ICustomerCreditCard Implements Global.CALNENIX.API.CustomerInfo.ICustomerCreditCards.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.CustomerInfo.ICustomerCreditCard)
        End Function
        Private Sub ICustomerCreditCards_RemoveAt(ByVal p0 As Integer) Implements Global.CALNENIX.API.CustomerInfo.ICustomerCreditCards.RemoveAt
            S.RemoveAt(Me, p0)
        End Sub
        Private Function ICustomerCreditCards_Save() As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerCreditCards.Save
            Return S.Save(Me)
        End Function
    End Class

    <Serializable()>
    Partial Public Class CustomerPhoneStructure
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.CustomerInfo.ICustomerPhoneStructure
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
        Private Property ICustomerPhoneStructure_MaxLength As Integer Implements Global.CALNENIX.API.CustomerInfo.ICustomerPhoneStructure.MaxLength
            Get
                Return S.Value(Of Integer)(Me, "MaxLength")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "MaxLength", value)
            End Set
        End Property
        Private Property ICustomerPhoneStructure_MinLength As Integer Implements Global.CALNENIX.API.CustomerInfo.ICustomerPhoneStructure.MinLength
            Get
                Return S.Value(Of Integer)(Me, "MinLength")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "MinLength", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class CustomerPhoneStructures
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.CustomerInfo.ICustomerPhoneStructures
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
        Private ReadOnly Property ICustomerPhoneStructures_Item(ByVal index As Integer) As Global.CALNENIX.API.CustomerInfo.ICustomerPhoneStructure Implements Global.CALNENIX.API.CustomerInfo.ICustomerPhoneStructures.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.CustomerInfo.ICustomerPhoneStructure)
            End Get
        End Property
        Private Function ICustomerPhoneStructures_FindObject(ByVal p0 As String, ByVal p1 As String) As Global.CALNENIX.API.CustomerInfo.ICustomerPhoneStructure Implements Global.CALNENIX.API.CustomerInfo.ICustomerPhoneStructures.FindObject
            Return CType(S.FindObject(Me, p0, p1), Global.CALNENIX.API.CustomerInfo.ICustomerPhoneStructure)
        End Function
        Private Function ICustomerPhoneStructures_First() As Global.CALNENIX.API.CustomerInfo.ICustomerPhoneStructure Implements Global.CALNENIX.API.CustomerInfo.ICustomerPhoneStructures.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.CustomerInfo.ICustomerPhoneStructure)
        End Function
    End Class

    <Serializable()>
    Partial Public Class CustomerRelationship
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.CustomerInfo.ICustomerRelationship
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
        Private Property ICustomerRelationship_ActiveFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerRelationship.ActiveFlag
            Get
                Return S.Value(Of Boolean)(Me, "ActiveFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "ActiveFlag", value)
            End Set
        End Property
        Private Property ICustomerRelationship_BeginDate As Date Implements Global.CALNENIX.API.CustomerInfo.ICustomerRelationship.BeginDate
            Get
                Return S.Value(Of Date)(Me, "BeginDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "BeginDate", value)
            End Set
        End Property
        Private Property ICustomerRelationship_EndDate As Date Implements Global.CALNENIX.API.CustomerInfo.ICustomerRelationship.EndDate
            Get
                Return S.Value(Of Date)(Me, "EndDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "EndDate", value)
            End Set
        End Property
        Private Property ICustomerRelationship_PrimaryContactFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerRelationship.PrimaryContactFlag
            Get
                Return S.Value(Of Boolean)(Me, "PrimaryContactFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "PrimaryContactFlag", value)
            End Set
        End Property
        Private Property ICustomerRelationship_PrimaryEmployerFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerRelationship.PrimaryEmployerFlag
            Get
                Return S.Value(Of Boolean)(Me, "PrimaryEmployerFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "PrimaryEmployerFlag", value)
            End Set
        End Property
        Private Property ICustomerRelationship_ReciprocalCode As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.CustomerInfo.ICustomerRelationship.ReciprocalCode
            Get
                Return S.Code(Me, "ReciprocalCode")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "ReciprocalCode", value)
            End Set
        End Property
        Private Property ICustomerRelationship_ReciprocalCodeString As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerRelationship.ReciprocalCodeString
            Get
                Return S.Value(Of String)(Me, "ReciprocalCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ReciprocalCodeString", value)
            End Set
        End Property
        Private Property ICustomerRelationship_RelatedMasterCustomerId As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerRelationship.RelatedMasterCustomerId
            Get
                Return S.Value(Of String)(Me, "RelatedMasterCustomerId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "RelatedMasterCustomerId", value)
            End Set
        End Property
        Private Property ICustomerRelationship_RelatedName As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerRelationship.RelatedName
            Get
                Return S.Value(Of String)(Me, "RelatedName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "RelatedName", value)
            End Set
        End Property
        Private Property ICustomerRelationship_RelatedSubCustomerId As Integer Implements Global.CALNENIX.API.CustomerInfo.ICustomerRelationship.RelatedSubCustomerId
            Get
                Return S.Value(Of Integer)(Me, "RelatedSubCustomerId")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "RelatedSubCustomerId", value)
            End Set
        End Property
        Private Property ICustomerRelationship_RelationshipCodeString As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerRelationship.RelationshipCodeString
            Get
                Return S.Value(Of String)(Me, "RelationshipCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "RelationshipCodeString", value)
            End Set
        End Property
        Private Property ICustomerRelationship_RelationshipTypeString As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerRelationship.RelationshipTypeString
            Get
                Return S.Value(Of String)(Me, "RelationshipTypeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "RelationshipTypeString", value)
            End Set
        End Property
        Private Property ICustomerRelationship_SubCustomerId As Integer Implements Global.CALNENIX.API.CustomerInfo.ICustomerRelationship.SubCustomerId
            Get
                Return S.Value(Of Integer)(Me, "SubCustomerId")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "SubCustomerId", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class CustomerRelationships
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.CustomerInfo.ICustomerRelationships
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
        Private ReadOnly Property ICustomerRelationships_Item(ByVal index As Integer) As Global.CALNENIX.API.CustomerInfo.ICustomerRelationship Implements Global.CALNENIX.API.CustomerInfo.ICustomerRelationships.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.CustomerInfo.ICustomerRelationship)
            End Get
        End Property
        Private Function ICustomerRelationships_AddNew() As Global.CALNENIX.API.CustomerInfo.ICustomerRelationship Implements Global.CALNENIX.API.CustomerInfo.ICustomerRelationships.AddNew
            Return CType(S.AddNew(Me), Global.CALNENIX.API.CustomerInfo.ICustomerRelationship)
        End Function
        Private Sub ICustomerRelationships_Fill(ByVal ParamArray keys As Object()) Implements Global.CALNENIX.API.CustomerInfo.ICustomerRelationships.Fill
            S.FillByKeys(Me, keys)
        End Sub
        Private Function ICustomerRelationships_First() As Global.CALNENIX.API.CustomerInfo.ICustomerRelationship Implements Global.CALNENIX.API.CustomerInfo.ICustomerRelationships.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.CustomerInfo.ICustomerRelationship)
        End Function
    End Class

    <Serializable()>
    Partial Public Class CustomerSegmentControl
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.CustomerInfo.ICustomerSegmentControl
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
        Private Property ICustomerSegmentControl_CanAddMemberFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerSegmentControl.CanAddMemberFlag
            Get
                Return S.Value(Of Boolean)(Me, "CanAddMemberFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "CanAddMemberFlag", value)
            End Set
        End Property
        Private Property ICustomerSegmentControl_CanAssignGroupManager As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerSegmentControl.CanAssignGroupManager
            Get
                Return S.Value(Of Boolean)(Me, "CanAssignGroupManager")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "CanAssignGroupManager", value)
            End Set
        End Property
        Private Property ICustomerSegmentControl_CanEditSegmentOwnerFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerSegmentControl.CanEditSegmentOwnerFlag
            Get
                Return S.Value(Of Boolean)(Me, "CanEditSegmentOwnerFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "CanEditSegmentOwnerFlag", value)
            End Set
        End Property
        Private Property ICustomerSegmentControl_CanPlaceOrderFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerSegmentControl.CanPlaceOrderFlag
            Get
                Return S.Value(Of Boolean)(Me, "CanPlaceOrderFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "CanPlaceOrderFlag", value)
            End Set
        End Property
        Private Property ICustomerSegmentControl_CanRemoveMemberFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerSegmentControl.CanRemoveMemberFlag
            Get
                Return S.Value(Of Boolean)(Me, "CanRemoveMemberFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "CanRemoveMemberFlag", value)
            End Set
        End Property
        Private Property ICustomerSegmentControl_MasterCustomerId As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerSegmentControl.MasterCustomerId
            Get
                Return S.Value(Of String)(Me, "MasterCustomerId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "MasterCustomerId", value)
            End Set
        End Property
        Private Property ICustomerSegmentControl_OrganizationId As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerSegmentControl.OrganizationId
            Get
                Return S.Value(Of String)(Me, "OrganizationId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "OrganizationId", value)
            End Set
        End Property
        Private Property ICustomerSegmentControl_OrganizationUnitId As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerSegmentControl.OrganizationUnitId
            Get
                Return S.Value(Of String)(Me, "OrganizationUnitId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "OrganizationUnitId", value)
            End Set
        End Property
        Private Property ICustomerSegmentControl_ReadOnlyFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerSegmentControl.ReadOnlyFlag
            Get
                Return S.Value(Of Boolean)(Me, "ReadOnlyFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "ReadOnlyFlag", value)
            End Set
        End Property
        Private Property ICustomerSegmentControl_SegmentControlFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerSegmentControl.SegmentControlFlag
            Get
                Return S.Value(Of Boolean)(Me, "SegmentControlFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "SegmentControlFlag", value)
            End Set
        End Property
        Private Property ICustomerSegmentControl_SegmentQualifier1 As Object Implements Global.CALNENIX.API.CustomerInfo.ICustomerSegmentControl.SegmentQualifier1
            Get
                Return S.Value(Of Object)(Me, "SegmentQualifier1")
            End Get
            Set(ByVal value As Object)
                S.SetValue(Me, "SegmentQualifier1", value)
            End Set
        End Property
        Private Property ICustomerSegmentControl_SegmentQualifier2 As Object Implements Global.CALNENIX.API.CustomerInfo.ICustomerSegmentControl.SegmentQualifier2
            Get
                Return S.Value(Of Object)(Me, "SegmentQualifier2")
            End Get
            Set(ByVal value As Object)
                S.SetValue(Me, "SegmentQualifier2", value)
            End Set
        End Property
        Private Property ICustomerSegmentControl_SegmentRuleCodeString As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerSegmentControl.SegmentRuleCodeString
            Get
                Return S.Value(Of String)(Me, "SegmentRuleCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "SegmentRuleCodeString", value)
            End Set
        End Property
        Private Property ICustomerSegmentControl_SubCustomerId As Integer Implements Global.CALNENIX.API.CustomerInfo.ICustomerSegmentControl.SubCustomerId
            Get
                Return S.Value(Of Integer)(Me, "SubCustomerId")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "SubCustomerId", value)
            End Set
        End Property
        Private Property ICustomerSegmentControl_UserId As String Implements Global.CALNENIX.API.CustomerInfo.ICustomerSegmentControl.UserId
            Get
                Return S.Value(Of String)(Me, "UserId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "UserId", value)
            End Set
        End Property
        Private Property ICustomerSegmentControl_WebSegmentControlFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomerSegmentControl.WebSegmentControlFlag
            Get
                Return S.Value(Of Boolean)(Me, "WebSegmentControlFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "WebSegmentControlFlag", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class CustomerSegmentControls
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.CustomerInfo.ICustomerSegmentControls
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
        Private ReadOnly Property ICustomerSegmentControls_Item(ByVal index As Integer) As Global.CALNENIX.API.CustomerInfo.ICustomerSegmentControl Implements Global.CALNENIX.API.CustomerInfo.ICustomerSegmentControls.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.CustomerInfo.ICustomerSegmentControl)
            End Get
        End Property
        Private ReadOnly Property ICustomerSegmentControls_ValidationIssues As Global.CALNENIX.API.Core.Validation.IIssuesCollection Implements Global.CALNENIX.API.CustomerInfo.ICustomerSegmentControls.ValidationIssues
            Get
                Return MyBase.ValidationIssues
            End Get
        End Property
        Private Function ICustomerSegmentControls_AddNew() As Global.CALNENIX.API.CustomerInfo.ICustomerSegmentControl Implements Global.CALNENIX.API.CustomerInfo.ICustomerSegmentControls.AddNew
            Return CType(S.AddNew(Me), Global.CALNENIX.API.CustomerInfo.ICustomerSegmentControl)
        End Function
        Private Sub ICustomerSegmentControls_Fill(ByVal ParamArray keys As Object()) Implements Global.CALNENIX.API.CustomerInfo.ICustomerSegmentControls.Fill
            S.FillByKeys(Me, keys)
        End Sub
        Private Function ICustomerSegmentControls_First() As Global.CALNENIX.API.CustomerInfo.ICustomerSegmentControl Implements Global.CALNENIX.API.CustomerInfo.ICustomerSegmentControls.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.CustomerInfo.ICustomerSegmentControl)
        End Function
    End Class

    Partial Public Class Customers
        Implements Global.CALNENIX.API.CustomerInfo.ICustomers
        Private ReadOnly Property ICustomers_Item(ByVal index As Integer) As Global.CALNENIX.API.CustomerInfo.ICustomer Implements Global.CALNENIX.API.CustomerInfo.ICustomers.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.CustomerInfo.ICustomer)
            End Get
        End Property
        Private ReadOnly Property ICustomers_ValidationIssues As Global.CALNENIX.API.Core.Validation.IIssuesCollection Implements Global.CALNENIX.API.CustomerInfo.ICustomers.ValidationIssues
            Get
                Return MyBase.ValidationIssues
            End Get
        End Property
        Private Property ICustomers_AddModOperatorAlias As String Implements Global.CALNENIX.API.CustomerInfo.ICustomers.AddModOperatorAlias
            Get
                Return S.Extra(Of String)(Me, "AddModOperatorAlias")
            End Get
            Set(ByVal value As String)
                S.SetExtra(Me, "AddModOperatorAlias", value)
            End Set
        End Property
        Private Function ICustomers_AddNew() As Global.CALNENIX.API.CustomerInfo.ICustomer Implements Global.CALNENIX.API.CustomerInfo.ICustomers.AddNew
            Return CType(S.AddNew(Me), Global.CALNENIX.API.CustomerInfo.ICustomer)
        End Function
        Private Sub ICustomers_Fill(ByVal ParamArray keys As Object()) Implements Global.CALNENIX.API.CustomerInfo.ICustomers.Fill
            S.FillByKeys(Me, keys)
        End Sub
        Private Function ICustomers_First() As Global.CALNENIX.API.CustomerInfo.ICustomer Implements Global.CALNENIX.API.CustomerInfo.ICustomers.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.CustomerInfo.ICustomer)
        End Function
        Private Function ICustomers_Save() As Boolean Implements Global.CALNENIX.API.CustomerInfo.ICustomers.Save
            Return S.Save(Me)
        End Function
        Private Sub ICustomers_Validate() Implements Global.CALNENIX.API.CustomerInfo.ICustomers.Validate
            S.IsValid(Me)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class GDPRConsentOptInOptOutItem
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.CustomerInfo.IGDPRConsentOptInOptOutItem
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
        Private Property IGDPRConsentOptInOptOutItem_DataCategoryString As String Implements Global.CALNENIX.API.CustomerInfo.IGDPRConsentOptInOptOutItem.DataCategoryString
            Get
                Return S.Value(Of String)(Me, "DataCategoryString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "DataCategoryString", value)
            End Set
        End Property
        Private Property IGDPRConsentOptInOptOutItem_OptInDate As Date Implements Global.CALNENIX.API.CustomerInfo.IGDPRConsentOptInOptOutItem.OptInDate
            Get
                Return S.Value(Of Date)(Me, "OptInDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "OptInDate", value)
            End Set
        End Property
        Private Property IGDPRConsentOptInOptOutItem_OptInOptOutFlag As Boolean Implements Global.CALNENIX.API.CustomerInfo.IGDPRConsentOptInOptOutItem.OptInOptOutFlag
            Get
                Return S.Value(Of Boolean)(Me, "OptInOptOutFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "OptInOptOutFlag", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class LiveRelationship
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.CustomerInfo.ILiveRelationship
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
    Partial Public Class LiveRelationships
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.CustomerInfo.ILiveRelationships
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
        Private ReadOnly Property ILiveRelationships_Item(ByVal index As Integer) As Global.CALNENIX.API.CustomerInfo.ILiveRelationship Implements Global.CALNENIX.API.CustomerInfo.ILiveRelationships.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.CustomerInfo.ILiveRelationship)
            End Get
        End Property
        Private Function ILiveRelationships_First() As Global.CALNENIX.API.CustomerInfo.ILiveRelationship Implements Global.CALNENIX.API.CustomerInfo.ILiveRelationships.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.CustomerInfo.ILiveRelationship)
        End Function
    End Class

    ''' <summary>The customers' primary addresses (a customer's PrimaryAddress is its row here).</summary>
    <Serializable()>
    Partial Public Class PrimaryAddresses
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class PrimaryAddress
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.CustomerInfo.IPrimaryAddress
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
        Private Property IPrimaryAddress_CustomerAddressId As Long Implements Global.CALNENIX.API.CustomerInfo.IPrimaryAddress.CustomerAddressId
            Get
                Return S.Value(Of Long)(Me, "CustomerAddressId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "CustomerAddressId", value)
            End Set
        End Property
        Private Property IPrimaryAddress_JobTitle As String Implements Global.CALNENIX.API.CustomerInfo.IPrimaryAddress.JobTitle
            Get
                Return S.Value(Of String)(Me, "JobTitle")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "JobTitle", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class PrimaryEmailRecord
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.CustomerInfo.IPrimaryEmailRecord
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
        Private Property IPrimaryEmailRecord_FormattedPhoneAddress As String Implements Global.CALNENIX.API.CustomerInfo.IPrimaryEmailRecord.FormattedPhoneAddress
            Get
                Return S.Value(Of String)(Me, "FormattedPhoneAddress")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "FormattedPhoneAddress", value)
            End Set
        End Property
    End Class

End Namespace
