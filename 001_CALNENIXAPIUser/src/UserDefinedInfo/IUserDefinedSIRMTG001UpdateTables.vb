' Narrows a collection to IUserDefinedSIRMTG001UpdateTable, so the default indexer and the create,
' add and remove members need no casts.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SIRMTG001UpdateTables
''' </summary>
Public Interface IUserDefinedSIRMTG001UpdateTables
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSIRMTG001UpdateTable
  ''' <summary>
  ''' No Fill is declared, so beyond the inherited members, items enter this interface only through
  ''' CreateNew, AddNew or Add.
  ''' </summary>
  Function CreateNew() As IUserDefinedSIRMTG001UpdateTable
  Function AddNew() As IUserDefinedSIRMTG001UpdateTable
  Function Add(ByVal Item As IUserDefinedSIRMTG001UpdateTable) As Integer
  Sub Remove(ByVal Item As IUserDefinedSIRMTG001UpdateTable)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
