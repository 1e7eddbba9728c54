' Declares the record contracts for a project and for the records that hang off it: activities,
' linked projects, notes, pricing, rate codes, services, staff and time slips. It also declares
' project types and the activity, product, role and service records that hang off a type, each
' paired with a typed collection. Every collection in the file exposes an Integer-indexed default
' Item, CreateNew, AddNew, an Add returning Integer and a Remove that takes the item itself. Each
' collection also adds a Fill overload whose parameters repeat some of the item's properties in
' the order the item declares them. Coded values mostly come as an ICode property next to a String
' twin, while the Fill signatures take the String form.
Option Explicit On
Option Strict On

Imports CALNENIX.API.Core

Namespace UserDefinedInfo

    ''' <summary>
    ''' Central project record. Its ProjectId is the first property of the activity, linked-project,
    ''' note, pricing, rate-code, service and staff records, and the first argument to their Fill
    ''' overloads.
    ''' </summary>
    Public Interface IUserDefinedMelsalinProject
        Inherits IBusinessObject

#Region "Data Properties"
        Property ProjectId() As Long
        Property ProjectCode() As String
        Property ProjectType() As String
        Property ProjectDescription() As String
        ''' <summary>
        ''' Coded fields come in pairs: the ICode form here and the text form on the next line. The
        ''' interface lets callers set each side separately and does not tie them together.
        ''' </summary>
        Property ProjectStatus() As ICode
        Property ProjectStatusString() As String
        ''' <summary>
        ''' Customer references are split into a String master id and an Integer subcustomer id. The
        ''' same split recurs below for the bill-to, attention and membership-hours contact
        ''' references, so each reference spans two properties.
        ''' </summary>
        Property MainMasterCustomerId() As String
        Property MainSubcustomerId() As Integer
        Property ProjectOwner() As String
        Property ProductId() As Long
        Property StateCode() As ICode
        Property StateCodeString() As String
        ''' <summary>
        ''' DateTime is a value type, so these properties can never return Nothing. Assigning
        ''' Nothing stores DateTime.MinValue, and that is the value any comparison against an unset
        ''' date will see.
        ''' </summary>
        Property ProjectStartDate() As DateTime
        Property ProjectEndDate() As DateTime
        Property DefaultProjectFlag() As Boolean
        ''' <summary>
        ''' Boolean has no unset state, so each flag in this record reads only True or False.
        ''' </summary>
        Property SubsdiaryAllowedFlag() As Boolean
        Property RequireTimeslipDescriptionFlag() As Boolean
        Property ProjectBillingType() As ICode
        Property ProjectBillingTypeString() As String
        Property ProjectBillingCycle() As ICode
        Property ProjectBillingCycleString() As String
        ''' <summary>
        ''' These amounts are Decimal, so a figure such as 1234.10 is stored in base ten and
        ''' round-trips exactly, without the binary drift a Double would introduce.
        ''' </summary>
        Property FixedCapFloorAmount() As Decimal
        Property EstimatedAmount() As Decimal
        Property BillMasterCustomerId() As String
        Property BillSubcustomerId() As Integer
        Property AttentionMasterCustomerId() As String
        Property AttentionSubcustomerId() As Integer
        ''' <summary>
        ''' BillAddressId is a Long key kept separate from the bill-to customer pair above it.
        ''' </summary>
        Property BillAddressId() As Long
        Property PONumber() As String
        Property BillSubsidiariesFlag() As Boolean
        Property ProjectDetailReportOverrideFlag() As Boolean
        Property AddedBy() As String
        Property AddedOn() As DateTime
        Property ChangedBy() As String
        Property ChangedOn() As DateTime
        Property ConcurrencyId() As Long
        ''' <summary>
        ''' RMAHours is a Long while UsedHours is Decimal. So 37.5 used hours is stored exactly, but
        ''' RMAHours holds whole numbers only. Under Option Strict On, putting 37.5 into it needs an
        ''' explicit CLng, which rounds half to even and gives 38.
        ''' </summary>
        Property RMAHours() As Long
        Property UsedHours() As Decimal
        Property OverrideProjectBillingDetail() As Boolean
        ''' <summary>
        ''' The order number is text while its line number is Decimal; the time-slip record uses the
        ''' same pairing for BilledOrderNumber and BilledLineNumber.
        ''' </summary>
        Property SourceOrderNumber() As String
        Property SourceOrderLineNumber() As Decimal
        ''' <summary>
        ''' HoursThreshold and HoursMax are both Decimal. The interface imposes no ordering between
        ''' them or against UsedHours.
        ''' </summary>
        Property HoursThreshold() As Decimal
        Property HoursMax() As Decimal
        ''' <summary>
        ''' ThresholdMsgSent and ThresholdMsgDate, declared at the end of the record, are
        ''' independent settable properties, and nothing here links setting one to setting the
        ''' other.
        ''' </summary>
        Property ThresholdMsgSent() As Boolean
        Property MembershipHrsNotificationFlag() As Boolean
        Property MembershipHrsContactMasterCustomerId() As String
        Property MembershipHrsContactSubcustomerId() As Integer
        Property MembershipHrsEmail() As String
        Property MembershipHrsContactName() As String
        Property PrimaryStaff() As String
        Property WorkDescription() As ICode
        Property WorkDescriptionString() As String
        Property ThresholdMsgDate() As DateTime
#End Region

    End Interface

    ''' <summary>
    ''' This collection is declared ahead of its item interface; VB resolves type names across the
    ''' namespace, so declaration order within the file does not matter.
    ''' </summary>
    Public Interface IUserDefinedMelsalinProjectActivities
        Inherits IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinProjectActivity
        Function CreateNew() As IUserDefinedMelsalinProjectActivity
        Function AddNew() As IUserDefinedMelsalinProjectActivity
        Overloads Function Add(ByVal Item As IUserDefinedMelsalinProjectActivity) As Integer
        Sub Remove(ByVal Item As IUserDefinedMelsalinProjectActivity)
        ''' <summary>
        ''' Takes the activity record's first three properties in the order it declares them:
        ''' ProjectId, ServiceCode, ActivityCode.
        ''' </summary>
        Overloads Sub Fill(ByVal ProjectId As Long, ByVal ServiceCode As String, ByVal ActivityCode As String)

    End Interface

    ''' <summary>
    ''' Same shape as IUserDefinedMelsalinProjectTypeActivity further down, except that it is tied
    ''' to a ProjectId instead of a ProjectTypeId.
    ''' </summary>
    Public Interface IUserDefinedMelsalinProjectActivity
        Inherits IBusinessObject

#Region "Data Properties"
        Property ProjectId() As Long
        Property ServiceCode() As String
        Property ActivityCode() As String
        Property AddedBy() As String
        Property AddedOn() As DateTime
        Property ChangedBy() As String
        Property ChangedOn() As DateTime
        Property ConcurrencyId() As Long
#End Region

    End Interface

    ''' <summary>
    ''' Joins two projects by their Long ids, and carries the kind of link as an ICode with a text
    ''' twin.
    ''' </summary>
    Public Interface IUserDefinedMelsalinProjectLinkedProject
        Inherits IBusinessObject

#Region "Data Properties"
        Property ProjectId() As Long
        Property LinkedProjectId() As Long
        Property LinkType() As ICode
        Property LinkTypeString() As String
        Property AddedBy() As String
        Property AddedOn() As DateTime
        Property ChangedBy() As String
        Property ChangedOn() As DateTime
        Property ConcurrencyId() As Long
#End Region

    End Interface

    Public Interface IUserDefinedMelsalinProjectLinkedProjects
        Inherits IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinProjectLinkedProject
        Function CreateNew() As IUserDefinedMelsalinProjectLinkedProject
        Function AddNew() As IUserDefinedMelsalinProjectLinkedProject
        Overloads Function Add(ByVal Item As IUserDefinedMelsalinProjectLinkedProject) As Integer
        Sub Remove(ByVal Item As IUserDefinedMelsalinProjectLinkedProject)
        ''' <summary>
        ''' Selects on the two project ids only; LinkType is not a parameter.
        ''' </summary>
        Overloads Sub Fill(ByVal ProjectId As Long, ByVal LinkedProjectId As Long)

    End Interface

    ''' <summary>
    ''' The note's own Long NoteId sits beside ProjectId, and its category follows the usual
    ''' ICode-plus-text pattern.
    ''' </summary>
    Public Interface IUserDefinedMelsalinProjectNote
        Inherits IBusinessObject

