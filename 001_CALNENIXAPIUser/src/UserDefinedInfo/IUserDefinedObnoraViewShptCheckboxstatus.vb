' Read-only user row holding MilerelUserId, NetworkUserId and UserName as Strings, plus two
' Boolean subscription flags.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewShptCheckboxStatus
	Inherits IBusinessObject

    ReadOnly Property MilerelUserId() As String
    ReadOnly Property NetworkUserId() As String
    ReadOnly Property UserName() As String
    ReadOnly Property QuickLinkSubscriptionFlag() As Boolean
    ReadOnly Property MyMemberSubscriptionFlag() As Boolean

End Interface

End Namespace
