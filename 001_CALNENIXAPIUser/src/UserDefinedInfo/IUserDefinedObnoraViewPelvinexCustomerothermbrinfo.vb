' Read-only row linking one customer to an association customer, each by master id, Integer
' subcustomer id and label name, over a BeginDate to EndDate span.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewPelvinexCustomerothermbrinfo
	Inherits IBusinessObject

    ReadOnly Property MasterCustomerId() As String
    ReadOnly Property SubcustomerId() As Integer
    ReadOnly Property LabelName() As String
    ReadOnly Property AssnMasterCustomerId() As String
    ReadOnly Property AssnSubcustomerId() As Integer
    ReadOnly Property AssnLabelName() As String
    ReadOnly Property BeginDate() As DateTime
    ReadOnly Property EndDate() As DateTime
    

End Interface

End Namespace
