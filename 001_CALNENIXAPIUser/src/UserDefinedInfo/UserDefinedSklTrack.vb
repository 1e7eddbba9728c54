' Represents one skill-track record as a business object whose properties keep no fields of their
' own but read and write named values through the inherited Getter and Setter. Each string key
' passed to Getter or Setter matches a property Name in the schema built by
' UserDefinedSklTracks.InitializeSchema, which maps it to a column of USR_SKL_TRACK, so renaming
' either side alone breaks the link. The constructors hand a container, data row, schema or
' serialization data to BusinessObject, which holds the values. Assessment is kept as a code
' object, AssessmentString offers it as text, and the child skills come from the schema's
' relationship on TrackId.
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
	<Serializable()> _
	Public Class UserDefinedSklTrack
		Inherits BusinessObject
		Implements IUserDefinedSklTrack

		Public Sub New()
		End Sub

		'Constructor used when object is created as part of a Collection
		Public Sub New(ByVal Container As IBusinessObjectCollection)
			MyBase.New(Container, Nothing)
		End Sub

		'Constructor used to create object while filling a collection
		Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
			MyBase.New(Container, Row)
		End Sub

		'Constructor used when object is created as a child object
		Public Sub New(ByVal Schema As ISchema)
			MyBase.New(Schema)
		End Sub

		' Constructor used for deserialization
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

#Region "Instantiate property for values type"
		Public Overridable Property TrackId() As Long Implements IUserDefinedSklTrack.TrackId
			Get
				' TrackId is the schema's key (position 1) and is auto-numbered, with a default of
				' 0 and a range of 0 to 999999999999.
				Return CLng(Getter("TrackId"))
			End Get
			Set(ByVal Value As Long)
				Setter("TrackId", Value)
			End Set
		End Property

		Public Overridable Property TrackCode() As String Implements IUserDefinedSklTrack.TrackCode
			Get
				Return CStr(Getter("TrackCode"))
			End Get
			Set(ByVal Value As String)
				Setter("TrackCode", Value)
			End Set
		End Property

		Public Overridable Property Assessment() As Icode Implements IUserDefinedSklTrack.Assessment
			Get
				Return CType(Getter("Assessment"), ICode)
			End Get
			Set(ByVal Value As Icode)
				Setter("Assessment", Value)
			End Set
		End Property

		''' <summary>
		''' In the getter, an unset assessment gives an empty string instead of Nothing, so callers
		''' can compare or display the text without a null check.
		''' </summary>
		Public Overridable Property AssessmentString() As String Implements IUserDefinedSklTrack.AssessmentString
			Get
				Dim code As ICode = CType(Getter("Assessment"), ICode)
				If code Is Nothing Then Return String.Empty
				Return code.Code
			End Get
			Set(ByVal value As String)
				' Turns the text back into a code object by looking the value up in the List of
				' the current Assessment and converting the match with ToCodeObject, then stores
				' it through the Assessment setter.
				Assessment = Assessment.List(value).ToCodeObject()
			End Set
		End Property

		Public Overridable Property AddedBy() As String  Implements IUserDefinedSklTrack.AddedBy
		Get
			Return CStr(Getter("AddedBy"))
		End Get
		Set(ByVal Value As String)
			Setter("AddedBy", Value)
		End Set
		End Property

		Public Overridable Property AddedOn() As Date  Implements IUserDefinedSklTrack.AddedOn
		Get
			Return CDate(Getter("AddedOn"))
		End Get
		Set(ByVal Value As Date)
			Setter("AddedOn", Value)
		End Set
		End Property

		Public Overridable Property ChangedBy() As String  Implements IUserDefinedSklTrack.ChangedBy
		Get
			Return CStr(Getter("ChangedBy"))
		End Get
		Set(ByVal Value As String)
			Setter("ChangedBy", Value)
		End Set
		End Property

		Public Overridable Property ChangedOn() As Date  Implements IUserDefinedSklTrack.ChangedOn
		Get
			Return CDate(Getter("ChangedOn"))
		End Get
		Set(ByVal Value As Date)
			Setter("ChangedOn", Value)
		End Set
		End Property

		''' <summary>
		''' ConcurrencyId is required in the schema, with a default of 0 and the same range as
		''' TrackId.
		''' </summary>
		Public Overridable Property ConcurrencyId() As Long  Implements IUserDefinedSklTrack.ConcurrencyId
		Get
			Return CLng(Getter("ConcurrencyId"))
		End Get
		Set(ByVal Value As Long)
			Setter("ConcurrencyId", Value)
		End Set
		End Property

		Public Overridable Property DisplayOrder() As Integer  Implements IUserDefinedSklTrack.DisplayOrder
		Get
			Return CInt(Getter("DisplayOrder"))
		End Get
		Set(ByVal Value As Integer)
			Setter("DisplayOrder", Value)
		End Set
		End Property

		Public Overridable Property TrackDescription() As String  Implements IUserDefinedSklTrack.TrackDescription
		Get
			Return CStr(Getter("TrackDescription"))
		End Get
		Set(ByVal Value As String)
			Setter("TrackDescription", Value)
		End Set
		End Property


#End Region

#Region "Instantiate properties for object type"

		''' <summary>
		''' The child skills are read-only here because the schema declares them as a composition
		''' linked on TrackId, with TrackId copied from parent to child, so Getter supplies the list
		''' instead of a caller setting it.
		''' </summary>
		<Bindable(True)> _
		Public Overridable ReadOnly Property UserDefinedSklSkills() As UserDefinedInfo.IUserDefinedSklSkills
			Get
				Return CType(Getter("UserDefinedSklSkills"), UserDefinedInfo.IUserDefinedSklSkills)
			End Get
		End Property


#End Region

	End Class


End Namespace
