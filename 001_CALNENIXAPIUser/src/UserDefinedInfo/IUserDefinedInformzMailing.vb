' Describes one mailing as settable properties keyed by an Integer MailingInstanceId, the value
' IUserDefinedInformzMailings.Fill takes and IUserDefinedInformzMailingSocialPost also carries.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity InformzMailing
''' </summary>
Public Interface IUserDefinedInformzMailing
  Inherits IBusinessObject
#Region " User-Defined Code "
#End Region	
'Extension Properties
  Property MailingInstanceId As Integer
  Property MailingName As [String]
  Property FromEmailAddress As [String]
  Property FriendlyFrom As [String]
  Property TemplateName As [String]
  ''' <summary>
  ''' Bracketed names such as [Boolean] and [DateTime] are escaped identifiers for the ordinary
  ''' types; DateTime properties such as SendDate are value types and cannot hold Nothing.
  ''' </summary>
  Property IsAbTestingUsed As [Boolean]
  Property AddedBy As [String]
  Property AddedOn As [DateTime]
  Property ChangedBy As [String]
  Property ChangedOn As [DateTime]
  Property ConcurrencyId As [Int64]
  Property BrandName As [String]
  Property TargetGroupNames As [String]
  Property SendDate As [DateTime]
End Interface
End Namespace
