' Describes a registration category record holding an Int64 RegistrationCategoryId, a
' MasterCustomerId and SubcustomerId pair, the category string, a BeginDate to EndDate range and a
' ManualFlag Boolean.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity RegistrationCategory
''' </summary>
Public Interface IUserDefinedRegistrationCategory
  Inherits IBusinessObject
#Region " User-Defined Code "
#End Region	
'Extension Properties
  Property RegistrationCategoryId As [Int64]
  Property MasterCustomerId As [String]
  ''' <summary>
  ''' SubcustomerId is an Integer and MasterCustomerId is a String, the same pairing the
  ''' personalization view uses.
  ''' </summary>
  Property SubcustomerId As Integer
  Property RegistrationCategory As [String]
  Property BeginDate As [DateTime]
  Property EndDate As [DateTime]
  Property ManualFlag As [Boolean]
  Property AddedBy As [String]
  Property AddedOn As [DateTime]
  Property ChangedBy As [String]
  Property ChangedOn As [DateTime]
  Property ConcurrencyId As [Int64]
End Interface
End Namespace
