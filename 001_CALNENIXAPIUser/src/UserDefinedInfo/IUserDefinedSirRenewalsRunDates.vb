' Narrows a collection to IUserDefinedSirRenewalsRunDate items, read by Integer index through the
' Default Item property.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirRenewalsRunDates
''' </summary>
Public Interface IUserDefinedSirRenewalsRunDates
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirRenewalsRunDate
  Function CreateNew() As IUserDefinedSirRenewalsRunDate
  Function AddNew() As IUserDefinedSirRenewalsRunDate
  ''' <summary>
  ''' No Fill is declared here; Add returns an Integer defined by the implementing class.
  ''' </summary>
  Function Add(ByVal Item As IUserDefinedSirRenewalsRunDate) As Integer
  Sub Remove(ByVal Item As IUserDefinedSirRenewalsRunDate)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
