' Represents one staff acknowledgement record as a business object whose eight properties each
' read and write a named field through the base class Getter and Setter. The string passed to
' Getter and Setter must equal the property Name in the schema that
' UserDefinedSklStaffAcknowledgements builds, or the value is not found under that name.
Option Strict On
Option Explicit On

#Region " Imports "

Imports System
Imports System.Data
Imports System.ComponentModel
Imports System.Runtime.Serialization

Imports CALNENIX.API.Core
Imports CALNENIX.Shared
Imports CALNENIX.Enumerations


#End Region

Namespace UserDefinedInfo

	''' <summary>
	''' Marked Serializable and given the streaming constructor below, so instances can be
	''' serialized with their base class state.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedSklStaffAcknowledgement
		Inherits BusinessObject
		Implements IUserDefinedSklStaffAcknowledgement

#Region " Shared Methods "

#End Region

#Region " Constructors "

		#Region " Public Constructors "

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal Container As IBusinessObjectCollection)
			MyBase.New(Container)
		End Sub

		''' <summary>
		''' Builds the object over an existing DataRow that belongs to the given collection.
		''' </summary>
		Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
			MyBase.New(Container, Row)
		End Sub

		Public Sub New(ByVal Schema As ISchema)
			MyBase.New(Schema)
		End Sub

		#End Region

		#Region " Friend Constructors "

		#End Region

		#Region " ISerializable "

		''' <summary>
		''' Deserialization constructor used by the runtime; all state is restored by the base
		''' class.
		''' </summary>
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		#End Region

#End Region

		#Region " IUserDefinedSklStaffAcknowledgement Implementation "


		#Region " Properties "

		Public Overridable Property UserId() As String Implements IUserDefinedSklStaffAcknowledgement.UserId
			Get
				' The key here is the schema property Name, not the column name USER_ID.
				Return CStr(Getter("UserId"))
			End Get
			Set(Value As String)
				Setter("UserId", Value)
			End Set
		End Property

		''' <summary>
		''' Second part of the composite key, after UserId; CLng converts whatever value the base
		''' class holds for this field.
		''' </summary>
		Public Overridable Property AcknowledgementId() As Long Implements IUserDefinedSklStaffAcknowledgement.AcknowledgementId
			Get
				Return CLng(Getter("AcknowledgementId"))
			End Get
			Set(Value As Long)
				Setter("AcknowledgementId", Value)
			End Set
		End Property

		Public Overridable Property DateCompleted() As DateTime Implements IUserDefinedSklStaffAcknowledgement.DateCompleted
			Get
				' CDate converts the stored value; DateCompleted is required in the schema but has
				' no default value there.
				Return CDate(Getter("DateCompleted"))
			End Get
			Set(Value As DateTime)
				Setter("DateCompleted", Value)
			End Set
		End Property

		Public Overridable Property AddedBy() As String Implements IUserDefinedSklStaffAcknowledgement.AddedBy
			Get
				Return CStr(Getter("AddedBy"))
			End Get
			Set(Value As String)
				Setter("AddedBy", Value)
			End Set
		End Property

		Public Overridable Property AddedOn() As DateTime Implements IUserDefinedSklStaffAcknowledgement.AddedOn
			Get
				Return CDate(Getter("AddedOn"))
			End Get
			Set(Value As DateTime)
				Setter("AddedOn", Value)
			End Set
		End Property

		Public Overridable Property ChangedBy() As String Implements IUserDefinedSklStaffAcknowledgement.ChangedBy
			Get
				Return CStr(Getter("ChangedBy"))
			End Get
			Set(Value As String)
				Setter("ChangedBy", Value)
			End Set
		End Property

		Public Overridable Property ChangedOn() As DateTime Implements IUserDefinedSklStaffAcknowledgement.ChangedOn
			Get
				Return CDate(Getter("ChangedOn"))
			End Get
			Set(Value As DateTime)
				Setter("ChangedOn", Value)
			End Set
		End Property

		''' <summary>
		''' Required in the schema, with default 0 and an allowed range of 0 to 999999999999.
		''' </summary>
		Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedSklStaffAcknowledgement.ConcurrencyId
			Get
				Return CLng(Getter("ConcurrencyId"))
			End Get
			Set(Value As Long)
				Setter("ConcurrencyId", Value)
			End Set
		End Property

		#End Region

		#End Region

	End Class

End Namespace
