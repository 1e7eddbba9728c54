' Narrows a collection to IUserDefinedRegistrationCategory and adds a Fill keyed by an Int64
' registration category id.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity RegistrationCategories
''' </summary>
Public Interface IUserDefinedRegistrationCategories
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedRegistrationCategory
  Function CreateNew() As IUserDefinedRegistrationCategory
  Function AddNew() As IUserDefinedRegistrationCategory
  Function Add(ByVal Item As IUserDefinedRegistrationCategory) As Integer
  Sub Remove(ByVal Item As IUserDefinedRegistrationCategory)
#Region " User-Defined Code Again "
  ''' <summary>
  ''' The Int64 argument matches RegistrationCategoryId on the item, not its String
  ''' RegistrationCategory property.
  ''' </summary>
  Sub Fill(ByVal RegistrationCategoryId As Int64)
#End Region
End Interface
End Namespace
