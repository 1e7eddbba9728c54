Imports System.Runtime.Serialization
Imports CALNENIX.API.Core

Namespace UserDefinedInfo

    '''-----------------------------------------------------------------------------
    ''' <summary>
    ''' <para>Represents a collection of zero or more instances of the <see cref="T:CALNENIX.API.User.UserDefinedInfo.IUserDefinedSurveyCodaProducts">IUserDefinedSurveyCodaProducts</see> object type.</para>
    ''' <para> Inherits from <see cref="T:CALNENIX.API.Core.BusinessObjectCollection">BusinessObjectCollection</see> base class.</para>
    ''' <para><see cref="T:CALNENIX.Enumerations.NamespaceEnum">CALNENIX Namespace</see>: User for more details refer to <see cref="T:CALNENIX.Enumerations">CALNENIX Enumerations</see></para>
    ''' </summary>
    ''' <seealso cref="T:CALNENIX.API.Core.BusinessObjectCollection">BusinessObjectCollection</seealso>
    ''' <seealso cref="T:CALNENIX.API.Core.IBusinessObjectCollection">IBusinessObjectCollection</seealso>
    ''' <seealso cref="T:CALNENIX.API.Core.IBusinessObject">IBusinessObject</seealso>
    '''-----------------------------------------------------------------------------
    <Serializable()> _
     Public Class UserDefinedSurveyCodaProducts
        Inherits BusinessObjectCollection
        Implements IUserDefinedSurveyCodaProducts

#Region " Constructors "

        ''' <summary>
        ''' Default constructor.  Only needed to specify serialization constructor w/ params
        ''' Use the Data Portal to Fetch object, this creates instance of the object,
        ''' not directly.
        ''' </summary>
        Public Sub New()

        End Sub


        ''' <summary>
        ''' Constructor specifying the Organization Id and Organization unit Id
        ''' </summary>
        ''' <param name="OrgId">The Organization Id</param>
        ''' <param name="OrgUnitId">The Organization Unit Id</param>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub


        ''' <summary>
        ''' Parameterized constructor for business object collection name and parent business object
        ''' </summary>
        ''' <param name="Name">It is the business object collection name</param>
        ''' <param name="ParentObject">This is the reference of the parent business object</param>
        Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)

        End Sub


        ''' <summary>
        ''' Serialization constructor
        ''' </summary>
        ''' <param name="info">Serialization information object.</param>
        ''' <param name="context">Streaming context object for the serialized stream.</param>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)

        End Sub


#End Region


