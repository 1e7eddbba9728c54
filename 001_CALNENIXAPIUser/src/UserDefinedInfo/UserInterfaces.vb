' Defines two collection and item pairs of business objects that each map a database view,
' USR_OBNORA_VW_WEB_ApplicationRelationships and USR_OBNORA_VW_WEB_CatalogCredits, onto typed
' read-only properties. Each collection's InitializeClass resolves its list and item types through
' the application's interface-to-type lookup, and InitializeSchema builds one schema whose
' property names, column names, keys and limits describe the view. The typed Fill overloads reset
' the shared Filter, add the filter values and then run the parameterless Fill. AddNew creates an
' item, appends it and hands it back by index. Each item reads its values through Getter, using
' the property Name given in the matching schema.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Reflection
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo
#Region "       UserDefinedObnoraViewWebApplicationrelationshipes               "
    ''' <summary>
    ''' Collection of application relationships.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedObnoraViewWebApplicationrelationshipes
        Inherits BusinessObjectCollection
        Implements IUserDefinedObnoraViewWebApplicationrelationshipes

#Region "      Constructors           "

        ''' <summary>
        ''' Parameterless constructor; all setup is left to the base class and to the
        ''' InitializeClass and InitializeSchema overrides below.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Scopes the collection to an organisation and organisation unit by passing both
        ''' identifiers straight to the base constructor.
        ''' </summary>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        ''' <summary>
        ''' Creates the collection under a parent business object; the Name given here is kept by
        ''' InitializeClass, because it only sets a default name when Name is empty.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        ''' <summary>
        ''' Matches the constructor signature .NET serialization uses to rebuild an object from
        ''' SerializationInfo, and passes everything to the base class.
        ''' </summary>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

        Protected Overrides Sub InitializeClass()
            ' A name already set, for example by the (Name, ParentObject) constructor, is kept;
            ' only an empty name falls back to the class name.
            If Name.Length = 0 Then Name = "UserDefinedObnoraViewWebApplicationrelationshipes"
            CALNENIXNamespace = NamespaceEnum.CALNENIX_USER
            _ListInterface = GetType(IUserDefinedObnoraViewWebApplicationrelationshipes)
            ' The concrete list type is whatever the application maps the interface to, so it can
            ' differ from this class; the item type on the next lines is resolved the same way.
            _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedObnoraViewWebApplicationrelationships)
            _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
        End Sub

