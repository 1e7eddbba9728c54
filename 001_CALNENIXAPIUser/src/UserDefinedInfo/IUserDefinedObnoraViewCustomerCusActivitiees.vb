' Collection of IUserDefinedObnoraViewCustomerCusactivities rows, with the indexer, CreateNew,
' AddNew, Add and Remove all typed to that row.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewCustomerCusactivitiees
	Inherits IBusinessObjectCollection

    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewCustomerCusactivities
    Function CreateNew() As IUserDefinedObnoraViewCustomerCusactivities
    Overloads Function AddNew() As IUserDefinedObnoraViewCustomerCusactivities
    Overloads Function Add(ByVal Item As IUserDefinedObnoraViewCustomerCusactivities) As Integer
    Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewCustomerCusactivities)
    ''' <summary>
    ''' Fill's one key is CustomerActivityId as Decimal, the same type the item uses for it.
    ''' </summary>
    Overloads Sub Fill(ByVal CustomerActivityId As Decimal)

End Interface

End Namespace
