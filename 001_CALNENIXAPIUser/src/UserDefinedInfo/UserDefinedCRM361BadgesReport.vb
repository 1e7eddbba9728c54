' Represents one USR_CRM361_BADGES_REPORT row, exposing BadgeCode, NewOld and BadgeCount through
' the base Getter and Setter keyed by property name. These names must match those registered in
' the reports collection's schema, where no column is a key and none is required.
Option Strict Off
Option Explicit On 

Namespace UserDefinedInfo
	<Serializable()> _
	Public Class UserDefinedCRM361BadgesReport
		Inherits CALNENIX.API.Core.BusinessObject
		Implements IUserDefinedCRM361BadgesReport
#Region " Constructors "


		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
			' Nothing stands in for the row, so the item belongs to its container without an
			' existing data row.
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

		Public Overridable Property BadgeCode() As String Implements IUserDefinedCRM361BadgesReport.BadgeCode
			Get
				Return CStr(Getter("BadgeCode"))
			End Get
			Set(ByVal Value As String)
				Setter("BadgeCode", Value)
			End Set
		End Property

		Public Overridable Property NewOld() As String Implements IUserDefinedCRM361BadgesReport.NewOld
			Get
				Return CStr(Getter("NewOld"))
			End Get
			Set(ByVal Value As String)
				Setter("NewOld", Value)
			End Set
		End Property

		Public Overridable Property BadgeCount() As Decimal Implements IUserDefinedCRM361BadgesReport.BadgeCount
			Get
				' BadgeCount is declared as a decimal with default 0 in the schema, and CDec
				' converts the stored value on every read.
				Return CDec(Getter("BadgeCount"))
			End Get
			Set(ByVal Value As Decimal)
				Setter("BadgeCount", Value)
			End Set
		End Property

#End Region

	End Class 'UserDefinedCRM361BadgesReport
End Namespace
