' Collection of IUserDefinedObnoraViewShptCustomerinfo rows typed in its indexer, factories, Add
' and Remove.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewShptCustomerinfos
	Inherits IBusinessObjectCollection

    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewShptCustomerinfo
    Function CreateNew() As IUserDefinedObnoraViewShptCustomerinfo
    Overloads Function AddNew() As IUserDefinedObnoraViewShptCustomerinfo
    Overloads Function Add(ByVal Item As IUserDefinedObnoraViewShptCustomerinfo) As Integer
    Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewShptCustomerinfo)
    ''' <summary>
    ''' Fill takes CustomerId as a single String, the item's first property.
    ''' </summary>
    Overloads Sub Fill(ByVal CustomerId As String)

End Interface

End Namespace
