' Exposes one survey demographic record as typed properties over the BusinessObject base. Every
' get and set goes through the base Getter and Setter, keyed by a string equal to the property's
' own name. The two code properties, DemographicCode and DemographicCategory, each have a String
' twin that reads the code text and writes by turning text back into a code object, so both views
' share one stored value. The constructors only forward to the base, covering bare creation,
' placement in a collection with or without a row, creation from a schema, and deserialization.
Imports System
Imports System.Runtime.Serialization
Imports CALNENIX
Imports CALNENIX.API
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo

	' ----------------------------------------------------------------------------------
	' Type: UserDefinedSurveyDemographics : BusinessObject
	' ----------------------------------------------------------------------------------
	<Serializable()> _
	Public Class UserDefinedSurveyDemographics
		Inherits BusinessObject
		Implements IUserDefinedSurveyDemographics

		Public Sub New()
			MyBase.New()
		End Sub
		''' <summary>
		''' Passes Nothing in place of a row, so the object is attached to the collection without a
		''' backing DataRow.
		''' </summary>
		Public Sub New(ByVal Container As IBusinessObjectCollection)
			MyBase.New(Container, Nothing)
		End Sub
		''' <summary>
		''' Attaches the object to a collection together with a DataRow that already holds the
		''' record's values.
		''' </summary>
		Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
			MyBase.New(Container, Row)
		End Sub
		Public Sub New(ByVal Schema As ISchema)
			MyBase.New(Schema)
		End Sub
		''' <summary>
		''' This is the constructor signature .NET serialization calls to rebuild a Serializable
		''' object, and all restoring is left to the base.
		''' </summary>
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

#Region "property MasterCustomerId : System.String"

	''' <summary>
	''' _USR_SURVEY_DEMOGR=true
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Overridable Property MasterCustomerId() As  System.String Implements IUserDefinedSurveyDemographics.MasterCustomerId
		Get
			' The key string must stay equal to the property name, as it is for every property in
			' this class, so renaming a property means changing its key too.
			Return Getter(Of String)("MasterCustomerId")
		End Get
		Set(ByVal Value As  System.String)
			Setter("MasterCustomerId", Value)

		End Set
	End Property

#End Region
#Region "property SubcustomerId : System.Int32"

	''' <summary>
	''' _USR_SURVEY_DEMOGR=true
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Overridable Property SubcustomerId() As  System.Int32 Implements IUserDefinedSurveyDemographics.SubcustomerId
		Get
			Return Getter(Of Integer)("SubcustomerId")
		End Get
		Set(ByVal Value As  System.Int32)
			Setter("SubcustomerId", Value)

		End Set
	End Property

#End Region
#Region "property DemographicCode : CALNENIX.API.Core.ICode"

	''' <summary>
	''' _USR_SURVEY_DEMOGR=true
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Overridable Property DemographicCode() As CALNENIX.API.Core.ICode Implements IUserDefinedSurveyDemographics.DemographicCode
		Get
			' Stores the code object itself, and DemographicCodeString reads and writes this same
			' stored value as text.
			Return Getter(Of CALNENIX.API.Core.ICode)("DemographicCode")
		End Get
		Set(ByVal Value As CALNENIX.API.Core.ICode)
			Setter("DemographicCode", Value)
		End Set
	End Property

	''' <summary>
	''' _USR_SURVEY_DEMOGR=true
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Overridable Property DemographicCodeString() As String Implements IUserDefinedSurveyDemographics.DemographicCodeString
		Get
			' Reads through Getter rather than the DemographicCode property, so an override of
			' that property does not change this text view.
			Dim oItem As Core.ICode = Getter(Of CALNENIX.API.Core.ICode)("DemographicCode")
			' When no code is set, the result is an empty string rather than Nothing, so callers
			' can compare the text without a null check.
			If oItem Is Nothing Then Return String.Empty
			Return oItem.Code
		End Get
		Set(ByVal Value As String)
			' Looks the text up in the code list reached through the current DemographicCode. It
			' then saves the resulting code object through the DemographicCode property, so the
			' text and object views stay in step and any override of that setter still applies.
			DemographicCode = DemographicCode.List(Value).ToCodeObject
		End Set
	End Property


#End Region
#Region "property AssignedYn : System.Boolean"

	''' <summary>
	''' _USR_SURVEY_DEMOGR=true
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Overridable Property AssignedYn() As  System.Boolean Implements IUserDefinedSurveyDemographics.AssignedYn
		Get
			Return Getter(Of Boolean)("AssignedYn")
		End Get
		Set(ByVal Value As  System.Boolean)
			Setter("AssignedYn", Value)

		End Set
	End Property

