' Narrows a collection to IUserDefinedSirRfsNominationUpdateTbl, sharing its member shape with the
' upload collection but bound to its own item type.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirRfsNominationUpdateTbls
''' </summary>
Public Interface IUserDefinedSirRfsNominationUpdateTbls
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirRfsNominationUpdateTbl
  Function CreateNew() As IUserDefinedSirRfsNominationUpdateTbl
  Function AddNew() As IUserDefinedSirRfsNominationUpdateTbl
  ''' <summary>
  ''' Beyond the inherited members, rows come only through CreateNew, AddNew or Add, since no Fill
  ''' is declared.
  ''' </summary>
  Function Add(ByVal Item As IUserDefinedSirRfsNominationUpdateTbl) As Integer
  Sub Remove(ByVal Item As IUserDefinedSirRfsNominationUpdateTbl)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
