' Narrows a collection to IUserDefinedSirNominationUpdateTbl items, read by Integer index through
' the Default Item property.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirNominationUpdateTbls
''' </summary>
Public Interface IUserDefinedSirNominationUpdateTbls
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirNominationUpdateTbl
  Function CreateNew() As IUserDefinedSirNominationUpdateTbl
  Function AddNew() As IUserDefinedSirNominationUpdateTbl
  ''' <summary>
  ''' Beyond the inherited members, rows enter only through CreateNew, AddNew or Add, since no Fill
  ''' is declared.
  ''' </summary>
  Function Add(ByVal Item As IUserDefinedSirNominationUpdateTbl) As Integer
  Sub Remove(ByVal Item As IUserDefinedSirNominationUpdateTbl)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