#Region "Data Properties"
        Property ProjectId() As Long
        Property NoteId() As Long
        Property NoteCategoryCode() As ICode
        Property NoteCategoryCodeString() As String
        Property NoteText() As String
        Property InvoiceFlag() As Boolean
        Property AddedBy() As String
        Property AddedOn() As DateTime
        Property ChangedBy() As String
        Property ChangedOn() As DateTime
        Property ConcurrencyId() As Long
#End Region

    End Interface

    Public Interface IUserDefinedMelsalinProjectNotes
        Inherits IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinProjectNote
        Function CreateNew() As IUserDefinedMelsalinProjectNote
        Function AddNew() As IUserDefinedMelsalinProjectNote
        Overloads Function Add(ByVal Item As IUserDefinedMelsalinProjectNote) As Integer
        Sub Remove(ByVal Item As IUserDefinedMelsalinProjectNote)
        ''' <summary>
        ''' Pairs ProjectId with NoteId, which are the record's first two properties.
        ''' </summary>
        Overloads Sub Fill(ByVal ProjectId As Long, ByVal NoteId As Long)

    End Interface

    ''' <summary>
    ''' Each pricing row holds a Decimal Price between a begin date and an end date. Of the two
    ''' dates, only PriceBeginDate is a Fill parameter.
    ''' </summary>
    Public Interface IUserDefinedMelsalinProjectPricing
        Inherits IBusinessObject

#Region "Data Properties"
        Property ProjectId() As Long
        Property ProductId() As Long
        Property RateStructure() As String
        Property RateCode() As String
        Property CurrencyCode() As ICode
        Property CurrencyCodeString() As String
        Property PriceBeginDate() As DateTime
        Property PriceEndDate() As DateTime
        Property Price() As Decimal
        Property AddedBy() As String
        Property AddedOn() As DateTime
        Property ChangedBy() As String
        Property ChangedOn() As DateTime
        Property ConcurrencyId() As Long
#End Region

    End Interface

    Public Interface IUserDefinedMelsalinProjectPricingList
        Inherits IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinProjectPricing
        Function CreateNew() As IUserDefinedMelsalinProjectPricing
        Function AddNew() As IUserDefinedMelsalinProjectPricing
        Overloads Function Add(ByVal Item As IUserDefinedMelsalinProjectPricing) As Integer
        Sub Remove(ByVal Item As IUserDefinedMelsalinProjectPricing)
        ''' <summary>
        ''' CurrencyCode is passed as a String here, even though the record's CurrencyCode property
        ''' is an ICode; the parameter has the same type as CurrencyCodeString. The full order is
        ''' ProjectId, ProductId, RateStructure, RateCode, CurrencyCode, PriceBeginDate.
        ''' </summary>
        Overloads Sub Fill(ByVal ProjectId As Long, ByVal ProductId As Long, ByVal RateStructure As String, ByVal RateCode As String, _
                           ByVal CurrencyCode As String, ByVal PriceBeginDate As DateTime)

    End Interface

    ''' <summary>
    ''' Shares its first four properties with IUserDefinedMelsalinProjectPricing, but carries a
    ''' Description instead of currency, dates and price.
    ''' </summary>
    Public Interface IUserDefinedMelsalinProjectRateCode
        Inherits IBusinessObject

