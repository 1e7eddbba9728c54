' Read-only customer row keyed by MasterCustomerId plus SubcustomerId, the pair that
' IUserDefinedObnoraViewCrmsearchscreens.Fill takes, with name, employer and address fields.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewCrmsearchscreen
	Inherits IBusinessObject

    ReadOnly Property MasterCustomerId() As String
    ''' <summary>
    ''' SubcustomerId is an Integer here, while the activity and subscription rows in this namespace
    ''' type it as Decimal.
    ''' </summary>
    ReadOnly Property SubcustomerId() As Integer
    ReadOnly Property LabelName() As String
    ReadOnly Property RecordType() As String
    ReadOnly Property EmployerCustomerId() As String
    ReadOnly Property EmployerName() As String
    ReadOnly Property Subsidiary() As String
    ReadOnly Property City() As String
    ReadOnly Property State() As String
    ReadOnly Property CountryCode() As String
    ReadOnly Property PostalCode() As String
    ReadOnly Property Member() As String
    ReadOnly Property Email() As String

End Interface

End Namespace
