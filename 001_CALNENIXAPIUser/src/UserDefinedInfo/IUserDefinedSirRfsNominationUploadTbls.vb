' Narrows a collection to IUserDefinedSirRfsNominationUploadTbl, so the default indexer and the
' create, add and remove members need no casts.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirRfsNominationUploadTbls
''' </summary>
Public Interface IUserDefinedSirRfsNominationUploadTbls
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirRfsNominationUploadTbl
  Function CreateNew() As IUserDefinedSirRfsNominationUploadTbl
  Function AddNew() As IUserDefinedSirRfsNominationUploadTbl
  ''' <summary>
  ''' Only the upload item type is accepted here, so update rows need a conversion before they can
  ''' be added.
  ''' </summary>
  Function Add(ByVal Item As IUserDefinedSirRfsNominationUploadTbl) As Integer
  Sub Remove(ByVal Item As IUserDefinedSirRfsNominationUploadTbl)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
