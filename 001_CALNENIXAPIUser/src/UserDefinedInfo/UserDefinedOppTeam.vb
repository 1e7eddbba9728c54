' Exposes one opportunity team member record as a serializable business object whose typed
' properties read and write named fields through the base class's Getter and Setter. The
' constructors only forward to BusinessObject, which holds the container, data row or schema.
' Code-valued fields (TeamRole, SecurityType) have a paired String property that returns the code
' text and resolves a text value back to a code object.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
''' <summary>
''' The attribute allows runtime serialization, and the constructor taking SerializationInfo
''' supports rebuilding the object.
''' </summary>
<Serializable()> _
Public Class UserDefinedOppTeam
    Inherits BusinessObject
    Implements IUserDefinedOppTeam

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Forwards Nothing as the row, so the object belongs to the container without being bound to
    ''' an existing data row.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection)
        MyBase.New(Container, Nothing)
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
        MyBase.New(Schema)
    End Sub

    ''' <summary>
    ''' Deserialization constructor: hands the stored serialization data to the base so the field
    ''' values come back.
    ''' </summary>
    Public Sub New( _
        ByVal info As System.Runtime.Serialization.SerializationInfo, _
        ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub


    ''' <summary>
    ''' Each property passes a string key equal to its own name to Getter and Setter. Renaming a
    ''' property must keep that key unchanged, or it will read a different field.
    ''' </summary>
    Public Overridable Property MasterCustomerId() As String Implements IUserDefinedOppTeam.MasterCustomerId
        Get
            Return CStr(Getter("MasterCustomerId"))
        End Get
        Set(ByVal Value As String)
            Setter("MasterCustomerId", Value)
        End Set
    End Property

    ''' <summary>
    ''' If Getter returns Nothing, CInt yields 0, so an unset SubcustomerId cannot be told apart
    ''' from zero. CLng does the same for the Long fields.
    ''' </summary>
    Public Overridable Property SubcustomerId() As Integer Implements IUserDefinedOppTeam.SubcustomerId
        Get
            Return CInt(Getter("SubcustomerId"))
        End Get
        Set(ByVal Value As Integer)
            Setter("SubcustomerId", Value)
        End Set
    End Property

    Public Overridable Property OpportunityId() As Long Implements IUserDefinedOppTeam.OpportunityId
        Get
            Return CLng(Getter("OpportunityId"))
        End Get
        Set(ByVal Value As Long)
            Setter("OpportunityId", Value)
        End Set
    End Property

    Public Overridable Property TeamId() As Long Implements IUserDefinedOppTeam.TeamId
        Get
            Return CLng(Getter("TeamId"))
        End Get
        Set(ByVal Value As Long)
            Setter("TeamId", Value)
        End Set
    End Property

    Public Overridable Property UserId() As String Implements IUserDefinedOppTeam.UserId
        Get
            Return CStr(Getter("UserId"))
        End Get
        Set(ByVal Value As String)
            Setter("UserId", Value)
        End Set
    End Property

    Public Overridable Property UserName() As String Implements IUserDefinedOppTeam.UserName
        Get
            Return CStr(Getter("UserName"))
        End Get
        Set(ByVal Value As String)
            Setter("UserName", Value)
        End Set
    End Property

    Public Overridable Property TeamRole() As ICode Implements IUserDefinedOppTeam.TeamRole
        Get
            Return CType(Getter("TeamRole"), ICode)
        End Get
        Set(ByVal Value As ICode)
            Setter("TeamRole", Value)
        End Set
    End Property

    Public Overridable Property TeamRoleString() As String Implements IUserDefinedOppTeam.TeamRoleString
        Get
            ' Reads the raw TeamRole field rather than the TeamRole property, and returns an empty
            ' string when no code is set.
            Dim oObj As ICode = CType(Getter("TeamRole"), ICode)
            If (oObj Is Nothing) Then Return String.Empty
            Return oObj.Code
        End Get
        Set(ByVal Value As String)
            ' Needs TeamRole to already hold a code object, because that object's List is where
            ' Value is looked up, for example by a role code string. The matched list item is
            ' turned into a new code object through ToCodeObject and stored through the TeamRole
            ' property.
            Me.TeamRole = Me.TeamRole.List.Item(Value).ToCodeObject
        End Set
    End Property

    Public Overridable Property SecurityType() As ICode Implements IUserDefinedOppTeam.SecurityType
        Get
            Return CType(Getter("SecurityType"), ICode)
        End Get
        Set(ByVal Value As ICode)
            Setter("SecurityType", Value)
        End Set
    End Property

    Public Overridable Property SecurityTypeString() As String Implements IUserDefinedOppTeam.SecurityTypeString
        Get
            Dim oObj As ICode = CType(Getter("SecurityType"), ICode)
            If (oObj Is Nothing) Then Return String.Empty
            Return oObj.Code
        End Get
        Set(ByVal Value As String)
            ' Follows the same rules as TeamRoleString: SecurityType must already be set so that
            ' its List can resolve Value into a code object.
            Me.SecurityType = Me.SecurityType.List.Item(Value).ToCodeObject
        End Set
    End Property

    Public Overridable Property StartDate() As Date Implements IUserDefinedOppTeam.StartDate
        Get
            ' If Getter returns Nothing, CDate yields the default Date (midnight, year 1), not an
            ' error. This also applies to EndDate, AddedOn and ChangedOn.
            Return CDate(Getter("StartDate"))
        End Get
        Set(ByVal Value As Date)
            Setter("StartDate", Value)
        End Set
    End Property

    Public Overridable Property EndDate() As Date Implements IUserDefinedOppTeam.EndDate
        Get
            Return CDate(Getter("EndDate"))
        End Get
        Set(ByVal Value As Date)
            Setter("EndDate", Value)
        End Set
    End Property

    Public Overridable Property AddedBy() As String Implements IUserDefinedOppTeam.AddedBy
        Get
            Return CStr(Getter("AddedBy"))
        End Get
        Set(ByVal Value As String)
            Setter("AddedBy", Value)
        End Set
    End Property

    Public Overridable Property AddedOn() As Date Implements IUserDefinedOppTeam.AddedOn
        Get
            Return CDate(Getter("AddedOn"))
        End Get
        Set(ByVal Value As Date)
            Setter("AddedOn", Value)
        End Set
    End Property

    Public Overridable Property ChangedBy() As String Implements IUserDefinedOppTeam.ChangedBy
        Get
            Return CStr(Getter("ChangedBy"))
        End Get
        Set(ByVal Value As String)
            Setter("ChangedBy", Value)
        End Set
    End Property

    Public Overridable Property ChangedOn() As Date Implements IUserDefinedOppTeam.ChangedOn
        Get
            Return CDate(Getter("ChangedOn"))
        End Get
        Set(ByVal Value As Date)
            Setter("ChangedOn", Value)
        End Set
    End Property

    Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedOppTeam.ConcurrencyId
        Get
            ' Stored and read like the other Long fields. This class adds no comparison or
            ' increment logic for it.
            Return CLng(Getter("ConcurrencyId"))
        End Get
        Set(ByVal Value As Long)
            Setter("ConcurrencyId", Value)
        End Set
    End Property

End Class
End Namespace
