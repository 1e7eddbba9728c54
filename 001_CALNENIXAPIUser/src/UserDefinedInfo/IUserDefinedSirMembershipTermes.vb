' Narrows a collection to IUserDefinedSirMembershipTerms, so coll(i) yields cycle dates,
' RelativeTerm and Term directly.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirMembershipTermes
''' </summary>
Public Interface IUserDefinedSirMembershipTermes
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirMembershipTerms
  ''' <summary>
  ''' CreateNew and AddNew take no arguments; no Fill is declared.
  ''' </summary>
  Function CreateNew() As IUserDefinedSirMembershipTerms
  Function AddNew() As IUserDefinedSirMembershipTerms
  Function Add(ByVal Item As IUserDefinedSirMembershipTerms) As Integer
  Sub Remove(ByVal Item As IUserDefinedSirMembershipTerms)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