#Region "      Properties           "

        ''' <summary>
        '''Gets a reference to an item in the collection
        ''' </summary>
        Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewWebApplicationrelationships Implements IUserDefinedObnoraViewWebApplicationrelationshipes.Item
            Get
                ' Out-of-range indexes return Nothing instead of throwing: with three items,
                ' indexes 0 to 2 return items while -1 or 3 return Nothing, so callers must check
                ' the result.
                If nIndex >= 0 And nIndex < Me.Items.Count Then
                    Return CType(MyBase.Item(nIndex), IUserDefinedObnoraViewWebApplicationrelationships)
                Else
                    Return Nothing
                End If
            End Get
        End Property

#End Region

#Region "      Methods           "

        ''' <summary>
        ''' Retrieve all the relationships for a given application
        ''' </summary>
        ''' <param name="Code">Application code to fill on</param>
        Public Overridable Overloads Sub Fill(ByVal Code As String) Implements IUserDefinedObnoraViewWebApplicationrelationshipes.Fill
            ' Reset comes first so filter values from an earlier Fill are not combined with the
            ' new Code; Filter is shared state that the parameterless Fill then uses.
            Filter.Reset()
            Filter.Add("Code", Code)
            ' Runs the parameterless Fill overload with only the Code filter in place.
            Fill()
        End Sub

        ''' <summary>
        ''' Adds a new item to this collection.
        ''' </summary>
        Public Overridable Overloads Function Add(ByVal Item As IUserDefinedObnoraViewWebApplicationrelationships) As Integer Implements IUserDefinedObnoraViewWebApplicationrelationshipes.Add
            ' The returned index is Count - 1, which is correct only because the item is appended
            ' at the end: with two items already present the new item's index is 2.
            MyBase.Add(CType(Item, IBusinessObject))
            Return Count - 1
        End Function

        ''' <summary>
        ''' Add a new business object to this collection
        ''' </summary>
        Public Overridable Function AddNew() As IUserDefinedObnoraViewWebApplicationrelationships Implements IUserDefinedObnoraViewWebApplicationrelationshipes.AddNew
            ' Chains CreateNew, Add and the default Item property, so the caller gets back the
            ' typed reference stored at the new item's index.
            Return Me(Add(CreateNew()))
        End Function

        ''' <summary>
        ''' Creates a new business object
        ''' </summary>
        Public Function CreateNew() As IUserDefinedObnoraViewWebApplicationrelationships Implements IUserDefinedObnoraViewWebApplicationrelationshipes.CreateNew
            ' CType throws InvalidCastException if the object built by BaseCreateNew does not
            ' implement the item interface.
            Return CType(MyBase.BaseCreateNew(), IUserDefinedObnoraViewWebApplicationrelationships)
        End Function

        ''' <summary>
        ''' Removes an item from this collection.
        ''' </summary>
        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewWebApplicationrelationships) Implements IUserDefinedObnoraViewWebApplicationrelationshipes.Remove
            ' The cast to IBusinessObject selects the base Remove overload rather than calling
            ' this method again.
            MyBase.Remove(CType(Item, IBusinessObject))
        End Sub

        Protected Overrides Sub InitializeSchema()
            ' Builds the one schema for this collection; each property's Name is the key items
            ' pass to Getter, and ColumnName is the view column it reads.
            Dim codeProperty, descriptionProperty As StringValuePropertyInfo
            Dim schema As ISchema = New Schema()
            ' The schema is named after the list interface's full name, and the caption and table
            ' name both use the view name.
            schema.Name = _ListInterface.FullName
            schema.ItemCaption = "USR_OBNORA_VW_WEB_ApplicationRelationships"
            schema.TableName = "USR_OBNORA_VW_WEB_ApplicationRelationships"
            schema.DatabaseObjectType = CType(1, DatabaseObjectTypeEnum)

            codeProperty = New StringValuePropertyInfo()
            Dim requiredFlagProperty As BooleanValuePropertyInfo
            Dim sortOrderProperty As IntegerValuePropertyInfo
            ' Code is the only key column (KeyPosition 1), required, non-Unicode and limited to 24
            ' characters.
            With codeProperty
                .Name = "Code"
                .ColumnName = "CODE"
                .Type = GetType(String)
                .PropertyType = CType(0, PropertyTypeEnum)
                .Caption = "Code"
                .Description = "Code"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 1
                .AccessModifier = CType(1, AccessModifiers)
                .MaxLength = 24
            End With
            ' The schema is added to through its IPropertyInfoList interface, and the order of
            ' these Add calls sets the order of the properties.
            CType(schema, IPropertyInfoList).Add(CType(codeProperty, IPropertyInfo))

            descriptionProperty = New StringValuePropertyInfo()
            ' Description is not a key (KeyPosition 0), is optional and allows up to 50
            ' characters.
            With descriptionProperty
                .Name = "Description"
                .ColumnName = "DESCR"
                .Type = GetType(String)
                .PropertyType = CType(0, PropertyTypeEnum)
                .Caption = "Descr"
                .Description = "Descr"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CType(1, AccessModifiers)
                .MaxLength = 50
            End With
            CType(schema, IPropertyInfoList).Add(CType(descriptionProperty, IPropertyInfo))

            requiredFlagProperty = New BooleanValuePropertyInfo()
            ' RequiredFlag is optional and defaults to False when no value is given.
            With requiredFlagProperty
                .Name = "RequiredFlag"
                .ColumnName = "REQUIRED_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = CType(0, PropertyTypeEnum)
                .Caption = "Required Flag"
                .Description = "Required Flag"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CType(1, AccessModifiers)
                .DefaultValue = False
            End With
            CType(schema, IPropertyInfoList).Add(CType(requiredFlagProperty, IPropertyInfo))

            sortOrderProperty = New IntegerValuePropertyInfo()
            ' SortOrder is required and limited to nine digits either way, from -999,999,999 to
            ' 999,999,999.
            With sortOrderProperty
                .Name = "SortOrder"
                .ColumnName = "SORT_ORDER"
                .Type = GetType(Integer)
                .PropertyType = CType(0, PropertyTypeEnum)
                .Caption = "Sort Order"
                .Description = "Sort Order"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CType(1, AccessModifiers)
                .MinValue = -999999999
                .MaxValue = 999999999
            End With
            CType(schema, IPropertyInfoList).Add(CType(sortOrderProperty, IPropertyInfo))

            ' The schema is registered only after all four properties are in it.
            Schemas.Add(schema)
        End Sub

        ''' <summary>
        ''' Returns property descriptors for the item type rather than for this collection, so
        ''' data-bound controls can describe the columns of each item.
        ''' </summary>
        Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
            Dim descriptorsMethod As MethodInfo
            Dim itemType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedObnoraViewWebApplicationrelationships))
            ' FlattenHierarchy lets a public Shared PropertyDescriptors method declared on a base
            ' class of the item type also be found; if that name were overloaded, GetMethod would
            ' throw AmbiguousMatchException.
            descriptorsMethod = itemType.GetMethod("PropertyDescriptors", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.FlattenHierarchy)
            ' When the item type has no such method, the descriptors come from TypeDescriptor
            ' reflecting over the item type's public properties.
            If descriptorsMethod Is Nothing Then
                Return TypeDescriptor.GetProperties(itemType)
            Else
                ' The method is Shared, so it is invoked with no instance and no arguments, and
                ' its result must be a PropertyDescriptorCollection.
                Return CType(descriptorsMethod.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
            End If
        End Function

#End Region
    End Class
#End Region

#Region " UserDefinedObnoraViewWebApplicationrelationships "
    ''' <summary>
    ''' Business object for an application relationship.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedObnoraViewWebApplicationrelationships
        Inherits BusinessObject
        Implements IUserDefinedObnoraViewWebApplicationrelationships

        ''' <summary>
        ''' Parameterless constructor; the item is set up entirely by the base class.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            ' DirectCast(Nothing, DataRow) picks the (Container, Row) base constructor with no
            ' row, so the item starts without loaded data.
            MyBase.New(Container, DirectCast(Nothing, DataRow))
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            ' Binds the item to its owning collection and to a data row already loaded.
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            ' Builds the item from a schema directly rather than through a collection.
            MyBase.New(Schema)
        End Sub

        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' Constructor used by .NET serialization to rebuild the item from SerializationInfo.
            MyBase.New(info, context)
        End Sub

#Region "   Properties  "
        ''' <summary>
        '''The application code one level up the relationship
        ''' </summary>
        Public Overridable ReadOnly Property Code() As String Implements IUserDefinedObnoraViewWebApplicationrelationships.Code
            Get
                ' The string passed to Getter must match the Name given in InitializeSchema
                ' ("Code"), not the column name CODE.
                Return CStr(Getter("Code"))
            End Get
        End Property

        ''' <summary>
        '''Description for this relationship
        ''' </summary>
        Public Overridable ReadOnly Property Description() As String Implements IUserDefinedObnoraViewWebApplicationrelationships.Description
            Get
                ' Reads the Description property, which the schema maps to the DESCR column.
                Return CStr(Getter("Description"))
            End Get
        End Property

        ''' <summary>
        '''Flag to specify whether this relationship is required
        ''' </summary>
        Public Overridable ReadOnly Property RequiredFlag() As Boolean Implements IUserDefinedObnoraViewWebApplicationrelationships.RequiredFlag
            Get
                ' RequiredFlag maps to REQUIRED_FLAG, and CBool converts whatever Getter returns.
                Return CBool(Getter("RequiredFlag"))
            End Get
        End Property

        ''' <summary>
        '''The sort order in which to display this relationship
        ''' </summary>
        Public Overridable ReadOnly Property SortOrder() As Integer Implements IUserDefinedObnoraViewWebApplicationrelationships.SortOrder
            Get
                ' CInt converts the stored SortOrder, which the schema limits to plus or minus
                ' 999,999,999, well within Integer range.
                Return CInt(Getter("SortOrder"))
            End Get
        End Property
#End Region
    End Class
#End Region

#Region "           UserDefinedObnoraViewWebCatalogcredites                   "
    ''' <summary>
    ''' Collection of web catalog credits
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedObnoraViewWebCatalogcredites
        Inherits BusinessObjectCollection
        Implements IUserDefinedObnoraViewWebCatalogcredites

#Region "            Constructors         "

        ''' <summary>
        ''' Parameterless constructor; setup comes from the base class and the overrides below.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        ''' <summary>
        ''' Creates the collection under a parent object; InitializeClass keeps the Name given here.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        ''' <summary>
        ''' Serialization constructor that passes everything to the base class.
        ''' </summary>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

        Protected Overrides Sub InitializeClass()
            ' Falls back to the class name only when no name was supplied.
            If Name.Length = 0 Then Name = "UserDefinedObnoraViewWebCatalogcredites"
            CALNENIXNamespace = NamespaceEnum.CALNENIX_USER
            _ListInterface = GetType(IUserDefinedObnoraViewWebCatalogcredites)
            ' The list and item types are looked up from their interfaces, so registered
            ' implementations can replace these classes.
            _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedObnoraViewWebCatalogcredits)
            _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
        End Sub

