' Collection whose indexer and factory methods hand back
' IUserDefinedObnoraViewCustomerContacttrackingcustomers rows; the item name ends in s and the
' collection name in es.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewCustomerContacttrackingcustomeres
	Inherits IBusinessObjectCollection

    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewCustomerContacttrackingcustomers
    Function CreateNew() As IUserDefinedObnoraViewCustomerContacttrackingcustomers
    Overloads Function AddNew() As IUserDefinedObnoraViewCustomerContacttrackingcustomers
    Overloads Function Add(ByVal Item As IUserDefinedObnoraViewCustomerContacttrackingcustomers) As Integer
    Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewCustomerContacttrackingcustomers)
    ''' <summary>
    ''' Fill takes a single Long matching the item's CustomerActivityId, whereas the Cusactivitiees
    ''' collection types the same-named key as Decimal.
    ''' </summary>
    Overloads Sub Fill(ByVal CustomerActivityId As Long)

End Interface

End Namespace
