' Narrows a collection to IUserDefinedSirCommitteeAppointeesUpdateTable; it shares its member
' shape with the list and upload collections beside it and differs only in the item type.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirCommitteeAppointeesUpdateTables
''' </summary>
Public Interface IUserDefinedSirCommitteeAppointeesUpdateTables
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirCommitteeAppointeesUpdateTable
  Function CreateNew() As IUserDefinedSirCommitteeAppointeesUpdateTable
  Function AddNew() As IUserDefinedSirCommitteeAppointeesUpdateTable
  ''' <summary>
  ''' Beyond the inherited members, items arrive only through CreateNew, AddNew or Add, since this
  ''' interface declares no Fill.
  ''' </summary>
  Function Add(ByVal Item As IUserDefinedSirCommitteeAppointeesUpdateTable) As Integer
  Sub Remove(ByVal Item As IUserDefinedSirCommitteeAppointeesUpdateTable)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
