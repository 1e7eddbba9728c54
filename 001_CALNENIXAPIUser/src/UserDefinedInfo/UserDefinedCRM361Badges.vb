' Represents one USR_CRM361_BADGES row as a business object whose typed properties read and write
' values by name through the base Getter and Setter. Those names must match the Name values
' registered in the collection's InitializeSchema, so AddedOn is used and not the column name
' ADDDATE.
Option Strict Off
Option Explicit On 

Namespace UserDefinedInfo
	<Serializable()> _
	Public Class UserDefinedCRM361Badges
		Inherits CALNENIX.API.Core.BusinessObject
		Implements IUserDefinedCRM361Badges
#Region " Constructors "


		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Nothing is passed as the row, so the item is tied to its container without an existing
		''' data row.
		''' </summary>
		Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
			MyBase.New(Container, Nothing)
		End Sub

		Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
			MyBase.New(Container, Row)
		End Sub


		Public Sub New(ByVal Schema As Core.ISchema)
			MyBase.New(Schema)
		End Sub

		Public Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

#End Region

#Region " Methods "

		Public Overridable Property MasterCustomerId() As String Implements IUserDefinedCRM361Badges.MasterCustomerId
			Get
				Return CStr(Getter("MasterCustomerId"))
			End Get
			Set(ByVal Value As String)
				Setter("MasterCustomerId", Value)
			End Set
		End Property

		Public Overridable Property SubcustomerId() As Decimal Implements IUserDefinedCRM361Badges.SubcustomerId
			Get
				' CDec converts whatever Getter returns. The schema gives this key column a
				' default of 0.
				Return CDec(Getter("SubcustomerId"))
			End Get
			Set(ByVal Value As Decimal)
				Setter("SubcustomerId", Value)
			End Set
		End Property

		Public Overridable Property BadgeCode() As String Implements IUserDefinedCRM361Badges.BadgeCode
			Get
				Return CStr(Getter("BadgeCode"))
			End Get
			Set(ByVal Value As String)
				Setter("BadgeCode", Value)
			End Set
		End Property

		Public Overridable Property AddedOn() As Date Implements IUserDefinedCRM361Badges.AddedOn
			Get
				' With Option Strict Off, CDate converts the stored value only at run time, so a
				' value that is not a date fails on read, not at compile time.
				Return CDate(Getter("AddedOn"))
			End Get
			Set(ByVal Value As Date)
				Setter("AddedOn", Value)
			End Set
		End Property

#End Region

	End Class 'UserDefinedCRM361Badges
End Namespace
