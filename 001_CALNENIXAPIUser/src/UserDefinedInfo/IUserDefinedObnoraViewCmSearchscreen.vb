' Read-only row of change and component fields, the item type of
' IUserDefinedObnoraViewCmSearchscreens, whose Fill keys on ChangeId then ComponentId.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewCmSearchscreen
	Inherits IBusinessObject

    ReadOnly Property ChangeId() As Long
    ReadOnly Property ComponentId() As Long
    ReadOnly Property ComponentName() As String
    ReadOnly Property ComponentSystem() As String
    ReadOnly Property ComponentType() As String
    ReadOnly Property ChangeType() As String
    ReadOnly Property Change() As String

End Interface

End Namespace
