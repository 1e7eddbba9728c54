' Adds three user-defined poster code fields to the inventoried product collection and row: poster
' type, poster municipality and poster language. The collection's InitializeSchema adds them after
' the inherited schema. Type and language look up code lists with fixed parameters. Municipality
' is an AppSubcode whose Code parameter is read from the row's USR_POSTER_TYPE column, so its list
' depends on the poster type stored in the same row. The row class exposes each field as a typed
' ICode property and as a string view that maps between the code object and its Code text. All
' constructors only forward to the base.
#Region " Imports "

Imports System
Imports System.Data
Imports System.Data.SqlTypes

Imports CALNENIX.Enumerations
Imports CALNENIX.API.Core
Imports CALNENIX.Shared
Imports CALNENIX.Services

#End Region

Namespace InventoriedProductInfo

#Region " Collection "

	''' <summary>
	''' Collection type holding the schema for all three poster columns.
	''' </summary>
	<Serializable()> _
	Public Class InventoryProducts
		Inherits CALNENIX.API.Base.InventoriedProductInfo.InventoryProducts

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
			' The inherited schema is built first, and the three poster properties are appended to
			' it.
			MyBase.InitializeSchema()
			Dim o As CALNENIX.API.Core.ISchema
			o = Me.Schema
			o.DatabaseObjectType = DatabaseObjectTypeEnum.Table

			Dim objProperty As CALNENIX.API.Core.IPropertyInfo

			' Poster type is an AppCode from a list whose Subsystem and Type are both literals,
			' because both parameters pass the False flag.
			objProperty = New CALNENIX.API.Core.CodePropertyInfo

			With CType(objProperty, CALNENIX.API.Core.CodePropertyInfo)

				.Name = "UserDefinedPosterType"
				.ColumnName = "USR_POSTER_TYPE"
				.Type = GetType(CALNENIX.API.Core.AppCode)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Code
				.Caption = "Poster Type"
				.Description = "Poster Type"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite

				.Parameters.Add(New CALNENIX.API.Core.CodeParameter("Subsystem", "USR", False))	'Add with "True" flag if parameter value is actual column in inherited collection
				' This list shares its Type value with the municipality property below. The
				' municipality lookup reuses this Type and takes the row's poster type as its
				' Code.
				.Parameters.Add(New CALNENIX.API.Core.CodeParameter("Type", "POSTER_MUNICIPALITY", False))	'Add with "True" flag if parameter value is actual column in inherited collection

			End With

			o.Add(objProperty)

			objProperty = New CALNENIX.API.Core.CodePropertyInfo

			With CType(objProperty, CALNENIX.API.Core.CodePropertyInfo)

				.Name = "UserDefinedPosterMunicipality"
				.ColumnName = "USR_POSTER_MUNICIPALITY"
				' AppSubcode rather than AppCode: the value sits one level below a code, and the
				' Code parameter added below identifies that code.
				.Type = GetType(CALNENIX.API.Core.AppSubcode)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Code
				.Caption = "Poster Municipality"
				.Description = "Poster Municipality"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite

				.Parameters.Add(New CALNENIX.API.Core.CodeParameter("Subsystem", "USR", False))	'Add with "True" flag if parameter value is actual column in inherited collection
				.Parameters.Add(New CALNENIX.API.Core.CodeParameter("Type", "POSTER_MUNICIPALITY", False))	'Add with "True" flag if parameter value is actual column in inherited collection
				' True makes USR_POSTER_TYPE a column reference, not a literal. For example, a row
				' whose USR_POSTER_TYPE holds code X looks up subcodes with Subsystem USR, Type
				' POSTER_MUNICIPALITY and Code X.
				.Parameters.Add(New CALNENIX.API.Core.CodeParameter("Code", "USR_POSTER_TYPE", True))	'Add with "True" flag if parameter value is actual column in inherited collection

			End With

			o.Add(objProperty)

			' Poster language is an independent code list with literal parameters and no column
			' dependency.
			objProperty = New CALNENIX.API.Core.CodePropertyInfo

			With CType(objProperty, CALNENIX.API.Core.CodePropertyInfo)

				.Name = "UserDefinedPosterLanguage"
				.ColumnName = "USR_POSTER_LANGUAGE"
				.Type = GetType(CALNENIX.API.Core.AppCode)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Code
				.Caption = "Poster Language"
				.Description = "Poster Language"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite

				.Parameters.Add(New CALNENIX.API.Core.CodeParameter("Subsystem", "USR", False))	'Add with "True" flag if parameter value is actual column in inherited collection
				.Parameters.Add(New CALNENIX.API.Core.CodeParameter("Type", "POSTER_LANGUAGE", False))	'Add with "True" flag if parameter value is actual column in inherited collection

			End With

			o.Add(objProperty)

		End Sub

#End Region

	End Class

#End Region

#Region " Row "

	<Serializable()> _
	Public Class InventoryProduct
		Inherits CALNENIX.API.Base.InventoriedProductInfo.InventoryProduct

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
		''' Typed access to the poster type code object. The key must match the Name given in
		''' InventoryProducts.InitializeSchema.
		''' </summary>
		<System.ComponentModel.Bindable(True)> _
		Overridable Property UserDefinedPosterType() As ICode
			Get
				Return CType(Me.Getter("UserDefinedPosterType"), ICode)
			End Get
			Set(ByVal Value As ICode)
				Me.Setter("UserDefinedPosterType", Value)
			End Set
		End Property
		''' <summary>
		''' String view of the poster type. It reads the same UserDefinedPosterType key, so there is
		''' no separate column.
		''' </summary>
		<System.ComponentModel.Bindable(True)> _
		Overridable Property UserDefinedPosterTypeString() As String
			Get
				Dim o As ICode
				o = CType(Me.Getter("UserDefinedPosterType"), ICode)
				' An unset poster type reads as String.Empty.
				If o Is Nothing Then Return String.Empty
				Return o.Code
			End Get
			Set(ByVal Value As String)
				' Resolves the text through List on the code object currently held, then stores
				' the result through the typed property.
				Me.UserDefinedPosterType = Me.UserDefinedPosterType.List(Value).ToCodeObject
			End Set
		End Property

		''' <summary>
		''' Typed access to the municipality subcode under the key registered with the
		''' USR_POSTER_TYPE column dependency.
		''' </summary>
		<System.ComponentModel.Bindable(True)> _
		Overridable Property UserDefinedPosterMunicipality() As ICode
			Get
				Return CType(Me.Getter("UserDefinedPosterMunicipality"), ICode)
			End Get
			Set(ByVal Value As ICode)
				Me.Setter("UserDefinedPosterMunicipality", Value)
			End Set
		End Property
		''' <summary>
		''' String view of the municipality, which returns only the Code text of the held object.
		''' </summary>
		<System.ComponentModel.Bindable(True)> _
		Overridable Property UserDefinedPosterMunicipalityString() As String
			Get
				Dim o As ICode
				o = CType(Me.Getter("UserDefinedPosterMunicipality"), ICode)
				' An unset municipality reads as String.Empty.
				If o Is Nothing Then Return String.Empty
				Return o.Code
			End Get
			Set(ByVal Value As String)
				' Follows the same pattern as the poster type setter, resolving through the List
				' of the municipality object currently held.
				Me.UserDefinedPosterMunicipality = Me.UserDefinedPosterMunicipality.List(Value).ToCodeObject
			End Set
		End Property

		''' <summary>
		''' Typed access to the poster language code object.
		''' </summary>
		<System.ComponentModel.Bindable(True)> _
		Overridable Property UserDefinedPosterLanguage() As ICode
			Get
				Return CType(Me.Getter("UserDefinedPosterLanguage"), ICode)
			End Get
			Set(ByVal Value As ICode)
				Me.Setter("UserDefinedPosterLanguage", Value)
			End Set
		End Property
		''' <summary>
		''' String view of the poster language, read from the same key.
		''' </summary>
		<System.ComponentModel.Bindable(True)> _
		Overridable Property UserDefinedPosterLanguageString() As String
			Get
				Dim o As ICode
				o = CType(Me.Getter("UserDefinedPosterLanguage"), ICode)
				' An unset language reads as String.Empty.
				If o Is Nothing Then Return String.Empty
				Return o.Code
			End Get
			Set(ByVal Value As String)
				' Resolves the text through the List of the language object currently held, then
				' stores the result through the typed property.
				Me.UserDefinedPosterLanguage = Me.UserDefinedPosterLanguage.List(Value).ToCodeObject
			End Set
		End Property


#End Region

#Region " Serialization Methods "

		''' <summary>
		''' Deserialization constructor. It forwards SerializationInfo to the base so inherited
		''' state is restored.
		''' </summary>
		Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

#End Region


	End Class

#End Region

End Namespace
