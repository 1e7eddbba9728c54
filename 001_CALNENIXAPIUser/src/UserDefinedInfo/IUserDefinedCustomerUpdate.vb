Namespace UserDefinedInfo
  ''' <summary>
  ''' Defines the properties and methods for a customer update. The properties contain specific individual pieces
  ''' of information needed to perform an update.
	''' </summary>
  ''' <remarks></remarks>
  Public Interface IUserDefinedCustomerUpdate
		Inherits CALNENIX.API.Core.IBusinessObject

		''' <summary>
		''' MasterCustomerId, SubcustomerId and ChangeId lead this record and each of the address,
		''' communication and employee change records.
		''' </summary>
		Property MasterCustomerId() As String
		Property SubcustomerId() As Integer
		Property ChangeId() As Long
		Property LabelName() As String
		Property ChangeType() As CALNENIX.API.Core.ICode
		Property ChangeTypeString() As String
		''' <summary>
		''' CompleteFlag, CompletedDate and CompletedBy are separate members. The interface does not
		''' tie the date or user to the flag.
		''' </summary>
		Property CompleteFlag() As Boolean
		Property CompletedDate() As Date
		Property CompletedBy() As String

		Property AddedBy() As String
		Property AddedOn() As Date
		Property ChangedBy() As String
		Property ChangedOn() As Date
		Property ConcurrencyId() As Long

	End Interface
End Namespace
