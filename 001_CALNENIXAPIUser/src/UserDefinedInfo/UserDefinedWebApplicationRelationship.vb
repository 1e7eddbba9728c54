' Represents one web application relationship record as a serializable business object. Each typed
' property reads and writes a named value through the inherited Getter and Setter. The names used
' must match the property names declared in InitializeSchema of
' UserDefinedWebApplicationRelationships, which also maps each name to its column, type and
' limits.
Imports CALNENIX.Enumerations
Imports CALNENIX.API.Core
Imports System.Runtime.Serialization

Namespace UserDefinedInfo

<Serializable()> _
Public Class UserDefinedWebApplicationRelationship
	Inherits BusinessObject
	Implements IUserDefinedWebApplicationRelationship

#Region "Constructors"
	Public Sub New()
		MyBase.new()
	End Sub

	Public Sub New(ByVal Container As IBusinessObjectCollection)
		' The explicit cast of Nothing to DataRow makes the call resolve to the base overload that
		' takes a container and a row, so the object starts inside the container with no row
		' attached.
		MyBase.New(Container, CType(Nothing, System.Data.DataRow))
	End Sub

	Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
		MyBase.New(Container, Row)
	End Sub

	Public Sub New(ByVal Schema As ISchema)
		MyBase.New(Schema)
	End Sub

	''' <summary>
	''' Deserialization calls this constructor for a Serializable type that restores itself from
	''' SerializationInfo; it hands the stored state to the base class.
	''' </summary>
	Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
		MyBase.New(info, context)
	End Sub

#End Region

	Public Overridable Property RelationshipCode() As System.String Implements IUserDefinedWebApplicationRelationship.RelationshipCode
		Get
			' The string key must equal the schema property Name exactly, or the lookup will not
			' reach the RELATIONSHIP_CODE column.
			Return CType(Getter("RelationshipCode"), System.String)
		End Get
		Set(ByVal Value As System.String)
			Setter("RelationshipCode", Value)
		End Set
	End Property

	Public Overridable Property Description() As System.String Implements IUserDefinedWebApplicationRelationship.Description
		Get
			Return CType(Getter("Description"), System.String)
		End Get
		Set(ByVal Value As System.String)
			Setter("Description", Value)
		End Set
	End Property

	Public Overridable Property Required() As System.Boolean Implements IUserDefinedWebApplicationRelationship.Required
		Get
			' If Getter returns Nothing, the CType yields False, which matches the schema default
			' for this property.
			Return CType(Getter("Required"), System.Boolean)
		End Get
		Set(ByVal Value As System.Boolean)
			Setter("Required", Value)
		End Set
	End Property

	Public Overridable Property SortOrder() As System.Int32 Implements IUserDefinedWebApplicationRelationship.SortOrder
		Get
			Return CType(Getter("SortOrder"), System.Int32)
		End Get
		Set(ByVal Value As System.Int32)
			Setter("SortOrder", Value)
		End Set
	End Property

	Public Overridable Property AddedBy() As System.String Implements IUserDefinedWebApplicationRelationship.AddedBy
		Get
			Return CType(Getter("AddedBy"), System.String)
		End Get
		Set(ByVal Value As System.String)
			Setter("AddedBy", Value)
		End Set
	End Property

	Public Overridable Property AddedOn() As System.DateTime Implements IUserDefinedWebApplicationRelationship.AddedOn
		Get
			' CreateNew in the collection stamps this with the creation time, so new items reach
			' here already set.
			Return CType(Getter("AddedOn"), System.DateTime)
		End Get
		Set(ByVal Value As System.DateTime)
			Setter("AddedOn", Value)
		End Set
	End Property

	Public Overridable Property ChangedBy() As System.String Implements IUserDefinedWebApplicationRelationship.ChangedBy
		Get
			Return CType(Getter("ChangedBy"), System.String)
		End Get
		Set(ByVal Value As System.String)
			Setter("ChangedBy", Value)
		End Set
	End Property

	Public Overridable Property ChangedOn() As System.DateTime Implements IUserDefinedWebApplicationRelationship.ChangedOn
		Get
			' The schema does not require this value; if Getter returns Nothing, the CType yields
			' DateTime.MinValue rather than failing.
			Return CType(Getter("ChangedOn"), System.DateTime)
		End Get
		Set(ByVal Value As System.DateTime)
			Setter("ChangedOn", Value)
		End Set
	End Property

	Public Overridable Property ConcurrencyId() As System.Int64 Implements IUserDefinedWebApplicationRelationship.ConcurrencyId
		Get
			' The schema limits this to 0 through 999999999999 and gives it a default of 0.
			Return CType(Getter("ConcurrencyId"), System.Int64)
		End Get
		Set(ByVal Value As System.Int64)
			Setter("ConcurrencyId", Value)
		End Set
	End Property

End Class ' UserDefinedWebApplicationRelationship
End Namespace
