' Describes one count row: a Term string, a MemberType string and an Integer Count, plus the
' shared added, changed and concurrency fields.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirMemberCountsPre2014
''' </summary>
Public Interface IUserDefinedSirMemberCountsPre2014
	Inherits IBusinessObject
#Region " User-Defined Code "
#End Region	
'Extension Properties
  Property Term As [String]
	Property MemberType As [String]
	''' <summary>
	''' Count is bracketed only as an escaped identifier; callers still use the name Count.
	''' </summary>
	Property [Count] As Integer
	Property AddedBy As [String]
	Property AddedOn As [DateTime]
	Property ChangedBy As [String]
	Property ChangedOn As [DateTime]
	Property ConcurrencyId As [Int64]
End Interface
End Namespace
