' Narrows a collection to IUserDefinedSirCustomerCurrentMembershipInfoSnapshot, so each coll(i)
' exposes that snapshot's settable and read-only members without a cast.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirCustomerCurrentMembershipInfoSnapshots
''' </summary>
Public Interface IUserDefinedSirCustomerCurrentMembershipInfoSnapshots
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirCustomerCurrentMembershipInfoSnapshot
  ''' <summary>
  ''' Declares no Fill, so through this interface callers create or add each snapshot themselves.
  ''' </summary>
  Function CreateNew() As IUserDefinedSirCustomerCurrentMembershipInfoSnapshot
  Function AddNew() As IUserDefinedSirCustomerCurrentMembershipInfoSnapshot
  Function Add(ByVal Item As IUserDefinedSirCustomerCurrentMembershipInfoSnapshot) As Integer
  Sub Remove(ByVal Item As IUserDefinedSirCustomerCurrentMembershipInfoSnapshot)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
