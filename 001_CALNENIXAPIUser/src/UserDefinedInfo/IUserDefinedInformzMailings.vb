' Narrows a collection to IUserDefinedInformzMailing and adds a Fill keyed by a single Integer
' mailing instance id.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.Validation
Namespace UserDefinedInfo
''' <summary>
''' UserDefined interface for entity InformzMailings
''' </summary>
Public Interface IUserDefinedInformzMailings
  Inherits IBusinessObjectCollection
#Region " User-Defined Code "
#End Region
'Extension Properties
  Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedInformzMailing
  Function CreateNew() As IUserDefinedInformzMailing
  Function AddNew() As IUserDefinedInformzMailing
  Function Add(ByVal Item As IUserDefinedInformzMailing) As Integer
  Sub Remove(ByVal Item As IUserDefinedInformzMailing)
#Region " User-Defined Code Again "
  ''' <summary>
  ''' The Integer argument has the same type as IUserDefinedInformzMailing.MailingInstanceId; the
  ''' signature does not say how many rows one id may yield.
  ''' </summary>
  Sub Fill(ByVal MailingInstanceId As Integer)
#End Region
End Interface
End Namespace
