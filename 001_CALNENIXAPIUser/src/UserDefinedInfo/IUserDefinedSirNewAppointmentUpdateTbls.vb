' Narrows a collection to IUserDefinedSirNewAppointmentUpdateTbl, with the same member shape as
' the upload collection beside it but its own item type.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirNewAppointmentUpdateTbls
''' </summary>
Public Interface IUserDefinedSirNewAppointmentUpdateTbls
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirNewAppointmentUpdateTbl
  Function CreateNew() As IUserDefinedSirNewAppointmentUpdateTbl
  Function AddNew() As IUserDefinedSirNewAppointmentUpdateTbl
  ''' <summary>
  ''' No Fill is declared; Add returns an Integer the implementing class defines, and Remove returns
  ''' nothing.
  ''' </summary>
  Function Add(ByVal Item As IUserDefinedSirNewAppointmentUpdateTbl) As Integer
  Sub Remove(ByVal Item As IUserDefinedSirNewAppointmentUpdateTbl)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
