' Narrows a collection to IUserDefinedSirCustomerInactive, so the default indexer and the create,
' add and remove members are typed to it.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirCustomerInactives
''' </summary>
Public Interface IUserDefinedSirCustomerInactives
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirCustomerInactive
  Function CreateNew() As IUserDefinedSirCustomerInactive
  Function AddNew() As IUserDefinedSirCustomerInactive
  ''' <summary>
  ''' Add returns an Integer defined by the implementing class; no keyed loader is declared here.
  ''' </summary>
  Function Add(ByVal Item As IUserDefinedSirCustomerInactive) As Integer
  Sub Remove(ByVal Item As IUserDefinedSirCustomerInactive)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
