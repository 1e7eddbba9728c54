' Represents one user-defined skill group record as a business object whose properties are all
' read and written through the base class's Getter and Setter, keyed by property name. Those keys
' match the names that UserDefinedSklGroups.InitializeSchema registers. That schema maps them to
' columns of USR_SKL_GROUP and to two child collections linked by GroupId. AssessmentString gives
' a text view of the coded Assessment value.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo

	<Serializable()> _
	Public Class UserDefinedSklGroup
		Inherits CALNENIX.API.Core.BusinessObject
		Implements IUserDefinedSklGroup

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
			' Creates an item that belongs to a collection but has no backing DataRow, because
			' Nothing is passed as the row.
			MyBase.New(Container, Nothing)
		End Sub

		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
			MyBase.New(Container, Row)
		End Sub

		Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
			MyBase.New(Schema)
		End Sub

		''' <summary>
		''' Deserialization constructor that goes with the Serializable attribute; it hands the
		''' stored state to the base class to rebuild the object.
		''' </summary>
		Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

		Public Overridable Property GroupId As Long Implements IUserDefinedSklGroup.GroupId
			Get
				' The string key must equal the Name given to this property in
				' UserDefinedSklGroups.InitializeSchema, and the compiler does not check that the
				' two match.
				Return DirectCast(Getter("GroupId"), Long)
			End Get
			Set(ByVal Value As Long)
				Setter("GroupId", Value)
			End Set
		End Property

		Public Overridable Property GroupName As String Implements IUserDefinedSklGroup.GroupName
			Get
				Return DirectCast(Getter("GroupName"), String)
			End Get
			Set(ByVal Value As String)
				Setter("GroupName", Value)
			End Set
		End Property

		Public Overridable Property Assessment As ICode Implements IUserDefinedSklGroup.Assessment
			Get
				Return DirectCast(Getter("Assessment"), ICode)
			End Get
			Set(ByVal Value As ICode)
				Setter("Assessment", Value)
			End Set
		End Property

		Public Overridable Property AssessmentString As String Implements IUserDefinedSklGroup.AssessmentString
			Get
				Dim code As ICode = DirectCast(Getter("Assessment"), ICode)
				' Reads the stored code directly and returns an empty string when no assessment is
				' set; otherwise it returns the code's Code text.
				If code Is Nothing Then Return String.Empty Else Return code.Code
			End Get
			Set(ByVal Value As String)
				' Looks the text up through the current Assessment's List and assigns the
				' resulting code object through the Assessment property. The value is therefore
				' stored by Setter("Assessment"), and no separate AssessmentString value is kept.
				Assessment = Assessment.List(Value).ToCodeObject
			End Set
		End Property

		Public Overridable Property AddedBy As String Implements IUserDefinedSklGroup.AddedBy
			Get
				Return DirectCast(Getter("AddedBy"), String)
			End Get
			Set(ByVal Value As String)
				Setter("AddedBy", Value)
			End Set
		End Property

		Public Overridable Property AddedOn As DateTime Implements IUserDefinedSklGroup.AddedOn
			Get
				Return DirectCast(Getter("AddedOn"), DateTime)
			End Get
			Set(ByVal Value As DateTime)
				Setter("AddedOn", Value)
			End Set
		End Property

		Public Overridable Property ChangedBy As String Implements IUserDefinedSklGroup.ChangedBy
			Get
				Return DirectCast(Getter("ChangedBy"), String)
			End Get
			Set(ByVal Value As String)
				Setter("ChangedBy", Value)
			End Set
		End Property

		Public Overridable Property ChangedOn As DateTime Implements IUserDefinedSklGroup.ChangedOn
			Get
				Return DirectCast(Getter("ChangedOn"), DateTime)
			End Get
			Set(ByVal Value As DateTime)
				Setter("ChangedOn", Value)
			End Set
		End Property

		Public Overridable Property ConcurrencyId As Long Implements IUserDefinedSklGroup.ConcurrencyId
			Get
				Return DirectCast(Getter("ConcurrencyId"), Long)
			End Get
			Set(ByVal Value As Long)
				Setter("ConcurrencyId", Value)
			End Set
		End Property

		<System.ComponentModel.Bindable(True)> _
		Public Overridable ReadOnly Property UserDefinedSklGroupAssignments As IUserDefinedSklGroupAssignments
			Get
				' Child collection that the schema defines as a composition related by GroupId; it
				' is read-only here, so callers change its contents rather than replace it.
				Return DirectCast(Getter("UserDefinedSklGroupAssignments"), IUserDefinedSklGroupAssignments)
			End Get
		End Property

		<System.ComponentModel.Bindable(True)> _
		Public Overridable ReadOnly Property UserDefinedSklGroupSkills As IUserDefinedSklGroupSkills
			Get
				Return DirectCast(Getter("UserDefinedSklGroupSkills"), IUserDefinedSklGroupSkills)
			End Get
		End Property

	End Class
End Namespace
