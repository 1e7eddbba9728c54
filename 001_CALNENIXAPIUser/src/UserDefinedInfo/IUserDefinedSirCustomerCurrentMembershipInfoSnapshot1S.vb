' Narrows a collection to IUserDefinedSirCustomerCurrentMembershipInfoSnapshot1, an item type
' distinct from the IUserDefinedSirCustomerCurrentMembershipInfoSnapshot held by
' IUserDefinedSirCustomerCurrentMembershipInfoSnapshots.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirCustomerCurrentMembershipInfoSnapshot1S
''' </summary>
Public Interface IUserDefinedSirCustomerCurrentMembershipInfoSnapshot1S
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirCustomerCurrentMembershipInfoSnapshot1
  ''' <summary>
  ''' No Fill is declared; items come in through CreateNew, AddNew or Add.
  ''' </summary>
  Function CreateNew() As IUserDefinedSirCustomerCurrentMembershipInfoSnapshot1
  Function AddNew() As IUserDefinedSirCustomerCurrentMembershipInfoSnapshot1
  Function Add(ByVal Item As IUserDefinedSirCustomerCurrentMembershipInfoSnapshot1) As Integer
  Sub Remove(ByVal Item As IUserDefinedSirCustomerCurrentMembershipInfoSnapshot1)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
