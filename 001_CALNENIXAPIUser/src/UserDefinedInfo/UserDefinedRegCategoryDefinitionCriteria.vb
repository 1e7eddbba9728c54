' Holds the search values for registration category definitions as a schema-driven business
' object. Each property reads and writes a named slot through the inherited Getter and Setter. The
' constructors only forward to BusinessObject, so an instance can stand alone, belong to a
' collection, wrap an existing DataRow, or be rebuilt from a schema or from serialized data. The
' two code-valued fields, Demographic and DemographicCode, each have a String companion that
' exposes the code text and turns text back into a code object through the current code's list.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo

  ''' <summary>
  ''' Serializable together with the SerializationInfo constructor below, so instances can be
  ''' written and rebuilt through .NET serialization with the base class restoring their state.
  ''' </summary>
  <Serializable()> _
  Public Class UserDefinedRegCategoryDefinitionCriteria
    Inherits BusinessObject
    Implements IUserDefinedRegCategoryDefinitionCriteria

#Region " Constructors "
    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Passes Nothing as the row, so the object is attached to the collection without being tied to
    ''' an existing DataRow.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection)
      MyBase.New(Container, Nothing)
    End Sub

    ''' <summary>
    ''' Hands both the owning collection and an existing DataRow to the base class.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    ''' <summary>
    ''' Builds the object from a schema description rather than from a collection.
    ''' </summary>
    Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
    End Sub
#End Region

