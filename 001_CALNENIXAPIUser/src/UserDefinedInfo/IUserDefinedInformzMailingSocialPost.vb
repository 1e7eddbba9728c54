' Describes one social post tied to a mailing through MailingInstanceId. Its site and account
' names, with that id, form the three arguments of IUserDefinedInformzMailingSocialPosts.Fill.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity InformzMailingSocialPost
''' </summary>
Public Interface IUserDefinedInformzMailingSocialPost
  Inherits IBusinessObject
#Region " User-Defined Code "
#End Region	
'Extension Properties
  Property MailingInstanceId As Integer
  Property SocialSiteName As [String]
  Property SocialAccountName As [String]
  ''' <summary>
  ''' NumberOfClicks is a plain Integer, so it always holds a number and never Nothing.
  ''' </summary>
  Property NumberOfClicks As Integer
  Property AddedBy As [String]
  Property AddedOn As [DateTime]
  Property ChangedBy As [String]
  Property ChangedOn As [DateTime]
  Property ConcurrencyId As [Int64]
End Interface
End Namespace
