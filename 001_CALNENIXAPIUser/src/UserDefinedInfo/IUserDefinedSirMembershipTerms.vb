' Describes a membership term with CycleBeginDate and CycleEndDate, an Integer RelativeTerm, a
' RenewalRunDate, a Term string and a TermHasData Boolean.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirMembershipTerms
''' </summary>
Public Interface IUserDefinedSirMembershipTerms
	Inherits IBusinessObject
#Region " User-Defined Code "
#End Region	
'Extension Properties
  Property CycleBeginDate As [DateTime]
  Property CycleEndDate As [DateTime]
	''' <summary>
	''' RelativeTerm is settable here but ReadOnly on the snapshot interface.
	''' </summary>
	Property RelativeTerm As Integer
	Property AddedBy As [String]
	Property AddedOn As [DateTime]
	Property ChangedBy As [String]
	Property ChangedOn As [DateTime]
	Property ConcurrencyId As [Int64]
  Property RenewalRunDate As [DateTime]
  Property Term As String
  Property TermHasData As Boolean
End Interface
End Namespace
