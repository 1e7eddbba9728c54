' Represents one course sub-category record. Every property reads and writes through Getter and
' Setter, keyed by the property names defined in the collection's InitializeSchema. The code
' columns are held as ICode objects. The companion String properties expose just the code text, or
' rebuild an ICode from text.
Imports System.Runtime.Serialization
Imports System.Data
Imports CALNENIX.API.Core

Namespace UserDefinedInfo

  <Serializable()> _
  Public Class UserDefinedCourseSubCategory

    Inherits BusinessObject
    Implements IUserDefinedCourseSubCategory

#Region " Constructors "

    Public Sub New()

    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)

      ' Same as the (Container, Row) constructor with Nothing as the row, for a record that is not
      ' built from an existing DataRow.
      MyBase.New(Container, Nothing)

    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)

      MyBase.New(Container, Row)

    End Sub

    Public Sub New(ByVal Schema As ISchema)

      MyBase.New(Schema)

    End Sub

    ''' <summary>
    ''' Deserialization constructor that the formatter calls when a serialized record is restored.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)

      MyBase.New(info, context)

    End Sub

#End Region

    ''' <summary>
    ''' PropertyDescriptor: OrganizationId
    ''' </summary>
    ''' <remarks>
    ''' Org Id
    ''' </remarks>
    Public Overridable Property OrganizationId As String Implements IUserDefinedCourseSubCategory.OrganizationId
      Get
        ' The key string must match the schema Name exactly. The same rule holds for every Getter
        ' and Setter key in this class.
        Return CType(Getter("OrganizationId"), String)
      End Get
      Set(ByVal Value As String)
        Setter("OrganizationId", Value)
      End Set
    End Property

    ''' <summary>
    ''' PropertyDescriptor: OrganizationUnitId
    ''' </summary>
    ''' <remarks>
    ''' Org Unit Id
    ''' </remarks>
    Public Overridable Property OrganizationUnitId As String Implements IUserDefinedCourseSubCategory.OrganizationUnitId
      Get
        Return CType(Getter("OrganizationUnitId"), String)
      End Get
      Set(ByVal Value As String)
        Setter("OrganizationUnitId", Value)
      End Set
    End Property

    ''' <summary>
    ''' PropertyDescriptor: CourseCode
    ''' </summary>
    ''' <remarks>
    ''' Course Code
    ''' </remarks>
    Public Overridable Property CourseCode As String Implements IUserDefinedCourseSubCategory.CourseCode
      Get
        Return CType(Getter("CourseCode"), String)
      End Get
      Set(ByVal Value As String)
        Setter("CourseCode", Value)
      End Set
    End Property

    ''' <summary>
    ''' PropertyDescriptor: SubscriptionCategoryCode
    ''' </summary>
    ''' <remarks>
    ''' Sub Category Code
    ''' </remarks>
    Public Overridable Property SubscriptionCategoryCode As ICode Implements IUserDefinedCourseSubCategory.SubscriptionCategoryCode
      Get
        Return CType(Getter("SubscriptionCategoryCode"), ICode)
      End Get
      Set(ByVal Value As ICode)
        Setter("SubscriptionCategoryCode", Value)
      End Set
    End Property

    Public Overridable Property SubscriptionCategoryCodeString As String Implements IUserDefinedCourseSubCategory.SubscriptionCategoryCodeString
      Get
        ' An unset code reads as an empty string rather than Nothing.
        Dim code As ICode = CType(Getter("SubscriptionCategoryCode"), ICode)
        If code Is Nothing Then
          Return String.Empty
        Else
          Return code.Code
        End If
      End Get
      Set(ByVal Value As String)
        ' List is called on the current SubscriptionCategoryCode, so this setter needs that
        ' property to already hold a code object. The text is looked up through it, and the result
        ' becomes the new code.
        SubscriptionCategoryCode = SubscriptionCategoryCode.List(Value).ToCodeObject()
      End Set
    End Property

    ''' <summary>
    ''' PropertyDescriptor: CategoryCode
    ''' </summary>
    ''' <remarks>
    ''' Category Code
    ''' </remarks>
    Public Overridable Property CategoryCode As ICode Implements IUserDefinedCourseSubCategory.CategoryCode
      Get
        Return CType(Getter("CategoryCode"), ICode)
      End Get
      Set(ByVal Value As ICode)
        Setter("CategoryCode", Value)
      End Set
    End Property

    Public Overridable Property CategoryCodeString As String Implements IUserDefinedCourseSubCategory.CategoryCodeString
      Get
        Dim code As ICode = CType(Getter("CategoryCode"), ICode)
        If code Is Nothing Then
          Return String.Empty
        Else
          Return code.Code
        End If
      End Get
      Set(ByVal Value As String)
        ' As with SubscriptionCategoryCodeString, the lookup runs through the current
        ' CategoryCode, so CategoryCode must already hold a code object.
        CategoryCode = CategoryCode.List(Value).ToCodeObject()
      End Set
    End Property

    ''' <summary>
    ''' PropertyDescriptor: AddedBy
    ''' </summary>
    ''' <remarks>
    ''' Added By
    ''' </remarks>
    Public Overridable Property AddedBy As String Implements IUserDefinedCourseSubCategory.AddedBy
      Get
        Return CType(Getter("AddedBy"), String)
      End Get
      Set(ByVal Value As String)
        Setter("AddedBy", Value)
      End Set
    End Property

    ''' <summary>
    ''' PropertyDescriptor: AddedOn
    ''' </summary>
    ''' <remarks>
    ''' Added On
    ''' </remarks>
    Public Overridable Property AddedOn As Date Implements IUserDefinedCourseSubCategory.AddedOn
      Get
        ' If Getter returns Nothing, CType gives Date's default value rather than failing.
        Return CType(Getter("AddedOn"), Date)
      End Get
      Set(ByVal Value As Date)
        Setter("AddedOn", Value)
      End Set
    End Property

    ''' <summary>
    ''' PropertyDescriptor: ChangedBy
    ''' </summary>
    ''' <remarks>
    ''' Modified By
    ''' </remarks>
    Public Overridable Property ChangedBy As String Implements IUserDefinedCourseSubCategory.ChangedBy
      Get
        Return CType(Getter("ChangedBy"), String)
      End Get
      Set(ByVal Value As String)
        Setter("ChangedBy", Value)
      End Set
    End Property

    ''' <summary>
    ''' PropertyDescriptor: ChangedOn
    ''' </summary>
    ''' <remarks>
    ''' Modified On
    ''' </remarks>
    Public Overridable Property ChangedOn As Date Implements IUserDefinedCourseSubCategory.ChangedOn
      Get
        ' ChangedOn is optional in the schema. An unset value read as Nothing converts to Date's
        ' default value.
        Return CType(Getter("ChangedOn"), Date)
      End Get
      Set(ByVal Value As Date)
        Setter("ChangedOn", Value)
      End Set
    End Property

    ''' <summary>
    ''' PropertyDescriptor: ConcurrencyId
    ''' </summary>
    ''' <remarks>
    ''' Concurrency Id
    ''' </remarks>
    Public Overridable Property ConcurrencyId As Long Implements IUserDefinedCourseSubCategory.ConcurrencyId
      Get
        ' ConcurrencyId is required and defaults to 0 in the schema. A Nothing value would also
        ' convert to 0 here.
        Return CType(Getter("ConcurrencyId"), Long)
      End Get
      Set(ByVal Value As Long)
        Setter("ConcurrencyId", Value)
      End Set
    End Property


  End Class

End Namespace
