' Collection of IUserDefinedObnoraViewShptTimeslipsbymember rows with typed indexer, factories,
' Add and Remove.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewShptTimeslipsbymembers
	Inherits IBusinessObjectCollection

    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewShptTimeslipsbymember
    Function CreateNew() As IUserDefinedObnoraViewShptTimeslipsbymember
    Overloads Function AddNew() As IUserDefinedObnoraViewShptTimeslipsbymember
    Overloads Function Add(ByVal Item As IUserDefinedObnoraViewShptTimeslipsbymember) As Integer
    Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewShptTimeslipsbymember)
    ''' <summary>
    ''' Fill takes CustomerId as String then TimeSlipId as Long, the item's first two properties in
    ''' order.
    ''' </summary>
    Overloads Sub Fill(ByVal CustomerId As String, ByVal TimeSlipId As Long)

End Interface

End Namespace
