' Describes a bundle row made of three Strings, ProductCode, ProductCodeCount and Type, plus the
' added, changed and concurrency fields shared by the other entities here.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity SirCodingGuideBundles
''' </summary>
Public Interface IUserDefinedSirCodingGuideBundles
  Inherits IBusinessObject
#Region " User-Defined Code "
#End Region	
'Extension Properties
  Property ProductCode As [String]
  ''' <summary>
  ''' ProductCodeCount is typed String, not a number, so arithmetic on it needs a conversion first.
  ''' </summary>
  Property ProductCodeCount As [String]
  Property Type As [String]
  Property AddedBy As [String]
  Property AddedOn As [DateTime]
  Property ChangedBy As [String]
  Property ChangedOn As [DateTime]
  Property ConcurrencyId As [Int64]
End Interface
End Namespace
