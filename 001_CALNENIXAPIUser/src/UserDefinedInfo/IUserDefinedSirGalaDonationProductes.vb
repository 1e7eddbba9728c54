' Narrows a collection to IUserDefinedSirGalaDonationProducts, so each item's Subsystem,
' ParentProduct and ProductCode strings are reachable from coll(i).
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirGalaDonationProductes
''' </summary>
Public Interface IUserDefinedSirGalaDonationProductes
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirGalaDonationProducts
  ''' <summary>
  ''' No Fill is declared; new rows come from CreateNew or AddNew, and their fields are set on the
  ''' returned item.
  ''' </summary>
  Function CreateNew() As IUserDefinedSirGalaDonationProducts
  Function AddNew() As IUserDefinedSirGalaDonationProducts
  Function Add(ByVal Item As IUserDefinedSirGalaDonationProducts) As Integer
  Sub Remove(ByVal Item As IUserDefinedSirGalaDonationProducts)
#Region " User-Defined Code Again "
#End Region
End Interface
End Namespace
