' Stand-in: the platform's enumerations (CALNENIX.Enumerations, and the two of CALNENIX.API.Core.Validation), with every member name the parts use.

Namespace CALNENIX.Enumerations

    Public Enum NamespaceEnum
        [Accounting] = 0
        [AccountingInfo] = 1
        [All_20_Registration_20_and_20_Licensing_20_UI_ZZNONE] = 2
        [API_AccountingInfo] = 3
        [API_ProductInfo] = 4
        [API_System] = 5
        [API_UserDefinedInfo] = 6
        [App] = 7
        [App_UserDefinedInfo] = 8
        [Application] = 9
        [ApplicationDefaults] = 10
        [ApplicationInfo] = 11
        [ARTransactions] = 12
        [Award] = 13
        [AwardInfo] = 14
        [Base] = 15
        [Bocs] = 16
        [BusinessComponent] = 17
        [BusinessLogic] = 18
        [BusinessObject] = 19
        [BusinessObjects] = 20
        [CALNENIX] = 21
        [CALNENIX_API_User] = 22
        [CALNENIX_DBO] = 23
        [CALNENIX_USER] = 24
        [CALNENIXForEntityControls] = 25
        [CalnenixUser] = 26
        [CALNENIXUserDefinedInfo] = 27
        [Certification] = 28
        [clsUSR] = 29
        [Committee] = 30
        [ConMgrOpportunity] = 31
        [CRM] = 32
        [Customer] = 33
        [CustomerCreditCard] = 34
        [CustomerInfo] = 35
        [CustomerInformation] = 36
        [CustomerPayment] = 37
        [Customers] = 38
        [CustomerShopping] = 39
        [CustomerSystem] = 40
        [DataAccess] = 41
        [DigitalContentDelivery] = 42
        [DigitalContentDeliveryInfo] = 43
        [DomainLayer] = 44
        [Enterprise_User_Defined_Info] = 45
        [ICustomer] = 46
        [IOrder] = 47
        [Membership] = 48
        [NS_USER_USERDEFINEDINFO] = 49
        [NSOrder] = 50
        [OBNORA] = 51
        [Order] = 52
        [OrderApi] = 53
        [OrderCache] = 54
        [OrderDetails] = 55
        [OrderEntry] = 56
        [OrderInfo] = 57
        [Ordering] = 58
        [OrderMaintenance] = 59
        [OrderMaster] = 60
        [Orders] = 61
        [Persons] = 62
        [PRD] = 63
        [Product] = 64
        [ProductApi] = 65
        [ProductInfo] = 66
        [Projects] = 67
        [RateStructures] = 68
        [SalesOrder] = 69
        [ShoppingCart] = 70
        [Skill] = 71
        [Survey] = 72
        [SystemManagement] = 73
        [Trn] = 74
        [UIC] = 75
        [USER] = 76
        [User_Defined] = 77
        [User_Defined_Info] = 78
        [User_Generated] = 79
        [User_UserDefined] = 80
        [User_UserDefinedInfo] = 81
        [User_UserDefinedInfoNamespace] = 82
        [User_UserDefinedWebFormRequests] = 83
        [UserBusinessObjects] = 84
        [UserDefined] = 85
        [UserDefined_Info] = 86
        [UserDefinedCustomer] = 87
        [UserDefinedCustomerUpdateCommunicationAdds] = 88
        [UserDefinedInfo] = 89
        [UserDefinedInfoAPI] = 90
        [UserDefinedProject] = 91
        [UserInfo] = 92
        [UserNamespace] = 93
        [USPNotifyObnoRaMeetingVirtualClassInfoChron] = 94
        [USR] = 95
        [USR_COURSE_SUBCATEGORIES] = 96
        [USR_MembershipHistory] = 97
        [USR_OBNORA] = 98
        [USR_SIR_CUS_CURRENT_MEMBERSHIP_INFO_SNAPSHOT] = 99
        [USR_TRN_COURSE_TEXT_INFO] = 100
        [Web] = 101
        [WebInfo] = 102
        [WEBSITE] = 103
    End Enum

    Public Enum PropertyTypeEnum
        [AppClass] = 0
        [AppCode] = 1
        [AppCodeType] = 2
        [AssociatedCodeProperty] = 3
        [Attribute] = 4
        [Base] = 5
        [BusinessObject] = 6
        [CharacterData] = 7
        [ChildCollection] = 8
        [ChildList] = 9
        [ChildObjectsList] = 10
        [ChildProperty] = 11
        [CODE] = 12
        [CodeData] = 13
        [CodeProperty] = 14
        [CodeReference] = 15
        [CodeValue] = 16
        [Collection] = 17
        [CollectionLoadedOnDemand] = 18
        [CollectionReference] = 19
        [Column] = 20
        [ColumnProperty] = 21
        [Concrete] = 22
        [ContainerProperty] = 23
        [Data] = 24
        [DatabaseField] = 25
        [DatabaseProperty] = 26
        [DatabaseValue] = 27
        [DataBound] = 28
        [DATAMEMBER] = 29
        [DataObject] = 30
        [DataProperty] = 31
        [DataStore] = 32
        [DataValue] = 33
        [Designed] = 34
        [DomainType] = 35
        [Enum] = 36
        [List] = 37
        [ListProperty] = 38
        [LocalProperty] = 39
        [LookupProperty] = 40
        [Native] = 41
        [Normal] = 42
        [NormalProperty] = 43
        [NormalValue] = 44
        [NotSet] = 45
        [Persisted] = 46
        [Persistent] = 47
        [PersistentProperty] = 48
        [PRIMITIVE] = 49
        [Property] = 50
        [RefCode] = 51
        [Reference] = 52
        [RegularProperty] = 53
        [Relationship] = 54
        [Standard] = 55
        [String] = 56
        [StringData] = 57
        [StringKey] = 58
        [UserDefined] = 59
        [UserDefinedProperty] = 60
        [Value] = 61
        [ValueCode] = 62
        [ValueProperty] = 63
        [ValueType] = 64
        [Varchar2] = 65
    End Enum

    Public Enum AccessModifiers
        [_Public] = 0
        [All] = 1
        [AllPublic] = 2
        [AmPrivate] = 3
        [Assembly] = 4
        [Assembly_Level] = 5
        [AssemblyProtected] = 6
        [Blocked] = 7
        [Database] = 8
        [Friend] = 9
        [GetAndSet] = 10
        [GetOnly] = 11
        [ImmediateParent] = 12
        [Initonly] = 13
        [Internal] = 14
        [InternalAndPublic] = 15
        [IsPublic] = 16
        [MustSetDuringCreate] = 17
        [Name] = 18
        [None] = 19
        [Open] = 20
        [Override] = 21
        [Private] = 22
        [PrivateAccess] = 23
        [PrivateSet] = 24
        [Protected] = 25
        [ProtectedFriend] = 26
        [PUBLIC] = 27
        [PublicAPI] = 28
        [PublicGetPublicSet] = 29
        [PublicReadOnly] = 30
        [PublicReadPublicWrite] = 31
        [PublicReadWrite] = 32
        [READ] = 33
        [Read_Write] = 34
        [READONLY] = 35
        [ReadStrict] = 36
        [ReadWritable] = 37
        [ReadWrite] = 38
        [ReadWriteAccess] = 39
        [Required] = 40
        [RODIISCreate] = 41
        [Shared] = 42
        [ShowInGrid] = 43
        [Write] = 44
    End Enum

    Public Enum KeyPositionEnum
        [IsKey] = 0
        [IsNotKey] = 1
    End Enum

    Public Enum ValuePropogationFlags
        [All] = 0
        [AllNewOrChangedValues] = 1
        [Always] = 2
        [Any] = 3
        [ApplyToMembersAndChildren] = 4
        [AutoGetInsert] = 5
        [CopyValueToChildWhenInserting] = 6
        [DirectParentChild] = 7
        [Forward] = 8
        [FromMaster] = 9
        [FromObject] = 10
        [FromParent] = 11
        [IsForeignKey] = 12
        [LoadOnce] = 13
        [NoPropogation] = 14
        [OnFill] = 15
        [OnNew] = 16
        [ParentToChild] = 17
        [PrimaryKeyMember] = 18
        [PropogateChanges] = 19
        [Query] = 20
        [RaiseBusinessMethodDrivenEvents] = 21
        [Set] = 22
        [SourceIdentityToTargetForeignKey] = 23
        [SuppressValidation] = 24
        [TargetParent] = 25
        [ToCollection] = 26
        [ValidateEnumLists] = 27
    End Enum

    Public Enum RelationshipTypeEnum
        [Aggregation] = 0
        [Association] = 1
        [CalnenixCore] = 2
        [Children] = 3
        [Composite] = 4
        [Composition] = 5
        [Containment] = 6
        [Filter] = 7
        [HasChildren] = 8
        [IsChildOf] = 9
        [OneToMany] = 10
        [OneToOrMany] = 11
        [OwnerChild] = 12
        [Owns] = 13
        [ParentChild] = 14
        [Primary] = 15
        [Redefining] = 16
        [Single] = 17
        [Standard] = 18
    End Enum

    Public Enum QueryOperatorEnum
        [Contains] = 0
        [Equal] = 1
        [Equals] = 2
        [IsEmpty] = 3
        [IsEqual] = 4
        [IsIn] = 5
        [IsNull] = 6
    End Enum

    Public Enum BusinessObjectState
        [Dirty] = 0
        [Modified] = 1
        [New] = 2
        [PendingDelete] = 3
        [ReadOnlyToModified] = 4
        [Update] = 5
        [Unchanged] = 6 ' stand-in: a stored item not changed since it was read
    End Enum

    Public Enum SortDirection
        [ASC] = 0
        [Ascending] = 1
    End Enum

    Public Enum SourceFormatEnum
        [XML] = 0
    End Enum

    Public Enum CollectionTypeEnum
        [Order] = 0
    End Enum

End Namespace

Namespace CALNENIX.Enumerations.Configuration

    Public Enum SettingsPropertyTypeEnum
        [ConfigFile] = 0
    End Enum

End Namespace

Namespace CALNENIX.Enumerations.OrderInfo

    ''' <summary>The currency an order's amounts are shown in.</summary>
    Public Enum CurrencyToDisplay
        [OrderCurrency] = 0
        [BaseCurrency] = 1
    End Enum

End Namespace

Namespace CALNENIX.API.Core.Validation

    Public Enum StandardResponseEnum
        [Cancel] = 0
        [Continue] = 1
        [IGNORE] = 2
        [IgnoreErrorIgnoreData] = 3
        [No] = 4
        [Ok] = 5
        [Proceed] = 6
        [ReEdit] = 7
        [ReverseReceipt] = 8
        [Stop] = 9
        [VALIDATION_ERROR] = 10
        [Yes] = 11
    End Enum

    Public Enum IssueSeverityEnum
        [Caution] = 0
        [Critical] = 1
        [Error] = 2
        [Information] = 3
        [Question] = 4
        [Stop] = 5
        [Warning] = 6
    End Enum

End Namespace
