' Narrows a collection to IUserDefinedSirSnapshotAddress, so coll(i) returns that item type
' without a cast.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirSnapshotAddresses
''' </summary>
Public Interface IUserDefinedSirSnapshotAddresses
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirSnapshotAddress
  Function CreateNew() As IUserDefinedSirSnapshotAddress
  Function AddNew() As IUserDefinedSirSnapshotAddress
  ''' <summary>
  ''' No Fill is declared; items enter through CreateNew, AddNew or Add.
  ''' </summary>
  Function Add(ByVal Item As IUserDefinedSirSnapshotAddress) As Integer
  Sub Remove(ByVal Item As IUserDefinedSirSnapshotAddress)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