#End Region
#Region "property DemographicCategory : CALNENIX.API.Core.ICode"

	''' <summary>
	''' _USR_SURVEY_DEMOGR=true
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Overridable Property DemographicCategory() As CALNENIX.API.Core.ICode Implements IUserDefinedSurveyDemographics.DemographicCategory
		Get
			Return Getter(Of CALNENIX.API.Core.ICode)("DemographicCategory")
		End Get
		Set(ByVal Value As CALNENIX.API.Core.ICode)
			Setter("DemographicCategory", Value)
		End Set
	End Property

	''' <summary>
	''' _USR_SURVEY_DEMOGR=true
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Overridable Property DemographicCategoryString() As String Implements IUserDefinedSurveyDemographics.DemographicCategoryString
		Get
			' Uses the same pattern as DemographicCodeString, but bound to the DemographicCategory
			' key.
			Dim oItem As Core.ICode = Getter(Of CALNENIX.API.Core.ICode)("DemographicCategory")
			If oItem Is Nothing Then Return String.Empty
			Return oItem.Code
		End Get
		Set(ByVal Value As String)
			' The text is resolved through DemographicCategory's own list, not DemographicCode's,
			' so each code property converts against its own list.
			DemographicCategory = DemographicCategory.List(Value).ToCodeObject
		End Set
	End Property


#End Region
#Region "property StartDate : DateTime"

	''' <summary>
	''' _USR_SURVEY_DEMOGR=true
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Overridable Property StartDate() As  System.DateTime Implements IUserDefinedSurveyDemographics.StartDate
		Get
			' StartDate and EndDate are stored independently, and neither setter reads or adjusts
			' the other.
			Return Getter(Of DateTime)("StartDate")
		End Get
		Set(ByVal Value As  System.DateTime)
			Setter("StartDate", Value)

		End Set
	End Property

#End Region
#Region "property EndDate : DateTime"

	''' <summary>
	''' _USR_SURVEY_DEMOGR=true
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Overridable Property EndDate() As  System.DateTime Implements IUserDefinedSurveyDemographics.EndDate
		Get
			Return Getter(Of DateTime)("EndDate")
		End Get
		Set(ByVal Value As  System.DateTime)
			Setter("EndDate", Value)

		End Set
	End Property

#End Region
#Region "property AddedBy : System.String"

	''' <summary>
	''' _USR_SURVEY_DEMOGR=true
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Overridable Property AddedBy() As  System.String Implements IUserDefinedSurveyDemographics.AddedBy
		Get
			Return Getter(Of String)("AddedBy")
		End Get
		Set(ByVal Value As  System.String)
			Setter("AddedBy", Value)

		End Set
	End Property

#End Region
#Region "property AddedOn : System.DateTime"

	''' <summary>
	''' _USR_SURVEY_DEMOGR=true
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Overridable Property AddedOn() As  System.DateTime Implements IUserDefinedSurveyDemographics.AddedOn
		Get
			Return Getter(Of DateTime)("AddedOn")
		End Get
		Set(ByVal Value As  System.DateTime)
			Setter("AddedOn", Value)

		End Set
	End Property

#End Region
#Region "property ChangedBy : System.String"

	''' <summary>
	''' _USR_SURVEY_DEMOGR=true
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Overridable Property ChangedBy() As  System.String Implements IUserDefinedSurveyDemographics.ChangedBy
		Get
			Return Getter(Of String)("ChangedBy")
		End Get
		Set(ByVal Value As  System.String)
			Setter("ChangedBy", Value)

		End Set
	End Property

#End Region
#Region "property ChangedOn : System.DateTime"

	''' <summary>
	''' _USR_SURVEY_DEMOGR=true
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Overridable Property ChangedOn() As  System.DateTime Implements IUserDefinedSurveyDemographics.ChangedOn
		Get
			Return Getter(Of DateTime)("ChangedOn")
		End Get
		Set(ByVal Value As  System.DateTime)
			Setter("ChangedOn", Value)

		End Set
	End Property

#End Region
#Region "property ConcurrencyId : System.Int64"

	''' <summary>
	''' _USR_SURVEY_DEMOGR=true
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Overridable Property ConcurrencyId() As  System.Int64 Implements IUserDefinedSurveyDemographics.ConcurrencyId
		Get
			' ConcurrencyId is stored like any other value; no setter in this class changes it
			' when other properties are written.
			Return Getter(Of Long)("ConcurrencyId")
		End Get
		Set(ByVal Value As  System.Int64)
			Setter("ConcurrencyId", Value)

		End Set
	End Property

#End Region


	End Class
End Namespace
