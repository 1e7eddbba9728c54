Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirSelterenRecognitionLeveles
''' </summary>
Public Interface IUserDefinedSirSelterenRecognitionLeveles
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirSelterenRecognitionLevels
  ''' <summary>
  ''' Items are IUserDefinedSirSelterenRecognitionLevels. No Fill is declared, so through this
  ''' interface records enter by CreateNew, AddNew or Add.
  ''' </summary>
  Function CreateNew() As IUserDefinedSirSelterenRecognitionLevels
  Function AddNew() As IUserDefinedSirSelterenRecognitionLevels
  Function Add(ByVal Item As IUserDefinedSirSelterenRecognitionLevels) As Integer
  Sub Remove(ByVal Item As IUserDefinedSirSelterenRecognitionLevels)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
