' Narrows a collection to IUserDefinedSirCommitteeTerms items, so coll(i) returns that type
' without a cast.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirCommitteeTermes
''' </summary>
Public Interface IUserDefinedSirCommitteeTermes
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirCommitteeTerms
  ''' <summary>
  ''' CreateNew and AddNew take no arguments; no Fill is declared for loading by key.
  ''' </summary>
  Function CreateNew() As IUserDefinedSirCommitteeTerms
  Function AddNew() As IUserDefinedSirCommitteeTerms
  Function Add(ByVal Item As IUserDefinedSirCommitteeTerms) As Integer
  Sub Remove(ByVal Item As IUserDefinedSirCommitteeTerms)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