#Region "Data Properties"
        Property ProjectId() As Long
        Property ProductId() As Long
        Property RateStructure() As String
        Property RateCode() As String
        Property Description() As String
        Property AddedBy() As String
        Property AddedOn() As DateTime
        Property ChangedBy() As String
        Property ChangedOn() As DateTime
        Property ConcurrencyId() As Long
#End Region

    End Interface

    Public Interface IUserDefinedMelsalinProjectRateCodes
        Inherits IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinProjectRateCode
        Function CreateNew() As IUserDefinedMelsalinProjectRateCode
        Function AddNew() As IUserDefinedMelsalinProjectRateCode
        Overloads Function Add(ByVal Item As IUserDefinedMelsalinProjectRateCode) As Integer
        Sub Remove(ByVal Item As IUserDefinedMelsalinProjectRateCode)
        ''' <summary>
        ''' Takes the same first four parameters as the pricing Fill, without the currency and begin
        ''' date.
        ''' </summary>
        Overloads Sub Fill(ByVal ProjectId As Long, ByVal ProductId As Long, ByVal RateStructure As String, ByVal RateCode As String)

    End Interface

    ''' <summary>
    ''' Links a project to a service code; ServiceCode here is plain text with no ICode form.
    ''' </summary>
    Public Interface IUserDefinedMelsalinProjectService
        Inherits IBusinessObject

#Region "Data Properties"
        Property ProjectId() As Long
        Property ServiceCode() As String
        Property AddedBy() As String
        Property AddedOn() As DateTime
        Property ChangedBy() As String
        Property ChangedOn() As DateTime
        Property ConcurrencyId() As Long
#End Region

    End Interface

    Public Interface IUserDefinedMelsalinProjectServices
        Inherits IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinProjectService
        Function CreateNew() As IUserDefinedMelsalinProjectService
        Function AddNew() As IUserDefinedMelsalinProjectService
        Overloads Function Add(ByVal Item As IUserDefinedMelsalinProjectService) As Integer
        Sub Remove(ByVal Item As IUserDefinedMelsalinProjectService)
        Overloads Sub Fill(ByVal ProjectId As Long, ByVal ServiceCode As String)

    End Interface

    ''' <summary>
    ''' Links a project to a String UserId; the time-slip record's StaffUserId is also a String.
    ''' </summary>
    Public Interface IUserDefinedMelsalinProjectStaff
        Inherits IBusinessObject

