' Narrows a collection to IUserDefinedSirSnapshotCustomer items, reached by Integer index through
' the Default Item property.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirSnapshotCustomers
''' </summary>
Public Interface IUserDefinedSirSnapshotCustomers
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirSnapshotCustomer
  Function CreateNew() As IUserDefinedSirSnapshotCustomer
  Function AddNew() As IUserDefinedSirSnapshotCustomer
  ''' <summary>
  ''' No Fill is declared; Add returns an Integer defined by the implementing class, and Remove
  ''' returns nothing.
  ''' </summary>
  Function Add(ByVal Item As IUserDefinedSirSnapshotCustomer) As Integer
  Sub Remove(ByVal Item As IUserDefinedSirSnapshotCustomer)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
