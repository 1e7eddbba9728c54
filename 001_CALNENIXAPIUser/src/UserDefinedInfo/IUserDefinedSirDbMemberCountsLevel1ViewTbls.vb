' Narrows a collection to IUserDefinedSirDbMemberCountsLevel1ViewTbl, so its default indexer and
' its CreateNew, AddNew, Add and Remove members use that item type directly.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirDbMemberCountsLevel1ViewTbls
''' </summary>
Public Interface IUserDefinedSirDbMemberCountsLevel1ViewTbls
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirDbMemberCountsLevel1ViewTbl
  Function CreateNew() As IUserDefinedSirDbMemberCountsLevel1ViewTbl
  Function AddNew() As IUserDefinedSirDbMemberCountsLevel1ViewTbl
  ''' <summary>
  ''' No Fill is declared, so this interface offers no way of its own to load rows by key.
  ''' </summary>
  Function Add(ByVal Item As IUserDefinedSirDbMemberCountsLevel1ViewTbl) As Integer
  Sub Remove(ByVal Item As IUserDefinedSirDbMemberCountsLevel1ViewTbl)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
