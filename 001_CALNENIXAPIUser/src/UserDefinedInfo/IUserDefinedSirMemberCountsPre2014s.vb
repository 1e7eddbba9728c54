' Narrows a collection to IUserDefinedSirMemberCountsPre2014, so each coll(i) exposes Term,
' MemberType and Count without a cast.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirMemberCountsPre2014s
''' </summary>
Public Interface IUserDefinedSirMemberCountsPre2014s
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirMemberCountsPre2014
  Function CreateNew() As IUserDefinedSirMemberCountsPre2014
  Function AddNew() As IUserDefinedSirMemberCountsPre2014
  ''' <summary>
  ''' No Fill is declared; rows enter through Add, whose Integer result the implementing class
  ''' defines.
  ''' </summary>
  Function Add(ByVal Item As IUserDefinedSirMemberCountsPre2014) As Integer
  Sub Remove(ByVal Item As IUserDefinedSirMemberCountsPre2014)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
