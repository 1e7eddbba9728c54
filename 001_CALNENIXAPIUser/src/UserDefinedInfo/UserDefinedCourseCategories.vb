' Keeps a typed, serializable list of course-category records that match rows of the
' USR_COURSE_CATEGORY table, built on the shared BusinessObjectCollection base. InitializeClass
' records the list and item interfaces and their resolved types, and InitializeSchema then uses
' them to describe the table columns, the four-part key, the audit fields and a composite child
' list of subcategories. Callers load records through Fill, which sets a filter on the key fields
' before the base class fills the list. Items are made through CreateNew or AddNew, which stamp
' AddedOn and hand back the typed item.
Imports CALNENIX
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations
Imports System.ComponentModel
Imports CALNENIX.Shared

Namespace UserDefinedInfo

    <Global.System.Serializable()> _
    Public Class UserDefinedCourseCategories
        Inherits BusinessObjectCollection
        Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedCourseCategories

        ''' <summary>
        ''' The constructors only forward to the base class; the OrgId/OrgUnitId and
        ''' Name/ParentObject forms let the base record ownership or context before InitializeClass
        ''' runs.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        ''' <summary>
        ''' Needed by the Serializable attribute so the base class can restore its state when the
        ''' collection is deserialized.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub


        ''' <summary>
        ''' Sets the default name only when none was given, so a name passed through the
        ''' Name/ParentObject constructor is kept. InitializeSchema reads _ListInterface.FullName,
        ''' so it depends on this method having set that field first.
        ''' </summary>
        Protected Overrides Sub InitializeClass()
            If Name.Length = 0 Then Name = "UserDefinedCourseCategories"
            Me.CALNENIXNamespace = Enumerations.NamespaceEnum.UserDefinedInfo
            _ListInterface = GetType(IUserDefinedCourseCategories)
            ' _ListType and _ItemType come from App.GetAPITypeForInterface; BaseCreateNew and
            ' PropertyDescriptors rely on the same lookup for the item interface.
            _ListType = App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedCourseCategory)
            _ItemType = App.GetAPITypeForInterface(_ItemInterface)
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCourseCategory Implements IUserDefinedCourseCategories.Item
            Get
                ' An index out of range gives Nothing rather than an exception: with three items,
                ' index 3 or -1 returns Nothing, and indexes 0 to 2 return the stored items cast
                ' to the item interface.
                If nIndex >= 0 And nIndex < Items.Count Then
                    Return CType(MyBase.Item(nIndex), IUserDefinedCourseCategory)
                End If
                Return Nothing
            End Get
        End Property

        Overridable Overloads Sub Fill(ByVal OrganizationId As String, ByVal OrganizationUnitId As String, ByVal CourseCode As String, ByVal CategoryCode As String) Implements IUserDefinedCourseCategories.Fill
            ' Reset clears any criteria from an earlier call so repeated Fill calls don't stack
            ' filters. The filter keys are the schema property names, not the column names.
            Filter.Reset()
            Filter.Add("OrganizationId", OrganizationId)
            Filter.Add("OrganizationUnitId", OrganizationUnitId)
            Filter.Add("CourseCode", CourseCode)
            Filter.Add("CategoryCode", CategoryCode)
            ' The parameterless base Fill runs the load using the filter just built.
            Fill()
        End Sub

        ''' <summary>
        ''' Returns Count - 1 as the new item's index, which relies on the base Add appending to the
        ''' end; AddNew uses that value to read the item back.
        ''' </summary>
        Overridable Shadows Function Add(ByVal Item As IUserDefinedCourseCategory) As Integer Implements IUserDefinedCourseCategories.Add
            MyBase.Add(CType(Item, IBusinessObject))
            Return Count - 1
        End Function

        Overridable Shadows Function AddNew() As IUserDefinedCourseCategory Implements IUserDefinedCourseCategories.AddNew
            ' On an empty list, CreateNew makes the item, Add stores it and returns 0, and Item(0)
            ' returns the same object, now typed and held by the list.
            Return Item(Add(CreateNew))
        End Function

        ''' <summary>
        ''' The item comes from the base factory and is not added to the list; the caller must pass
        ''' it to Add, or use AddNew.
        ''' </summary>
        Public Shadows Function CreateNew() As IUserDefinedCourseCategory Implements IUserDefinedCourseCategories.CreateNew
            Dim oItem As IUserDefinedCourseCategory = CType(BaseCreateNew, IUserDefinedCourseCategory)
            ' Each new item gets its own creation time here, while the schema's DefaultValue for
            ' AddedOn holds the time at which the schema was built.
            oItem.AddedOn = Date.Now
            Return oItem
        End Function

        Overridable Shadows Sub Remove(ByVal Item As IUserDefinedCourseCategory) Implements IUserDefinedCourseCategories.Remove
            MyBase.Remove(CType(Item, IBusinessObject))
        End Sub

        ''' <summary>
        ''' Builds one schema for the table and registers it in Schemas. KeyPosition 1 to 4 gives
        ''' the key order: organization, unit, course, category. KeyPosition 0 marks the audit and
        ''' concurrency fields as non-key.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            Dim oAddedBy As StringValuePropertyInfo
            Dim oAddedOn As DateValuePropertyInfo
            Dim oCategoryCode As CodePropertyInfo
            Dim oChangedBy As StringValuePropertyInfo
            Dim oChangedOn As DateValuePropertyInfo
            Dim oConcurrencyId As LongValuePropertyInfo
            Dim oCourseCode, oOrganizationId, oOrganizationUnitId As StringValuePropertyInfo
            Dim oSchema As ISchema = New Schema
            oSchema.Name = _ListInterface.FullName
            oSchema.ItemCaption = "Course Category"
            oSchema.TableName = "USR_COURSE_CATEGORY"
            oSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table
            oOrganizationId = New StringValuePropertyInfo
            Dim oSubCategories As ListPropertyInfo
            With oOrganizationId
                .Name = "OrganizationId"
                .ColumnName = "ORG_ID"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Org Id"
                .Description = "Org Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 1
                .AccessModifier = AccessModifiers.Private
                ' Both organization id columns allow up to 8000 characters, while CourseCode is
                ' limited to 24.
                .MaxLength = 8000
            End With
            oSchema.Add(oOrganizationId)
            oOrganizationUnitId = New StringValuePropertyInfo
            With oOrganizationUnitId
                .Name = "OrganizationUnitId"
                .ColumnName = "ORG_UNIT_ID"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Org Unit Id"
                .Description = "Org Unit Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 2
                .AccessModifier = AccessModifiers.Private
                .MaxLength = 8000
            End With
            oSchema.Add(oOrganizationUnitId)
            oCourseCode = New StringValuePropertyInfo
            With oCourseCode
                .Name = "CourseCode"
                .ColumnName = "COURSE_CODE"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Course Code"
                .Description = "Course Code"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 3
                .AccessModifier = AccessModifiers.Private
                .MaxLength = 24
            End With
            oSchema.Add(oCourseCode)
            ' CategoryCode is a code property typed as Core.AppCode rather than a plain string,
            ' and its two parameters set the Subsystem and Type used to look up its codes.
            oCategoryCode = New CodePropertyInfo
            With oCategoryCode
                .Name = "CategoryCode"
                .ColumnName = "CATEGORY_CODE"
                .Type = GetType(Core.AppCode)
                .PropertyType = PropertyTypeEnum.CodeProperty
                .Caption = "Category Code"
                .Description = "Category Code"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 4
                .AccessModifier = AccessModifiers.Private
                .Parameters.Add(New CodeParameter("Subsystem", "ORD", False))
                .Parameters.Add(New CodeParameter("Type", "PRODUCT_CATEGORY", False))
            End With
            oSchema.Add(oCategoryCode)

            'Concurrency Fields
            oAddedBy = New StringValuePropertyInfo
            With oAddedBy
                .Name = "AddedBy"
                .ColumnName = "ADDOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                .MaxLength = 20
            End With
            oSchema.Add(oAddedBy)
            oAddedOn = New DateValuePropertyInfo
            With oAddedOn
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                ' Date.Now is read once, when this method runs, so every item that uses this
                ' default gets that same time.
                .DefaultValue = Date.Now
            End With
            oSchema.Add(oAddedOn)
            oChangedBy = New StringValuePropertyInfo
            With oChangedBy
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                .MaxLength = 20
            End With
            oSchema.Add(oChangedBy)
            oChangedOn = New DateValuePropertyInfo
            With oChangedOn
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
            End With
            oSchema.Add(oChangedOn)
            ' ConcurrencyId starts at 0 and must stay within the given MinValue and MaxValue
            ' range.
            oConcurrencyId = New LongValuePropertyInfo
            With oConcurrencyId
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.DataProperty
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Private
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            oSchema.Add(oConcurrencyId)
            ' Declares a child collection of subcategories. It is composite, so the children
            ' belong to the category. Each of the four key fields is copied from parent to child,
            ' so a subcategory always carries its parent's full key. MinOccurs and MaxOccurs are
            ' both 0.
            oSubCategories = New ListPropertyInfo
            With oSubCategories
                .Name = "UserDefinedCourseSubCategories"
                .Type = GetType(IUserDefinedCourseSubCategories)
                .PropertyType = PropertyTypeEnum.ContainerProperty
                .IsValueType = False
                .Relationship.TargetCollectionInterface = GetType(IUserDefinedCourseSubCategories)
                .Relationship.MinOccurs = 0
                .Relationship.MaxOccurs = 0
                .Relationship.Add(New RelationshipPair("OrganizationId", "OrganizationId", True, ValuePropogationFlags.ParentToChild))
                .Relationship.Add(New RelationshipPair("OrganizationUnitId", "OrganizationUnitId", True, ValuePropogationFlags.ParentToChild))
                .Relationship.Add(New RelationshipPair("CourseCode", "CourseCode", True, ValuePropogationFlags.ParentToChild))
                .Relationship.Add(New RelationshipPair("CategoryCode", "CategoryCode", True, ValuePropogationFlags.ParentToChild))
                .Relationship.RelationshipType = RelationshipTypeEnum.Composite
                .AccessModifier = AccessModifiers.Private
            End With
            oSchema.Add(oSubCategories)
            ' The schema is only registered here, after every property has been added, so nothing
            ' outside this method sees it partly built.
            Schemas.Add(oSchema)
        End Sub

        ''' <summary>
        ''' Looks for a public static PropertyDescriptors method on the resolved item type;
        ''' FlattenHierarchy also finds one inherited from a base class. If one is found it is
        ''' invoked with no instance and no arguments, and its result is returned. Otherwise the
        ''' method falls back to the standard TypeDescriptor properties of that type.
        ''' </summary>
        Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
            Dim oMethod As System.Reflection.MethodInfo
            Dim oType As System.Type = App.GetAPITypeForInterface(GetType(IUserDefinedCourseCategory))
            oMethod = oType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
            If oMethod Is Nothing Then Return TypeDescriptor.GetProperties(oType) Else Return CType(oMethod.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
        End Function

    End Class
End Namespace
