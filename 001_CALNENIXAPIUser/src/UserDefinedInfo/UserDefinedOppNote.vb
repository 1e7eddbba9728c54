' Represents one opportunity note as a business object whose values are held by the base class,
' not in fields of its own: every property forwards to Getter or Setter with its own name as the
' key. CommentTypeCodeString is a text view over the same stored CommentTypeCode value, so the two
' properties read and write one slot. The constructors only pass their arguments to the base,
' which decides how the object starts out: empty, attached to a container, given a DataRow, shaped
' by a schema, or rebuilt during deserialization.
Imports System.Data
Imports System.Collections.Generic
Namespace UserDefinedInfo
	<Serializable()> _
	Public Class UserDefinedOppNote
		Inherits CALNENIX.API.Core.BusinessObject
		Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppNote

		#Region " Interface Implementation "

		''' <summary>
		''' Getter and Setter use the same key string, so changing the key in one accessor but not
		''' the other would make reads miss what writes stored.
		''' </summary>
		Public Overridable Property MasterCustomerId() As String Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppNote.MasterCustomerId
			Get
				Return CStr(Getter("MasterCustomerId"))
			End Get
			Set
				Setter("MasterCustomerId", Value)

			End Set
		End Property

		Public Overridable Property SubcustomerId() As Int32 Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppNote.SubcustomerId
			Get
				' CInt on the stored Object turns Nothing into 0 and throws when the value cannot
				' be converted to an integer; the CLng getters for the Int64 properties behave the
				' same way.
				Return CInt(Getter("SubcustomerId"))
			End Get
			Set
				Setter("SubcustomerId", Value)

			End Set
		End Property

		Public Overridable Property OpportunityId() As Int64 Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppNote.OpportunityId
			Get
				Return CLng(Getter("OpportunityId"))
			End Get
			Set
				Setter("OpportunityId", Value)

			End Set
		End Property

		Public Overridable Property NoteId() As Int64 Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppNote.NoteId
			Get
				Return CLng(Getter("NoteId"))
			End Get
			Set
				Setter("NoteId", Value)

			End Set
		End Property

		Public Overridable Property CommentTypeCode() As CALNENIX.API.Core.ICode Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppNote.CommentTypeCode
			Get
				Return CType(Getter("CommentTypeCode"), CALNENIX.API.Core.ICode)
			End Get
			Set
				Setter("CommentTypeCode", Value)

			End Set
		End Property

		Public Overridable Property CommentTypeCodeString() As String Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppNote.CommentTypeCodeString
			Get
				' Reads the same slot as CommentTypeCode; when no code object is stored the result
				' is an empty string rather than Nothing.
				Dim obj As CALNENIX.API.Core.ICode = CType(Getter("CommentTypeCode"), CALNENIX.API.Core.ICode)
				If obj Is Nothing Then
					Return String.Empty
				Else
					Return obj.Code
				End If
			End Get
			Set
				' The new code object is looked up in the list held by the current
				' CommentTypeCode, so a code object must already be stored: when CommentTypeCode
				' is Nothing this line throws NullReferenceException.
				Me.CommentTypeCode = Me.CommentTypeCode.List(Value).ToCodeObject

			End Set
		End Property

		Public Overridable Property OppComments() As String Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppNote.OppComments
			Get
				Return CStr(Getter("OppComments"))
			End Get
			Set
				Setter("OppComments", Value)

			End Set
		End Property

		Public Overridable Property AddedBy() As String Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppNote.AddedBy
			Get
				Return CStr(Getter("AddedBy"))
			End Get
			Set
				Setter("AddedBy", Value)

			End Set
		End Property

		Public Overridable Property AddedOn() As Date Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppNote.AddedOn
			Get
				' CDate turns Nothing into the default Date value, 1 January of year 1, instead of
				' failing; ChangedOn behaves the same.
				Return CDate(Getter("AddedOn"))
			End Get
			Set
				Setter("AddedOn", Value)

			End Set
		End Property

		Public Overridable Property ChangedBy() As String Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppNote.ChangedBy
			Get
				Return CStr(Getter("ChangedBy"))
			End Get
			Set
				Setter("ChangedBy", Value)

			End Set
		End Property

		Public Overridable Property ChangedOn() As Date Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppNote.ChangedOn
			Get
				Return CDate(Getter("ChangedOn"))
			End Get
			Set
				Setter("ChangedOn", Value)

			End Set
		End Property

		Public Overridable Property ConcurrencyId() As Int64 Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppNote.ConcurrencyId
			Get
				Return CLng(Getter("ConcurrencyId"))
			End Get
			Set
				Setter("ConcurrencyId", Value)

			End Set
		End Property


		#End Region
		#Region " Constructor Taking No Arguments "
		Public Sub New()
			MyBase.New()
		End Sub
		#End Region

		#Region " Constructor Taking Container Reference "
		''' <summary>
		''' Makes the same base call as the DataRow constructor with Nothing as the row, so no row
		''' values are handed in.
		''' </summary>
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
			MyBase.New(Container, Nothing)
		End Sub
		#End Region

		#Region " Constructor Taking Container Reference and DataRow "
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
			MyBase.New(Container, Row)
		End Sub
		#End Region

		#Region " Constructor Taking Schema "
		Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
			MyBase.New(Schema)
		End Sub
		#End Region

		#Region " Child Collections and Objects Hydrating in Constructor "
		#End Region

		#Region " Defaulting Child Collections in Constructors "
		#End Region

		#Region " Serialization Constructor "
		''' <summary>
		''' Called by the runtime when an instance is rebuilt through custom serialization; it hands
		''' the stored info and context straight to the base.
		''' </summary>
		Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
		#End Region


	End Class
End Namespace
