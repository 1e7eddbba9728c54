' Narrows a collection to IUserDefinedSirLevel2Mapping items, read by Integer index through the
' Default Item property.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirLevel2Mappings
''' </summary>
Public Interface IUserDefinedSirLevel2Mappings
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirLevel2Mapping
  Function CreateNew() As IUserDefinedSirLevel2Mapping
  Function AddNew() As IUserDefinedSirLevel2Mapping
  ''' <summary>
  ''' Beyond the inherited members, items arrive only through CreateNew, AddNew or Add.
  ''' </summary>
  Function Add(ByVal Item As IUserDefinedSirLevel2Mapping) As Integer
  Sub Remove(ByVal Item As IUserDefinedSirLevel2Mapping)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
