' Narrows a collection to IUserDefinedSirApplicationImage64, so its indexer, create, add and
' remove members are typed to that item.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirApplicationImage64s
''' </summary>
Public Interface IUserDefinedSirApplicationImage64s
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirApplicationImage64
  Function CreateNew() As IUserDefinedSirApplicationImage64
  Function AddNew() As IUserDefinedSirApplicationImage64
  ''' <summary>
  ''' No Fill is declared; Remove is a Sub, so callers learn nothing from it about whether the item
  ''' was found.
  ''' </summary>
  Function Add(ByVal Item As IUserDefinedSirApplicationImage64) As Integer
  Sub Remove(ByVal Item As IUserDefinedSirApplicationImage64)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
