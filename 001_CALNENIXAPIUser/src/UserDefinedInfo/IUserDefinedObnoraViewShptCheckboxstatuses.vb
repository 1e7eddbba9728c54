Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewShptCheckboxStatuses
	Inherits IBusinessObjectCollection

    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewShptCheckboxStatus
    Function CreateNew() As IUserDefinedObnoraViewShptCheckboxStatus
    Overloads Function AddNew() As IUserDefinedObnoraViewShptCheckboxStatus
    Overloads Function Add(ByVal Item As IUserDefinedObnoraViewShptCheckboxStatus) As Integer
    Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewShptCheckboxStatus)
    ''' <summary>
    ''' Fill takes only MilerelUserId, so NetworkUserId or UserName cannot serve as the lookup key
    ''' here.
    ''' </summary>
    Overloads Sub Fill(ByVal MilerelUserId As String)

End Interface

End Namespace
