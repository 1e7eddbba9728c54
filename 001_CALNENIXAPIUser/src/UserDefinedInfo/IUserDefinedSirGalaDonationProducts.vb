' Describes a row of three Strings, Subsystem, ParentProduct and ProductCode, plus the added,
' changed and concurrency fields shared by the other entities.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirGalaDonationProducts
''' </summary>
Public Interface IUserDefinedSirGalaDonationProducts
  Inherits IBusinessObject
#Region " User-Defined Code "
#End Region	
'Extension Properties
  Property Subsystem As [String]
  ''' <summary>
  ''' All three key fields are Strings; AddedOn and ChangedOn are non-nullable DateTime values.
  ''' </summary>
  Property ParentProduct As [String]
  Property ProductCode As [String]
  Property AddedBy As [String]
  Property AddedOn As [DateTime]
  Property ChangedBy As [String]
  Property ChangedOn As [DateTime]
  Property ConcurrencyId As [Int64]
End Interface
End Namespace
