Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewShptMymemberes
	Inherits IBusinessObjectCollection

    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewShptMymembers
    Function CreateNew() As IUserDefinedObnoraViewShptMymembers
    Overloads Function AddNew() As IUserDefinedObnoraViewShptMymembers
    Overloads Function Add(ByVal Item As IUserDefinedObnoraViewShptMymembers) As Integer
    Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewShptMymembers)
    ''' <summary>
    ''' Fill takes CustomerId first and MilerelUserId second, the reverse of the quick-link
    ''' collections; both are String.
    ''' </summary>
    Overloads Sub Fill(ByVal CustomerId As String, ByVal MilerelUserId As String)

End Interface

End Namespace
