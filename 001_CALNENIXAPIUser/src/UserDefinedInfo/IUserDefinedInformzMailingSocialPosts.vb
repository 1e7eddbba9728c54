' Narrows a collection to IUserDefinedInformzMailingSocialPost and adds a Fill that takes a
' mailing instance id, a social site name and a social account name.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity InformzMailingSocialPosts
''' </summary>
Public Interface IUserDefinedInformzMailingSocialPosts
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedInformzMailingSocialPost
  Function CreateNew() As IUserDefinedInformzMailingSocialPost
  Function AddNew() As IUserDefinedInformzMailingSocialPost
  Function Add(ByVal Item As IUserDefinedInformzMailingSocialPost) As Integer
  Sub Remove(ByVal Item As IUserDefinedInformzMailingSocialPost)
#Region " User-Defined Code Again "
  ''' <summary>
  ''' The argument types match MailingInstanceId As Integer and the two String name properties on
  ''' the item, so values read from an existing post can be passed straight back in.
  ''' </summary>
  Sub Fill(ByVal MailingInstanceId As Integer, ByVal SocialSiteName As String, ByVal SocialAccountName As String)
#End Region
End Interface
End Namespace
