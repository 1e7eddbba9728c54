' Narrows a collection to IUserDefinedSirSnapshotBiography, so its indexer and create, add and
' remove members are typed to it.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirSnapshotBiographies
''' </summary>
Public Interface IUserDefinedSirSnapshotBiographies
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirSnapshotBiography
  Function CreateNew() As IUserDefinedSirSnapshotBiography
  Function AddNew() As IUserDefinedSirSnapshotBiography
  ''' <summary>
  ''' No keyed loader is declared, so rows come only through these members and the inherited ones.
  ''' </summary>
  Function Add(ByVal Item As IUserDefinedSirSnapshotBiography) As Integer
  Sub Remove(ByVal Item As IUserDefinedSirSnapshotBiography)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
