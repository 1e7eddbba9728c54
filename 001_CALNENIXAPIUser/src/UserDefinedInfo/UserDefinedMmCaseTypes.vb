Imports System.Runtime.Serialization

Imports CALNENIX.API.Core

Namespace UserDefinedInfo

	''' <summary>
	''' One row of USR_MM_CASE_TYPES. Property names passed to Getter and Setter match the Name
	''' values in the UserDefinedMmCaseTypees schema, so a rename must change both.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedMmCaseTypes
		Inherits CALNENIX.API.Core.BusinessObject
		Implements IUserDefinedMmCaseTypes

#Region " Constructors "

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
			MyBase.New(Container, Nothing)
		End Sub

		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
			MyBase.New(Container, Row)
		End Sub

		Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
			MyBase.New(Schema)
		End Sub

		Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

#End Region


#Region " Properties "
#Region " ServiceCode Property "

		''' <summary>
		''' Service Code
		''' </summary>
		''' <value>String value between 1 and 24 characters in length, required.</value>
		''' <returns>A String value.</returns>
		Public Overridable Property ServiceCode() As String _
		 Implements IUserDefinedMmCaseTypes.ServiceCode
			Get
				' Up to 24 characters, required, and the first part of the key together with
				' CaseType.
				Return CType(Getter("ServiceCode"), String)
			End Get
			Set(ByVal Value As String)
				Setter("ServiceCode", Value)
			End Set
		End Property

#End Region

#Region " CaseType Property "
#Region "Overloads"
		''' <summary>
		''' Case Type
		''' </summary>
		''' <value>Code object.</value>
		''' <returns>Code object corresponding to the code property.</returns>
		''' <remarks>Using the list property you may choose form a list of valid codes.</remarks>
		Public Overridable Property CaseType() As CALNENIX.API.Core.ICode _
		 Implements IUserDefinedMmCaseTypes.CaseType
			Get
				Return CType(Getter("CaseType"), CALNENIX.API.Core.ICode)
			End Get
			Set(ByVal Value As CALNENIX.API.Core.ICode)
				Setter("CaseType", Value)
			End Set
		End Property

		''' <summary>
		''' CaseType string value.
		''' </summary>
		''' <value>String value.</value>
		''' <returns>A String value.</returns>
		''' <remarks>New property for 6.1 functionality.  To be used in webservices.  This wraps the existing code and code list list properites.</remarks>
		Public Overridable Property CaseTypeString() As String _
		 Implements IUserDefinedMmCaseTypes.CaseTypeString
			Get
				' Empty string when no case type is set, otherwise the code text of the stored
				' code object.
				Dim c As CALNENIX.API.Core.ICode = CType(Getter("CaseType"), CALNENIX.API.Core.ICode)
				If c Is Nothing Then
					Return String.Empty
				End If

				Return c.Code
			End Get
			Set(ByVal Value As String)
				' The lookup uses the list of the current CaseType, so CaseType must already hold
				' a code object. The string has to be one of that list's codes.
				CaseType = Me.CaseType.List.Item(Value).ToCodeObject
			End Set
		End Property
#End Region
#End Region

#Region " AddedBy Property "

		''' <summary>
		''' Added By
		''' </summary>
		''' <value>String value between 1 and 20 characters in length, required.</value>
		''' <returns>A String value.</returns>
		Public Overridable Property AddedBy() As String _
		 Implements IUserDefinedMmCaseTypes.AddedBy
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
		''' Added On
		''' </summary>
		''' <value>Date/Time value, required.</value>
		''' <returns>A Date/Time value.</returns>
		Public Overridable Property AddedOn() As Date _
		 Implements IUserDefinedMmCaseTypes.AddedOn
			Get
				Return CType(Getter("AddedOn"), Date)
			End Get
			Set(ByVal Value As Date)
				Setter("AddedOn", Value)
			End Set
		End Property

#End Region

#Region " ChangedBy Property "

		''' <summary>
		''' Modified By
		''' </summary>
		''' <value>String value between 1 and 20 characters in length, not required.</value>
		''' <returns>A String value.</returns>
		Public Overridable Property ChangedBy() As String _
		 Implements IUserDefinedMmCaseTypes.ChangedBy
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
		''' Modified On
		''' </summary>
		''' <value>Date/Time value, not required.</value>
		''' <returns>A Date/Time value.</returns>
		Public Overridable Property ChangedOn() As Date _
		 Implements IUserDefinedMmCaseTypes.ChangedOn
			Get
				' Not required, so this may be unset. If Getter returns Nothing, CType gives
				' Date's default value.
				Return CType(Getter("ChangedOn"), Date)
			End Get
			Set(ByVal Value As Date)
				Setter("ChangedOn", Value)
			End Set
		End Property

#End Region

#Region " ConcurrencyId Property "

		''' <summary>
		''' Concurrency Id
		''' </summary>
		''' <value>Long value, required.</value>
		''' <returns>A Long value.</returns>
		Public Overridable Property ConcurrencyId() As Long _
		 Implements IUserDefinedMmCaseTypes.ConcurrencyId
			Get
				' The schema allows 0 through 999999999999, with 0 as the default.
				Return CType(Getter("ConcurrencyId"), Long)
			End Get
			Set(ByVal Value As Long)
				Setter("ConcurrencyId", Value)
			End Set
		End Property

#End Region
#End Region

	End Class


End Namespace
