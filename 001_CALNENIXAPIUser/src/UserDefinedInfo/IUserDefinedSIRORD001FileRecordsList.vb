' Narrows a collection to IUserDefinedSIRORD001FileRecords items; Item is the Default property, so
' coll(i) is shorthand for coll.Item(i).
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SIRORD001FileRecordsList
''' </summary>
Public Interface IUserDefinedSIRORD001FileRecordsList
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSIRORD001FileRecords
  Function CreateNew() As IUserDefinedSIRORD001FileRecords
  Function AddNew() As IUserDefinedSIRORD001FileRecords
  ''' <summary>
  ''' Items enter only through CreateNew, AddNew or Add, since this interface declares no Fill of
  ''' its own.
  ''' </summary>
  Function Add(ByVal Item As IUserDefinedSIRORD001FileRecords) As Integer
  Sub Remove(ByVal Item As IUserDefinedSIRORD001FileRecords)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
