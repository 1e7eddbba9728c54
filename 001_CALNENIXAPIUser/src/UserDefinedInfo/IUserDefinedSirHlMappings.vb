' Narrows a collection to IUserDefinedSirHlMapping, so the indexer and the create, add and remove
' members are typed to it.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirHlMappings
''' </summary>
Public Interface IUserDefinedSirHlMappings
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirHlMapping
  Function CreateNew() As IUserDefinedSirHlMapping
  Function AddNew() As IUserDefinedSirHlMapping
  ''' <summary>
  ''' No Fill is declared, so rows come only through these add members.
  ''' </summary>
  Function Add(ByVal Item As IUserDefinedSirHlMapping) As Integer
  Sub Remove(ByVal Item As IUserDefinedSirHlMapping)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
