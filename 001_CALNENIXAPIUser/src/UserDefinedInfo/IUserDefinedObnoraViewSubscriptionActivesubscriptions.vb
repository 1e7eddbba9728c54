' Read-only subscription row with customer, order, date span, State, Language and Quantity fields.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewSubscriptionActivesubscriptions
	Inherits IBusinessObject

    ReadOnly Property MasterCustomerId() As String
    ''' <summary>
    ''' SubcustomerId and Quantity are Decimal, while OrderDate, BeginDate and EndDate are DateTime.
    ''' </summary>
    ReadOnly Property SubcustomerId() As Decimal
    ReadOnly Property LabelName() As String
    ReadOnly Property Source() As String
    ReadOnly Property OrderNumber() As String
    ReadOnly Property OrderDate() As DateTime
    ReadOnly Property BeginDate() As DateTime
    ReadOnly Property EndDate() As DateTime
    ReadOnly Property State() As String
    ReadOnly Property Language() As String
    ReadOnly Property Quantity() As Decimal

End Interface

End Namespace
