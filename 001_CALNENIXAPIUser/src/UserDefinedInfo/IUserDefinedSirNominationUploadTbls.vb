' Narrows a collection to IUserDefinedSirNominationUploadTbl, mirroring the update collection's
' members with a separate item type.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirNominationUploadTbls
''' </summary>
Public Interface IUserDefinedSirNominationUploadTbls
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirNominationUploadTbl
  Function CreateNew() As IUserDefinedSirNominationUploadTbl
  Function AddNew() As IUserDefinedSirNominationUploadTbl
  ''' <summary>
  ''' Add returns an Integer whose meaning the implementing class sets; no loader by key exists
  ''' here.
  ''' </summary>
  Function Add(ByVal Item As IUserDefinedSirNominationUploadTbl) As Integer
  Sub Remove(ByVal Item As IUserDefinedSirNominationUploadTbl)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
