' Narrows a collection to IUserDefinedSirParameters items, so coll(i) returns that type without a
' cast.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirParameteres
''' </summary>
Public Interface IUserDefinedSirParameteres
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirParameters
  Function CreateNew() As IUserDefinedSirParameters
  Function AddNew() As IUserDefinedSirParameters
  ''' <summary>
  ''' No Fill is declared, so items come only through these add members.
  ''' </summary>
  Function Add(ByVal Item As IUserDefinedSirParameters) As Integer
  Sub Remove(ByVal Item As IUserDefinedSirParameters)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
