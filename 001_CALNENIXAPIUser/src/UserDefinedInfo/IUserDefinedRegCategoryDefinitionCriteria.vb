' Describes one criterion row under a category definition. It carries the Int64 CategoryId that
' IUserDefinedRegCategoryDefinitionCriterias.Fill takes, a BeginDate to EndDate range, member
' organization, group and product strings, and two code values.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity RegCategoryDefinitionCriteria
''' </summary>
Public Interface IUserDefinedRegCategoryDefinitionCriteria
  Inherits IBusinessObject
#Region " User-Defined Code "
#End Region	
'Extension Properties
  Property CategoryId As [Int64]
  Property OrganizationId As [String]
  Property OrganizationUnitId As [String]
  Property RegistrationCategory As [String]
  ''' <summary>
  ''' BeginDate and EndDate are DateTime value types, so neither end of the range can be Nothing.
  ''' </summary>
  Property BeginDate As [DateTime]
  Property EndDate As [DateTime]
  Property Description As [String]
  Property MemberOrganizationId As [String]
  Property MemberGroup As [String]
  Property MemberProduct As [String]
  Property AddedBy As [String]
  Property AddedOn As [DateTime]
  Property ChangedBy As [String]
  Property ChangedOn As [DateTime]
  Property ConcurrencyId As [Int64]
  ''' <summary>
  ''' Demographic and DemographicCode each appear twice, once as an ICode and once as a String
  ''' property.
  ''' </summary>
  Property Demographic As ICode
  Property DemographicString As String
  Property DemographicCode As ICode
  Property DemographicCodeString As String
End Interface
End Namespace
