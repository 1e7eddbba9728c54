Imports System.Runtime.Serialization

Imports CALNENIX.API.Core

Namespace UserDefinedInfo

	''' <summary>
	''' A change record for one member. Every property reads and writes through Getter and Setter,
	''' using its own name as a string key. Renaming a property must leave that key unchanged, or
	''' the value is no longer found.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedMemberChanges
		Inherits CALNENIX.API.Core.BusinessObject
		Implements IUserDefinedMemberChanges

#Region " Constructors "

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
			' No data row is supplied, so the object belongs to the container but starts with no
			' loaded values.
			MyBase.New(Container, Nothing)
		End Sub

		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
			MyBase.New(Container, Row)
		End Sub

		Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
			MyBase.New(Schema)
		End Sub

		Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			' Deserialization constructor. The serializer rebuilds the object through this
			' signature, and the base restores its state.
			MyBase.New(info, context)
		End Sub

#End Region


#Region " Properties "
#Region " MasterCustomerId Property "

		''' <summary>
		''' Indicates the master customer id of a member whose demographic information was changed.
		''' </summary>
		''' <value>String value.</value>
		''' <returns>A String value.</returns>
		Public Overridable Property MasterCustomerId() As String _
		 Implements IUserDefinedMemberChanges.MasterCustomerId
			Get
				Return CType(Getter("MasterCustomerId"), String)
			End Get
			Set(ByVal Value As String)
				Setter("MasterCustomerId", Value)
			End Set
		End Property

#End Region

#Region " SubcustomerId Property "

		''' <summary>
		''' Indicates the subcustomer id of a member whose demographic information was changed.
		''' </summary>
		''' <value>Integer value.</value>
		''' <returns>An Integer value.</returns>
		Public Overridable Property SubcustomerId() As Integer _
		 Implements IUserDefinedMemberChanges.SubcustomerId
			Get
				' If Getter returns Nothing, CType gives 0 here, so an unset id reads as 0 rather
				' than failing.
				Return CType(Getter("SubcustomerId"), Integer)
			End Get
			Set(ByVal Value As Integer)
				Setter("SubcustomerId", Value)
			End Set
		End Property

#End Region

#Region " ChangeId Property "

		''' <summary>
		''' The unique key portion of the primary key.
		''' </summary>
		''' <value>Long value.</value>
		''' <returns>A Long value.</returns>
		Public Overridable Property ChangeId() As Long _
		 Implements IUserDefinedMemberChanges.ChangeId
			Get
				' As with SubcustomerId, a Nothing result reads as 0.
				Return CType(Getter("ChangeId"), Long)
			End Get
			Set(ByVal Value As Long)
				Setter("ChangeId", Value)
			End Set
		End Property

#End Region

#Region " ChangeCode Property "
#Region "Overloads"
		''' <summary>
		''' The code enumerating the possible inforamtion change codes.
		''' </summary>
		''' <value>Code object.</value>
		''' <returns>Code object corresponding to the code property.</returns>
		''' <remarks>Using the list property you may choose form a list of valid codes.</remarks>
		Public Overridable Property ChangeCode() As CALNENIX.API.Core.ICode _
		 Implements IUserDefinedMemberChanges.ChangeCode
			Get
				Return CType(Getter("ChangeCode"), CALNENIX.API.Core.ICode)
			End Get
			Set(ByVal Value As CALNENIX.API.Core.ICode)
				Setter("ChangeCode", Value)
			End Set
		End Property

		''' <summary>
		''' ChangeCode string value.
		''' </summary>
		''' <value>String value.</value>
		''' <returns>A String value.</returns>
		''' <remarks>New property for 6.1 functionality.  To be used in webservices.  This wraps the existing code and code list list properites.</remarks>
		Public Overridable Property ChangeCodeString() As String _
		 Implements IUserDefinedMemberChanges.ChangeCodeString
			Get
				' Reads the same stored key as ChangeCode, so both properties always show one
				' value. With no code set, this returns an empty string instead of Nothing.
				Dim c As CALNENIX.API.Core.ICode = CType(Getter("ChangeCode"), CALNENIX.API.Core.ICode)
				If c Is Nothing Then
					Return String.Empty
				End If

				Return c.Code
			End Get
			Set(ByVal Value As String)
				' The string is looked up in the list carried by the current ChangeCode object, so
				' ChangeCode must already hold a code object before this setter runs. The found
				' list item is converted back to a code before it is stored.
				ChangeCode = Me.ChangeCode.List.Item(Value).ToCodeObject
			End Set
		End Property
#End Region
#End Region

#Region " ChangeReason Property "
#Region "Overloads"
		''' <summary>
		''' The code enumerating the possible change reasons. Fees must be associated with a change reason to bill or trigger vendor file creation.
		''' </summary>
		''' <value>Code object.</value>
		''' <returns>Code object corresponding to the code property.</returns>
		''' <remarks>Using the list property you may choose form a list of valid codes.</remarks>
		Public Overridable Property ChangeReason() As CALNENIX.API.Core.ICode _
		 Implements IUserDefinedMemberChanges.ChangeReason
			Get
				Return CType(Getter("ChangeReason"), CALNENIX.API.Core.ICode)
			End Get
			Set(ByVal Value As CALNENIX.API.Core.ICode)
				Setter("ChangeReason", Value)
			End Set
		End Property

		''' <summary>
		''' ChangeReason string value.
		''' </summary>
		''' <value>String value.</value>
		''' <returns>A String value.</returns>
		''' <remarks>New property for 6.1 functionality.  To be used in webservices.  This wraps the existing code and code list list properites.</remarks>
		Public Overridable Property ChangeReasonString() As String _
		 Implements IUserDefinedMemberChanges.ChangeReasonString
			Get
				' Empty string when no reason code is set, otherwise the text of the stored code.
				Dim c As CALNENIX.API.Core.ICode = CType(Getter("ChangeReason"), CALNENIX.API.Core.ICode)
				If c Is Nothing Then
					Return String.Empty
				End If

				Return c.Code
			End Get
			Set(ByVal Value As String)
				' Same rule as ChangeCodeString: ChangeReason must already hold a code object,
				' because its list is where the string is looked up.
				ChangeReason = Me.ChangeReason.List.Item(Value).ToCodeObject
			End Set
		End Property
#End Region
#End Region

#Region " AddedBy Property "

		''' <summary>
		''' The key/id of the operator who added this record.
		''' </summary>
		''' <value>String value.</value>
		''' <returns>A String value.</returns>
		Public Overridable Property AddedBy() As String _
		 Implements IUserDefinedMemberChanges.AddedBy
			Get
				Return CType(Getter("AddedBy"), String)
			End Get
			Set(ByVal Value As String)
				Setter("AddedBy", Value)
			End Set
		End Property

