' Defines a serializable collection of user-defined change component business objects, stored in
' the USR_CM_COMPONENT table and keyed by ChangeId then ComponentId. InitializeClass gives the
' collection a default name and resolves the concrete list and item types from their interfaces
' through [Global].App. InitializeSchema relies on those fields, because it names the schema after
' _ListInterface. It then maps each item property to its column, type, limits and code lookup.
' Fill narrows the base filter to one change and component before loading, and AddNew chains
' CreateNew, Add and Item so that a new item is created, stamped and appended in one call. The
' shared PropertyDescriptors describes the resolved item type for binding.
Option Explicit On

Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

#Region "User Defined Change Component System Collection"

Namespace UserDefinedInfo

    ''' <summary>
    ''' Serializable, paired with the SerializationInfo constructor below, lets the collection be
    ''' rebuilt through the base class when it is deserialized.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedCmComponents
        Inherits BusinessObjectCollection
        Implements IUserDefinedCmComponents

#Region "Constructors"
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Scopes the collection to an organization and organization unit; both ids go unchanged to
        ''' the base constructor.
        ''' </summary>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        ''' <summary>
        ''' Creates a named child collection under a parent object; InitializeClass fills in the
        ''' default name only when Name is empty, so a name given here is kept.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        ''' <summary>
        ''' Deserialization constructor required by Serializable; all restoring of state is left to
        ''' the base class.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region

#Region " InitializeClass "
        ''' <summary>
        ''' Sets the identity of the collection: its name, the User namespace, and the interface and
        ''' concrete types of the list and its items.
        ''' </summary>
        Protected Overrides Sub InitializeClass()
            If Me.Name.Length = 0 Then Me.Name = "UserDefinedCmComponents"
            Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.User
            _ListInterface = GetType(IUserDefinedCmComponents)
            ' The concrete types are looked up at run time from the interfaces, so the classes
            ' behind IUserDefinedCmComponents and IUserDefinedCmComponent are whatever
            ' [Global].App maps them to.
            _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedCmComponent)
            _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
        End Sub

    ''' <summary>
    ''' Shadows the base Item with a typed version that returns Nothing for an index out of range
    ''' instead of raising an error: with three items, indexes 0 to 2 return items, while 3 or -1
    ''' return Nothing.
    ''' </summary>
    Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCmComponent Implements IUserDefinedCmComponents.Item
      Get
        If nIndex >= 0 And nIndex < Me.Items.Count Then
          Return DirectCast(MyBase.Item(nIndex), IUserDefinedCmComponent)
        Else
          Return Nothing
        End If
      End Get
    End Property

    ''' <summary>
    ''' Loads the rows for one change and component pair. Reset runs first, so conditions from an
    ''' earlier Fill do not pile up with the new ones.
    ''' </summary>
    Public Overridable Overloads Sub Fill(ByVal ChangeId As Long, ByVal ComponentId As Long) Implements IUserDefinedCmComponents.Fill
      Filter.Reset()
      ' The filter takes string values, so the numbers are converted: ChangeId 42 becomes "42".
      Filter.Add("ChangeId", CStr(ChangeId))
      Filter.Add("ComponentId", CStr(ComponentId))
      ' The parameterless base Fill then loads using the filter built above.
      Fill()
    End Sub

    ''' <summary>
    ''' Returns the new item's index as Count - 1, which assumes the base Add appends at the end.
    ''' With two items already present, Count becomes 3 and 2 is returned; AddNew uses this index to
    ''' read the item back.
    ''' </summary>
    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedCmComponent) As Integer Implements IUserDefinedCmComponents.Add
      MyBase.Add(DirectCast(Item, IBusinessObject))
      Return Me.Count - 1
    End Function

    Public Overridable Overloads Function AddNew() As IUserDefinedCmComponent Implements IUserDefinedCmComponents.AddNew
      ' CreateNew builds and stamps the item, Add appends it and returns its index, and Item
      ' fetches it again as IUserDefinedCmComponent.
      Return Me.Item(Me.Add(Me.CreateNew()))
    End Function

    ''' <summary>
    ''' Shadows the base CreateNew so that the item is typed and AddedOn is set. The object itself
    ''' comes from BaseCreateNew, and it is not yet in the collection.
    ''' </summary>
    Public Shadows Function CreateNew() As IUserDefinedCmComponent Implements IUserDefinedCmComponents.CreateNew
      Dim NewItem As IUserDefinedCmComponent = DirectCast(MyBase.BaseCreateNew(), IUserDefinedCmComponent)
      ' Stamps the creation time of each item. The AddedOn schema default is Date.Now read once
      ' when the schema was built, so that value alone would be the same old time for every item.
      NewItem.AddedOn = Date.Now
      Return NewItem
    End Function

    ''' <summary>
    ''' Typed wrapper that casts to IBusinessObject so the base Remove overload is chosen.
    ''' </summary>
    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedCmComponent) Implements IUserDefinedCmComponents.Remove
      MyBase.Remove(DirectCast(Item, IBusinessObject))
    End Sub
