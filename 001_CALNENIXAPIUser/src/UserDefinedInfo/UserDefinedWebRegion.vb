' Represents one web-region row for a customer and subcustomer. Every property reads and writes
' through the base class's Getter and Setter, keyed by a property name. Those keys match the entry
' names that UserDefinedWebRegions.InitializeSchema maps to database columns. Region holds a code
' object rather than text, and RegionString converts between that object and its code string.
Imports System.Security
Imports System.Security.Permissions
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.API.Core.ValidationTools
Imports CALNENIX.Enumerations


Namespace UserDefinedInfo

	<Serializable()> _
	Public Class UserDefinedWebRegion
		Inherits BusinessObject
		Implements IUserDefinedWebRegion


#Region "Constructors"

		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Attaches the object to a collection without a data row; the base constructor receives
		''' Nothing for the row.
		''' </summary>
		Public Sub New(ByVal Container As IBusinessObjectCollection)
			MyBase.New(Container, Nothing)
		End Sub

		Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
			MyBase.New(Container, Row)
		End Sub

		Public Sub New(ByVal Schema As ISchema)
			MyBase.New(Schema)
		End Sub

		' \/ Deserialization constructor.
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

#End Region


#Region "Code Properties"

		''' <summary>MasterCustomerId</summary>
		Public Overridable Property MasterCustomerId() As System.String Implements IUserDefinedWebRegion.MasterCustomerId
			Get
				' CType turns a Nothing from Getter into Nothing for String; for the Int32 and
				' DateTime properties below it yields 0 and DateTime.MinValue instead.
				Return CType(Getter("MasterCustomerId"), System.String)
			End Get
			Set(ByVal Value As System.String)
				Setter("MasterCustomerId", Value)
			End Set
		End Property

		''' <summary>SubcustomerId</summary>
		Public Overridable Property SubcustomerId() As System.Int32 Implements IUserDefinedWebRegion.SubcustomerId
			Get
				' An unset value comes back as 0, which is also the schema's default and minimum
				' for this column.
				Return CType(Getter("SubcustomerId"), System.Int32)
			End Get
			Set(ByVal Value As System.Int32)
				Setter("SubcustomerId", Value)
			End Set
		End Property

		''' <summary>Code</summary>
		Public Overridable Property Region() As ICode Implements IUserDefinedWebRegion.Region
			Get
				' The stored value is a code object, not its text, so comparisons should go
				' through RegionString or ICode.Code.
				Return CType(Getter("Region"), ICode)
			End Get
			Set(ByVal Value As ICode)
				Setter("Region", Value)
			End Set
		End Property

		''' <summary>Code string value.</summary>
		Public Overridable Property RegionString() As System.String Implements IUserDefinedWebRegion.RegionString
			Get
				Dim cd As ICode
				cd = CType(Getter("Region"), ICode)
				' Returning String.Empty when no code is set means callers of RegionString never
				' receive Nothing.
				If cd Is Nothing Then
					Return System.String.Empty
				Else
					Return cd.Code
				End If
			End Get
			Set(ByVal Value As System.String)
				' Reads Region first and uses its List to find the entry for Value, so Region must
				' already hold a code object before this setter is used; the matching entry is
				' converted back to a code object and stored through the Region setter.
				Region = Region.List.Item(Value).ToCodeObject
			End Set
		End Property


#End Region

#Region "Value Properties"

		''' <summary>AddedBy</summary>
		Public Overridable Property AddedBy() As System.String Implements IUserDefinedWebRegion.AddedBy
			Get
				Return CType(Getter("AddedBy"), System.String)
			End Get
			Set(ByVal Value As System.String)
				Setter("AddedBy", Value)
			End Set
		End Property

		''' <summary>AddedOn</summary>
		Public Overridable Property AddedOn() As System.DateTime Implements IUserDefinedWebRegion.AddedOn
			Get
				' An unset AddedOn reads as DateTime.MinValue, although CreateNew in the
				' collection stamps it on every new item.
				Return CType(Getter("AddedOn"), System.DateTime)
			End Get
			Set(ByVal Value As System.DateTime)
				Setter("AddedOn", Value)
			End Set
		End Property

		''' <summary>ChangedBy</summary>
		Public Overridable Property ChangedBy() As System.String Implements IUserDefinedWebRegion.ChangedBy
			Get
				Return CType(Getter("ChangedBy"), System.String)
			End Get
			Set(ByVal Value As System.String)
				Setter("ChangedBy", Value)
			End Set
		End Property

		''' <summary>ChangedOn</summary>
		Public Overridable Property ChangedOn() As System.DateTime Implements IUserDefinedWebRegion.ChangedOn
			Get
				Return CType(Getter("ChangedOn"), System.DateTime)
			End Get
			Set(ByVal Value As System.DateTime)
				Setter("ChangedOn", Value)
			End Set
		End Property

		''' <summary>ConcurrencyId</summary>
		Public Overridable Property ConcurrencyId() As System.Int64 Implements IUserDefinedWebRegion.ConcurrencyId
			Get
				' Int64 is needed because the schema allows values up to 999999999999, beyond the
				' Int32 range.
				Return CType(Getter("ConcurrencyId"), System.Int64)
			End Get
			Set(ByVal Value As System.Int64)
				Setter("ConcurrencyId", Value)
			End Set
		End Property

		''' <summary>StartDate</summary>
		Public Overridable Property StartDate() As System.DateTime Implements IUserDefinedWebRegion.StartDate
			Get
				Return CType(Getter("StartDate"), System.DateTime)
			End Get
			Set(ByVal Value As System.DateTime)
				Setter("StartDate", Value)
			End Set
		End Property

		''' <summary>EndDate</summary>
		Public Overridable Property EndDate() As System.DateTime Implements IUserDefinedWebRegion.EndDate
			Get
				Return CType(Getter("EndDate"), System.DateTime)
			End Get
			Set(ByVal Value As System.DateTime)
				Setter("EndDate", Value)
			End Set
		End Property

#End Region

	End Class

End Namespace
