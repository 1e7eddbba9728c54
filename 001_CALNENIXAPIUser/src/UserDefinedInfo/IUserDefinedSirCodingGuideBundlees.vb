' Narrows a collection to IUserDefinedSirCodingGuideBundles, whose ProductCode, ProductCodeCount
' and Type strings become reachable from coll(i) without a cast.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirCodingGuideBundlees
''' </summary>
Public Interface IUserDefinedSirCodingGuideBundlees
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirCodingGuideBundles
  ''' <summary>
  ''' CreateNew and AddNew take no arguments; field values must be set on the returned item
  ''' afterwards.
  ''' </summary>
  Function CreateNew() As IUserDefinedSirCodingGuideBundles
  Function AddNew() As IUserDefinedSirCodingGuideBundles
  Function Add(ByVal Item As IUserDefinedSirCodingGuideBundles) As Integer
  Sub Remove(ByVal Item As IUserDefinedSirCodingGuideBundles)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
