' Narrows a collection to IUserDefinedSirExecutiveDashboard, so coll(i) returns that type with no
' cast from the base collection.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirExecutiveDashboards
''' </summary>
Public Interface IUserDefinedSirExecutiveDashboards
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirExecutiveDashboard
  Function CreateNew() As IUserDefinedSirExecutiveDashboard
  Function AddNew() As IUserDefinedSirExecutiveDashboard
  ''' <summary>
  ''' Remove is a Sub and Add returns an Integer; neither signature reports duplicates.
  ''' </summary>
  Function Add(ByVal Item As IUserDefinedSirExecutiveDashboard) As Integer
  Sub Remove(ByVal Item As IUserDefinedSirExecutiveDashboard)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
