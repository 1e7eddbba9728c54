' Narrows a collection to IUserDefinedSirCommitteeAppointeesListTable, so the default indexer,
' CreateNew, AddNew, Add and Remove all work with that item type directly.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirCommitteeAppointeesListTables
''' </summary>
Public Interface IUserDefinedSirCommitteeAppointeesListTables
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirCommitteeAppointeesListTable
  Function CreateNew() As IUserDefinedSirCommitteeAppointeesListTable
  Function AddNew() As IUserDefinedSirCommitteeAppointeesListTable
  ''' <summary>
  ''' No Fill is declared; any loading through this interface goes through Add, whose Integer result
  ''' the implementing class defines.
  ''' </summary>
  Function Add(ByVal Item As IUserDefinedSirCommitteeAppointeesListTable) As Integer
  Sub Remove(ByVal Item As IUserDefinedSirCommitteeAppointeesListTable)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
