' Represents one row of USR_MELSALIN_PRODUCT_RATE_ROLE as a business object. Every property reads
' and writes a named value through the base class's Getter and Setter and keeps no field of its
' own. Each key string matches a property Name that
' UserDefinedMelsalinProductRateRoles.InitializeSchema registers, and that collection's CreateNew
' builds new instances and stamps AddedOn. The constructors only forward to BusinessObject, so the
' overload chosen decides whether the object starts from a collection, a loaded DataRow, a schema
' or serialized data. RoleCodeString is the one derived property; it converts between the RoleCode
' code object and its code text.
Imports System.Data
Imports System.Runtime.Serialization

Imports CALNENIX
Imports CALNENIX.API.Base
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
	<Serializable()> _
	Public Class UserDefinedMelsalinProductRateRole
		Inherits CALNENIX.API.Core.BusinessObject
		Implements IUserDefinedMelsalinProductRateRole

		'''#Region " Constructors "

		''' <summary>
		''' Class constructor
		''' </summary>
		''' <remarks></remarks>
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Class constructor
		''' </summary>
		''' <param name="Container">Business object collection</param>
		''' <remarks></remarks>
        Public Sub New(ByVal Container As IBusinessObjectCollection)
            ' Passes Nothing as the row, so the object belongs to its collection without any
            ' loaded data.
            MyBase.New(Container, Nothing)
        End Sub

        ''' <summary>
        ''' Class constructor
        ''' </summary>
        ''' <param name="Container">Business object collection</param>
        ''' <param name="Row">Data row</param>
        ''' <remarks></remarks>
        Public Sub New( _
            ByVal Container As IBusinessObjectCollection, _
            ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        ''' <summary>
        ''' Class constructor
        ''' </summary>
        ''' <param name="Schema">Class schema</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        ''' <summary>
        ''' Deserialization constructor that goes with the Serializable attribute; it hands the
        ''' serialized state to the base class.
        ''' </summary>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		'''#End Region

		Public Overridable Property ProductId() As Long Implements IUserDefinedMelsalinProductRateRole.ProductId
			Get
				' The string key is the schema property Name, so renaming it here without changing
				' the schema puts the two out of step. If Getter returns Nothing, CType yields 0.
				Return CType(Getter("ProductId"), Long)
			End Get
			Set(ByVal Value As Long)
				Setter("ProductId", Value)
			End Set
		End Property

        Public Overridable Property RateStructure() As String Implements IUserDefinedMelsalinProductRateRole.RateStructure
            Get
                Return CType(Getter("RateStructure"), String)
            End Get
            Set(ByVal Value As String)
                Setter("RateStructure", Value)
            End Set
        End Property

        Public Overridable Property RateCode() As String Implements IUserDefinedMelsalinProductRateRole.RateCode
            Get
                Return CType(Getter("RateCode"), String)
            End Get
            Set(ByVal Value As String)
                Setter("RateCode", Value)
            End Set
        End Property

        Public Overridable Property RoleCodeId() As Long Implements IUserDefinedMelsalinProductRateRole.RoleCodeId
            Get
                Return CType(Getter("RoleCodeId"), Long)
            End Get
            Set(ByVal Value As Long)
                Setter("RoleCodeId", Value)
            End Set
        End Property

        ''' <summary>
        ''' Holds the code object itself. The schema maps it to column ROLE_CODE as a Code property,
        ''' separate from the RoleCodeId key column.
        ''' </summary>
        Public Overridable Property RoleCode() As ICode Implements IUserDefinedMelsalinProductRateRole.RoleCode
            Get
                Return CType(Getter("RoleCode"), ICode)
            End Get
            Set(ByVal Value As ICode)
                Setter("RoleCode", Value)
            End Set
        End Property

        Public Overridable Property RoleCodeString() As String Implements IUserDefinedMelsalinProductRateRole.RoleCodeString
            Get
                ' Reads the stored value directly rather than through Me.RoleCode, so an override
                ' of RoleCode is not consulted here.
                Dim RoleCode = CType(Getter("RoleCode"), ICode)
                ' An unset role code reads as an empty string, never Nothing.
                If RoleCode Is Nothing Then
                    Return String.Empty
                End If
                Return RoleCode.Code
            End Get
            Set(ByVal Value As String)
                ' Looks the text up through the current code object's List and stores the code
                ' object it returns, so RoleCode must already hold a code object before this
                ' setter is used. For example, setting "PM" replaces the current code with the
                ' entry List gives for "PM".
                Me.RoleCode = Me.RoleCode.List(Value).ToCodeObject()
            End Set
        End Property

		Public Overridable Property ActivityCode() As String Implements IUserDefinedMelsalinProductRateRole.ActivityCode
			Get
				Return CType(Getter("ActivityCode"), String)
			End Get
			Set(ByVal Value As String)
				Setter("ActivityCode", Value)
			End Set
		End Property

		Public Overridable Property AddedBy() As String Implements IUserDefinedMelsalinProductRateRole.AddedBy
			Get
				Return CType(Getter("AddedBy"), String)
			End Get
			Set(ByVal Value As String)
				Setter("AddedBy", Value)
			End Set
		End Property

		''' <summary>
		''' If Getter returns Nothing, CType yields DateTime.MinValue rather than raising an error.
		''' </summary>
		Public Overridable Property AddedOn() As DateTime Implements IUserDefinedMelsalinProductRateRole.AddedOn
			Get
				Return CType(Getter("AddedOn"), DateTime)
			End Get
			Set(ByVal Value As DateTime)
				Setter("AddedOn", Value)
			End Set
		End Property

		Public Overridable Property ChangedBy() As String Implements IUserDefinedMelsalinProductRateRole.ChangedBy
			Get
				Return CType(Getter("ChangedBy"), String)
			End Get
			Set(ByVal Value As String)
				Setter("ChangedBy", Value)
			End Set
		End Property

		Public Overridable Property ChangedOn() As DateTime Implements IUserDefinedMelsalinProductRateRole.ChangedOn
			Get
				Return CType(Getter("ChangedOn"), DateTime)
			End Get
			Set(ByVal Value As DateTime)
				Setter("ChangedOn", Value)
			End Set
		End Property

		''' <summary>
		''' The schema gives this a default of 0 and a range of 0 to 999999999999.
		''' </summary>
		Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedMelsalinProductRateRole.ConcurrencyId
			Get
				Return CType(Getter("ConcurrencyId"), Long)
			End Get
			Set(ByVal Value As Long)
				Setter("ConcurrencyId", Value)
			End Set
		End Property

	End Class
End Namespace
