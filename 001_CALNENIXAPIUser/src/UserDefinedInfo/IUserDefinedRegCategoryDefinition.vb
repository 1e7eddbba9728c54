' Describes a registration category definition identified by organization, organization unit and
' category strings, the three values that IUserDefinedRegCategoryDefinitions.Fill accepts.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity RegCategoryDefinition
''' </summary>
Public Interface IUserDefinedRegCategoryDefinition
  Inherits IBusinessObject
#Region " User-Defined Code "
#End Region	
'Extension Properties
  Property OrganizationId As [String]
  Property OrganizationUnitId As [String]
  Property RegistrationCategory As [String]
  Property CategoryDescription As [String]
  ''' <summary>
  ''' SortOrder is the only Integer here; the other members are Strings, DateTimes and the Int64
  ''' ConcurrencyId.
  ''' </summary>
  Property SortOrder As Integer
  Property AddedBy As [String]
  Property AddedOn As [DateTime]
  Property ChangedBy As [String]
  Property ChangedOn As [DateTime]
  Property ConcurrencyId As [Int64]
End Interface
End Namespace