#Region "Data Properties"
        Property ProjectId() As Long
        Property UserId() As String
        Property AddedBy() As String
        Property AddedOn() As DateTime
        Property ChangedBy() As String
        Property ChangedOn() As DateTime
        Property ConcurrencyId() As Long
#End Region

    End Interface

    Public Interface IUserDefinedMelsalinProjectStaffs
        Inherits IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinProjectStaff
        Function CreateNew() As IUserDefinedMelsalinProjectStaff
        Function AddNew() As IUserDefinedMelsalinProjectStaff
        Overloads Function Add(ByVal Item As IUserDefinedMelsalinProjectStaff) As Integer
        Sub Remove(ByVal Item As IUserDefinedMelsalinProjectStaff)
        ''' <summary>
        ''' Selects by ProjectId and UserId, which are the record's first two properties.
        ''' </summary>
        Overloads Sub Fill(ByVal ProjectId As Long, ByVal UserId As String)

    End Interface

    ''' <summary>
    ''' Unlike on the project record, ProjectStatus here is a plain String with no ICode twin. Also,
    ''' ProjectId comes after TimeSlipId instead of first.
    ''' </summary>
    Public Interface IUserDefinedMelsalinProjectTimeSlip
        Inherits IBusinessObject

#Region "Data Properties"
        Property ProjectStatus() As String
        Property TimeSlipId() As Long
        Property ProjectId() As Long
        Property ProjectCode() As String
        Property StaffUserId() As String
        ''' <summary>
        ''' Member and subsidiary references each use the String master id plus Integer subcustomer
        ''' id split.
        ''' </summary>
        Property MemberMasterCustomerId() As String
        Property MemberSubcustomerId() As Integer
        Property SubsidiaryMasterCustomerId() As String
        Property SubsidiarySubcustomerId() As Integer
        Property TimeSlipDate() As DateTime
        ''' <summary>
        ''' Reported and billable hours are independent Decimal values, so 2.75 reported can sit
        ''' beside 2.5 billable; nothing in the interface ties one to the other.
        ''' </summary>
        Property ReportedHours() As Decimal
        Property BillableHours() As Decimal
        Property StateCode() As ICode
        Property StateCodeString() As String
        Property StaffRole() As String
        Property ServiceCode() As String
        Property ActivityCode() As String
        Property Contact() As String
        Property Description() As String
        ''' <summary>
        ''' Status has the ICode-plus-text pair, while StaffRole and RoleCode further down are plain
        ''' Strings.
        ''' </summary>
        Property Status() As ICode
        Property StatusString() As String
        Property ApprovedDate() As DateTime
        ''' <summary>
        ''' The revision flag, date and reason are separately settable. The interface does not
        ''' require a date or reason when the flag is True.
        ''' </summary>
        Property RevisionFlag() As Boolean
        Property RevisionDate() As DateTime
        Property RevisionReason() As String
        Property RevisedAppliedOrderNumber() As String
        Property BilledOrderNumber() As String
        ''' <summary>
        ''' BilledLineNumber is Decimal, like SourceOrderLineNumber on the project, and is paired
        ''' with the String BilledOrderNumber.
        ''' </summary>
        Property BilledLineNumber() As Decimal
        Property StaffBillingDate() As DateTime
        Property AddedBy() As String
        Property AddedOn() As DateTime
        Property ChangedBy() As String
        Property ChangedOn() As DateTime
        Property ConcurrencyId() As Long
        Property ProjectOwner() As String
        ''' <summary>
        ''' BilledFlag is the only data property in this record without a setter, so code holding
        ''' just this interface cannot assign it.
        ''' </summary>
        ReadOnly Property BilledFlag() As String
        Property PrivilegedInfo() As String
        Property RoleCode() As String
        ''' <summary>
        ''' OldStaffUserId is a second String user id beside StaffUserId; the interface places no
        ''' rule on how the two relate.
        ''' </summary>
        Property OldStaffUserId() As String
        Property ApprovedBy() As String
        Property ProjectType() As String
        Property MemberName() As String
        Property CrossoverFlag() As Boolean
        Property RMAUsed() As Boolean
        Property HourTnsfrDate() As DateTime
#End Region

    End Interface

    Public Interface IUserDefinedMelsalinProjectTimeSlips
        Inherits IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinProjectTimeSlip
        Function CreateNew() As IUserDefinedMelsalinProjectTimeSlip
        Function AddNew() As IUserDefinedMelsalinProjectTimeSlip
        Overloads Function Add(ByVal Item As IUserDefinedMelsalinProjectTimeSlip) As Integer
        Sub Remove(ByVal Item As IUserDefinedMelsalinProjectTimeSlip)
        ''' <summary>
        ''' Takes only TimeSlipId, not ProjectId, so it selects by the slip's own id.
        ''' </summary>
        Overloads Sub Fill(ByVal TimeSlipId As Long)

    End Interface

    ''' <summary>
    ''' Project-type record. Its Long ProjectTypeId is the first property of the type activity,
    ''' product, role and service records, and the first argument to their Fill overloads.
    ''' </summary>
    Public Interface IUserDefinedMelsalinProjectType
        Inherits IBusinessObject

