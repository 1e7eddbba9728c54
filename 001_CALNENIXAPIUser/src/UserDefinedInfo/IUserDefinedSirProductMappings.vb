' Narrows a collection to IUserDefinedSirProductMapping, so its indexer and create, add and remove
' members are typed to that item.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirProductMappings
''' </summary>
Public Interface IUserDefinedSirProductMappings
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirProductMapping
  Function CreateNew() As IUserDefinedSirProductMapping
  Function AddNew() As IUserDefinedSirProductMapping
  ''' <summary>
  ''' Declares no Fill; Remove is a Sub and signals nothing back.
  ''' </summary>
  Function Add(ByVal Item As IUserDefinedSirProductMapping) As Integer
  Sub Remove(ByVal Item As IUserDefinedSirProductMapping)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
