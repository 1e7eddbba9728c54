' Adds two user-defined fields to the general-ledger account master collection and row: a Boolean
' revenue-report exclusion flag and a category drawn from a code list. The collection's
' InitializeSchema adds both to the inherited schema. The category is a code property whose lookup
' is fixed by Subsystem and Type parameters. The row class exposes each field through the base
' Getter and Setter under the schema names. It also offers a string view of the category that
' converts between the code object and its Code text. All constructors only forward to the base.
#Region " Imports "

Imports System
Imports System.Data
Imports System.Data.SqlTypes

Imports CALNENIX.Enumerations
Imports CALNENIX.API.Core
Imports CALNENIX.Shared
Imports CALNENIX.Services

#End Region

Namespace GeneralLedgerInfo

#Region " Collection "

	''' <summary>
	''' Collection type that owns the schema additions for both user-defined columns.
	''' </summary>
	<Serializable()> _
	Public Class GLAccountMasters
		Inherits CALNENIX.API.Base.GeneralLedgerInfo.GLAccountMasters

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
			' The inherited schema is built before the two extra properties are added to it.
			MyBase.InitializeSchema()
			Dim o As CALNENIX.API.Core.ISchema
			o = Me.Schema
			o.DatabaseObjectType = DatabaseObjectTypeEnum.Table

			Dim objProperty As CALNENIX.API.Core.IPropertyInfo

			objProperty = New CALNENIX.API.Core.BooleanValuePropertyInfo

			With CType(objProperty, CALNENIX.API.Core.BooleanValuePropertyInfo)

				.Name = "UserDefinedExcludeRevenueRptFlag"
				.ColumnName = "USR_EXCLUDE_REVENUE_RPT_FLAG"
				.Type = GetType(Boolean)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
				.Caption = "Exclude from Revenue Reports"
				.Description = "Exclude from Revenue Reports"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
				' New values start as False.
				.DefaultValue = False

			End With

			o.Add(objProperty)

			' Code property: the stored value is an AppCode taken from a code list, not a plain
			' column value.
			objProperty = New CALNENIX.API.Core.CodePropertyInfo

			With CType(objProperty, CALNENIX.API.Core.CodePropertyInfo)

				.Name = "UserDefinedCategory"
				.ColumnName = "USR_CATEGORY"
				.Type = GetType(CALNENIX.API.Core.AppCode)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Code
				.Caption = "Category"
				.Description = "Category"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite

				' Both parameters pass False, so their values are literals. Every row uses the
				' same Subsystem and Type lookup, whatever else the row holds.
				.Parameters.Add(New CALNENIX.API.Core.CodeParameter("Subsystem", "FAR", False))	'Add with "True" flag if parameter value is actual column in inherited collection
				.Parameters.Add(New CALNENIX.API.Core.CodeParameter("Type", "FGL_CATEGORY", False))	'Add with "True" flag if parameter value is actual column in inherited collection

			End With

			o.Add(objProperty)

		End Sub

#End Region

	End Class

#End Region

#Region " Row "

	<Serializable()> _
	Public Class GLAccountMaster
		Inherits CALNENIX.API.Base.GeneralLedgerInfo.GLAccountMaster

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
		''' Typed flag access keyed by the schema Name. The object returned by Getter is cast to
		''' Boolean.
		''' </summary>
		<System.ComponentModel.Bindable(True)> _
		Overridable Property UserDefinedExcludeRevenueRptFlag() As Boolean
			Get
				Return CType(Me.Getter("UserDefinedExcludeRevenueRptFlag"), Boolean)
			End Get
			Set(ByVal Value As Boolean)
				Me.Setter("UserDefinedExcludeRevenueRptFlag", Value)
			End Set
		End Property


		''' <summary>
		''' Typed access to the category code object. CType passes Nothing through unchanged when no
		''' object is held.
		''' </summary>
		<System.ComponentModel.Bindable(True)> _
		Overridable Property UserDefinedCategory() As ICode
			Get
				Return CType(Me.Getter("UserDefinedCategory"), ICode)
			End Get
			Set(ByVal Value As ICode)
				Me.Setter("UserDefinedCategory", Value)
			End Set
		End Property
		''' <summary>
		''' Text view of the same stored value. There is no separate schema entry, and both
		''' properties use the UserDefinedCategory key.
		''' </summary>
		<System.ComponentModel.Bindable(True)> _
		Overridable Property UserDefinedCategoryString() As String
			Get
				Dim o As ICode
				o = CType(Me.Getter("UserDefinedCategory"), ICode)
				' An unset category reads as String.Empty, not Nothing.
				If o Is Nothing Then Return String.Empty
				Return o.Code
			End Get
			Set(ByVal Value As String)
				' Resolves the text through List on the code object currently held, then stores
				' the resulting code object through the typed property. This hands Setter an ICode
				' rather than the string.
				Me.UserDefinedCategory = Me.UserDefinedCategory.List(Value).ToCodeObject
			End Set
		End Property

#End Region

#Region " Serialization Methods "

		''' <summary>
		''' Deserialization constructor. It forwards SerializationInfo to the base.
		''' </summary>
		Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

#End Region


	End Class

#End Region

End Namespace
