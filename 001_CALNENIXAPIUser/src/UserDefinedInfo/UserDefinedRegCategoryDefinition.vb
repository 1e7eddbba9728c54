' Represents one registration category definition record as a business object whose values are
' stored and read through the base class by property name, not in fields of its own. Each scalar
' property passes its own name to Getter or Setter. The collection class
' UserDefinedRegCategoryDefinitions describes those same names in its schema and maps them to
' columns of USR_REG_CATEGORY_DEFINITION. The constructors only forward to BusinessObject, for
' creation standalone, inside a collection, from a data row, from a schema, or by deserialization.
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
	''' <summary>
	''' Serializable works together with the SerializationInfo constructor below so the object can
	''' be rebuilt through the standard .NET serialization pattern; removing either one breaks
	''' runtime deserialization.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedRegCategoryDefinition
		Inherits BusinessObject
		Implements IUserDefinedRegCategoryDefinition

#Region "Public and Protected Methods"
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' The object belongs to a collection but has no row yet, so Nothing is passed in place of
		''' a DataRow.
		''' </summary>
		Public Sub New(ByVal Container As IBusinessObjectCollection)
			MyBase.New(Container, Nothing)
		End Sub

		''' <summary>
		''' Binds the object to an existing DataRow as well as to its owning collection.
		''' </summary>
		Public Sub New( _
			 ByVal Container As IBusinessObjectCollection, _
			 ByVal Row As DataRow)
			MyBase.New(Container, Row)
		End Sub

		Public Sub New(ByVal Schema As ISchema)
			MyBase.New(Schema)
		End Sub

		Public Sub New( _
			ByVal info As SerializationInfo, _
			ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

#End Region

#Region "Exposed PI Properties"

        ''' <summary>
        ''' The string key passed to Getter and Setter must equal the Name set for this property in
        ''' UserDefinedRegCategoryDefinitions.InitializeSchema. OrganizationId, OrganizationUnitId
        ''' and RegistrationCategory together form the key there, with KeyPosition 1 to 3.
        ''' </summary>
        Public Overridable Property OrganizationId() As String Implements IUserDefinedRegCategoryDefinition.OrganizationId
            Get
                Return CType(Me.Getter("OrganizationId"), String)
            End Get
            Set(ByVal Value As String)
                Me.Setter("OrganizationId", Value)
            End Set
        End Property

        Public Overridable Property OrganizationUnitId() As String Implements IUserDefinedRegCategoryDefinition.OrganizationUnitId
            Get
                Return CType(Me.Getter("OrganizationUnitId"), String)
            End Get
            Set(ByVal Value As String)
                Me.Setter("OrganizationUnitId", Value)
            End Set
        End Property

        Public Overridable Property RegistrationCategory() As String Implements IUserDefinedRegCategoryDefinition.RegistrationCategory
            Get
                Return CType(Me.Getter("RegistrationCategory"), String)
            End Get
            Set(ByVal Value As String)
                Me.Setter("RegistrationCategory", Value)
            End Set
        End Property

        Public Overridable Property CategoryDescription() As String Implements IUserDefinedRegCategoryDefinition.CategoryDescription
            Get
                Return CType(Me.Getter("CategoryDescription"), String)
            End Get
            Set(ByVal Value As String)
                Me.Setter("CategoryDescription", Value)
            End Set
        End Property

        ''' <summary>
        ''' For value-type properties like this one, a Nothing from Getter converts through CType to
        ''' 0, or to the default Date for AddedOn and ChangedOn, rather than raising an error. The
        ''' schema limits SortOrder to 0 through 999.
        ''' </summary>
        Public Overridable Property SortOrder() As Integer Implements IUserDefinedRegCategoryDefinition.SortOrder
            Get
                Return CType(Me.Getter("SortOrder"), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me.Setter("SortOrder", Value)
            End Set
        End Property

        Public Overridable Property AddedBy() As String Implements IUserDefinedRegCategoryDefinition.AddedBy
            Get
                Return CType(Me.Getter("AddedBy"), String)
            End Get
            Set(ByVal Value As String)
                Me.Setter("AddedBy", Value)
            End Set
        End Property

        Public Overridable Property AddedOn() As Date Implements IUserDefinedRegCategoryDefinition.AddedOn
            Get
                Return CType(Me.Getter("AddedOn"), Date)
            End Get
            Set(ByVal Value As Date)
                Me.Setter("AddedOn", Value)
            End Set
        End Property

        Public Overridable Property ChangedBy() As String Implements IUserDefinedRegCategoryDefinition.ChangedBy
            Get
                Return CType(Me.Getter("ChangedBy"), String)
            End Get
            Set(ByVal Value As String)
                Me.Setter("ChangedBy", Value)
            End Set
        End Property

        Public Overridable Property ChangedOn() As Date Implements IUserDefinedRegCategoryDefinition.ChangedOn
            Get
                Return CType(Me.Getter("ChangedOn"), Date)
            End Get
            Set(ByVal Value As Date)
                Me.Setter("ChangedOn", Value)
            End Set
        End Property

        ''' <summary>
        ''' Kept as a Long because the schema bounds it to 0 through 999999999999, which is beyond
        ''' the Integer range.
        ''' </summary>
        Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedRegCategoryDefinition.ConcurrencyId
            Get
                Return CType(Me.Getter("ConcurrencyId"), Long)
            End Get
            Set(ByVal Value As Long)
                Me.Setter("ConcurrencyId", Value)
            End Set
        End Property

        ''' <summary>
        ''' Read-only, with no setter to replace the list: the child list is obtained from Getter,
        ''' and the schema links its items to this record by the three key properties.
        ''' </summary>
        <Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedRegCategoryDefinitionCriterias() As IUserDefinedRegCategoryDefinitionCriterias
            Get
                Return CType(Me.Getter("UserDefinedRegCategoryDefinitionCriterias"), IUserDefinedRegCategoryDefinitionCriterias)
            End Get
        End Property


#End Region

    End Class
End Namespace
