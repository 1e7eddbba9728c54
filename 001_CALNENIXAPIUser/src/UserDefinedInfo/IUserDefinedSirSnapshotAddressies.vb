' Narrows a collection to IUserDefinedSirSnapshotAddressy, an item type separate from the
' IUserDefinedSirSnapshotAddress held by IUserDefinedSirSnapshotAddresses.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirSnapshotAddressies
''' </summary>
Public Interface IUserDefinedSirSnapshotAddressies
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirSnapshotAddressy
  Function CreateNew() As IUserDefinedSirSnapshotAddressy
  Function AddNew() As IUserDefinedSirSnapshotAddressy
  ''' <summary>
  ''' Add accepts only the Addressy item type; no Fill is declared.
  ''' </summary>
  Function Add(ByVal Item As IUserDefinedSirSnapshotAddressy) As Integer
  Sub Remove(ByVal Item As IUserDefinedSirSnapshotAddressy)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
