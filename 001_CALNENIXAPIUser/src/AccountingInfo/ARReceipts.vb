' Extends the base accounts-receivable receipt collection and row with one user-defined decimal
' field. The collection's InitializeSchema adds the field's name, column, caption, default and
' range on top of the inherited schema. The row class reads and writes the field through the base
' Getter and Setter, using the same name string as its key. Every constructor only forwards to the
' matching base constructor, so loading and serialization behaviour stays in the base classes.
#Region " Imports "

Imports System
Imports System.Data
Imports System.Data.SqlTypes

Imports CALNENIX.Enumerations
Imports CALNENIX.API.Core
Imports CALNENIX.Shared
Imports CALNENIX.Services

#End Region

Namespace AccountingInfo

#Region " Collection "

	''' <summary>
	''' Collection type whose schema gains the extra column defined in InitializeSchema below.
	''' </summary>
	<Serializable()> _
	Public Class ARReceipts
		Inherits CALNENIX.API.Base.AccountingInfo.ARReceipts

#Region " Public Methods "

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub

		Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub

#End Region

#Region " Serialization Methods "

		Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

#End Region

#Region " Schema Methods "

		'Initializes the schema for this object
		Protected Overrides Sub InitializeSchema()
			' The base schema is built first, so the added property joins the inherited set
			' instead of being defined before it.
			MyBase.InitializeSchema()
			Dim o As CALNENIX.API.Core.ISchema
			o = Me.Schema
			o.DatabaseObjectType = DatabaseObjectTypeEnum.Table

			Dim objProperty As CALNENIX.API.Core.IPropertyInfo

			objProperty = New CALNENIX.API.Core.DecimalValuePropertyInfo

			With CType(objProperty, CALNENIX.API.Core.DecimalValuePropertyInfo)

				.Name = "UserDefinedOriginalPayAmt"
				.ColumnName = "USR_ORIG_PAY_AMT"
				.Type = GetType(Decimal)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
				.Caption = "Orig Pay Amt"
				.Description = "Orig Pay Amt"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
				' New values start at zero. Accepted values run from -9999999999999.99 to
				' 9999999999999.99, which is up to 13 digits before the point and 2 after.
				.DefaultValue = 0.0D
				.MinValue = Convert.ToDecimal(-9999999999999.99D)
				.MaxValue = Convert.ToDecimal(9999999999999.99D)

			End With

			o.Add(objProperty)

		End Sub

#End Region

	End Class

#End Region

#Region " Row "

	<Serializable()> _
	Public Class ARReceipt
		Inherits CALNENIX.API.Base.AccountingInfo.ARReceipt

#Region " Public Methods "

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
			MyBase.New(Container)
		End Sub

		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
			MyBase.New(Container, Row)
		End Sub

		Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
			MyBase.New(Schema)
		End Sub

#End Region

#Region " Bindables "

		''' <summary>
		''' Typed access to USR_ORIG_PAY_AMT. The key must stay identical to the Name set in
		''' ARReceipts.InitializeSchema, and the stored object is cast to Decimal on read.
		''' </summary>
		<System.ComponentModel.Bindable(True)> _
		Overridable Property UserDefinedOriginalPayAmt() As Decimal
			Get
				Return CType(Me.Getter("UserDefinedOriginalPayAmt"), Decimal)
			End Get
			Set(ByVal Value As Decimal)
				Me.Setter("UserDefinedOriginalPayAmt", Value)
			End Set
		End Property

#End Region

#Region " Serialization Methods "

		''' <summary>
		''' Deserialization constructor. It passes the stored SerializationInfo to the base so the
		''' inherited state is restored.
		''' </summary>
		Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

#End Region


	End Class

#End Region

End Namespace
