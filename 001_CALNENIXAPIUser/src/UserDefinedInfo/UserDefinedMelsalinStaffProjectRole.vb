Imports System.Data
Imports System.Data.SqlTypes
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.API.Interfaces

Namespace UserDefinedInfo
	''' <summary>
	''' A single staff project role row. Each property reads and writes through Getter and Setter by
	''' name. Those names must match the Name values given in
	''' UserDefinedMelsalinStaffProjectRoles.InitializeSchema exactly.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedMelsalinStaffProjectRole
		Inherits BusinessObject
		Implements IUserDefinedMelsalinStaffProjectRole

#Region "Constructors"
		''' <summary>
		'''  Overloaded. Initializes a new instance of the <see cref="UserDefinedMelsalinStaffProjectRole" /> class.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Initializes a new instance of the <see cref="UserDefinedMelsalinStaffProjectRole" /> class.
		''' </summary>
		''' <param name="Container">The container.</param>
		Public Sub New(ByVal Container As IBusinessObjectCollection)
			' Binds the item to its collection without a DataRow.
			MyBase.New(Container, Nothing)
		End Sub

		''' <summary>
		'''  Overloaded. Initializes a new instance of the <see cref="UserDefinedMelsalinStaffProjectRole" /> class.
		''' </summary>
		''' <param name="Row">The row.</param>
		''' <param name="Container">The container.</param>
		Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
			' Binds the item to an existing DataRow, as when rows are loaded.
			MyBase.New(Container, Row)
		End Sub

		''' <summary>
		'''  Overloaded. Initializes a new instance of the <see cref="UserDefinedMelsalinStaffProjectRole" /> class.
		''' </summary>
		''' <param name="Schema">The schema.</param>
		Public Sub New(ByVal Schema As ISchema)
			MyBase.New(Schema)
		End Sub

		''' <summary>
		'''  Overloaded. Initializes a new instance of the <see cref="UserDefinedMelsalinStaffProjectRole" /> class.
		''' </summary>
		''' <param name="info">The info.</param>
		''' <param name="context">The context.</param>
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub
#End Region

		''' <summary>
		'''  Gets or sets the User Id.
		''' </summary>
		Public Overridable Property UserId() As String Implements IUserDefinedMelsalinStaffProjectRole.UserId
			Get
				Return CType(Getter("UserId"), String)
			End Get
			Set(ByVal Value As String)
				Setter("UserId", Value)
			End Set
		End Property

		''' <summary>
		'''  Gets or sets the Role Code.
		''' </summary>
		Public Overridable Property RoleCode() As String Implements IUserDefinedMelsalinStaffProjectRole.RoleCode
			Get
				Return CType(Getter("RoleCode"), String)
			End Get
			Set(ByVal Value As String)
				Setter("RoleCode", Value)
			End Set
		End Property

		''' <summary>
		'''  Gets or sets the Assigned Flag.
		''' </summary>
		Public Overridable Property AssignedFlag() As Boolean Implements IUserDefinedMelsalinStaffProjectRole.AssignedFlag
			Get
				' If Getter returns Nothing, CType gives False here.
				Return CType(Getter("AssignedFlag"), Boolean)
			End Get
			Set(ByVal Value As Boolean)
				Setter("AssignedFlag", Value)
			End Set
		End Property

		''' <summary>
		'''  Gets or sets the Added By.
		''' </summary>
		Public Overridable Property AddedBy() As String Implements IUserDefinedMelsalinStaffProjectRole.AddedBy
			Get
				Return CType(Getter("AddedBy"), String)
			End Get
			Set(ByVal Value As String)
				Setter("AddedBy", Value)
			End Set
		End Property

		''' <summary>
		'''  Gets or sets the Added On.
		''' </summary>
		Public Overridable Property AddedOn() As DateTime Implements IUserDefinedMelsalinStaffProjectRole.AddedOn
			Get
				' If Getter returns Nothing, CType gives DateTime.MinValue. This matters most for
				' ChangedOn, which is optional and has no default.
				Return CType(Getter("AddedOn"), DateTime)
			End Get
			Set(ByVal Value As DateTime)
				Setter("AddedOn", Value)
			End Set
		End Property

		''' <summary>
		'''  Gets or sets the Modified By.
		''' </summary>
		Public Overridable Property ChangedBy() As String Implements IUserDefinedMelsalinStaffProjectRole.ChangedBy
			Get
				Return CType(Getter("ChangedBy"), String)
			End Get
			Set(ByVal Value As String)
				Setter("ChangedBy", Value)
			End Set
		End Property

		''' <summary>
		'''  Gets or sets the Modified On.
		''' </summary>
		Public Overridable Property ChangedOn() As DateTime Implements IUserDefinedMelsalinStaffProjectRole.ChangedOn
			Get
				Return CType(Getter("ChangedOn"), DateTime)
			End Get
			Set(ByVal Value As DateTime)
				Setter("ChangedOn", Value)
			End Set
		End Property

		''' <summary>
		'''  Gets or sets the Concurrency Id.
		''' </summary>
		Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedMelsalinStaffProjectRole.ConcurrencyId
			Get
				' If Getter returns Nothing, CType gives 0, the same as the schema default.
				Return CType(Getter("ConcurrencyId"), Long)
			End Get
			Set(ByVal Value As Long)
				' The schema limits this value to 0 through 999999999999.
				Setter("ConcurrencyId", Value)
			End Set
		End Property
	End Class

End Namespace
