' Represents one row of the USR_SIR_CODING_GUIDE_BUNDLES table as a serializable business object,
' exposing each column as a typed property that reads and writes through the base Getter and
' Setter by name. Those name strings are the same Names that UserDefinedSirCodingGuideBundlees
' registers in its schema, where each one is mapped to a column, such as AddedBy to ADDOPER and
' ChangedOn to MODDATE. The constructors simply forward to BusinessObject for empty, contained,
' row-backed, schema-built or deserialized instances.
Imports CALNENIX.API.Core
Imports System.Runtime.Serialization
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo

	''' <summary>
	''' The class that represents the USR_SIR_CODING_GUIDE_BUNDLES table.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedSirCodingGuideBundles
		Inherits BusinessObject
		Implements IUserDefinedSirCodingGuideBundles

#Region "Constructors"
		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal Container As IBusinessObjectCollection)
			' Passes Nothing for the row, so the object is tied to its collection with no row
			' data.
			MyBase.New(Container, Nothing)
		End Sub

		Public Sub New(ByVal Container As IBusinessObjectCollection, _
			ByVal Row As DataRow)
			MyBase.New(Container, Row)
		End Sub

		Public Sub New(ByVal Schema As ISchema)
			MyBase.New(Schema)
		End Sub

		'Deserialization constructor
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)

		End Sub

#End Region

#Region "Properties"
		Public Overridable Property ProductCode() As String Implements IUserDefinedSirCodingGuideBundles.ProductCode
			Get
				Return Me.Getter(Of String)("ProductCode")
			End Get
			Set(ByVal Value As String)
				Me.Setter("ProductCode", Value)
			End Set
		End Property
		''' <summary>
		''' ProductCodeCount is typed String here and in the schema, so it must be converted
		''' explicitly wherever a number is needed.
		''' </summary>
		Public Overridable Property ProductCodeCount() As String Implements IUserDefinedSirCodingGuideBundles.ProductCodeCount
			Get
				Return Me.Getter(Of String)("ProductCodeCount")
			End Get
			Set(ByVal Value As String)
				Me.Setter("ProductCodeCount", Value)
			End Set
		End Property
	Public Overridable Property Type() As String Implements IUserDefinedSirCodingGuideBundles.Type
		Get
			Return Me.Getter(Of String)("Type")
		End Get
		Set(ByVal Value As String)
			Me.Setter("Type", Value)
		End Set
	End Property
	Public Overridable Property AddedBy() As String Implements IUserDefinedSirCodingGuideBundles.AddedBy
		Get
			Return Me.Getter(Of String)("AddedBy")
		End Get
		Set(ByVal Value As String)
			Me.Setter("AddedBy", Value)
		End Set
	End Property
	''' <summary>
	''' The collection's CreateNew stamps AddedOn with the current time; assigning it here replaces
	''' that value.
	''' </summary>
	Public Overridable Property AddedOn() As DateTime Implements IUserDefinedSirCodingGuideBundles.AddedOn
		Get
			Return Me.Getter(Of DateTime)("AddedOn")
		End Get
		Set(ByVal Value As DateTime)
			Me.Setter("AddedOn", Value)
		End Set
	End Property
	Public Overridable Property ChangedBy() As String Implements IUserDefinedSirCodingGuideBundles.ChangedBy
		Get
			Return Me.Getter(Of String)("ChangedBy")
		End Get
		Set(ByVal Value As String)
			Me.Setter("ChangedBy", Value)
		End Set
	End Property
	Public Overridable Property ChangedOn() As DateTime Implements IUserDefinedSirCodingGuideBundles.ChangedOn
		Get
			Return Me.Getter(Of DateTime)("ChangedOn")
		End Get
		Set(ByVal Value As DateTime)
			Me.Setter("ChangedOn", Value)
		End Set
	End Property
	''' <summary>
	''' The schema limits ConcurrencyId to 0 through 999999999999, with a default of 0.
	''' </summary>
	Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedSirCodingGuideBundles.ConcurrencyId
		Get
			Return Me.Getter(Of Long)("ConcurrencyId")
		End Get
		Set(ByVal Value As Long)
			Me.Setter("ConcurrencyId", Value)
		End Set
	End Property
#End Region

	End Class

End Namespace
