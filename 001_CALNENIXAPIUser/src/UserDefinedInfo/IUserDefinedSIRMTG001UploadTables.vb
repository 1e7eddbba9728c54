' Narrows a collection to IUserDefinedSIRMTG001UploadTable, with the same member shape as
' IUserDefinedSIRMTG001UpdateTables but a different item type.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SIRMTG001UploadTables
''' </summary>
Public Interface IUserDefinedSIRMTG001UploadTables
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSIRMTG001UploadTable
  Function CreateNew() As IUserDefinedSIRMTG001UploadTable
  Function AddNew() As IUserDefinedSIRMTG001UploadTable
  ''' <summary>
  ''' Add returns an Integer whose meaning the implementing class defines; no loading method is
  ''' declared here.
  ''' </summary>
  Function Add(ByVal Item As IUserDefinedSIRMTG001UploadTable) As Integer
  Sub Remove(ByVal Item As IUserDefinedSIRMTG001UploadTable)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
