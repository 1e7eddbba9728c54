' Narrows a business-object collection to IUserDefinedImportFileProcessed items, so the default
' indexer and the create, add and remove members hand back that type and callers need no casts.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity ImportFileProcesseds
''' </summary>
Public Interface IUserDefinedImportFileProcesseds
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedImportFileProcessed
  Function CreateNew() As IUserDefinedImportFileProcessed
  Function AddNew() As IUserDefinedImportFileProcessed
  ''' <summary>
  ''' Add returns an Integer whose meaning the implementing class sets; Remove is a Sub and reports
  ''' nothing about whether the item was present.
  ''' </summary>
  Function Add(ByVal Item As IUserDefinedImportFileProcessed) As Integer
  Sub Remove(ByVal Item As IUserDefinedImportFileProcessed)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
