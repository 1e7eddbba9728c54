' Represents one meeting missing-product record whose values are held by the BusinessObject base
' rather than in fields of its own. Each property passes its name to Getter or setter, and those
' strings match the Name values declared in the collection's InitializeSchema, so renaming only
' one side breaks the link. The constructors only forward to the base, giving an empty object, one
' tied to a container, one loaded from a DataRow, or one built from a schema.
Imports System
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedMeetingMissingProducts
	Inherits BusinessObject
	Implements IUserDefinedMeetingMissingProducts


#Region "Constructors"

	Public Sub New()
		MyBase.new()
	End Sub


	''' <summary>
	''' CType(Nothing, DataRow) gives the Nothing a type so that the (Container, Row) base overload
	''' is chosen, which ties the object to its container without a row.
	''' </summary>
	Public Sub New(ByVal Container As IBusinessObjectCollection)
		MyBase.new(Container, CType(Nothing, System.Data.DataRow))
	End Sub


	Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
		MyBase.new(Container, Row)
	End Sub

	Public Sub New(ByVal Schema As ISchema)
		MyBase.new(Schema)
	End sub

#End Region

#Region "Serialization Constructors"
	''' <summary>
	''' Deserialization goes straight to the base, which restores the stored values.
	''' </summary>
	Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
		MyBase.New(info, context)
	End Sub
#End Region

#Region "Class Property Declarations"
' ***	*** ReadOnly Members are encouraged to be implemented in this file and not in the MetaData Files ***
' ***	*** Property Get/Set members for this Object are encouraged to be implemented in this file and in the MetaData Files containing the Property Declaration but without the property ***

	Public Overridable Property PgmId() As Integer Implements IUserDefinedMeetingMissingProducts.PgmId
		Get
			' Getter returns an Object and CInt converts it to Integer. Each property below uses
			' the same pattern, with CStr, CDate or CLng matching the type declared in the schema.
			Return CInt(Getter("PgmId"))
		End Get
		Set(ByVal Value As Integer)
			setter("PgmId", Value)
		End Set
	End Property

	Public Overridable Property ClassId() As Integer Implements IUserDefinedMeetingMissingProducts.ClassId
		Get
			Return CInt(Getter("ClassId"))
		End Get
		Set(ByVal Value As Integer)
			setter("ClassId", Value)
		End Set
	End Property

	Public Overridable Property SchedId() As Integer Implements IUserDefinedMeetingMissingProducts.SchedId
		Get
			Return CInt(Getter("SchedId"))
		End Get
		Set(ByVal Value As Integer)
			setter("SchedId", Value)
		End Set
	End Property

	Public Overridable Property LocMasterCustomerId() As String Implements IUserDefinedMeetingMissingProducts.LocMasterCustomerId
		Get
			Return CStr(Getter("LocMasterCustomerId"))
		End Get
		Set(ByVal Value As String)
			setter("LocMasterCustomerId", Value)
		End Set
	End Property

	Public Overridable Property LocSubcustomerId() As Integer Implements IUserDefinedMeetingMissingProducts.LocSubcustomerId
		Get
			Return CInt(Getter("LocSubcustomerId"))
		End Get
		Set(ByVal Value As Integer)
			setter("LocSubcustomerId", Value)
		End Set
	End Property

	Public Overridable Property ClassName() As String Implements IUserDefinedMeetingMissingProducts.ClassName
		Get
			Return CStr(Getter("ClassName"))
		End Get
		Set(ByVal Value As String)
			setter("ClassName", Value)
		End Set
	End Property

	Public Overridable Property StartDate() As Date Implements IUserDefinedMeetingMissingProducts.StartDate
		Get
			Return CDate(Getter("StartDate"))
		End Get
		Set(ByVal Value As Date)
			setter("StartDate", Value)
		End Set
	End Property

	Public Overridable Property EndDate() As Date Implements IUserDefinedMeetingMissingProducts.EndDate
		Get
			Return CDate(Getter("EndDate"))
		End Get
		Set(ByVal Value As Date)
			setter("EndDate", Value)
		End Set
	End Property

	Public Overridable Property AddedBy() As String Implements IUserDefinedMeetingMissingProducts.AddedBy
		Get
			Return CStr(Getter("AddedBy"))
		End Get
		Set(ByVal Value As String)
			setter("AddedBy", Value)
		End Set
	End Property

	''' <summary>
	''' The collection's CreateNew writes this through the setter, giving each new item the time it
	''' was created.
	''' </summary>
	Public Overridable Property AddedOn() As Date Implements IUserDefinedMeetingMissingProducts.AddedOn
		Get
			Return CDate(Getter("AddedOn"))
		End Get
		Set(ByVal Value As Date)
			setter("AddedOn", Value)
		End Set
	End Property

	Public Overridable Property ChangedBy() As String Implements IUserDefinedMeetingMissingProducts.ChangedBy
		Get
			Return CStr(Getter("ChangedBy"))
		End Get
		Set(ByVal Value As String)
			setter("ChangedBy", Value)
		End Set
	End Property

	Public Overridable Property ChangedOn() As Date Implements IUserDefinedMeetingMissingProducts.ChangedOn
		Get
			Return CDate(Getter("ChangedOn"))
		End Get
		Set(ByVal Value As Date)
			setter("ChangedOn", Value)
		End Set
	End Property

	Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedMeetingMissingProducts.ConcurrencyId
		Get
			' CLng matches the Long type the schema declares, because this column's range is
			' larger than Integer can hold.
			Return CLng(Getter("ConcurrencyId"))
		End Get
		Set(ByVal Value As Long)
			setter("ConcurrencyId", Value)
		End Set
	End Property

#End Region

End Class
End Namespace
