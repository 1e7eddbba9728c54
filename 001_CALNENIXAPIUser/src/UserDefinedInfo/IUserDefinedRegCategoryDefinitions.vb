' Narrows a collection to IUserDefinedRegCategoryDefinition and adds a Fill that takes three
' Strings.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity RegCategoryDefinitions
''' </summary>
Public Interface IUserDefinedRegCategoryDefinitions
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedRegCategoryDefinition
  Function CreateNew() As IUserDefinedRegCategoryDefinition
  Function AddNew() As IUserDefinedRegCategoryDefinition
  Function Add(ByVal Item As IUserDefinedRegCategoryDefinition) As Integer
  Sub Remove(ByVal Item As IUserDefinedRegCategoryDefinition)
#Region " User-Defined Code Again "
  ''' <summary>
  ''' The three arguments match, by name and type, the OrganizationId, OrganizationUnitId and
  ''' RegistrationCategory properties exposed by both the definition and the criteria items.
  ''' </summary>
  Sub Fill(ByVal OrganizationId As String, ByVal OrganizationUnitId As String, ByVal RegistrationCategory As String)
#End Region
End Interface
End Namespace
