' Exposes one row of a customer audit view as a read-only business object; every property reads a
' value by name through the inherited Getter and has no setter. The constructors do no work of
' their own and only forward to BusinessObject, which receives the container, row, schema or
' serialization data. Each property passes its own property name to Getter, not a column name. The
' Serializable attribute and the SerializationInfo constructor let an instance be written out and
' rebuilt through the base class.
Imports System.Runtime.Serialization

Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated
Imports CALNENIX.Shared

Namespace UserDefinedInfo

	<Serializable()> _
	Public Class UserDefinedObnoraViewPelvinexCustomerauditinfo
		Inherits CALNENIX.API.Core.BusinessObject
		Implements IUserDefinedObnoraViewPelvinexCustomerauditinfo


		Public Sub New()
			MyBase.New()
		End Sub
		''' <summary>
		''' Passes Nothing as the row, so the object belongs to a collection before any row has been
		''' supplied.
		''' </summary>
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
			MyBase.New(Container, Nothing)
		End Sub
		''' <summary>
		''' Used when an existing DataRow is to back the object; the row goes to the base unchanged.
		''' </summary>
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
			MyBase.New(Container, Row)
		End Sub
		Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
			MyBase.New(Schema)
		End Sub
		''' <summary>
		''' Has the constructor signature .NET serialization calls to rebuild a Serializable type
		''' that uses custom serialization; all state handling is left to the base.
		''' </summary>
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		''' <summary>
		''' The Getter key must match the property name exactly, so renaming the property means
		''' changing the string as well.
		''' </summary>
		Public Overridable ReadOnly Property CustomerMasterCustomerId() As String Implements IUserDefinedObnoraViewPelvinexCustomerauditinfo.CustomerMasterCustomerId
			Get
				Return Getter("CustomerMasterCustomerId")
			End Get
		End Property

		''' <summary>
		''' Whatever Getter returns is converted to Integer on Return, so a value of another type is
		''' converted when the property is read, not when the row is loaded.
		''' </summary>
		Public Overridable ReadOnly Property CustomerSubcustomerId() As Integer Implements IUserDefinedObnoraViewPelvinexCustomerauditinfo.CustomerSubcustomerId
			Get
				Return Getter("CustomerSubcustomerId")
			End Get
		End Property

		Public Overridable ReadOnly Property CustomerName() As String Implements IUserDefinedObnoraViewPelvinexCustomerauditinfo.CustomerName
			Get
				Return Getter("CustomerName")
			End Get
		End Property

		Public Overridable ReadOnly Property AuditStaffId() As String Implements IUserDefinedObnoraViewPelvinexCustomerauditinfo.AuditStaffId
			Get
				Return Getter("AuditStaffId")
			End Get
		End Property

		Public Overridable ReadOnly Property AuditStaffName() As String Implements IUserDefinedObnoraViewPelvinexCustomerauditinfo.AuditStaffName
			Get
				Return Getter("AuditStaffName")
			End Get
		End Property

		''' <summary>
		''' The identifiers here are Long while the customer sub-id above is Integer, so callers
		''' comparing them must widen the Integer side.
		''' </summary>
		Public Overridable ReadOnly Property AuditId() As Long Implements IUserDefinedObnoraViewPelvinexCustomerauditinfo.AuditId
			Get
				Return Getter("AuditId")
			End Get
		End Property

		Public Overridable ReadOnly Property PlanId() As Long Implements IUserDefinedObnoraViewPelvinexCustomerauditinfo.PlanId
			Get
				Return Getter("PlanId")
			End Get
		End Property

		Public Overridable ReadOnly Property PlanDescription() As String Implements IUserDefinedObnoraViewPelvinexCustomerauditinfo.PlanDescription
			Get
				Return Getter("PlanDescription")
			End Get
		End Property

		Public Overridable ReadOnly Property PlanMonth() As String Implements IUserDefinedObnoraViewPelvinexCustomerauditinfo.PlanMonth
			Get
				Return Getter("PlanMonth")
			End Get
		End Property

		Public Overridable ReadOnly Property PlanYear() As String Implements IUserDefinedObnoraViewPelvinexCustomerauditinfo.PlanYear
			Get
				Return Getter("PlanYear")
			End Get
		End Property

		Public Overridable ReadOnly Property ContactMasterCustomerId() As String Implements IUserDefinedObnoraViewPelvinexCustomerauditinfo.ContactMasterCustomerId
			Get
				Return Getter("ContactMasterCustomerId")
			End Get
		End Property

		Public Overridable ReadOnly Property ContactName() As String Implements IUserDefinedObnoraViewPelvinexCustomerauditinfo.ContactName
			Get
				Return Getter("ContactName")
			End Get
		End Property

		Public Overridable ReadOnly Property ContactFormattedAddress() As String Implements IUserDefinedObnoraViewPelvinexCustomerauditinfo.ContactFormattedAddress
			Get
				Return Getter("ContactFormattedAddress")
			End Get
		End Property

		Public Overridable ReadOnly Property PlanStaffName() As String Implements IUserDefinedObnoraViewPelvinexCustomerauditinfo.PlanStaffName
			Get
				Return Getter("PlanStaffName")
			End Get
		End Property

		''' <summary>
		''' The value is converted to Decimal on Return, which keeps the stored precision instead of
		''' passing it through a floating-point type.
		''' </summary>
		Public Overridable ReadOnly Property TotalPrice() As Decimal Implements IUserDefinedObnoraViewPelvinexCustomerauditinfo.TotalPrice
			Get
				Return Getter("TotalPrice")
			End Get
		End Property

		''' <summary>
		''' DateTime is a value type, so the property can never return Nothing; if Getter yields
		''' Nothing, Visual Basic's conversion gives the default date instead.
		''' </summary>
		Public Overridable ReadOnly Property DateReceived() As DateTime Implements IUserDefinedObnoraViewPelvinexCustomerauditinfo.DateReceived
			Get
				Return Getter("DateReceived")
			End Get
		End Property

		Public Overridable ReadOnly Property LocationName() As String Implements IUserDefinedObnoraViewPelvinexCustomerauditinfo.LocationName
			Get
				Return Getter("LocationName")
			End Get
		End Property

		Public Overridable ReadOnly Property ComplianceOfficer() As String Implements IUserDefinedObnoraViewPelvinexCustomerauditinfo.ComplianceOfficer
			Get
				Return Getter("ComplianceOfficer")
			End Get
		End Property

		Public Overridable ReadOnly Property Result() As String Implements IUserDefinedObnoraViewPelvinexCustomerauditinfo.Result
			Get
				Return Getter("Result")
			End Get
		End Property

		Public Overridable ReadOnly Property DateResult() As DateTime Implements IUserDefinedObnoraViewPelvinexCustomerauditinfo.DateResult
			Get
				Return Getter("DateResult")
			End Get
		End Property

		''' <summary>
		''' Adding a field means adding a property here and a matching member on the interface,
		''' because each property is bound with Implements.
		''' </summary>
		Public Overridable ReadOnly Property AuditingAuth() As String Implements IUserDefinedObnoraViewPelvinexCustomerauditinfo.AuditingAuth
			Get
				Return Getter("AuditingAuth")
			End Get
		End Property


	End Class

End Namespace
