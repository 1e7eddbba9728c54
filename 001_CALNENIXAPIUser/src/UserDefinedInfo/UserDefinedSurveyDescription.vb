' Exposes one survey description record as typed properties over the BusinessObject base, each
' keyed by a string passed to the base Getter and Setter. Those key strings equal the column Names
' built in UserDefinedSurveyDescriptions.InitializeSchema, which ties each property to a column of
' USR_SURVEY_DESCR. SurveyCode also has a String twin that reads and writes the same stored code
' through its text. Items are normally created by that collection, whose CreateNew stamps AddedOn.
Imports System
Imports System.Runtime.Serialization
Imports CALNENIX
Imports CALNENIX.API
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo

	' ----------------------------------------------------------------------------------
	' Type: UserDefinedSurveyDescription : BusinessObject
	' ----------------------------------------------------------------------------------
	<Serializable()> _
	Public Class UserDefinedSurveyDescription
		Inherits BusinessObject
		Implements IUserDefinedSurveyDescription

		Public Sub New()
			MyBase.New()
		End Sub
		''' <summary>
		''' Passes Nothing in place of a row, so the object joins the collection without a backing
		''' DataRow.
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
		''' <summary>
		''' This is the constructor signature .NET serialization calls to rebuild a Serializable
		''' object, and all restoring is left to the base.
		''' </summary>
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

#Region "property SurveyCode : CALNENIX.API.Core.ICode"

	''' <summary>
	''' _USR_SURVEY_DESCR=true
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Overridable Property SurveyCode() As CALNENIX.API.Core.ICode Implements IUserDefinedSurveyDescription.SurveyCode
		Get
			' "SurveyCode" matches the schema entry mapped to SURVEY_CODE, so the key must change
			' together with that Name in InitializeSchema.
			Return Getter(Of CALNENIX.API.Core.ICode)("SurveyCode")
		End Get
		Set(ByVal Value As CALNENIX.API.Core.ICode)
			Setter("SurveyCode", Value)
		End Set
	End Property

	''' <summary>
	''' _USR_SURVEY_DESCR=true
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Overridable Property SurveyCodeString() As String Implements IUserDefinedSurveyDescription.SurveyCodeString
		Get
			' Reads through Getter rather than the SurveyCode property, so an override of that
			' property does not change this view.
			Dim oItem As Core.ICode = Getter(Of CALNENIX.API.Core.ICode)("SurveyCode")
			' When no code is set, the result is an empty string rather than Nothing.
			If oItem Is Nothing Then Return String.Empty
			Return oItem.Code
		End Get
		Set(ByVal Value As String)
			' Resolves the text through the code list reached from the current SurveyCode, then
			' stores the code object through the SurveyCode property so both views share one
			' value.
			SurveyCode = SurveyCode.List(Value).ToCodeObject
		End Set
	End Property


#End Region
#Region "property YearBegin : System.Int32"

	''' <summary>
	''' _USR_SURVEY_DESCR=true
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Overridable Property YearBegin() As  System.Int32 Implements IUserDefinedSurveyDescription.YearBegin
		Get
			' YearBegin has key position 2 in the schema, after SurveyCode at 1, so together they
			' identify one description, matching the two arguments of the collection's Fill.
			Return Getter(Of Integer)("YearBegin")
		End Get
		Set(ByVal Value As  System.Int32)
			Setter("YearBegin", Value)

		End Set
	End Property

#End Region
#Region "property YearEnd : System.Int32"

	''' <summary>
	''' _USR_SURVEY_DESCR=true
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Overridable Property YearEnd() As  System.Int32 Implements IUserDefinedSurveyDescription.YearEnd
		Get
			' The schema marks YearEnd as optional with key position 0, so it is not part of the
			' record key.
			Return Getter(Of Integer)("YearEnd")
		End Get
		Set(ByVal Value As  System.Int32)
			Setter("YearEnd", Value)

		End Set
	End Property

#End Region
#Region "property DescriptionText : System.String"

	''' <summary>
	''' _USR_SURVEY_DESCR=true
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Overridable Property DescriptionText() As  System.String Implements IUserDefinedSurveyDescription.DescriptionText
		Get
			' Maps to the optional DESCR_TEXT column.
			Return Getter(Of String)("DescriptionText")
		End Get
		Set(ByVal Value As  System.String)
			Setter("DescriptionText", Value)

		End Set
	End Property

#End Region
#Region "property AddedBy : System.String"

	''' <summary>
	''' _USR_SURVEY_DESCR=true
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Overridable Property AddedBy() As  System.String Implements IUserDefinedSurveyDescription.AddedBy
		Get
			' The schema requires AddedBy and limits it to 20 characters; this setter passes the
			' value on without trimming or checking it.
			Return Getter(Of String)("AddedBy")
		End Get
		Set(ByVal Value As  System.String)
			Setter("AddedBy", Value)

		End Set
	End Property

#End Region
#Region "property AddedOn : System.DateTime"

	''' <summary>
	''' _USR_SURVEY_DESCR=true
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Overridable Property AddedOn() As  System.DateTime Implements IUserDefinedSurveyDescription.AddedOn
		Get
			' UserDefinedSurveyDescriptions.CreateNew sets this to the creation time of each new
			' item.
			Return Getter(Of DateTime)("AddedOn")
		End Get
		Set(ByVal Value As  System.DateTime)
			Setter("AddedOn", Value)

		End Set
	End Property

#End Region
#Region "property ChangedBy : System.String"

	''' <summary>
	''' _USR_SURVEY_DESCR=true
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Overridable Property ChangedBy() As  System.String Implements IUserDefinedSurveyDescription.ChangedBy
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
	''' _USR_SURVEY_DESCR=true
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Overridable Property ChangedOn() As  System.DateTime Implements IUserDefinedSurveyDescription.ChangedOn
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
	''' _USR_SURVEY_DESCR=true
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Overridable Property ConcurrencyId() As  System.Int64 Implements IUserDefinedSurveyDescription.ConcurrencyId
		Get
			' Maps to the required CONCURRENCY_ID column, which the schema defaults to 0 and
			' bounds between 0 and 999999999999.
			Return Getter(Of Long)("ConcurrencyId")
		End Get
		Set(ByVal Value As  System.Int64)
			Setter("ConcurrencyId", Value)

		End Set
	End Property

#End Region


	End Class
End Namespace
