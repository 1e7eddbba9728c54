' Wraps one plan note record as a business object whose typed properties read and write named
' fields through the base class's Getter and Setter. Each property passes a field name string such
' as "NoteId" and converts the stored value with CType, so renaming a property leaves its field
' name unchanged. The constructors only forward to the base. They let a note be created empty,
' inside a collection, from a DataRow, from a schema, or from serialized data.
Namespace UserDefinedInfo
  <Serializable()> _
  Public Class UserDefinedPelvinexPlanNote
    Inherits CALNENIX.API.Core.BusinessObject
    Implements IUserDefinedPelvinexPlanNote

#Region " Constructors "
      
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
      ' Same as the next constructor with Row given as Nothing.
      MyBase.New(Container, Nothing)
    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
      MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
           ByVal context As System.Runtime.Serialization.StreamingContext)
      ' This class declares no fields of its own, so handing info and context to the base is all
      ' its deserialization constructor does.
      MyBase.new(info, context)

    End Sub

#End Region

#Region " Properties "

  Public Overridable Property MasterCustomerId() As String Implements IUserDefinedPelvinexPlanNote.MasterCustomerId
      Get
        ' The string passed to Getter and Setter is the field key, and each Get and Set pair must
        ' use identical text. If Getter yields Nothing, CType gives Nothing for the string
        ' properties, 0 for the numeric ones, False for PersistFlag and the default Date for the
        ' date ones.
        Return CType(Getter("MasterCustomerId"), String)
      End Get
      Set(ByVal Value As String)
        Setter("MasterCustomerId", Value)
      End Set
    End Property

  Public Overridable Property SubcustomerId() As Integer Implements IUserDefinedPelvinexPlanNote.SubcustomerId
      Get
        ' CType raises OverflowException, rather than wrapping, if the stored value is a Long or
        ' Decimal outside the Integer range.
        Return CType(Getter("SubcustomerId"), Integer)
      End Get
      Set(ByVal Value As Integer)
        Setter("SubcustomerId", Value)
      End Set
    End Property

  Public Overridable Property PlanId() As Long Implements IUserDefinedPelvinexPlanNote.PlanId
      Get
        Return CType(Getter("PlanId"), Long)
      End Get
      Set(ByVal Value As Long)
        Setter("PlanId", Value)
      End Set
    End Property

  Public Overridable Property NoteId() As Long Implements IUserDefinedPelvinexPlanNote.NoteId
      Get
        Return CType(Getter("NoteId"), Long)
      End Get
      Set(ByVal Value As Long)
        Setter("NoteId", Value)
      End Set
    End Property

  Public Overridable Property Note() As String Implements IUserDefinedPelvinexPlanNote.Note
      Get
        Return CType(Getter("Note"), String)
      End Get
      Set(ByVal Value As String)
        Setter("Note", Value)
      End Set
    End Property

  Public Overridable Property AddedBy() As String Implements IUserDefinedPelvinexPlanNote.AddedBy
      Get
        Return CType(Getter("AddedBy"), String)
      End Get
      Set(ByVal Value As String)
        Setter("AddedBy", Value)
      End Set
    End Property

  Public Overridable Property AddedOn() As Date Implements IUserDefinedPelvinexPlanNote.AddedOn
      Get
        Return CType(Getter("AddedOn"), Date)
      End Get
      Set(ByVal Value As Date)
        Setter("AddedOn", Value)
      End Set
    End Property

  Public Overridable Property ChangedBy() As String Implements IUserDefinedPelvinexPlanNote.ChangedBy
      Get
        Return CType(Getter("ChangedBy"), String)
      End Get
      Set(ByVal Value As String)
        Setter("ChangedBy", Value)
      End Set
    End Property

  Public Overridable Property ChangedOn() As Date Implements IUserDefinedPelvinexPlanNote.ChangedOn
      Get
        Return CType(Getter("ChangedOn"), Date)
      End Get
      Set(ByVal Value As Date)
        Setter("ChangedOn", Value)
      End Set
    End Property

  Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedPelvinexPlanNote.ConcurrencyId
      Get
        Return CType(Getter("ConcurrencyId"), Long)
      End Get
      Set(ByVal Value As Long)
        Setter("ConcurrencyId", Value)
      End Set
    End Property

  Public Overridable Property PersistFlag() As Boolean Implements IUserDefinedPelvinexPlanNote.PersistFlag
      Get
        Return CType(Getter("PersistFlag"), Boolean)
      End Get
      Set(ByVal Value As Boolean)
        Setter("PersistFlag", Value)
      End Set
    End Property

#End Region

End Class
End Namespace
