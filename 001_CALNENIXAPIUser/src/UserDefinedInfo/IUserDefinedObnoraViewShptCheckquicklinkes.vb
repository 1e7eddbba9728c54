Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewShptCheckquicklinkes
	Inherits IBusinessObjectCollection

    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewShptCheckquicklinks
    Function CreateNew() As IUserDefinedObnoraViewShptCheckquicklinks
    Overloads Function AddNew() As IUserDefinedObnoraViewShptCheckquicklinks
    Overloads Function Add(ByVal Item As IUserDefinedObnoraViewShptCheckquicklinks) As Integer
    Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewShptCheckquicklinks)
    ''' <summary>
    ''' Fill takes MilerelUserId before CustomerId, both String, so a swapped pair still compiles;
    ''' Mymemberes.Fill uses the reverse order.
    ''' </summary>
    Overloads Sub Fill(ByVal MilerelUserId As String, ByVal CustomerId As String)

End Interface

End Namespace
