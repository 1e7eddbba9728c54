Option Explicit On
Imports System.ComponentModel

Namespace UserDefinedInfo

	''' <summary>
	''' UserDefinedObnoraViewProjectinfo provides a strongly-typed interface for data binding to the USR_OBNORA_VW_ProjectInfo view (Project info).
	''' </summary>
	''' <remarks>Read-only: the view's columns have getters only.</remarks>
	<Serializable()> _
	Public Class UserDefinedObnoraViewProjectinfo
		Inherits CALNENIX.API.Core.BusinessObject
		Implements IUserDefinedObnoraViewProjectinfo

#Region " Constructors "

		''' <summary>
		''' Builds a detached item: no container, row or schema is passed to the base class.
		''' </summary>
		Public Sub New()
		End Sub

		''' <summary>
		''' Ties the item to the collection that owns it. Everything else about its setup is left to
		''' the base constructor.
		''' </summary>
		Public Sub New(Container As CALNENIX.API.Core.IBusinessObjectCollection)
			MyBase.New(Container)
		End Sub

		''' <summary>
		''' Takes a collection and a DataRow together, to build an item over a row that already
		''' exists.
		''' </summary>
		Public Sub New(Container As CALNENIX.API.Core.IBusinessObjectCollection, Row As DataRow)
			MyBase.New(Container, Row)
		End Sub

		Public Sub New(Schema As CALNENIX.API.Core.ISchema)
			MyBase.New(Schema)
		End Sub

		''' <summary>
		''' Deserialization constructor. Its (SerializationInfo, StreamingContext) signature must
		''' stay as it is so that this Serializable class can be rebuilt from a stream.
		''' </summary>
		Public Sub New(ByVal info As Runtime.Serialization.SerializationInfo, context As Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

#End Region

#Region " Public Properties "

		''' <summary>
		''' Option Strict is not On in this file, so the value from Getter is converted to Long at
		''' run time. A Nothing value becomes 0, and a value that cannot be converted raises
		''' InvalidCastException. The key "ProjectId" must equal the Name given in the collection's
		''' schema.
		''' </summary>
		Public Overridable ReadOnly Property ProjectId As Long Implements IUserDefinedObnoraViewProjectinfo.ProjectId
			Get
				Return Getter("ProjectId")
			End Get
		End Property

		''' <summary>
		''' As with each String property below, a Nothing from Getter comes back as Nothing, not as
		''' an empty string.
		''' </summary>
		Public Overridable ReadOnly Property ProjectCode As String Implements IUserDefinedObnoraViewProjectinfo.ProjectCode
			Get
				Return Getter("ProjectCode")
			End Get
		End Property

		Public Overridable ReadOnly Property ProjectDescription As String Implements IUserDefinedObnoraViewProjectinfo.ProjectDescription
			Get
				Return Getter("ProjectDescription")
			End Get
		End Property

		Public Overridable ReadOnly Property MainMasterCustomerId As String Implements IUserDefinedObnoraViewProjectinfo.MainMasterCustomerId
			Get
				Return Getter("MainMasterCustomerId")
			End Get
		End Property

		Public Overridable ReadOnly Property MainCustomerName As String Implements IUserDefinedObnoraViewProjectinfo.MainCustomerName
			Get
				Return Getter("MainCustomerName")
			End Get
		End Property

		Public Overridable ReadOnly Property MembershipThresholdMasterCustomerId As String Implements IUserDefinedObnoraViewProjectinfo.MembershipThresholdMasterCustomerId
			Get
				Return Getter("MembershipThresholdMasterCustomerId")
			End Get
		End Property

		Public Overridable ReadOnly Property MembershipThresholdName As String Implements IUserDefinedObnoraViewProjectinfo.MembershipThresholdName
			Get
				Return Getter("MembershipThresholdName")
			End Get
		End Property

		Public Overridable ReadOnly Property BillableYn As String Implements IUserDefinedObnoraViewProjectinfo.BillableYn
			Get
				Return Getter("BillableYn")
			End Get
		End Property

		Public Overridable ReadOnly Property Currentmembershipproject As String Implements IUserDefinedObnoraViewProjectinfo.Currentmembershipproject
			Get
				Return Getter("Currentmembershipproject")
			End Get
		End Property

		Public Overridable ReadOnly Property ProjectStatus As String Implements IUserDefinedObnoraViewProjectinfo.ProjectStatus
			Get
				Return Getter("ProjectStatus")
			End Get
		End Property

		''' <summary>
		''' TotalMembershipHours and TotalBilled are Decimal, while the three hour counts are
		''' Integer. This matches the Decimal and Integer property infos in the collection's schema.
		''' A Nothing value here becomes 0.
		''' </summary>
		Public Overridable ReadOnly Property TotalMembershipHours As Decimal Implements IUserDefinedObnoraViewProjectinfo.TotalMembershipHours
			Get
				Return Getter("TotalMembershipHours")
			End Get
		End Property

		''' <summary>
		''' If Getter returns a fractional number, the implicit conversion to Integer rounds a tie
		''' to the even integer. So 2.5 becomes 2 and 3.5 becomes 4.
		''' </summary>
		Public Overridable ReadOnly Property FreeHours As Integer Implements IUserDefinedObnoraViewProjectinfo.FreeHours
			Get
				Return Getter("FreeHours")
			End Get
		End Property

		Public Overridable ReadOnly Property HoursBelowThreshold As Integer Implements IUserDefinedObnoraViewProjectinfo.HoursBelowThreshold
			Get
				Return Getter("HoursBelowThreshold")
			End Get
		End Property

		Public Overridable ReadOnly Property BillableHours As Integer Implements IUserDefinedObnoraViewProjectinfo.BillableHours
			Get
				Return Getter("BillableHours")
			End Get
		End Property

		Public Overridable ReadOnly Property TotalBilled As Decimal Implements IUserDefinedObnoraViewProjectinfo.TotalBilled
			Get
				Return Getter("TotalBilled")
			End Get
		End Property

#End Region

	End Class

End Namespace
