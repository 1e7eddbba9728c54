' Read-only customer row keyed by MasterCustomerId and SubcustomerId, with a status description
' and a default specialist.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewPelvinexCustomeraaps
	Inherits IBusinessObject

    ReadOnly Property MasterCustomerId() As String
    ReadOnly Property SubcustomerId() As Integer
    ReadOnly Property StatusDescription() As String
    ''' <summary>
    ''' ActiveFlag is a String, not a Boolean.
    ''' </summary>
    ReadOnly Property ActiveFlag() As String
    ReadOnly Property DefaultSpecialistUserId() As String
    ReadOnly Property DefaultSpecialistName() As String

End Interface

End Namespace
