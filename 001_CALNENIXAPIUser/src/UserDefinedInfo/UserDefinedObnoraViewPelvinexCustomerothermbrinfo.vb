' Represents one row of the other-membership view that the plural collection loads, as eight
' read-only fields. Each property passes its own name to the inherited Getter, and those names are
' exactly the Name values the collection's InitializeSchema maps to the view's columns, such as
' MasterCustomerId to MASTER_CUSTOMER_ID. A rename on either side must therefore be made on both.
Imports System.Runtime.Serialization

Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated
Imports CALNENIX.Shared

Namespace UserDefinedInfo

	<Serializable()> _
	Public Class UserDefinedObnoraViewPelvinexCustomerothermbrinfo
		Inherits CALNENIX.API.Core.BusinessObject
		Implements IUserDefinedObnoraViewPelvinexCustomerothermbrinfo


		Public Sub New()
			MyBase.New()
		End Sub
		''' <summary>
		''' Ties the object to a collection with no row yet, because Nothing is passed as the row.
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
		''' Has the signature .NET serialization calls when it rebuilds the object; it only defers
		''' to the base.
		''' </summary>
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub


		''' <summary>
		''' First of the two customer key fields the collection's Fill filters on; the schema caps
		''' it at 12 characters.
		''' </summary>
		Public Overridable ReadOnly Property MasterCustomerId() As String Implements IUserDefinedObnoraViewPelvinexCustomerothermbrinfo.MasterCustomerId
			Get
				Return Getter("MasterCustomerId")
			End Get
		End Property

		''' <summary>
		''' The schema gives this field a default of 0 and a range of 0 to 999; Getter's value is
		''' converted to Integer on Return.
		''' </summary>
		Public Overridable ReadOnly Property SubcustomerId() As Integer Implements IUserDefinedObnoraViewPelvinexCustomerothermbrinfo.SubcustomerId
			Get
				Return Getter("SubcustomerId")
			End Get
		End Property

		Public Overridable ReadOnly Property LabelName() As String Implements IUserDefinedObnoraViewPelvinexCustomerothermbrinfo.LabelName
			Get
				Return Getter("LabelName")
			End Get
		End Property

		''' <summary>
		''' The Assn pair is the other two of the four key values Fill filters on, at key positions
		''' 4 and 5 in the schema.
		''' </summary>
		Public Overridable ReadOnly Property AssnMasterCustomerId() As String Implements IUserDefinedObnoraViewPelvinexCustomerothermbrinfo.AssnMasterCustomerId
			Get
				Return Getter("AssnMasterCustomerId")
			End Get
		End Property

		Public Overridable ReadOnly Property AssnSubcustomerId() As Integer Implements IUserDefinedObnoraViewPelvinexCustomerothermbrinfo.AssnSubcustomerId
			Get
				Return Getter("AssnSubcustomerId")
			End Get
		End Property

		Public Overridable ReadOnly Property AssnLabelName() As String Implements IUserDefinedObnoraViewPelvinexCustomerothermbrinfo.AssnLabelName
			Get
				Return Getter("AssnLabelName")
			End Get
		End Property

		Public Overridable ReadOnly Property BeginDate() As DateTime Implements IUserDefinedObnoraViewPelvinexCustomerothermbrinfo.BeginDate
			Get
				Return Getter("BeginDate")
			End Get
		End Property

		''' <summary>
		''' EndDate is the one field the schema leaves not required; as a DateTime property it still
		''' returns a value, never Nothing.
		''' </summary>
		Public Overridable ReadOnly Property EndDate() As DateTime Implements IUserDefinedObnoraViewPelvinexCustomerothermbrinfo.EndDate
			Get
				Return Getter("EndDate")
			End Get
		End Property


	End Class

End Namespace
