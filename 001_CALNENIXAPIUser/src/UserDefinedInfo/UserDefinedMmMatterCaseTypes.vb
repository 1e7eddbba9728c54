#Region " IMPORTS "

Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports System.ComponentModel

Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations
Imports CALNENIX.Shared

#End Region

Namespace UserDefinedInfo

	''' <summary>
	''' One row of USR_MM_MATTER_CASE_TYPES. Each property reads and writes by a string name that
	''' must equal the Name given in the collection's schema. Renaming either side alone breaks the
	''' mapping.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedMmMatterCaseTypes
		Inherits BusinessObject
		Implements IUserDefinedMmMatterCaseTypes

#Region " CONSTRUCTORS "

		''' <summary>
		''' Create a new instance of the object with no default values
		''' </summary>
		''' <remarks></remarks>
		Public Sub New()
			MyBase.New()
			'is called to create a new object
		End Sub

		''' <summary>
		''' Create an instance of the object as part of a collection
		''' </summary>
		''' <remarks>Called from a BusinessObjectCollection object when the object's BusinessObjectCollection.AddNew() method is called</remarks>
		Public Sub New(Container As IBusinessObjectCollection)
			' No DataRow is passed, so the object starts as a new record rather than one loaded
			' from the database.
			MyBase.New(Container, Nothing)
		End Sub

		''' <summary>
		''' Create an instance of the object based on a DataRow result from the database
		''' </summary>
		''' <param name="Row">DataRow returned by an SQL statement or other database interrogation</param>
		''' <remarks></remarks>
		Public Sub New(Container As IBusinessObjectCollection, Row As DataRow)
			MyBase.New(Container, Row)
		End Sub

		Public Sub New(Schema As ISchema)
			MyBase.New(Schema)
			'fully populated DTO (Data Transfer Object) used internally in the database fill and save/update procedures
		End Sub

		''' <summary>
		''' Create an instance of the object as a serialized object for reconstruction across .Net Remoting interfaces
		''' </summary>
		''' <param name="info">Object containing values for all class global variables to be serialized or streamed</param>
		''' <param name="context"></param>
		Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

#End Region 'CONSTRUCTORS

#Region " IMPLEMENTS UserDefinedInfo.IUserDefinedMmMatterCaseTypes "

		''' <summary>
		''' 
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		Public Overridable Property MasterCustomerId() As String Implements UserDefinedInfo.IUserDefinedMmMatterCaseTypes.MasterCustomerId
			Get
				Return CType(Getter("MasterCustomerId"),String)
			End Get
			Set
				Setter("MasterCustomerId", Value)
			End Set
		End Property

		''' <summary>
		''' 
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		Public Overridable Property SubcustomerId() As Integer Implements UserDefinedInfo.IUserDefinedMmMatterCaseTypes.SubcustomerId
			Get
				' If Getter returns Nothing, CType yields 0 here rather than throwing.
				Return CType(Getter("SubcustomerId"),Integer)
			End Get
			Set
				Setter("SubcustomerId", Value)
			End Set
		End Property

		''' <summary>
		''' 
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		Public Overridable Property MatterId() As Long Implements UserDefinedInfo.IUserDefinedMmMatterCaseTypes.MatterId
			Get
				Return CType(Getter("MatterId"),Long)
			End Get
			Set
				Setter("MatterId", Value)
			End Set
		End Property

		''' <summary>
		''' 
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		Public Overridable Property CaseType() As ICode Implements UserDefinedInfo.IUserDefinedMmMatterCaseTypes.CaseType
			Get
				Return CType(Getter("CaseType"),ICode)
			End Get
			Set
				Setter("CaseType", Value)
			End Set
		End Property

		''' <summary>
		''' Direct access to the Code value when it is a simple non-parameterized code
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		Public Overridable Property CaseTypeString() As String Implements UserDefinedInfo.IUserDefinedMmMatterCaseTypes.CaseTypeString
			Get
				' A missing code object gives an empty string, so callers never get Nothing from
				' this property.
				Dim cdo As ICode = DirectCast(Getter("CaseType"), ICode)
				If cdo Is Nothing Then Return String.Empty
				Return cdo.Code
			End Get
			Set(Value As String)
				' CaseType must already hold a code object, because its List is used to look up
				' Value.
				Me.CaseType = Me.CaseType.List(Value).ToCodeObject
			End Set
		End Property

		''' <summary>
		''' 
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		Public Overridable Property AddedBy() As String Implements UserDefinedInfo.IUserDefinedMmMatterCaseTypes.AddedBy
			Get
				Return CType(Getter("AddedBy"),String)
			End Get
			Set
				Setter("AddedBy", Value)
			End Set
		End Property

		''' <summary>
		''' 
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		Public Overridable Property AddedOn() As Date Implements UserDefinedInfo.IUserDefinedMmMatterCaseTypes.AddedOn
			Get
				' An unset value converts to the default Date rather than Nothing.
				Return CType(Getter("AddedOn"),Date)
			End Get
			Set
				Setter("AddedOn", Value)
			End Set
		End Property

		''' <summary>
		''' 
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		Public Overridable Property ChangedBy() As String Implements UserDefinedInfo.IUserDefinedMmMatterCaseTypes.ChangedBy
			Get
				Return CType(Getter("ChangedBy"),String)
			End Get
			Set
				Setter("ChangedBy", Value)
			End Set
		End Property

		''' <summary>
		''' 
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		Public Overridable Property ChangedOn() As Date Implements UserDefinedInfo.IUserDefinedMmMatterCaseTypes.ChangedOn
			Get
				' ChangedOn is optional in the schema, so a record that was never modified reads
				' back the default Date.
				Return CType(Getter("ChangedOn"),Date)
			End Get
			Set
				Setter("ChangedOn", Value)
			End Set
		End Property

		''' <summary>
		''' 
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		Public Overridable Property ConcurrencyId() As Long Implements UserDefinedInfo.IUserDefinedMmMatterCaseTypes.ConcurrencyId
			Get
				Return CType(Getter("ConcurrencyId"),Long)
			End Get
			Set
				Setter("ConcurrencyId", Value)
			End Set
		End Property

#End Region

	End Class
End Namespace
