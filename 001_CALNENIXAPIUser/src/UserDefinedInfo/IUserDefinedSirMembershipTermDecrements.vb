' Narrows a collection to IUserDefinedSirMembershipTermDecrement, so the default indexer and the
' CreateNew, AddNew, Add and Remove members all use that item type.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirMembershipTermDecrements
''' </summary>
Public Interface IUserDefinedSirMembershipTermDecrements
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirMembershipTermDecrement
  Function CreateNew() As IUserDefinedSirMembershipTermDecrement
  Function AddNew() As IUserDefinedSirMembershipTermDecrement
  ''' <summary>
  ''' No keyed loader is declared, so items reach this collection only through these members.
  ''' </summary>
  Function Add(ByVal Item As IUserDefinedSirMembershipTermDecrement) As Integer
  Sub Remove(ByVal Item As IUserDefinedSirMembershipTermDecrement)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
