' Defines a collection and its item type for rows of the USR_SURVEY_UT_PRODUCT table, built on the
' framework's BusinessObjectCollection and BusinessObject bases. The collection sets itself up in
' InitializeClass, mapping its list and item interfaces to concrete types through the
' application's type lookup, and describes each column in InitializeSchema. Callers load rows with
' Fill(survey code, year, product id), and its three filter fields are the three key columns of
' the schema. New items come from CreateNew, which stamps AddedOn, and AddNew chains CreateNew,
' Add and Item. Each item property reads and writes its value by name through the base Getter and
' Setter, so those names must match the schema's property names.
Imports System
Imports System.ComponentModel
Imports System.Reflection
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo
''' <summary>
''' Typed collection of IUserDefinedSurveyUtProduct items; the typed members below cast between that
''' interface and IBusinessObject and hand the work to the base collection.
''' </summary>
<System.Serializable()> _
Public Class UserDefinedSurveyUtProducts
    Inherits BusinessObjectCollection
    Implements IUserDefinedSurveyUtProducts

	#Region " Constructors "
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' A public constructor that allows inheritors of this class to create a new collection.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Sub New()
        MyBase.New()
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' A public constructor that allows inheritors of this class to create a new collection for a specific organization unit.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' A public constructor that allows inheritors of this class to create a new collection.
    ''' </summary>
    ''' <param name="name">The name of this collection.</param>
    ''' <param name="ParentObject">The business object for which this collection will contain child objects.</param>
    ''' -----------------------------------------------------------------------------
    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    ''' <summary>
    ''' Matches the constructor signature that .NET serialization calls for types implementing
    ''' ISerializable, and passes the stored state straight to the base.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub
    #End Region

	#Region " IBusinessObject Implementation "
	''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' This method initializes the collection variables.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Protected Overrides Sub InitializeClass()
        ' Only an empty Name is replaced, so a name that is already set is kept.
        If Me.Name.Length = 0 Then Me.Name = "UserDefinedSurveyUtProducts"
        Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo
        MyBase._ListInterface = GetType(IUserDefinedSurveyUtProducts)
        ' The concrete list and item types are looked up from their interfaces rather than fixed
        ' here, so whatever type the application maps to each interface is the one recorded.
        MyBase._ListType = CALNENIX.Global.App.GetAPITypeForInterface(MyBase._ListInterface)
        MyBase._ItemInterface = GetType(IUserDefinedSurveyUtProduct)
        MyBase._ItemType = CALNENIX.Global.App.GetAPITypeForInterface(MyBase._ItemInterface)
    End Sub
    #End Region
	
	#Region " Properties "
    Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSurveyUtProduct Implements IUserDefinedSurveyUtProducts.Item
        Get
            ' Out-of-range indexes return Nothing rather than throwing: with 3 items, Item(3) and
            ' Item(-1) both give Nothing. And evaluates both comparisons, which only read integers
            ' here.
            If nIndex >= 0 And nIndex < Items.Count Then
                Return DirectCast(MyBase.Item(nIndex), IUserDefinedSurveyUtProduct)
            End If
            Return Nothing
        End Get
    End Property
    #End Region

    #Region " Methods "
    Public Overridable Overloads Sub Fill(ByVal SurveyCode As String, ByVal Year As String, ByVal ProductId As Long) Implements IUserDefinedSurveyUtProducts.Fill
        ' The filter is reset before the three criteria are added, and the parameterless Fill is
        ' called last, so the load runs against this call's values.
        Me.Filter.Reset()
        Me.Filter.Add("SurveyCode", SurveyCode)
        Me.Filter.Add("Year", Year)
        ' ProductId is converted with CStr, so 42 becomes "42"; all three criteria go into the
        ' filter as strings.
        Me.Filter.Add("ProductId", CStr(ProductId))
        Me.Fill()
    End Sub

    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSurveyUtProduct) As Integer Implements IUserDefinedSurveyUtProducts.Add
        ' Count - 1 is the new item's position when the base Add appends to the end: adding to a
        ' collection of 2 items gives Count 3 and returns 2.
        MyBase.Add(DirectCast(Item, IBusinessObject))
        Return Me.Count - 1
    End Function

    Public Overridable Overloads Function AddNew() As IUserDefinedSurveyUtProduct Implements IUserDefinedSurveyUtProducts.AddNew
        ' Creates, appends and then fetches the item back by the index that Add returned; on an
        ' empty collection Add returns 0 and Item(0) is the new object.
        Return Me.Item(Me.Add(Me.CreateNew))
    End Function

    Public Overloads Function CreateNew() As IUserDefinedSurveyUtProduct Implements IUserDefinedSurveyUtProducts.CreateNew
        ' BaseCreateNew is typed as the base object and is cast to the item interface; DirectCast
        ' throws InvalidCastException if the created object does not implement
        ' IUserDefinedSurveyUtProduct.
        Dim oItem As IUserDefinedSurveyUtProduct = DirectCast(MyBase.BaseCreateNew, IUserDefinedSurveyUtProduct)
        ' Stamps the creation time on each new item before it is returned to the caller.
        oItem.AddedOn = System.DateTime.Now
        Return oItem
    End Function

    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSurveyUtProduct) Implements IUserDefinedSurveyUtProducts.Remove
        ' The item is cast back to IBusinessObject so that the base Remove overload is the one
        ' called.
        MyBase.Remove(DirectCast(Item, IBusinessObject))
    End Sub
    #End Region

    #Region " Schema "
    ''' <summary>
    ''' Describes the table and its nine columns, adding them in the order SurveyCode, Year,
    ''' ProductId, ProductCode, then the audit and concurrency columns.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        Dim Schema As ISchema = New Schema

        ' The schema's Name comes from _ListInterface, so InitializeClass must already have set it
        ' when this runs; otherwise FullName is read from Nothing and throws.
        Schema.Name = _ListInterface.FullName
        Schema.ItemCaption = "Survey Utah Product"

        Schema.TableName = "USR_SURVEY_UT_PRODUCT"
        Schema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table

        With Schema


            Dim oSurveyCodeProperty As New CALNENIX.API.Core.StringValuePropertyInfo
            With oSurveyCodeProperty
                .Name = "SurveyCode"
                .ColumnName = "SURVEY_CODE"
                .Type = GetType(System.String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                .Caption = "Survey Code"
                .Description = "Survey Code"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .MaxLength = 24
                ' KeyPosition 1 to 3 marks SurveyCode, Year and ProductId as the ordered key, and
                ' every later property uses 0. These are the same three fields that Fill filters
                ' on.
                .KeyPosition = 1
                .AccessModifier = AccessModifiers.Internal
            End With
            .Add(oSurveyCodeProperty)


            Dim oYearProperty As New CALNENIX.API.Core.StringValuePropertyInfo
            With oYearProperty
                .Name = "Year"
                .ColumnName = "YEAR"
                .Type = GetType(System.String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                .Caption = "Year"
                .Description = "Year"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' Year allows up to 8000 characters, unlike the 24 allowed for SurveyCode and
                ' ProductCode.
                .MaxLength = 8000
                .KeyPosition = 2
                .AccessModifier = AccessModifiers.Internal
            End With
            .Add(oYearProperty)


            Dim oProductIdProperty As New CALNENIX.API.Core.LongValuePropertyInfo
            With oProductIdProperty
                .Name = "ProductId"
                .ColumnName = "PRODUCT_ID"
                .Type = GetType(System.Int64)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                .Caption = "Product Id"
                .Description = "Product Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .DefaultValue = 0
                .MinValue = 0
                ' ProductId must fall between 0 and 999999999999, with 0 as its default.
                .MaxValue = 999999999999
                .KeyPosition = 3
                .AccessModifier = AccessModifiers.Internal
            End With
            .Add(oProductIdProperty)


            Dim oProductCodeProperty As New CALNENIX.API.Core.StringValuePropertyInfo
            With oProductCodeProperty
                .Name = "ProductCode"
                .ColumnName = "PRODUCT_CODE"
                .Type = GetType(System.String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                .Caption = "Product Code"
                .Description = "Product Code"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .MaxLength = 24
                ' ProductCode is required but is not one of the key columns.
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Internal
            End With
            .Add(oProductCodeProperty)


            Dim oAddedByProperty As New CALNENIX.API.Core.StringValuePropertyInfo
            With oAddedByProperty
                .Name = "AddedBy"
                ' AddedBy and the other audit columns map to ADDOPER, ADDDATE, MODOPER and
                ' MODDATE; both Added fields are required, while both Changed fields are optional.
                .ColumnName = "ADDOPER"
                .Type = GetType(System.String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .MaxLength = 20
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Internal
            End With
            .Add(oAddedByProperty)


            Dim oAddedOnProperty As New CALNENIX.API.Core.DateValuePropertyInfo
            With oAddedOnProperty
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(System.DateTime)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' DateTime.Now is read once, when this schema is built, so CreateNew sets AddedOn to
                ' the time each record is created.
                .DefaultValue = System.DateTime.Now
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Internal
            End With
            .Add(oAddedOnProperty)


            Dim oChangedByProperty As New CALNENIX.API.Core.StringValuePropertyInfo
            With oChangedByProperty
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(System.String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .MaxLength = 20
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Internal
            End With
            .Add(oChangedByProperty)


            Dim oChangedOnProperty As New CALNENIX.API.Core.DateValuePropertyInfo
            With oChangedOnProperty
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(System.DateTime)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                ' ChangedOn has no default value, unlike AddedOn.
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Internal
            End With
            .Add(oChangedOnProperty)


            Dim oConcurrencyIdProperty As New CALNENIX.API.Core.LongValuePropertyInfo
            With oConcurrencyIdProperty
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(System.Int64)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .DefaultValue = 0
                .MinValue = 0
                ' ConcurrencyId shares ProductId's 0 to 999999999999 range and its default of 0.
                .MaxValue = 999999999999
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Internal
            End With
            .Add(oConcurrencyIdProperty)

        End With

        ' The schema is added to Schemas only after all nine properties are in it.
        Schemas.Add(Schema)
    End Sub
    #End Region

    ''' <summary>
    ''' Shadows the base's shared PropertyDescriptors. It resolves the concrete item type for the
    ''' item interface and returns that type's descriptors, preferring the type's own shared
    ''' PropertyDescriptors method when one exists.
    ''' </summary>
    Public Shared Shadows Function PropertyDescriptors() As PropertyDescriptorCollection
        Dim BaseType As Type = CALNENIX.Global.App.GetAPITypeForInterface(GetType(IUserDefinedSurveyUtProduct))
        Dim DerivedMethod As MethodInfo = BaseType.GetMethod("PropertyDescriptors", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.FlattenHierarchy)
        ' FlattenHierarchy lets a public static PropertyDescriptors inherited from a base class be
        ' found too. When none exists, the descriptors are read from the type by TypeDescriptor.
        If (DerivedMethod Is Nothing) Then
            Return System.ComponentModel.TypeDescriptor.GetProperties(BaseType)
        Else
            ' Invoked with no target and no arguments because the method found is static and
            ' parameterless; DirectCast throws if the result is not a
            ' PropertyDescriptorCollection.
            Return DirectCast(DerivedMethod.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
        End If
    End Function

End Class

''' <summary>
''' One row of the table; each property passes its value to the base Getter and Setter under its
''' schema name instead of keeping a field of its own.
''' </summary>
<System.Serializable()> _
Public Class UserDefinedSurveyUtProduct
    Inherits BusinessObject
    Implements IUserDefinedSurveyUtProduct

    #Region " Constructors "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' A public constructor that allows inheritors of this class to create a new business object.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Sub New()
        MyBase.New()
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' A public constructor that allows inheritors of this class to create a new business object.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Sub New(ByVal Container As IBusinessObjectCollection)
        ' Same as the Container and Row constructor, with Nothing for the row.
        MyBase.New(Container, Nothing)
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' A public constructor that allows inheritors of this class to create a new business object.
    ''' It also allows the data context initializer to initialize the business object.
    ''' </summary>
    ''' <param name="Container">The business object collection of which this object will be a member.</param>
    ''' <param name="Row">The data row from which to initialize the properties of this new object.</param>
    ''' -----------------------------------------------------------------------------
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
        MyBase.New(Container, Row)
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' A public constructor that allows inheritors of this class to create a new business object.
    ''' It also allows the schema initializer to initialize the business object.
    ''' </summary>
    ''' <param name="Schema">The business object schema.</param>
    ''' -----------------------------------------------------------------------------
    Public Sub New(ByVal Schema As ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

    #End Region

    #Region " Properties "

    Public Overridable Property SurveyCode() As String Implements IUserDefinedSurveyUtProduct.SurveyCode
        Get
            ' CType leaves a string Nothing when Getter returns Nothing; for the Long and DateTime
            ' properties below, a Nothing would convert to 0 and Date.MinValue instead.
            Return CType(Getter("SurveyCode"), String)
        End Get
        Set(ByVal Value As String)
            Setter("SurveyCode", Value)
        End Set
    End Property

    ''' <summary>
    ''' The brackets escape the name, which is also the name of the built-in Year date function.
    ''' </summary>
    Public Overridable Property [Year]() As String Implements IUserDefinedSurveyUtProduct.Year
        Get
            Return CType(Getter("Year"), String)
        End Get
        Set(ByVal Value As String)
            Setter("Year", Value)
        End Set
    End Property

    Public Overridable Property ProductId() As Long Implements IUserDefinedSurveyUtProduct.ProductId
        Get
            ' A missing value reads as 0, the same as the schema default for ProductId.
            Return CType(Getter("ProductId"), Long)
        End Get
        Set(ByVal Value As Long)
            Setter("ProductId", Value)
        End Set
    End Property

    Public Overridable Property ProductCode() As String Implements IUserDefinedSurveyUtProduct.ProductCode
        Get
            Return CType(Getter("ProductCode"), String)
        End Get
        Set(ByVal Value As String)
            Setter("ProductCode", Value)
        End Set
    End Property

    Public Overridable Property AddedBy() As String Implements IUserDefinedSurveyUtProduct.AddedBy
        Get
            Return CType(Getter("AddedBy"), String)
        End Get
        Set(ByVal Value As String)
            Setter("AddedBy", Value)
        End Set
    End Property

    Public Overridable Property AddedOn() As DateTime Implements IUserDefinedSurveyUtProduct.AddedOn
        Get
            ' The property is declared as DateTime and converted with CType to Date, which is the
            ' same type in Visual Basic.
            Return CType(Getter("AddedOn"), Date)
        End Get
        Set(ByVal Value As DateTime)
            Setter("AddedOn", Value)
        End Set
    End Property

    Public Overridable Property ChangedBy() As String Implements IUserDefinedSurveyUtProduct.ChangedBy
        Get
            Return CType(Getter("ChangedBy"), String)
        End Get
        Set(ByVal Value As String)
            Setter("ChangedBy", Value)
        End Set
    End Property

    Public Overridable Property ChangedOn() As DateTime Implements IUserDefinedSurveyUtProduct.ChangedOn
        Get
            Return CType(Getter("ChangedOn"), Date)
        End Get
        Set(ByVal Value As DateTime)
            Setter("ChangedOn", Value)
        End Set
    End Property

    Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedSurveyUtProduct.ConcurrencyId
        Get
            ' Key names passed to Getter and Setter are plain strings that must match the schema
            ' exactly; a misspelled name compiles without error.
            Return CType(Getter("ConcurrencyId"), Long)
        End Get
        Set(ByVal Value As Long)
            Setter("ConcurrencyId", Value)
        End Set
    End Property


    #End Region 

End Class

End Namespace
