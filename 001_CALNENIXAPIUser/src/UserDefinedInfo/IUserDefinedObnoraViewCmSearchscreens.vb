Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewCmSearchscreens
	Inherits IBusinessObjectCollection

    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewCmSearchscreen
    Function CreateNew() As IUserDefinedObnoraViewCmSearchscreen
    Overloads Function AddNew() As IUserDefinedObnoraViewCmSearchscreen
    Overloads Function Add(ByVal Item As IUserDefinedObnoraViewCmSearchscreen) As Integer
    Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewCmSearchscreen)
    ''' <summary>
    ''' Fill takes ChangeId and then ComponentId, both Long; the items are the singular
    ''' IUserDefinedObnoraViewCmSearchscreen.
    ''' </summary>
    Overloads Sub Fill(ByVal ChangeId As Long, ByVal ComponentId As Long)

End Interface

End Namespace
