' Collection of IUserDefinedObnoraViewSubscriptionActivesubscriptions rows, typed across its
' indexer, factories, Add and Remove.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewSubscriptionActivesubscriptiones
	Inherits IBusinessObjectCollection

    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewSubscriptionActivesubscriptions
    Function CreateNew() As IUserDefinedObnoraViewSubscriptionActivesubscriptions
    Overloads Function AddNew() As IUserDefinedObnoraViewSubscriptionActivesubscriptions
    Overloads Function Add(ByVal Item As IUserDefinedObnoraViewSubscriptionActivesubscriptions) As Integer
    Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewSubscriptionActivesubscriptions)
    ''' <summary>
    ''' Fill takes six keys in item property order, five Strings and a Decimal SubcustomerId, so any
    ''' two of the String arguments can be swapped without a compile error.
    ''' </summary>
    Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Decimal, ByVal Source As String, ByVal OrderNumber As String, ByVal State As String, ByVal Language As String)

End Interface

End Namespace
