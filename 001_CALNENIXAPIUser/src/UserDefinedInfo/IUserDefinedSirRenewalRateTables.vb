' Narrows a collection to IUserDefinedSirRenewalRateTable, so coll(i) returns that type directly
' instead of a base business object.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirRenewalRateTables
''' </summary>
Public Interface IUserDefinedSirRenewalRateTables
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirRenewalRateTable
  Function CreateNew() As IUserDefinedSirRenewalRateTable
  Function AddNew() As IUserDefinedSirRenewalRateTable
  ''' <summary>
  ''' No keyed loader is declared; rows enter through CreateNew, AddNew or Add.
  ''' </summary>
  Function Add(ByVal Item As IUserDefinedSirRenewalRateTable) As Integer
  Sub Remove(ByVal Item As IUserDefinedSirRenewalRateTable)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
