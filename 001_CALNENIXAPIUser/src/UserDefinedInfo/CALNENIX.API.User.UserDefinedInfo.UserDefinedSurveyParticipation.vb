' Maps one row of the USR_SURVEY_PARTICIPATION table to typed properties, and it is what the
' UserDefinedSurveyParticipations collection creates, fills and holds. Each property reads and
' writes a named value through the Getter and Setter inherited from BusinessObject. Those names
' must match the Name values that the collection's InitializeSchema registers. MasterCustomerId,
' SubcustomerId and ParticipantId make up the record key, and the remaining properties are data
' and audit columns. SurveyCodeString is a string view over the same stored value that SurveyCode
' returns.
Option Strict Off
Option Explicit On

Imports System.Runtime.Serialization

Namespace UserDefinedInfo
	''' --------------------------------------------------------------------------------------------
	''' <summary>
	''' Represents a record in the USR_SURVEY_PARTICIPATION table.
	''' </summary>
	''' --------------------------------------------------------------------------------------------
	<Serializable()>  _
	Public Class UserDefinedSurveyParticipation
		Inherits CALNENIX.API.Core.BusinessObject
		Implements IUserDefinedSurveyParticipation

		#Region "Class Constructors"

		''' --------------------------------------------------------------------------------------------
		''' <summary>
		''' Creates and returns a new instance of the UserDefinedSurveyParticipation class.
		''' </summary>
		''' --------------------------------------------------------------------------------------------
		Public Sub New()
			MyBase.New()
		End Sub

		''' --------------------------------------------------------------------------------------------
		''' <summary>
		''' Creates and returns a new instance of the UserDefinedSurveyParticipation class.
		''' </summary>
		''' --------------------------------------------------------------------------------------------
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
			' Same as the three-argument constructor but with no data row, so the record starts
			' without row values.
			MyBase.New(Container, Nothing)
		End Sub

		''' --------------------------------------------------------------------------------------------
		''' <summary>
		''' Creates and returns a new instance of the UserDefinedSurveyParticipation class using an 
		''' ADO.NET data row.
		''' </summary>
		''' --------------------------------------------------------------------------------------------
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
			' The container is the owning collection, and Row is the ADO.NET row passed to the
			' base class for this record's values.
			MyBase.New(Container, Row)
		End Sub

		''' --------------------------------------------------------------------------------------------
		''' <summary>
		''' Creates and returns a new instance of the UserDefinedSurveyParticipation class.
		''' </summary>
		''' --------------------------------------------------------------------------------------------
		Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
			' Builds the record against an explicit schema instead of one reached through a
			' container.
			MyBase.New(Schema)
		End Sub

		''' <summary>
		''' Deserialization constructor, needed because VB constructors are not inherited, so the
		''' base (info, context) constructor is reachable only when this class declares its own.
		''' </summary>
		Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

		#End Region

		#Region "Public Methods/Properties"

		#Region "PropertiesAndMethodsForSurveyKey"

		''' <summary>
		''' First key part (KeyPosition 1 in the schema), limited there to 12 characters and marked
		''' required.
		''' </summary>
		Public Overridable Property MasterCustomerId() As String Implements IUserDefinedSurveyParticipation.MasterCustomerId
			Get
				Return CType(Me.Getter("MasterCustomerId"), String)
			End Get
			Set (ByVal Value As String)
				Me.Setter("MasterCustomerId", Value)
			End Set
		End Property

		Public Overridable Property SubcustomerId() As Integer Implements IUserDefinedSurveyParticipation.SubcustomerId
			Get
				' With Option Strict Off, CType turns a Nothing value into 0 here, so an unset
				' SubcustomerId reads as 0, which is also its schema default.
				Return CType(Me.Getter("SubcustomerId"), Integer)
			End Get
			Set (ByVal Value As Integer)
				Me.Setter("SubcustomerId", Value)
			End Set
		End Property

		''' <summary>
		''' Third key part; the schema marks it auto-numbered, with a range of 0 to 999999999999,
		''' which is why it is a Long rather than an Integer.
		''' </summary>
		Public Overridable Property ParticipantId() As Long Implements IUserDefinedSurveyParticipation.ParticipantId
			Get
				Return CType(Me.Getter("ParticipantId"), Long)
			End Get
			Set (ByVal Value As Long)
				Me.Setter("ParticipantId", Value)
			End Set
		End Property

		#End Region

		''' <summary>
		''' Holds a code object whose list the schema restricts to Subsystem "USR" and Type
		''' "SURVEY_CODE".
		''' </summary>
		Public Overridable Property SurveyCode() As API.Core.ICode Implements IUserDefinedSurveyParticipation.SurveyCode
			Get
				Return CType(Me.Getter("SurveyCode"), API.Core.ICode)
			End Get
			Set (ByVal Value As API.Core.ICode)
				Me.Setter("SurveyCode", Value)
			End Set
		End Property

		Public Overridable Property SurveyCodeString() As String Implements IUserDefinedSurveyParticipation.SurveyCodeString
			Get
				Dim oCode As API.Core.ICode
				' Reads the same stored value as SurveyCode and returns String.Empty when no code
				' object is held.
				oCode = CType(Me.Getter("SurveyCode"), API.Core.ICode)
				If oCode Is Nothing Then
					Return String.Empty
				Else
					Return oCode.Code
				End If
			End Get
			Set (ByVal Value As String)
				' Looks up the string in the List of the code object already held in SurveyCode,
				' then stores the matching entry's code object through the SurveyCode setter.
				Me.SurveyCode = Me.SurveyCode.List.Item(Value).ToCodeObject
			End Set
		End Property

		Public Overridable Property Year() As Integer Implements IUserDefinedSurveyParticipation.Year
			Get
				Return CType(Me.Getter("Year"), Integer)
			End Get
			Set (ByVal Value As Integer)
				Me.Setter("Year", Value)
			End Set
		End Property

		Public Overridable Property ParticipationDate() As Date Implements IUserDefinedSurveyParticipation.ParticipationDate
			Get
				' CType turns a Nothing value into Date.MinValue, so an unset date reads as that
				' value rather than Nothing.
				Return CType(Me.Getter("ParticipationDate"), Date)
			End Get
			Set (ByVal Value As Date)
				Me.Setter("ParticipationDate", Value)
			End Set
		End Property

		#Region "Standard Database Columns"

		''' <summary>
		''' Maps to the ADDOPER column, which the schema marks required with a maximum length of 20.
		''' </summary>
		Public Overridable Property AddedBy() As String Implements IUserDefinedSurveyParticipation.AddedBy
			Get
				Return CType(Me.Getter("AddedBy"), String)
			End Get
			Set (ByVal Value As String)
				Me.Setter("AddedBy", Value)
			End Set
		End Property

		''' <summary>
		''' UserDefinedSurveyParticipations.CreateNew sets this to Date.Now on each new record.
		''' </summary>
		Public Overridable Property AddedOn() As Date Implements IUserDefinedSurveyParticipation.AddedOn
			Get
				Return CType(Me.Getter("AddedOn"), Date)
			End Get
			Set (ByVal Value As Date)
				Me.Setter("AddedOn", Value)
			End Set
		End Property

		Public Overridable Property ChangedBy() As String Implements IUserDefinedSurveyParticipation.ChangedBy
			Get
				Return CType(Me.Getter("ChangedBy"), String)
			End Get
			Set (ByVal Value As String)
				Me.Setter("ChangedBy", Value)
			End Set
		End Property

		Public Overridable Property ChangedOn() As Date Implements IUserDefinedSurveyParticipation.ChangedOn
			Get
				Return CType(Me.Getter("ChangedOn"), Date)
			End Get
			Set (ByVal Value As Date)
				Me.Setter("ChangedOn", Value)
			End Set
		End Property

		''' <summary>
		''' The schema marks it required, with a default of 0 and a range of 0 to 999999999999.
		''' </summary>
		Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedSurveyParticipation.ConcurrencyId
			Get
				Return CType(Me.Getter("ConcurrencyId"), Long)
			End Get
			Set (ByVal Value As Long)
				Me.Setter("ConcurrencyId", Value)
			End Set
		End Property

		#End Region

		#End Region

	End Class

End Namespace
