' Exposes one USR_SURVEY_INVITATION row as typed properties, each of which reads and writes
' through the base class's Getter and Setter, keyed by the property name. Those names must match
' the Name entries that UserDefinedSurveyInvitations registers in InitializeSchema, so renaming a
' property on only one side breaks the link to its column. An instance can be created detached,
' inside a collection with or without a DataRow, from a schema, or by deserialization.
Namespace UserDefinedInfo

#Region " UserDefinedSurveyInvitation "
    ''' <remarks>This code was generated from the following table(s): USR_SURVEY_INVITATION</remarks>
	<Serializable()> _
    Public Class UserDefinedSurveyInvitation
		Inherits Core.BusinessObject
		Implements IUserDefinedSurveyInvitation

#Region " Constructors "
	
		''' <summary>
		''' Leaves the object detached, because the implicit base call receives no container, row or
		''' schema.
		''' </summary>
		Public Sub New()
		End Sub
		
		Public Sub New (ByVal Container As Core.IBusinessObjectCollection)
			' Attaches the object to a collection and passes Nothing for the DataRow.
			MyBase.New(Container, Nothing)
		End Sub
		
		Public Sub New (ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
			' Binds the object to an existing DataRow inside the given collection.
			MyBase.New(Container, Row)
		End Sub
		
		Public Sub New (ByVal Schema As Core.ISchema)
			MyBase.New(Schema)
		End Sub
		
		Public Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
			' .NET serialization calls this signature for ISerializable types, and the base class
			' restores all of the state.
			MyBase.New(info, context)
		End Sub
	
#End Region

#Region " Code "

		Public Overridable Property MasterCustomerId As String Implements IUserDefinedSurveyInvitation.MasterCustomerId
			Get
				' In the collection's schema this is key position 1: required, and at most 12
				' characters.
				Return Getter("MasterCustomerId")
			End Get
			Set
				Setter("MasterCustomerId", Value)
			End Set
		End Property
		
		Public Overridable Property SubcustomerId As Integer Implements IUserDefinedSurveyInvitation.SubcustomerId
			Get
				' Key position 2 in the schema, limited to 0 through 999 with a default of 0.
				Return Getter("SubcustomerId")
			End Get
			Set
				Setter("SubcustomerId", Value)
			End Set
		End Property
		
		Public Overridable Property InvitationId As Integer Implements IUserDefinedSurveyInvitation.InvitationId
			Get
				' Key position 3, marked auto-numbered in the schema and bounded to plus or minus
				' 999999999.
				Return Getter("InvitationId")
			End Get
			Set
				Setter("InvitationId", Value)
			End Set
		End Property
		
		Public Overridable Property ContactMasterCustomerId As String Implements IUserDefinedSurveyInvitation.ContactMasterCustomerId
			Get
				Return Getter("ContactMasterCustomerId")
			End Get
			Set
				Setter("ContactMasterCustomerId", Value)
			End Set
		End Property
		
		Public Overridable Property ContactSubcustomerId As Integer Implements IUserDefinedSurveyInvitation.ContactSubcustomerId
			Get
				Return Getter("ContactSubcustomerId")
			End Get
			Set
				Setter("ContactSubcustomerId", Value)
			End Set
		End Property
		
		Public Overridable Property SurveyCode As Core.ICode Implements IUserDefinedSurveyInvitation.SurveyCode
			Get
				' Holds a code object that the schema ties to the USR subsystem and the
				' SURVEY_CODE type parameters.
				Return Getter("SurveyCode")
			End Get
			Set
				Setter("SurveyCode", Value)
			End Set
		End Property
		
		Public Overridable Property SurveyCodeString As String Implements IUserDefinedSurveyInvitation.SurveyCodeString
			Get
                ' Returns String.Empty rather than Nothing when no code is set, so callers can
                ' display or compare the value without a null check.
                Dim code As Core.ICode
                code = Getter("SurveyCode")
                If code Is Nothing Then Return String.Empty
                Return code.Code
			End Get
			Set (ByVal Value As String)
				' Looks up the string through the List of the current SurveyCode object, then
				' stores the result through the SurveyCode property so it takes the same Setter
				' path.
				SurveyCode = SurveyCode.List(Value).ToCodeObject
			End Set
		End Property
		
		Public Overridable Property InviteDate As Date Implements IUserDefinedSurveyInvitation.InviteDate
			Get
				Return Getter("InviteDate")
			End Get
			Set
				Setter("InviteDate", Value)
			End Set
		End Property
		
		Public Overridable Property ContactName As String Implements IUserDefinedSurveyInvitation.ContactName
			Get
				Return Getter("ContactName")
			End Get
			Set
				Setter("ContactName", Value)
			End Set
		End Property
		
		Public Overridable Property AddedBy As String Implements IUserDefinedSurveyInvitation.AddedBy
			Get
				Return Getter("AddedBy")
			End Get
			Set
				Setter("AddedBy", Value)
			End Set
		End Property
		
		Public Overridable Property EndDate As Date Implements IUserDefinedSurveyInvitation.EndDate
			Get
				Return Getter("EndDate")
			End Get
			Set
				Setter("EndDate", Value)
			End Set
		End Property
		
		Public Overridable Property AddedOn As Date Implements IUserDefinedSurveyInvitation.AddedOn
			Get
				' The schema marks this as required, and the collection's CreateNew stamps it.
				Return Getter("AddedOn")
			End Get
			Set
				Setter("AddedOn", Value)
			End Set
		End Property
		
		Public Overridable Property ChangedBy As String Implements IUserDefinedSurveyInvitation.ChangedBy
			Get
				Return Getter("ChangedBy")
			End Get
			Set
				Setter("ChangedBy", Value)
			End Set
		End Property
		
		Public Overridable Property ChangedOn As Date Implements IUserDefinedSurveyInvitation.ChangedOn
			Get
				Return Getter("ChangedOn")
			End Get
			Set
				Setter("ChangedOn", Value)
			End Set
		End Property
		
		Public Overridable Property ConcurrencyId As Long Implements IUserDefinedSurveyInvitation.ConcurrencyId
			Get
				' The schema range is 0 through 999999999999, with a default of 0.
				Return Getter("ConcurrencyId")
			End Get
			Set
				Setter("ConcurrencyId", Value)
			End Set
		End Property
		
#End Region

    End Class
#End Region

End Namespace
