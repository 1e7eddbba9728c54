' Narrows a collection to IUserDefinedSirCommitteeAppointeesUploadTable, with the same members as
' the update collection but typed to a separate item interface.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirCommitteeAppointeesUploadTables
''' </summary>
Public Interface IUserDefinedSirCommitteeAppointeesUploadTables
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirCommitteeAppointeesUploadTable
  Function CreateNew() As IUserDefinedSirCommitteeAppointeesUploadTable
  Function AddNew() As IUserDefinedSirCommitteeAppointeesUploadTable
  ''' <summary>
  ''' Passing an item of the update type here does not compile, because the parameter is the upload
  ''' item type.
  ''' </summary>
  Function Add(ByVal Item As IUserDefinedSirCommitteeAppointeesUploadTable) As Integer
  Sub Remove(ByVal Item As IUserDefinedSirCommitteeAppointeesUploadTable)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