#Region " Class Initialization "
        ''' <summary>
        ''' Sets the class fields values
        ''' </summary>
        Protected Overrides Sub InitializeClass()
            ' A name already given through the (Name, ParentObject) constructor is kept. Only an
            ' empty name gets the default.
            If Me.Name.Length = 0 Then Me.Name = "UserDefinedSurveyCodaProducts"
            Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo
            ' List Interface
            Me._ListInterface = GetType(IUserDefinedSurveyCodaProducts)
            ' List Type
            Me._ListType = CALNENIX.Global.App.GetAPITypeForInterface(Me._ListInterface)
            ' Item Interface
            Me._ItemInterface = GetType(IUserDefinedSurveyCodaProduct)
            ' Item Type
            Me._ItemType = CALNENIX.Global.App.GetAPITypeForInterface(Me._ItemInterface)

        End Sub

#End Region

#Region " Methods "

        ''' <summary>
        ''' Returns the child <see cref="T:CALNENIX.API.User.UserDefinedInfo.UserDefinedSurveyCodaProduct">UserDefinedSurveyCodaProduct</see> object from the collection
        ''' </summary>
        ''' <param name="nIndex">Index of child item</param>
        ''' <returns><see cref="T:CALNENIX.API.User.UserDefinedInfo.UserDefinedSurveyCodaProduct">UserDefinedSurveyCodaProduct</see> object</returns>
        Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSurveyCodaProduct Implements IUserDefinedSurveyCodaProducts.Item
            Get
                ' An index outside 0 to Count - 1 returns Nothing instead of throwing. With 3
                ' items, indexes -1 and 3 both give Nothing.
                If nIndex >= 0 And nIndex < Me.Items.Count Then
                    Return DirectCast(MyBase.Item(nIndex), IUserDefinedSurveyCodaProduct)
                End If
                Return Nothing
            End Get
        End Property


        ''' <summary>
        ''' Fills this collection with the Survey Coda Product child objects from the database
        ''' </summary>
        ''' <param name="SurveyCode">Current Survey Code</param>
        ''' <param name="Year">Current Year</param>
        ''' <param name="ProductId">Current Product Id</param>
        Public Overridable Overloads Sub Fill(ByVal SurveyCode As String, ByVal Year As String, ByVal ProductId As Long) Implements IUserDefinedSurveyCodaProducts.Fill
            ' Reset drops the conditions from any earlier Fill, so keys from two calls are never
            ' combined.
            Me.Filter.Reset()
            Me.Filter.Add("SurveyCode", SurveyCode)
            Me.Filter.Add("Year", Year)
            ' Filter values are strings, so the Long is converted; 42 becomes "42".
            Me.Filter.Add("ProductId", CStr(ProductId))
            ' These three conditions cover every column with a nonzero KeyPosition (1 to 3 in
            ' InitializeSchema).
            Me.Fill()
        End Sub


        ''' <summary>
        ''' Adds an Item object to the collection.
        ''' </summary>
        ''' <param name="Item">The Survey Coda Product to be added to the collection.</param>
        Public Overridable Shadows Function Add(ByVal Item As IUserDefinedSurveyCodaProduct) As Integer Implements IUserDefinedSurveyCodaProducts.Add
            MyBase.Add(Item)
            ' The returned index is the last position, Count - 1. It matches the new item when the
            ' base appends at the end. With 2 items before the call, it returns 2.
            Return Me.Count - 1
        End Function


        ''' <summary>
        ''' Creates a new Survey Coda Product object, adds it to the collection and returns a reference to the object.
        ''' </summary>
        Public Overridable Shadows Function AddNew() As IUserDefinedSurveyCodaProduct Implements IUserDefinedSurveyCodaProducts.AddNew
            ' The order matters. CreateNew builds the item, Add appends it and returns its index,
            ' and Item reads it back typed as the interface.
            Return Me(Me.Add(Me.CreateNew))
        End Function


        ''' <summary>
        ''' Creates new <see cref="T:CALNENIX.API.User.UserDefinedInfo.UserDefinedSurveyCodaProduct">UserDefinedSurveyCodaProduct Object</see>.
        ''' </summary>
        ''' <returns>Returns new <see cref="T:CALNENIX.API.User.UserDefinedInfo.UserDefinedSurveyCodaProduct">UserDefinedSurveyCodaProduct Object</see></returns>
        Public Function CreateNew() As IUserDefinedSurveyCodaProduct Implements IUserDefinedSurveyCodaProducts.CreateNew
            ' DirectCast throws InvalidCastException if the created object does not implement
            ' IUserDefinedSurveyCodaProduct.
            Dim NewItem As IUserDefinedSurveyCodaProduct = DirectCast(Me.BaseCreateNew(), IUserDefinedSurveyCodaProduct)
            NewItem.AddedOn = DateTime.Now
            Return NewItem
        End Function


        ''' <summary>
        ''' Removes a Survey Coda Product from the collection.
        ''' </summary>
        ''' <param name="Item">The Survey Coda Product to be removed.</param>
        Public Overridable Shadows Sub Remove(ByVal Item As IUserDefinedSurveyCodaProduct) Implements IUserDefinedSurveyCodaProducts.Remove
            MyBase.Remove(Item)
        End Sub

#End Region

#Region " Schema and PropertyDescriptors"


        ''' <summary>
        ''' Initializes the schema information for this object and the associated properties
        ''' </summary>
        Protected Overrides Sub InitializeSchema()

            Dim mSchema As ISchema

            ' Initialize the schema
            mSchema = New Schema
            ' This reads _ListInterface, so InitializeClass must have run first. A Nothing
            ' interface would throw NullReferenceException here.
            mSchema.Name = Me._ListInterface.FullName
            mSchema.ItemCaption = "Survey Coda Product"
            mSchema.TableName = "USR_SURVEY_CODA_PRODUCT"
            mSchema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table


            ' Define the schema items
            Dim piSurveyCode As New StringValuePropertyInfo
            With piSurveyCode
                .Name = "SurveyCode"
                .ColumnName = "SURVEY_CODE"
                .Type = GetType(System.String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Survey Code"
                .Description = "Survey Code"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' KeyPosition 1 to 3 sets the key order SurveyCode, Year, ProductId, the same
                ' three columns that Fill filters on. The remaining columns use 0.
                .KeyPosition = 1
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private
                ' Unicode False marks a non-Unicode column. MaxLength is 24 characters here, the
                ' same as ProductCode.
                .MaxLength = 24

            End With
            mSchema.Add(piSurveyCode)
            Dim piYear As New StringValuePropertyInfo
            With piYear
                .Name = "Year"
                .ColumnName = "YEAR"
                .Type = GetType(System.String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Year"
                .Description = "Year"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 2
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private
                ' Year allows up to 8000 characters, far more than the 24 allowed for the codes.
                .MaxLength = 8000

            End With
            mSchema.Add(piYear)

            Dim piProductId As New LongValuePropertyInfo
            With piProductId
                .Name = "ProductId"
                .ColumnName = "PRODUCT_ID"
                .Type = GetType(System.Int64)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Product Id"
                .Description = "Product Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 3
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private
                ' The default 0 lies inside the declared range of 0 to 999999999999, which fits
                ' within an Int64.
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999

            End With
            mSchema.Add(piProductId)

            Dim piProductCode As New StringValuePropertyInfo
            With piProductCode
                .Name = "ProductCode"
                .ColumnName = "PRODUCT_CODE"
                .Type = GetType(System.String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Product Code"
                .Description = "Product Code"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private
                .MaxLength = 24

            End With
            mSchema.Add(piProductCode)


            Dim piAddedBy As New StringValuePropertyInfo
            With piAddedBy
                .Name = "AddedBy"
                .ColumnName = "ADDOPER"
                .Type = GetType(System.String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private
                .MaxLength = 20

            End With
            mSchema.Add(piAddedBy)

            Dim piAddedOn As New DateValuePropertyInfo
            With piAddedOn
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(System.DateTime)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private
                ' DateTime.Now is read once, when this schema is built, so CreateNew sets AddedOn to
                ' the time each record is created.
                .DefaultValue = DateTime.Now

            End With
            mSchema.Add(piAddedOn)

            Dim piChangedBy As New StringValuePropertyInfo
            With piChangedBy
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(System.String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                ' ChangedBy and ChangedOn are the only optional columns, and ChangedOn has no
                ' default value.
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private
                .MaxLength = 20

            End With
            mSchema.Add(piChangedBy)

            Dim piChangedOn As New DateValuePropertyInfo
            With piChangedOn
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(System.DateTime)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private

            End With
            mSchema.Add(piChangedOn)

            Dim piConcurrencyId As New LongValuePropertyInfo
            With piConcurrencyId
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(System.Int64)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Private
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999

            End With
            mSchema.Add(piConcurrencyId)

            ' Adding the schema to Schemas comes last, after every property info has been added to
            ' mSchema.
            Me.Schemas.Add(mSchema)
        End Sub


        ''' <summary>
        ''' Returns the Property Descriptors collection for this entity type. This is used in data binding controls such as DataGrid and WebUI controls
        ''' </summary>
        ''' <returns>The Property Descriptors collection for this entity type</returns>
        Public Overloads Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
            ' The descriptors describe the item type resolved at runtime, not this collection
            ' class.
            Dim ClassType As System.Type = CALNENIX.Global.App.GetAPITypeForInterface(GetType(IUserDefinedSurveyCodaProduct))
            ' FlattenHierarchy also finds a public static PropertyDescriptors declared on a base
            ' class of the item type.
            Dim mi As System.Reflection.MethodInfo = ClassType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
            If mi Is Nothing Then ' Not Overriden
                ' Without such a method, the public properties of the item type are read by
                ' reflection.
                Return System.ComponentModel.TypeDescriptor.GetProperties(ClassType)
            End If
            ' The method is static, so Invoke gets no target object and is called with no
            ' arguments.
            Return DirectCast(mi.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
        End Function

#End Region

    End Class

End Namespace
