' Narrows a collection to IUserDefinedSirDirectory items, reached by Integer index through the
' Default Item property.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirDirectories
''' </summary>
Public Interface IUserDefinedSirDirectories
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirDirectory
  Function CreateNew() As IUserDefinedSirDirectory
  Function AddNew() As IUserDefinedSirDirectory
  ''' <summary>
  ''' Items enter only through CreateNew, AddNew or Add, because no Fill is declared.
  ''' </summary>
  Function Add(ByVal Item As IUserDefinedSirDirectory) As Integer
  Sub Remove(ByVal Item As IUserDefinedSirDirectory)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
