' Collection of IUserDefinedObnoraViewMeetingProductinfo rows with the same indexer, factory and
' add/remove shape as the other collections here.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewMeetingProductinfos
	Inherits IBusinessObjectCollection

    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewMeetingProductinfo
    Function CreateNew() As IUserDefinedObnoraViewMeetingProductinfo
    Overloads Function AddNew() As IUserDefinedObnoraViewMeetingProductinfo
    Overloads Function Add(ByVal Item As IUserDefinedObnoraViewMeetingProductinfo) As Integer
    Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewMeetingProductinfo)
    ''' <summary>
    ''' Fill takes a single Long, matching the item's ProductId.
    ''' </summary>
    Overloads Sub Fill(ByVal ProductId As Long)

End Interface

End Namespace