#End Region

#Region " AddedOn Property "

		''' <summary>
		''' The date this record was added.
		''' </summary>
		''' <value>Date/Time value.</value>
		''' <returns>A Date/Time value.</returns>
		Public Overridable Property AddedOn() As Date _
		 Implements IUserDefinedMemberChanges.AddedOn
			Get
				' If Getter returns Nothing, CType gives Date's default value rather than failing.
				Return CType(Getter("AddedOn"), Date)
			End Get
			Set(ByVal Value As Date)
				Setter("AddedOn", Value)
			End Set
		End Property

#End Region

#Region " ChangedBy Property "

		''' <summary>
		''' The key/id of the last operator to change this record.
		''' </summary>
		''' <value>String value.</value>
		''' <returns>A String value.</returns>
		Public Overridable Property ChangedBy() As String _
		 Implements IUserDefinedMemberChanges.ChangedBy
			Get
				Return CType(Getter("ChangedBy"), String)
			End Get
			Set(ByVal Value As String)
				Setter("ChangedBy", Value)
			End Set
		End Property

#End Region

#Region " ChangedOn Property "

		''' <summary>
		''' The date this record was last changed.
		''' </summary>
		''' <value>Date/Time value.</value>
		''' <returns>A Date/Time value.</returns>
		Public Overridable Property ChangedOn() As Date _
		 Implements IUserDefinedMemberChanges.ChangedOn
			Get
				Return CType(Getter("ChangedOn"), Date)
			End Get
			Set(ByVal Value As Date)
				Setter("ChangedOn", Value)
			End Set
		End Property

#End Region

#Region " ConcurrencyId Property "

		''' <summary>
		''' This keeps track of concurrency issues.
		''' </summary>
		''' <value>Long value.</value>
		''' <returns>A Long value.</returns>
		Public Overridable Property ConcurrencyId() As Long _
		 Implements IUserDefinedMemberChanges.ConcurrencyId
			Get
				Return CType(Getter("ConcurrencyId"), Long)
			End Get
			Set(ByVal Value As Long)
				Setter("ConcurrencyId", Value)
			End Set
		End Property

#End Region

#Region " ChangeDate Property "

		''' <summary>
		''' The date of the information change.
		''' </summary>
		''' <value>Date/Time value.</value>
		''' <returns>A Date/Time value.</returns>
		Public Overridable Property ChangeDate() As Date _
		 Implements IUserDefinedMemberChanges.ChangeDate
			Get
				Return CType(Getter("ChangeDate"), Date)
			End Get
			Set(ByVal Value As Date)
				Setter("ChangeDate", Value)
			End Set
		End Property

#End Region

#Region " CancelAnnualDues Property "

		''' <summary>
		''' Indicates whether to cancel annual dues/fee when an account is changed
		''' </summary>
		''' <value>Decimal value.</value>
		''' <returns>A Decimal value.</returns>
		Public Overridable Property CancelAnnualDues() As Decimal _
		 Implements IUserDefinedMemberChanges.CancelAnnualDues
			Get
				' The value is typed Decimal, so a yes/no choice about dues is carried as a number
				' here.
				Return CType(Getter("CancelAnnualDues"), Decimal)
			End Get
			Set(ByVal Value As Decimal)
				Setter("CancelAnnualDues", Value)
			End Set
		End Property

#End Region
#End Region

	End Class


End Namespace
