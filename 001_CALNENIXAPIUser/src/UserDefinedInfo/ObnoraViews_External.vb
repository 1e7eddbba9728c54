' Declares read-only row contracts for web and reporting views, each paired with a collection
' contract that extends IBusinessObjectCollection. A caller calls Fill on a collection with key
' values and then reads rows through the default Item property. The properties declared on the row
' interfaces are all ReadOnly, so the contract gives callers no way to write a field back. Each
' Fill takes parameters whose types match the same-named properties on its row type, so a key read
' from one row can be passed straight into that collection's Fill. Option Strict On rejects
' implicit narrowing, such as passing a Decimal where a Long is expected.
Option Strict On
Option Explicit On 

Imports System
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated
Imports CALNENIX.Shared
Imports CALNENIX.API.Base


Namespace UserDefinedInfo
#Region " Generated Interfaces "

	Partial Public Interface IUserDefinedObnoraViewWebMemberlist
		Inherits IBusinessObject

		ReadOnly Property CustomerId() As String

		ReadOnly Property MemberName() As String

	End Interface
	Partial Public Interface IUserDefinedObnoraViewWebMemberlists
		Inherits IBusinessObjectCollection

		Shadows Function CreateNew() As IUserDefinedObnoraViewWebMemberlist
		Shadows Function AddNew() As IUserDefinedObnoraViewWebMemberlist
		Shadows Function Add(ByVal Item As IUserDefinedObnoraViewWebMemberlist) As Integer
		Shadows Sub Remove(ByVal Item As IUserDefinedObnoraViewWebMemberlist)


		Shadows Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewWebMemberlist


		''' <summary>
		''' Fill is a Sub whose parameters are all ByVal, so whatever it loads can reach the caller
		''' only through the collection itself. Read rows through Item after Fill returns, not
		''' before.
		''' </summary>
		Sub Fill(ByVal CustomerId As String)


	End Interface
	Partial Public Interface IUserDefinedObnoraViewWebRegions
		Inherits IBusinessObject

		ReadOnly Property Customerid() As String

		ReadOnly Property Name() As String

		ReadOnly Property Regioncode() As String

		ReadOnly Property Regiontext() As String

		''' <summary>
		''' Startdate and Enddate are System.DateTime, a value type, so they can never return
		''' Nothing. A missing date cannot be found with an IsNothing check and has to be recognised
		''' by its value.
		''' </summary>
		ReadOnly Property Startdate() As System.DateTime

		ReadOnly Property Enddate() As System.DateTime

	End Interface
	Partial Public Interface IUserDefinedObnoraViewWebRegiones
		Inherits IBusinessObjectCollection

		Shadows Function CreateNew() As IUserDefinedObnoraViewWebRegions
		Shadows Function AddNew() As IUserDefinedObnoraViewWebRegions
		Shadows Function Add(ByVal Item As IUserDefinedObnoraViewWebRegions) As Integer
		Shadows Sub Remove(ByVal Item As IUserDefinedObnoraViewWebRegions)


		Shadows Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewWebRegions


		''' <summary>
		''' Fill takes two String keys, Customerid first and then Regioncode. Because both are
		''' String, swapped arguments still compile under Option Strict On, and nothing in the
		''' contract catches the mistake.
		''' </summary>
		Sub Fill(ByVal Customerid As String, ByVal Regioncode As String)


	End Interface
	Partial Public Interface IUserDefinedObnoraViewWebCatalogcredits
		Inherits IBusinessObject

		ReadOnly Property CourseCode() As String

		ReadOnly Property CreditTypeCode() As String

		ReadOnly Property CreditTypeDescription() As String

		''' <summary>
		''' Credits is Decimal, a base-ten type, so fractional amounts such as 0.1 or 1.3 credits
		''' are held exactly and add up without binary rounding error.
		''' </summary>
		ReadOnly Property Credits() As Decimal

	End Interface
	Partial Public Interface IUserDefinedObnoraViewWebCatalogcredites
		Inherits IBusinessObjectCollection

		Shadows Function CreateNew() As IUserDefinedObnoraViewWebCatalogcredits
		Shadows Function AddNew() As IUserDefinedObnoraViewWebCatalogcredits
		Shadows Function Add(ByVal Item As IUserDefinedObnoraViewWebCatalogcredits) As Integer
		Shadows Sub Remove(ByVal Item As IUserDefinedObnoraViewWebCatalogcredits)


		Shadows Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewWebCatalogcredits


		Sub Fill(ByVal CourseCode As String, ByVal CreditTypeCode As String)


	End Interface
	Partial Public Interface IUserDefinedObnoraViewWebCataloginstances
		Inherits IBusinessObject

		''' <summary>
		''' ProductId is Decimal rather than an integer type, and the collection's Fill takes the
		''' same Decimal. Under Option Strict On an Integer or Long widens to Decimal implicitly,
		''' but a Double needs an explicit conversion.
		''' </summary>
		ReadOnly Property ProductId() As Decimal

		ReadOnly Property ProductCode() As String

		ReadOnly Property CourseCode() As String

		ReadOnly Property ProductName() As String

		ReadOnly Property StartDateDatetime() As System.DateTime

		''' <summary>
		''' Each date is exposed twice: StartDate and EndDate are String, while StartDateDatetime
		''' and EndDateDatetime carry the DateTime. The contract does not tie each pair together,
		''' and comparing the String forms compares text character by character, not by date.
		''' </summary>
		ReadOnly Property StartDate() As String

		ReadOnly Property EndDateDatetime() As System.DateTime

		ReadOnly Property EndDate() As String

		ReadOnly Property TimeBlock() As String

		ReadOnly Property Notes() As String

		ReadOnly Property Location() As String

		ReadOnly Property Region() As String

		ReadOnly Property State() As String

		ReadOnly Property Price() As Decimal

		ReadOnly Property PriceNonmember() As Decimal

		ReadOnly Property SeatsAvailable() As Decimal

		''' <summary>
		''' The Yn flags are typed String, not Boolean like RequiredFlag on the application
		''' relationship row. They cannot be used as an If condition without comparing them to a
		''' value, because Option Strict On blocks the implicit String-to-Boolean conversion.
		''' </summary>
		ReadOnly Property WaitlistAvailableYn() As String

		ReadOnly Property CancelledYn() As String

		ReadOnly Property EarlyBirdYn() As String

		ReadOnly Property ShowSeatsAvailableYn() As String

		ReadOnly Property EarlyBirdEndDate() As System.DateTime

        ReadOnly Property Registernowurl() As String

        ReadOnly Property Registergroupurl() As String

        ReadOnly Property Moreinfourl() As String

    End Interface
	Partial Public Interface IUserDefinedObnoraViewWebCataloginstancees
		Inherits IBusinessObjectCollection

		Shadows Function CreateNew() As IUserDefinedObnoraViewWebCataloginstances
		Shadows Function AddNew() As IUserDefinedObnoraViewWebCataloginstances
		Shadows Function Add(ByVal Item As IUserDefinedObnoraViewWebCataloginstances) As Integer
		Shadows Sub Remove(ByVal Item As IUserDefinedObnoraViewWebCataloginstances)


		Shadows Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewWebCataloginstances


		Sub Fill(ByVal ProductId As Decimal)


	End Interface
	Partial Public Interface IUserDefinedObnoraViewWebApplicationrelationships
		Inherits IBusinessObject

		ReadOnly Property Code() As String

		ReadOnly Property Description() As String

		ReadOnly Property RequiredFlag() As Boolean

		''' <summary>
		''' SortOrder is an Integer on each row. Nothing in the collection contract states that Fill
		''' returns rows already ordered by it.
		''' </summary>
		ReadOnly Property SortOrder() As Integer

	End Interface
	Partial Public Interface IUserDefinedObnoraViewWebApplicationrelationshipes
		Inherits IBusinessObjectCollection

		Shadows Function CreateNew() As IUserDefinedObnoraViewWebApplicationrelationships
		Shadows Function AddNew() As IUserDefinedObnoraViewWebApplicationrelationships
		Shadows Function Add(ByVal Item As IUserDefinedObnoraViewWebApplicationrelationships) As Integer
		Shadows Sub Remove(ByVal Item As IUserDefinedObnoraViewWebApplicationrelationships)


		Shadows Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewWebApplicationrelationships


		Sub Fill(ByVal Code As String)


	End Interface
	Partial Public Interface IUserDefinedObnoraViewWebContactus
		Inherits IBusinessObject

		ReadOnly Property CustomerId() As String

		ReadOnly Property CustomerName() As String

		ReadOnly Property CustomerEmail() As String

		ReadOnly Property CompanyName() As String

		ReadOnly Property StaffAssigned() As String

		ReadOnly Property StaffAssignedEmail() As String

		ReadOnly Property StaffAssignedPhone() As String

		ReadOnly Property StaffAssignedPhoto() As String

	End Interface
	Partial Public Interface IUserDefinedObnoraViewWebContactues
		Inherits IBusinessObjectCollection

		Shadows Function CreateNew() As IUserDefinedObnoraViewWebContactus
		Shadows Function AddNew() As IUserDefinedObnoraViewWebContactus
		Shadows Function Add(ByVal Item As IUserDefinedObnoraViewWebContactus) As Integer
		Shadows Sub Remove(ByVal Item As IUserDefinedObnoraViewWebContactus)


		Shadows Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewWebContactus


		Sub Fill(ByVal CustomerId As String)


	End Interface
	Partial Public Interface IUserDefinedObnoraViewMelsalinProjectusertime
		Inherits IBusinessObject

		ReadOnly Property ProjectId() As Long

		ReadOnly Property StaffUserId() As String

		ReadOnly Property StaffName() As String

		ReadOnly Property TotalHours() As Decimal

	End Interface
	Partial Public Interface IUserDefinedObnoraViewMelsalinProjectusertimes
		Inherits IBusinessObjectCollection

		Shadows Function CreateNew() As IUserDefinedObnoraViewMelsalinProjectusertime
		Shadows Function AddNew() As IUserDefinedObnoraViewMelsalinProjectusertime
		Shadows Function Add(ByVal Item As IUserDefinedObnoraViewMelsalinProjectusertime) As Integer
		Shadows Sub Remove(ByVal Item As IUserDefinedObnoraViewMelsalinProjectusertime)


		Shadows Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewMelsalinProjectusertime


		''' <summary>
		''' Fill narrows by ProjectId as a Long and StaffUserId as a String, matching the row's own
		''' property types. A Long ProjectId read from an orders-by-project row can therefore be
		''' passed here unchanged.
		''' </summary>
		Sub Fill(ByVal ProjectId As Long, ByVal StaffUserId As String)


	End Interface
	Partial Public Interface IUserDefinedObnoraViewMelsalinOrdersbyproject
		Inherits IBusinessObject

		ReadOnly Property ProjectId() As Long

		ReadOnly Property ProjectCode() As String

		ReadOnly Property ProjectDescription() As String

		ReadOnly Property OrderNumber() As String

		ReadOnly Property OrderLineNumber() As Decimal

		ReadOnly Property OrderDate() As System.DateTime

		ReadOnly Property InvoiceDate() As System.DateTime

		ReadOnly Property BillableHours() As Decimal

		''' <summary>
		''' The hourly price, hours, line total, adjustment and actual total are all read-only
		''' Decimals. The interface only reports them and does no arithmetic between them.
		''' </summary>
		ReadOnly Property OrderHourlyPrice() As Decimal

		ReadOnly Property OrderHours() As Decimal

		ReadOnly Property OrderLineTotal() As Decimal

		ReadOnly Property OrderAdjustment() As Decimal

		ReadOnly Property OrderActualTotal() As Decimal

	End Interface
	Partial Public Interface IUserDefinedObnoraViewMelsalinOrdersbyprojects
		Inherits IBusinessObjectCollection

		Shadows Function CreateNew() As IUserDefinedObnoraViewMelsalinOrdersbyproject
		Shadows Function AddNew() As IUserDefinedObnoraViewMelsalinOrdersbyproject
		Shadows Function Add(ByVal Item As IUserDefinedObnoraViewMelsalinOrdersbyproject) As Integer
		Shadows Sub Remove(ByVal Item As IUserDefinedObnoraViewMelsalinOrdersbyproject)


		Shadows Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewMelsalinOrdersbyproject


		Sub Fill(ByVal ProjectId As Long)


	End Interface
	Partial Public Interface IUserDefinedObnoraViewTranscriptAttacheddocs
		Inherits IBusinessObject

		ReadOnly Property CustomerRelatedDocumentId() As Long

		ReadOnly Property MasterCustomerId() As String

		ReadOnly Property SubcustomerId() As Integer

		ReadOnly Property RelatedDocumentCode() As String

		ReadOnly Property RelatedDocumentSubcode() As String

		ReadOnly Property RelatedDocumentDescription() As String

		ReadOnly Property RelatedDocumentPath() As String

		ReadOnly Property RelatedDocumentDate() As System.DateTime

		ReadOnly Property RelatedDocumentYear() As String

		ReadOnly Property AddedBy() As String

		ReadOnly Property AddedOn() As System.DateTime

		ReadOnly Property ChangedBy() As String

		ReadOnly Property ChangedOn() As System.DateTime

		ReadOnly Property ConcurrencyId() As Long

		ReadOnly Property Comments() As String

		ReadOnly Property CourseCode() As String

	End Interface
	Partial Public Interface IUserDefinedObnoraViewTranscriptAttacheddoces
		Inherits IBusinessObjectCollection

		Shadows Function CreateNew() As IUserDefinedObnoraViewTranscriptAttacheddocs
		Shadows Function AddNew() As IUserDefinedObnoraViewTranscriptAttacheddocs
		Shadows Function Add(ByVal Item As IUserDefinedObnoraViewTranscriptAttacheddocs) As Integer
		Shadows Sub Remove(ByVal Item As IUserDefinedObnoraViewTranscriptAttacheddocs)


		Shadows Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewTranscriptAttacheddocs


		''' <summary>
		''' Fill keys on the Long document id together with CourseCode, the one member that sets
		''' this row apart from the opportunity attachment view.
		''' </summary>
		Sub Fill(ByVal CustomerRelatedDocumentId As Long, ByVal CourseCode As String)


	End Interface
#End Region

End Namespace
