' Describes a customer membership snapshot. It holds a settable SnapshotDate, customer and billing
' identities, national order, product and invoice details, cycle, grace and since dates, a
' FulfillStatusCode and a Status. Read-only year, month, month-sort and term members sit beside
' the settable ones, so a caller fills the stored values and reads the others back from the
' implementing class.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirCustomerCurrentMembershipInfoSnapshot
''' </summary>
Public Interface IUserDefinedSirCustomerCurrentMembershipInfoSnapshot
	Inherits IBusinessObject
#Region " User-Defined Code "
#End Region	
'Extension Properties
  Property SnapshotDate As [DateTime]
  ''' <summary>
  ''' SnapshotYear, SnapshotMonth and SnapshotMonthDescription are ReadOnly while SnapshotDate is
  ''' settable, so callers assign only the date and the implementing class supplies these.
  ''' </summary>
  ReadOnly Property SnapshotYear As Integer
  ReadOnly Property SnapshotMonth As Integer
  ReadOnly Property SnapshotMonthDescription As [String]
	Property MasterCustomerId As [String]
	Property SubcustomerId As Integer
	Property OrganizationId As [String]
	Property OrganizationUnitId As [String]
	Property BillMasterCustomerId As [String]
	Property BillSubcustomerId As Integer
	Property LabelName As [String]
	Property BillLabelName As [String]
	Property MemberGroup As [String]
	Property MembershipGroupDescription As [String]
	Property OrderDate As [DateTime]
	Property Batch As [String]
	Property NationalOrderNumber As [String]
	''' <summary>
	''' NationalOrderLineNumber and NationalOriginalOrderLineNumber are Decimal rather than Integer,
	''' so line numbers with a fractional part fit.
	''' </summary>
	Property NationalOrderLineNumber As [Decimal]
	Property NationalLevel1 As [String]
	Property NationalLevel2 As [String]
	Property NationalLevel3 As [String]
	Property NationalDescription As [String]
	Property NationalProductId As [Int64]
	Property NationalRateStructure As [String]
	Property NationalRateCode As [String]
	Property InvoiceNumber As [String]
	Property InvoiceDate As [DateTime]
	Property CycleBeginDate As [DateTime]
	Property CycleEndDate As [DateTime]
	Property GraceDate As [DateTime]
	Property NationalSinceDate As [DateTime]
	Property FulfillStatusCode As [String]
	Property AddedBy As [String]
	Property AddedOn As [DateTime]
	Property ChangedBy As [String]
	Property ChangedOn As [DateTime]
	Property ConcurrencyId As [Int64]
	Property NationalOriginalOrderNumber As [String]
	Property NationalOriginalOrderLineNumber As [Decimal]
  ''' <summary>
  ''' SnapshotTerm, RelativeTerm, PreviousTerm and NextTerm cannot be assigned here, whereas
  ''' IUserDefinedSirMembershipTerms exposes RelativeTerm as settable.
  ''' </summary>
  ReadOnly Property SnapshotTerm As [String]
  ReadOnly Property RelativeTerm As Integer
  ReadOnly Property PreviousTerm As Integer
  ReadOnly Property NextTerm As Integer
  
  ''' <summary>
  ''' The brackets only escape the identifier; callers still use the name Status.
  ''' </summary>
  Property [Status] As [String]
  ReadOnly Property SnapshotMonthSort As Integer
End Interface
End Namespace
