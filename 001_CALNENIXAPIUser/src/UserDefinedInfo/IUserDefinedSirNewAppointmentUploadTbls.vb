' Narrows a collection to IUserDefinedSirNewAppointmentUploadTbl, so the default indexer and the
' create, add and remove members are typed to it.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirNewAppointmentUploadTbls
''' </summary>
Public Interface IUserDefinedSirNewAppointmentUploadTbls
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirNewAppointmentUploadTbl
  Function CreateNew() As IUserDefinedSirNewAppointmentUploadTbl
  Function AddNew() As IUserDefinedSirNewAppointmentUploadTbl
  ''' <summary>
  ''' The parameter is the upload item type, so update items cannot be passed here without a
  ''' conversion.
  ''' </summary>
  Function Add(ByVal Item As IUserDefinedSirNewAppointmentUploadTbl) As Integer
  Sub Remove(ByVal Item As IUserDefinedSirNewAppointmentUploadTbl)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
