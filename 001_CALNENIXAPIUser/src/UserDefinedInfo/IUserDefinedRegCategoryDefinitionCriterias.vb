' Narrows a collection to IUserDefinedRegCategoryDefinitionCriteria and adds a Fill keyed by a
' single Int64 category id.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity RegCategoryDefinitionCriterias
''' </summary>
Public Interface IUserDefinedRegCategoryDefinitionCriterias
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedRegCategoryDefinitionCriteria
  Function CreateNew() As IUserDefinedRegCategoryDefinitionCriteria
  Function AddNew() As IUserDefinedRegCategoryDefinitionCriteria
  Function Add(ByVal Item As IUserDefinedRegCategoryDefinitionCriteria) As Integer
  Sub Remove(ByVal Item As IUserDefinedRegCategoryDefinitionCriteria)
#Region " User-Defined Code Again "
  ''' <summary>
  ''' CategoryId is Int64, the type of the criteria item's CategoryId, so an Integer argument widens
  ''' to it without loss.
  ''' </summary>
  Sub Fill(ByVal CategoryId As Int64)
#End Region
End Interface
End Namespace