#Region " Serialization "
    ''' <summary>
    ''' Deserialization constructor required by the Serializable pattern; all state is restored by
    ''' the base constructor from info.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
#End Region

#Region " Properties "

    Public Overridable Property CategoryId() As Long Implements IUserDefinedRegCategoryDefinitionCriteria.CategoryId
      Get
        ' The slot key is a plain string that must match the property name exactly, because the
        ' compiler does not check it; the same pattern repeats for every property below.
        Return Getter("CategoryId")
      End Get
      Set(ByVal Value As Long)
        Setter("CategoryId", Value)
      End Set
    End Property


    Public Overridable Property OrganizationId() As String Implements IUserDefinedRegCategoryDefinitionCriteria.OrganizationId
      Get
        Return Getter("OrganizationId")
      End Get
      Set(ByVal Value As String)
        Setter("OrganizationId", Value)
      End Set
    End Property


    Public Overridable Property OrganizationUnitId() As String Implements IUserDefinedRegCategoryDefinitionCriteria.OrganizationUnitId
      Get
        Return Getter("OrganizationUnitId")
      End Get
      Set(ByVal Value As String)
        Setter("OrganizationUnitId", Value)
      End Set
    End Property


    Public Overridable Property RegistrationCategory() As String Implements IUserDefinedRegCategoryDefinitionCriteria.RegistrationCategory
      Get
        Return Getter("RegistrationCategory")
      End Get
      Set(ByVal Value As String)
        Setter("RegistrationCategory", Value)
      End Set
    End Property


    Public Overridable Property BeginDate() As Date Implements IUserDefinedRegCategoryDefinitionCriteria.BeginDate
      Get
        Return Getter("BeginDate")
      End Get
      Set(ByVal Value As Date)
        Setter("BeginDate", Value)
      End Set
    End Property


    Public Overridable Property EndDate() As Date Implements IUserDefinedRegCategoryDefinitionCriteria.EndDate
      Get
        Return Getter("EndDate")
      End Get
      Set(ByVal Value As Date)
        Setter("EndDate", Value)
      End Set
    End Property


    Public Overridable Property Description() As String Implements IUserDefinedRegCategoryDefinitionCriteria.Description
      Get
        Return Getter("Description")
      End Get
      Set(ByVal Value As String)
        Setter("Description", Value)
      End Set
    End Property


    Public Overridable Property MemberOrganizationId() As String Implements IUserDefinedRegCategoryDefinitionCriteria.MemberOrganizationId
      Get
        Return Getter("MemberOrganizationId")
      End Get
      Set(ByVal Value As String)
        Setter("MemberOrganizationId", Value)
      End Set
    End Property


    Public Overridable Property MemberGroup() As String Implements IUserDefinedRegCategoryDefinitionCriteria.MemberGroup
      Get
        Return Getter("MemberGroup")
      End Get
      Set(ByVal Value As String)
        Setter("MemberGroup", Value)
      End Set
    End Property


    Public Overridable Property MemberProduct() As String Implements IUserDefinedRegCategoryDefinitionCriteria.MemberProduct
      Get
        Return Getter("MemberProduct")
      End Get
      Set(ByVal Value As String)
        Setter("MemberProduct", Value)
      End Set
    End Property


    Public Overridable Property AddedBy() As String Implements IUserDefinedRegCategoryDefinitionCriteria.AddedBy
      Get
        Return Getter("AddedBy")
      End Get
      Set(ByVal Value As String)
        Setter("AddedBy", Value)
      End Set
    End Property


    Public Overridable Property AddedOn() As Date Implements IUserDefinedRegCategoryDefinitionCriteria.AddedOn
      Get
        Return Getter("AddedOn")
      End Get
      Set(ByVal Value As Date)
        Setter("AddedOn", Value)
      End Set
    End Property


    Public Overridable Property ChangedBy() As String Implements IUserDefinedRegCategoryDefinitionCriteria.ChangedBy
      Get
        Return Getter("ChangedBy")
      End Get
      Set(ByVal Value As String)
        Setter("ChangedBy", Value)
      End Set
    End Property


    Public Overridable Property ChangedOn() As Date Implements IUserDefinedRegCategoryDefinitionCriteria.ChangedOn
      Get
        Return Getter("ChangedOn")
      End Get
      Set(ByVal Value As Date)
        Setter("ChangedOn", Value)
      End Set
    End Property


    Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedRegCategoryDefinitionCriteria.ConcurrencyId
      Get
        Return Getter("ConcurrencyId")
      End Get
      Set(ByVal Value As Long)
        Setter("ConcurrencyId", Value)
      End Set
    End Property


    ''' <summary>
    ''' Holds a code object rather than text; DemographicString is the text view of this same slot.
    ''' </summary>
    Public Overridable Property Demographic() As ICode Implements IUserDefinedRegCategoryDefinitionCriteria.Demographic
      Get
        Return Getter("Demographic")
      End Get
      Set(ByVal Value As ICode)
        Setter("Demographic", Value)
      End Set
    End Property

    ''' <summary>
    ''' Text view of Demographic: the getter returns the code's Code string, or String.Empty when no
    ''' code is set, so callers never receive Nothing from it.
    ''' </summary>
    Public Overridable Property DemographicString() As String Implements IUserDefinedRegCategoryDefinitionCriteria.DemographicString
      Get
        Dim Code As ICode = Getter("Demographic")
        Return If(Code Is Nothing, String.Empty, Code.Code)
      End Get
      Set(ByVal Value As String)
        ' Looks Value up in the List of the code object already held in Demographic, converts the
        ' match with ToCodeObject, and stores it through the Demographic property. A code object
        ' must therefore already be present before this setter is used. For example, if
        ' Demographic holds a code whose list also contains "B", assigning "B" replaces the stored
        ' object with the one for "B".
        Demographic = Demographic.List.Item(Value).ToCodeObject
      End Set
    End Property


    Public Overridable Property DemographicCode() As ICode Implements IUserDefinedRegCategoryDefinitionCriteria.DemographicCode
      Get
        Return Getter("DemographicCode")
      End Get
      Set(ByVal Value As ICode)
        Setter("DemographicCode", Value)
      End Set
    End Property

    ''' <summary>
    ''' Same text view as DemographicString, but over the DemographicCode slot, returning
    ''' String.Empty when no code is set.
    ''' </summary>
    Public Overridable Property DemographicCodeString() As String Implements IUserDefinedRegCategoryDefinitionCriteria.DemographicCodeString
      Get
        Dim Code As ICode = Getter("DemographicCode")
        Return If(Code Is Nothing, String.Empty, Code.Code)
      End Get
      Set(ByVal Value As String)
        ' Same lookup as the DemographicString setter, resolved through the list of the code
        ' currently held in DemographicCode, so that slot must not be empty when this runs.
        DemographicCode = DemographicCode.List.Item(Value).ToCodeObject
      End Set
    End Property

#End Region

  End Class

End Namespace