#Region "Data Properties"
        Property ProjectTypeId() As Long
        Property ProjectTypeCode() As String
        Property ProjectTypeDescription() As String
        Property AddedBy() As String
        Property AddedOn() As DateTime
        Property ChangedBy() As String
        Property ChangedOn() As DateTime
        Property ConcurrencyId() As Long
        ''' <summary>
        ''' StbAccount and its description are plain Strings with no ICode form, and they sit beside
        ''' the Boolean StbOfficeDeptFlag.
        ''' </summary>
        Property StbAccount() As String
        Property StbAccountDescription() As String
        Property StbOfficeDeptFlag() As Boolean
#End Region

    End Interface

    Public Interface IUserDefinedMelsalinProjectTypeActivities
        Inherits IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinProjectTypeActivity
        Function CreateNew() As IUserDefinedMelsalinProjectTypeActivity
        Function AddNew() As IUserDefinedMelsalinProjectTypeActivity
        Overloads Function Add(ByVal Item As IUserDefinedMelsalinProjectTypeActivity) As Integer
        Sub Remove(ByVal Item As IUserDefinedMelsalinProjectTypeActivity)
        ''' <summary>
        ''' Mirrors the project-activity Fill, with ProjectTypeId in place of ProjectId.
        ''' </summary>
        Overloads Sub Fill(ByVal ProjectTypeId As Long, ByVal ServiceCode As String, ByVal ActivityCode As String)

    End Interface

    Public Interface IUserDefinedMelsalinProjectTypeActivity
        Inherits IBusinessObject

#Region "Data Properties"
        Property ProjectTypeId() As Long
        Property ServiceCode() As String
        Property ActivityCode() As String
        Property AddedBy() As String
        Property AddedOn() As DateTime
        Property ChangedBy() As String
        Property ChangedOn() As DateTime
        Property ConcurrencyId() As Long
#End Region

    End Interface

    ''' <summary>
    ''' The subgroup reference again uses the String master id plus Integer subcustomer id split.
    ''' </summary>
    Public Interface IUserDefinedMelsalinProjectTypeProduct
        Inherits IBusinessObject

