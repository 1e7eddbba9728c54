' A serializable business object for one objective record tied to an opportunity, identified by
' customer, subcustomer, opportunity and objective ids. Each property reads and writes a field of
' the same name through the inherited Getter and Setter, so the values are held by the base class.
' The constructors only forward to the base, choosing a container, row, schema or deserialization
' source. ObjectiveStatusString is a text view over the stored ObjectiveStatus code object, not a
' field of its own.
Namespace UserDefinedInfo
	<Serializable()> _
	Public Class UserDefinedOppObjectives
		Inherits CALNENIX.API.Core.BusinessObject
		Implements IUserDefinedOppObjectives

		Public Sub New()
			MyBase.New()
		End Sub
		''' <summary>
		''' Creates an object owned by a collection but with no backing row; Nothing is passed to
		''' the base as the row.
		''' </summary>
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
			MyBase.New(Container, Nothing)
		End Sub
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
			MyBase.New(Container, Row)
		End Sub
		Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
			MyBase.New(Schema)
		End Sub
		''' <summary>
		''' Deserialization constructor for the Serializable type; it hands the stored state
		''' straight to the base.
		''' </summary>
		Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
#Region "Properties"

		''' <summary>
		''' Every getter converts the untyped Getter result to the declared type, so a stored value
		''' that cannot convert raises an exception on read.
		''' </summary>
		Public Overridable Property MasterCustomerId() As String Implements IUserDefinedOppObjectives.MasterCustomerId
			Get
				Return CStr(Getter("MasterCustomerId"))
			End Get
			Set(value As String)
				Setter("MasterCustomerId", value)
			End Set
		End Property

		Public Overridable Property SubcustomerId() As Integer Implements IUserDefinedOppObjectives.SubcustomerId
			Get
				' For value-typed fields a Nothing stored value converts to the default, here 0.
				Return CInt(Getter("SubcustomerId"))
			End Get
			Set(value As Integer)
				Setter("SubcustomerId", value)
			End Set
		End Property

		Public Overridable Property OpportunityId() As Long Implements IUserDefinedOppObjectives.OpportunityId
			Get
				Return CLng(Getter("OpportunityId"))
			End Get
			Set(value As Long)
				Setter("OpportunityId", value)
			End Set
		End Property

		Public Overridable Property ObjectiveId() As Long Implements IUserDefinedOppObjectives.ObjectiveId
			Get
				Return CLng(Getter("ObjectiveId"))
			End Get
			Set(value As Long)
				Setter("ObjectiveId", value)
			End Set
		End Property

		Public Overridable Property ObjectiveDate() As DateTime Implements IUserDefinedOppObjectives.ObjectiveDate
			Get
				Return CDate(Getter("ObjectiveDate"))
			End Get
			Set(value As DateTime)
				Setter("ObjectiveDate", value)
			End Set
		End Property

		Public Overridable Property ObjectiveStatus() As CALNENIX.API.Core.ICode Implements IUserDefinedOppObjectives.ObjectiveStatus
			Get
				' DirectCast accepts only an ICode or Nothing; a stored value of any other type
				' throws InvalidCastException.
				Return DirectCast(Getter("ObjectiveStatus"), CALNENIX.API.Core.ICode)
			End Get
			Set(value As CALNENIX.API.Core.ICode)
				Setter("ObjectiveStatus", value)
			End Set
		End Property

		Public Overridable Property ObjectiveStatusString() As String Implements IUserDefinedOppObjectives.ObjectiveStatusString
			Get
				' Reads the same field as ObjectiveStatus, so setting either property changes what
				' the other returns.
				Dim obj As CALNENIX.API.Core.ICode = DirectCast(Getter("ObjectiveStatus"), CALNENIX.API.Core.ICode)
				' With no status set, the text view is an empty string rather than Nothing.
				If obj Is Nothing Then
					Return String.Empty
				Else
					Return obj.Code
				End If
			End Get
			Set(value As String)
				' Looks up the text in the code list of the current status object and stores the
				' matching code object, so ObjectiveStatus must already hold a value before this
				' setter is used.
				Me.ObjectiveStatus = Me.ObjectiveStatus.List(value).ToCodeObject()
			End Set
		End Property

		Public Overridable Property [Objective]() As String Implements IUserDefinedOppObjectives.Objective
			Get
				Return CStr(Getter("Objective"))
			End Get
			Set(value As String)
				Setter("Objective", value)
			End Set
		End Property

		Public Overridable Property AddedBy() As String Implements IUserDefinedOppObjectives.AddedBy
			Get
				Return CStr(Getter("AddedBy"))
			End Get
			Set(value As String)
				Setter("AddedBy", value)
			End Set
		End Property

		Public Overridable Property AddedOn() As DateTime Implements IUserDefinedOppObjectives.AddedOn
			Get
				Return CDate(Getter("AddedOn"))
			End Get
			Set(value As DateTime)
				Setter("AddedOn", value)
			End Set
		End Property

		Public Overridable Property ChangedBy() As String Implements IUserDefinedOppObjectives.ChangedBy
			Get
				Return CStr(Getter("ChangedBy"))
			End Get
			Set(value As String)
				Setter("ChangedBy", value)
			End Set
		End Property

		''' <summary>
		''' Nothing in this class fills the audit fields; ChangedBy and ChangedOn change only when a
		''' caller sets them.
		''' </summary>
		Public Overridable Property ChangedOn() As DateTime Implements IUserDefinedOppObjectives.ChangedOn
			Get
				Return CDate(Getter("ChangedOn"))
			End Get
			Set(value As DateTime)
				Setter("ChangedOn", value)
			End Set
		End Property

		Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedOppObjectives.ConcurrencyId
			Get
				Return CLng(Getter("ConcurrencyId"))
			End Get
			Set(value As Long)
				Setter("ConcurrencyId", value)
			End Set
		End Property

#End Region
	End Class

End Namespace
