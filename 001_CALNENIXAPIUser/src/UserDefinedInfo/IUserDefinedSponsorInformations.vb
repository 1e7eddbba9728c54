' Declares a typed collection of IUserDefinedSponsorInformation items over
' IBusinessObjectCollection and adds a Fill member that takes a SeqNumber.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
Partial Public Interface IUserDefinedSponsorInformations
Inherits IBusinessObjectCollection
	Default Overloads ReadOnly Property Item(ByVal nIndex as Integer) As IUserDefinedSponsorInformation
	Overloads Function CreateNew() As IUserDefinedSponsorInformation
	Overloads Function AddNew() As IUserDefinedSponsorInformation
	Overloads Function Add(Item as IUserDefinedSponsorInformation) As Integer
	Overloads Sub Remove(Item as IUserDefinedSponsorInformation)
	''' <summary>
	''' Fill takes only a SeqNumber and returns nothing, so any effect shows only through the
	''' collection itself.
	''' </summary>
	Sub Fill (  
		SeqNumber As Long
	)
End Interface

End Namespace
