Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewShptGetquicklinkes
	Inherits IBusinessObjectCollection

    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewShptGetquicklinks
    Function CreateNew() As IUserDefinedObnoraViewShptGetquicklinks
    Overloads Function AddNew() As IUserDefinedObnoraViewShptGetquicklinks
    Overloads Function Add(ByVal Item As IUserDefinedObnoraViewShptGetquicklinks) As Integer
    Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewShptGetquicklinks)
    ''' <summary>
    ''' This has the same Fill signature and item fields as the Checkquicklinkes collection; keep
    ''' MilerelUserId first, since both arguments are String.
    ''' </summary>
    Overloads Sub Fill(ByVal MilerelUserId As String, ByVal CustomerId As String)

End Interface

End Namespace