#Region "Data Properties"
        Property ProjectTypeId() As Long
        Property ProductId() As Long
        Property SubgroupMasterCustomerId() As String
        Property SubgroupSubcustomerId() As Integer
        Property AddedBy() As String
        Property AddedOn() As DateTime
        Property ChangedBy() As String
        Property ChangedOn() As DateTime
        Property ConcurrencyId() As Long
#End Region

    End Interface

    Public Interface IUserDefinedMelsalinProjectTypeProducts
        Inherits IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinProjectTypeProduct
        Function CreateNew() As IUserDefinedMelsalinProjectTypeProduct
        Function AddNew() As IUserDefinedMelsalinProjectTypeProduct
        Overloads Function Add(ByVal Item As IUserDefinedMelsalinProjectTypeProduct) As Integer
        Sub Remove(ByVal Item As IUserDefinedMelsalinProjectTypeProduct)
        ''' <summary>
        ''' Selects on the type and product ids only; the subgroup pair is not a parameter.
        ''' </summary>
        Overloads Sub Fill(ByVal ProjectTypeId As Long, ByVal ProductId As Long)

    End Interface

    ''' <summary>
    ''' The role is held as an ICode with a text twin, tied to a ProjectTypeId.
    ''' </summary>
    Public Interface IUserDefinedMelsalinProjectTypeRole
        Inherits IBusinessObject

#Region "Data Properties"
        Property ProjectTypeId() As Long
        Property RoleCode() As ICode
        Property RoleCodeString() As String
        Property AddedBy() As String
        Property AddedOn() As DateTime
        Property ChangedBy() As String
        Property ChangedOn() As DateTime
        Property ConcurrencyId() As Long
#End Region

    End Interface

    Public Interface IUserDefinedMelsalinProjectTypeRoles
        Inherits IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinProjectTypeRole
        Function CreateNew() As IUserDefinedMelsalinProjectTypeRole
        Function AddNew() As IUserDefinedMelsalinProjectTypeRole
        Overloads Function Add(ByVal Item As IUserDefinedMelsalinProjectTypeRole) As Integer
        Sub Remove(ByVal Item As IUserDefinedMelsalinProjectTypeRole)
        ''' <summary>
        ''' RoleCode is passed as a String, though the record's RoleCode is an ICode; the
        ''' product-rate role collection selects on a Long RoleCodeId instead.
        ''' </summary>
        Overloads Sub Fill(ByVal ProjectTypeId As Long, ByVal RoleCode As String)

    End Interface

    ''' <summary>
    ''' Links a project type to a plain-text ServiceCode.
    ''' </summary>
    Public Interface IUserDefinedMelsalinProjectTypeService
        Inherits IBusinessObject

#Region "Data Properties"
        Property ProjectTypeId() As Long
        Property ServiceCode() As String
        Property AddedBy() As String
        Property AddedOn() As DateTime
        Property ChangedBy() As String
        Property ChangedOn() As DateTime
        Property ConcurrencyId() As Long
#End Region

    End Interface

    Public Interface IUserDefinedMelsalinProjectTypeServices
        Inherits IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinProjectTypeService
        Function CreateNew() As IUserDefinedMelsalinProjectTypeService
        Function AddNew() As IUserDefinedMelsalinProjectTypeService
        Overloads Function Add(ByVal Item As IUserDefinedMelsalinProjectTypeService) As Integer
        Sub Remove(ByVal Item As IUserDefinedMelsalinProjectTypeService)
        Overloads Sub Fill(ByVal ProjectTypeId As Long, ByVal ServiceCode As String)

    End Interface

    Public Interface IUserDefinedMelsalinProjectTypes
        Inherits IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinProjectType
        Function CreateNew() As IUserDefinedMelsalinProjectType
        Function AddNew() As IUserDefinedMelsalinProjectType
        Overloads Function Add(ByVal Item As IUserDefinedMelsalinProjectType) As Integer
        Sub Remove(ByVal Item As IUserDefinedMelsalinProjectType)
        ''' <summary>
        ''' Takes the single ProjectTypeId.
        ''' </summary>
        Overloads Sub Fill(ByVal ProjectTypeId As Long)

    End Interface

End Namespace