#End Region

#Region "Schema"
        ''' <summary>
        ''' Builds the single schema for this collection: one property descriptor per column, each
        ''' added to the schema in turn, and the schema is then registered in Schemas at the end.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            Dim ActiveFlagProperty As BooleanValuePropertyInfo
            Dim AddedByProperty As StringValuePropertyInfo
            Dim AddedOnProperty As DateValuePropertyInfo
            Dim ChangedByProperty As StringValuePropertyInfo
            Dim ChangedOnProperty As DateValuePropertyInfo
            Dim ChangeIdProperty As LongValuePropertyInfo
            Dim ChangeProperty As StringValuePropertyInfo
            Dim ChangeTypeProperty As CodePropertyInfo
            Dim ComponentIdProperty As LongValuePropertyInfo
            Dim ComponentNameProperty As StringValuePropertyInfo
            Dim ComponentSystemProperty As CodePropertyInfo, ComponentTypeProperty As CodePropertyInfo
            Dim ConcurrencyIdProperty As LongValuePropertyInfo
            Dim DevFlagProperty As BooleanValuePropertyInfo
            Dim schema As ISchema = New Schema
            ' Needs _ListInterface, which InitializeClass sets, so InitializeClass must have run
            ' before this point.
            schema.Name = _ListInterface.FullName
      schema.ItemCaption = "Change Component"
            schema.TableName = "USR_CM_COMPONENT"
            schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table
            Dim ProdFlagProperty As BooleanValuePropertyInfo
            Dim RelatedObjectNameProperty As StringValuePropertyInfo
            Dim TestFlagProperty As BooleanValuePropertyInfo

            ChangeIdProperty = New LongValuePropertyInfo
            With ChangeIdProperty
                .Name = "ChangeId"
                .ColumnName = "CHANGE_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Change Id"
                .Description = "Change Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' Key position 1. Together with ComponentId at position 2 this forms the composite
                ' key; every other property uses 0, meaning it is not part of the key.
                .KeyPosition = 1
                .AccessModifier = AccessModifiers.Read
                ' Not auto-numbered, so callers set it to the existing parent change. The default 0
                ' stands until a number is assigned.
                .IsAutoNumbered = False
                .DefaultValue = 0
                .MinValue = 0
                ' Ids, like ConcurrencyId below, are limited to the range 0 to 999999999999.
                .MaxValue = 999999999999
            End With
            schema.Add(ChangeIdProperty)

            ComponentIdProperty = New LongValuePropertyInfo
            With ComponentIdProperty
                .Name = "ComponentId"
                .ColumnName = "COMPONENT_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Component Id"
                .Description = "Component Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 2
                .AccessModifier = AccessModifiers.Read
                ' Unlike ChangeId, ComponentId is marked as auto-numbered, so callers are not
                ' expected to supply it.
                .IsAutoNumbered = True
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            schema.Add(ComponentIdProperty)
            ComponentTypeProperty = New CodePropertyInfo
            With ComponentTypeProperty
                .Name = "ComponentType"
        .ColumnName = "COMPONENT_TYPE"
                ' A subcode looked up under the same subsystem and type as ComponentSystem. Its
                ' Code parameter carries the COMPONENT_SYSTEM column name with True, while the
                ' other two parameters carry literal values with False.
                .Type = GetType(AppSubcode)
                .PropertyType = PropertyTypeEnum.ValueCode
                .Caption = "Component Type"
                .Description = "Component Type"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
                .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                .Parameters.Add(New CodeParameter("Type", "CM_COMPONENT_TYPE", False))
                .Parameters.Add(New CodeParameter("Code", "COMPONENT_SYSTEM", True))
            End With
            schema.Add(ComponentTypeProperty)

            ComponentNameProperty = New StringValuePropertyInfo
            With ComponentNameProperty
                .Name = "ComponentName"
                .ColumnName = "COMPONENT_NAME"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Component Name"
                .Description = "Component Name"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
                ' Component name, change text and related object name all share a limit of 255
                ' characters.
                .MaxLength = 255
            End With
            schema.Add(ComponentNameProperty)

            ChangeProperty = New StringValuePropertyInfo
            With ChangeProperty
                .Name = "Change"
                .ColumnName = "CHANGE"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Change"
                .Description = "Change"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
                .MaxLength = 255
            End With
            schema.Add(ChangeProperty)

            ChangeTypeProperty = New CodePropertyInfo
            With ChangeTypeProperty
                .Name = "ChangeType"
        .ColumnName = "CHANGE_TYPE"
                ' Change type is a plain code taken from its own list, CM_COMP_CHANGE_TYPE, and
                ' not from the component type list.
                .Type = GetType(AppCode)
                .PropertyType = PropertyTypeEnum.ValueCode
                .Caption = "Change Type"
                .Description = "Change Type"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
                .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                .Parameters.Add(New CodeParameter("Type", "CM_COMP_CHANGE_TYPE", False))
            End With
            schema.Add(ChangeTypeProperty)

            AddedByProperty = New StringValuePropertyInfo
            With AddedByProperty
                .Name = "AddedBy"
                ' The audit columns use the ADD/MOD prefixes: ADDOPER and ADDDATE are required,
                ' while MODOPER and MODDATE are optional. User columns hold at most 20 characters.
                .ColumnName = "ADDOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
                .MaxLength = 20
            End With
            schema.Add(AddedByProperty)

            AddedOnProperty = New DateValuePropertyInfo
            With AddedOnProperty
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
                ' Date.Now is read here when the schema is built, not when each row is created;
                ' CreateNew sets the real creation time.
                .DefaultValue = Date.Now
            End With
            schema.Add(AddedOnProperty)

            ChangedByProperty = New StringValuePropertyInfo
            With ChangedByProperty
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
                .MaxLength = 20
            End With
            schema.Add(ChangedByProperty)

            ChangedOnProperty = New DateValuePropertyInfo
            With ChangedOnProperty
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
            End With
            schema.Add(ChangedOnProperty)

            ConcurrencyIdProperty = New LongValuePropertyInfo
            With ConcurrencyIdProperty
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                ' Required, starting at 0 and kept within the same range as the id columns.
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            schema.Add(ConcurrencyIdProperty)

            ComponentSystemProperty = New CodePropertyInfo
            With ComponentSystemProperty
                .Name = "ComponentSystem"
        .ColumnName = "COMPONENT_SYSTEM"
                ' Uses the same Subsystem and Type parameters as ComponentType, but as an AppCode
                ' with no Code parameter.
                .Type = GetType(AppCode)
        .PropertyType = PropertyTypeEnum.ValueCode
                .Caption = "Component System"
                .Description = "Component System"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
                .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                .Parameters.Add(New CodeParameter("Type", "CM_COMPONENT_TYPE", False))
            End With
            schema.Add(ComponentSystemProperty)

            ' The production, test and dev deployment flags are all optional and default to False,
            ' so a new component starts out marked as deployed nowhere.
            ProdFlagProperty = New BooleanValuePropertyInfo
            With ProdFlagProperty
                .Name = "ProdFlag"
                .ColumnName = "PROD_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Deployed to Production"
                .Description = "Deployed to Production"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
                .DefaultValue = False
            End With
            schema.Add(ProdFlagProperty)
            TestFlagProperty = New BooleanValuePropertyInfo
            With TestFlagProperty
                .Name = "TestFlag"
                .ColumnName = "TEST_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Deployed to Test"
                .Description = "Deployed to Test"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
                .DefaultValue = False
            End With
            schema.Add(TestFlagProperty)

            DevFlagProperty = New BooleanValuePropertyInfo
            With DevFlagProperty
                .Name = "DevFlag"
                .ColumnName = "DEV_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Deployed to Dev"
                .Description = "Deployed to Dev"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
                .DefaultValue = False
            End With
            schema.Add(DevFlagProperty)

            ActiveFlagProperty = New BooleanValuePropertyInfo
            With ActiveFlagProperty
                .Name = "ActiveFlag"
                .ColumnName = "ACTIVE_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Active Flag"
                .Description = "Active Flag"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read

                ' ActiveFlag also defaults to False, so a new component is inactive until this
                ' flag is set.
                .DefaultValue = False
            End With
            schema.Add(ActiveFlagProperty)

            RelatedObjectNameProperty = New StringValuePropertyInfo
            With RelatedObjectNameProperty
                .Name = "RelatedObjectName"
                .ColumnName = "RELATED_OBJECT_NAME"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Related Object"
                .Description = "Related Object"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
                .MaxLength = 255
            End With
            schema.Add(RelatedObjectNameProperty)

            ' The schema is registered only after every property has been attached to it.
            Schemas.Add(schema)
        End Sub
#End Region

#Region "Property Descriptors"
        ''' <summary>
        ''' Shared, so it can describe items before any collection exists. It asks the concrete item
        ''' type for its own PropertyDescriptors and falls back to reflection when that type has
        ''' none.
        ''' </summary>
        Public Overloads Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
            Dim ReturnValue As System.ComponentModel.PropertyDescriptorCollection
            Dim method As System.Reflection.MethodInfo
            Dim apiType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedCmComponent))
            ' FlattenHierarchy lets a public shared PropertyDescriptors declared on a base class
            ' of the item type be found as well.
            method = apiType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
            If method Is Nothing Then
                ' No such method exists, so standard TypeDescriptor reflection over the item
                ' type's properties is used.
                ReturnValue = System.ComponentModel.TypeDescriptor.GetProperties(apiType)
            Else
                ' Invoked with no target and no arguments because the method found is shared and
                ' takes no parameters.
                ReturnValue = DirectCast(method.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
            End If
            Return ReturnValue
        End Function

#End Region

    End Class

End Namespace

#End Region