#Region "            Properties         "

        ''' <summary>
        '''Gets a reference to an item in the collection
        ''' </summary>
        Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewWebCatalogcredits Implements IUserDefinedObnoraViewWebCatalogcredites.Item
            Get
                ' Indexes outside 0 to Count - 1 return Nothing rather than raising an error.
                If nIndex >= 0 And nIndex < Me.Items.Count Then
                    Return CType(MyBase.Item(nIndex), IUserDefinedObnoraViewWebCatalogcredits)
                Else
                    Return Nothing
                End If
            End Get
        End Property

#End Region

#Region "            Methods         "

        ''' <summary>
        ''' Fill the collection of credits from the data source
        ''' </summary>
        ''' <param name="CourseCode">Course code to fill on</param>
        ''' <param name="CreditTypeCode">Credit type code to fill on</param>
        Public Overridable Overloads Sub Fill(ByVal CourseCode As String, ByVal CreditTypeCode As String) Implements IUserDefinedObnoraViewWebCatalogcredites.Fill
            ' Reset removes filters from an earlier Fill before both key values are added, so the
            ' result matches this course and credit type only.
            Filter.Reset()
            Filter.Add("CourseCode", CourseCode)
            Filter.Add("CreditTypeCode", CreditTypeCode)
            ' The parameterless Fill then loads rows using the two filters just set.
            Fill()
        End Sub

        ''' <summary>
        ''' Adds a new item to this collection.
        ''' </summary>
        Public Overridable Overloads Function Add(ByVal Item As IUserDefinedObnoraViewWebCatalogcredits) As Integer Implements IUserDefinedObnoraViewWebCatalogcredites.Add
            MyBase.Add(CType(Item, IBusinessObject))
            ' Appending puts the new item last, so Count - 1 is its index.
            Return Count - 1
        End Function

        ''' <summary>
        ''' Add a new business object to this collection
        ''' </summary>
        Public Overridable Function AddNew() As IUserDefinedObnoraViewWebCatalogcredits Implements IUserDefinedObnoraViewWebCatalogcredites.AddNew
            ' Creates, appends and returns the new credit through the typed indexer.
            Return Me(Add(CreateNew()))
        End Function

        ''' <summary>
        ''' Creates a new course credit business object
        ''' </summary>
        Public Function CreateNew() As IUserDefinedObnoraViewWebCatalogcredits Implements IUserDefinedObnoraViewWebCatalogcredites.CreateNew
            ' CType throws if the created object does not implement
            ' IUserDefinedObnoraViewWebCatalogcredits.
            Return CType(MyBase.BaseCreateNew(), IUserDefinedObnoraViewWebCatalogcredits)
        End Function

        ''' <summary>
        ''' Removes an item from this collection.
        ''' </summary>
        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewWebCatalogcredits) Implements IUserDefinedObnoraViewWebCatalogcredites.Remove
            ' Casting to IBusinessObject calls the base Remove instead of this overload.
            MyBase.Remove(CType(Item, IBusinessObject))
        End Sub

        Protected Overrides Sub InitializeSchema()
            Dim courseCodeProperty As StringValuePropertyInfo
            Dim creditsProperty As DecimalValuePropertyInfo
            Dim creditTypeCodeProperty, creditTypeDescriptionProperty As StringValuePropertyInfo
            ' Builds the single schema for the credits view, named after the list interface.
            Dim schema As ISchema = New Schema()
            schema.Name = _ListInterface.FullName
            schema.ItemCaption = "USR_OBNORA_VW_WEB_CatalogCredits"
            schema.TableName = "USR_OBNORA_VW_WEB_CatalogCredits"
            schema.DatabaseObjectType = CType(1, DatabaseObjectTypeEnum)

            courseCodeProperty = New StringValuePropertyInfo()
            ' CourseCode is the first part of a two-column key (KeyPosition 1) and allows up to 24
            ' characters.
            With courseCodeProperty
                .Name = "CourseCode"
                .ColumnName = "COURSE_CODE"
                .Type = GetType(String)
                .PropertyType = CType(0, PropertyTypeEnum)
                .Caption = "Course Code"
                .Description = "Course Code"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 1
                .AccessModifier = CType(1, AccessModifiers)
                .MaxLength = 24
            End With
            CType(schema, IPropertyInfoList).Add(CType(courseCodeProperty, IPropertyInfo))

            creditTypeCodeProperty = New StringValuePropertyInfo()
            ' CreditTypeCode is the second key column (KeyPosition 2); together with CourseCode it
            ' identifies one credit row, which is also the pair that the typed Fill filters on.
            With creditTypeCodeProperty
                .Name = "CreditTypeCode"
                .ColumnName = "CREDIT_TYPE_CODE"
                .Type = GetType(String)
                .PropertyType = CType(0, PropertyTypeEnum)
                .Caption = "Credit Type Code"
                .Description = "Credit Type Code"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 2
                .AccessModifier = CType(1, AccessModifiers)
                .MaxLength = 24
            End With
            CType(schema, IPropertyInfoList).Add(CType(creditTypeCodeProperty, IPropertyInfo))

            creditTypeDescriptionProperty = New StringValuePropertyInfo()
            ' Unlike Description in the relationships schema, CreditTypeDescription is required;
            ' it allows 50 characters and is not part of the key.
            With creditTypeDescriptionProperty
                .Name = "CreditTypeDescription"
                .ColumnName = "CREDIT_TYPE_DESCR"
                .Type = GetType(String)
                .PropertyType = CType(0, PropertyTypeEnum)
                .Caption = "Credit Type Descr"
                .Description = "Credit Type Descr"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CType(1, AccessModifiers)
                .MaxLength = 50
            End With
            CType(schema, IPropertyInfoList).Add(CType(creditTypeDescriptionProperty, IPropertyInfo))

            creditsProperty = New DecimalValuePropertyInfo()
            ' Credits is a required Decimal that defaults to 0 and is limited to plus or minus
            ' 99,999,999.99, which is eight whole digits and two decimal places.
            With creditsProperty
                .Name = "Credits"
                .ColumnName = "CREDITS"
                .Type = GetType(Decimal)
                .PropertyType = CType(0, PropertyTypeEnum)
                .Caption = "Credits"
                .Description = "Credits"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = CType(1, AccessModifiers)
                .DefaultValue = 0
                .MinValue = -99999999.99D
                .MaxValue = 99999999.99D
            End With
            CType(schema, IPropertyInfoList).Add(CType(creditsProperty, IPropertyInfo))

            ' The schema is registered once all four properties have been added.
            Schemas.Add(schema)
        End Sub

        ''' <summary>
        ''' Gives descriptors for the credit item type, using its own Shared PropertyDescriptors
        ''' method if it has one and TypeDescriptor reflection if not.
        ''' </summary>
        Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
            Dim descriptorsMethod As MethodInfo
            Dim itemType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedObnoraViewWebCatalogcredits))
            descriptorsMethod = itemType.GetMethod("PropertyDescriptors", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.FlattenHierarchy)
            If descriptorsMethod Is Nothing Then
                Return TypeDescriptor.GetProperties(itemType)
            Else
                Return CType(descriptorsMethod.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
            End If
        End Function

#End Region
    End Class
#End Region

#Region "          UserDefinedObnoraViewWebCatalogcredits             "
    ''' <summary>
    ''' Business object for the user defined table USR_OBNORA_VW_WEB_CATALOGCREDITS
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedObnoraViewWebCatalogcredits
        Inherits BusinessObject
        Implements IUserDefinedObnoraViewWebCatalogcredits

        ''' <summary>
        ''' Parameterless constructor that leaves setup to the base class.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            ' Passing Nothing as a typed DataRow selects the base constructor that takes a
            ' container and a row, leaving the item with no row.
            MyBase.New(Container, DirectCast(Nothing, DataRow))
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            ' Binds the item to its collection and an existing data row.
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            ' Creates the item from a schema directly.
            MyBase.New(Schema)
        End Sub

        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' Serialization constructor that passes everything to the base class.
            MyBase.New(info, context)
        End Sub

#Region "          Properties         "
        ''' <summary>
        '''Course code
        ''' </summary>
        Public Overridable ReadOnly Property CourseCode() As String Implements IUserDefinedObnoraViewWebCatalogcredits.CourseCode
            Get
                ' The key "CourseCode" must match the schema property Name, not the column
                ' COURSE_CODE.
                Return CStr(Getter("CourseCode"))
            End Get
        End Property

        ''' <summary>
        '''Credit type code
        ''' </summary>
        Public Overridable ReadOnly Property CreditTypeCode() As String Implements IUserDefinedObnoraViewWebCatalogcredits.CreditTypeCode
            Get
                ' Reads the second key column through its schema Name.
                Return CStr(Getter("CreditTypeCode"))
            End Get
        End Property

        ''' <summary>
        '''Credit type description
        ''' </summary>
        Public Overridable ReadOnly Property CreditTypeDescription() As String Implements IUserDefinedObnoraViewWebCatalogcredits.CreditTypeDescription
            Get
                ' Reads the credit type description held in the CREDIT_TYPE_DESCR column.
                Return CStr(Getter("CreditTypeDescription"))
            End Get
        End Property

        ''' <summary>
        '''Course credits
        ''' </summary>
        Public Overridable ReadOnly Property Credits() As Decimal Implements IUserDefinedObnoraViewWebCatalogcredits.Credits
            Get
                ' CDec converts the stored credits value to Decimal, within the schema's range of
                ' plus or minus 99,999,999.99.
                Return CDec(Getter("Credits"))
            End Get
        End Property
#End Region
    End Class
#End Region

End Namespace
