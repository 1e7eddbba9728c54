' Defines a typed collection of user-defined hierarchy view items. Each item pairs an Organization
' master/sub customer id and label name with the same fields for an ImmedParent and a Parent, plus
' audit, concurrency and flag columns. InitializeClass records the list and item interfaces and
' asks the application for the concrete type bound to each. InitializeSchema then builds the one
' schema that maps item properties onto columns of the USR_HIERARCHY_VW view, and it names that
' schema after the list interface. Callers add items through AddNew, which chains CreateNew and
' Add and reads the result back through the bounds-checked indexer.
Imports CALNENIX.API.Core
Imports System.ComponentModel

Namespace UserDefinedInfo
    ''' <summary>
    ''' Serializable pairs with the (info, context) constructor below, so a list can be rebuilt by
    ''' .NET serialization.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedHierarchyViewList
        Inherits BusinessObjectCollection
        Implements IUserDefinedHierarchyViewList

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Scopes the list to an organization and organization unit, passing both values unchanged
        ''' to the base.
        ''' </summary>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        ''' <summary>
        ''' Names the list and attaches it to a parent business object, handing both to the base.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        ''' <summary>
        ''' This is the deserialization constructor, called by .NET serialization to rebuild a list.
        ''' All restoring of state is left to the base.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

        ''' <summary>
        ''' Sets the list's name, namespace and the four interface/type fields that InitializeSchema
        ''' and item creation read later.
        ''' </summary>
        Protected Overrides Sub InitializeClass()
            ' Only an empty name gets the default, so a name already set is kept. Name is expected
            ' to be non-Nothing, since Length is read directly.
            If Name.Length = 0 Then
                Name = "UserDefinedHierarchyViewList"
            End If
            CALNENIXNamespace = Global.CALNENIX.Enumerations.NamespaceEnum.User_UserDefinedInfo
            _ListInterface = GetType(IUserDefinedHierarchyViewList)
            ' _ListType and _ItemType are whatever concrete types the application registers for
            ' the two interfaces. The items this list creates follow that registration rather than
            ' a fixed class.
            _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedHierarchyView)
            _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
        End Sub
        ''' <summary>
        ''' Out-of-range indexes return Nothing instead of throwing. With 3 items, indexes 0 to 2
        ''' return items, while -1 or 3 return Nothing. And evaluates both comparisons, which is
        ''' harmless here because neither has side effects.
        ''' </summary>
        Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedHierarchyView Implements IUserDefinedHierarchyViewList.Item
            Get
                If nIndex >= 0 And nIndex < Items.Count Then
                    Return DirectCast(MyBase.Item(nIndex), IUserDefinedHierarchyView)
                Else
                    Return Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' Returns Count - 1 after the base add, which is the last position. On a list of 2 items,
        ''' the new item's index comes back as 2. AddNew relies on that being where the item went.
        ''' </summary>
        Public Overridable Overloads Function Add(ByVal Item As IUserDefinedHierarchyView) As Integer Implements IUserDefinedHierarchyViewList.Add
            MyBase.Add(Item)
            Return Count - 1
        End Function

        ''' <summary>
        ''' Creates a stamped item, appends it, and returns the item found at the index Add reports.
        ''' </summary>
        Public Overridable Function AddNew() As IUserDefinedHierarchyView Implements IUserDefinedHierarchyViewList.AddNew
            Return Item(Add(CreateNew()))
        End Function

        ''' <summary>
        ''' The item is not added to the list, so callers who want it stored use AddNew or pass it
        ''' to Add.
        ''' </summary>
        Public Overloads Function CreateNew() As IUserDefinedHierarchyView Implements IUserDefinedHierarchyViewList.CreateNew
            ' The base factory must yield an object implementing IUserDefinedHierarchyView.
            ' Otherwise DirectCast throws InvalidCastException.
            Dim oItem As IUserDefinedHierarchyView = DirectCast(MyBase.BaseCreateNew(), IUserDefinedHierarchyView)
            ' Stamps AddedOn with the clock at each call, so every new item carries its own
            ' creation time whatever default the schema holds.
            oItem.AddedOn = Date.Now
            Return oItem
        End Function

        ''' <summary>
        ''' Typed wrapper that lets callers remove by the item interface. Matching the item is left
        ''' to the base.
        ''' </summary>
        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedHierarchyView) Implements IUserDefinedHierarchyViewList.Remove
            MyBase.Remove(Item)
        End Sub

        ''' <summary>
        ''' Builds one schema with 17 property mappings and registers it in Schemas. Every mapping
        ''' has KeyPosition 0 and Unicode False. The schema's Name comes from _ListInterface, so
        ''' InitializeClass must have run first, or FullName would be read on Nothing.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            Dim oSchema As ISchema
            Dim oProp As IPropertyInfo
            oSchema = New Schema
            oSchema.Name = _ListInterface.FullName
            oSchema.ItemCaption = "Hierarchy View"
            oSchema.TableName = "USR_HIERARCHY_VW"
            ' The schema is declared as a database view rather than a table.
            oSchema.DatabaseObjectType = DatabaseObjectTypeEnum.View

            oProp = New StringValuePropertyInfo()
            With DirectCast(oProp, StringValuePropertyInfo)
                .Name = "OrganizationMasterCustomerId"
                .ColumnName = "ORG_MASTER_CUSTOMER_ID"
                .Type = GetType(System.String)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Org Master Customer Id"
                .Description = "Org Master Customer Id"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Private
                ' MaxLength 12 is shared by the three master customer id columns, so the
                ' Organization, ImmedParent and Parent ids keep the same width.
                .MaxLength = 12
            End With
            oSchema.Add(oProp)
            oProp = New IntegerValuePropertyInfo()
            With DirectCast(oProp, IntegerValuePropertyInfo)
                .Name = "OrganizationSubcustomerId"
                .ColumnName = "ORG_SUB_CUSTOMER_ID"
                .Type = GetType(System.Int32)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Org Sub Customer Id"
                .Description = "Org Sub Customer Id"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Private
                ' Sub customer ids default to 0 and are bounded from 0 through 999. The
                ' ImmedParent and Parent sub customer ids below use the same range, so a value of
                ' 1000 falls outside it.
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999
            End With
            oSchema.Add(oProp)
            oProp = New StringValuePropertyInfo()
            With DirectCast(oProp, StringValuePropertyInfo)
                .Name = "OrganizationLabelName"
                .ColumnName = "ORG_LABEL_NAME"
                .Type = GetType(System.String)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Org Label Name"
                .Description = "Org Label Name"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Private
                ' 8000 is the widest MaxLength in this schema. It is shared by the three label
                ' name columns.
                .MaxLength = 8000
            End With
            oSchema.Add(oProp)
            oProp = New StringValuePropertyInfo()
            With DirectCast(oProp, StringValuePropertyInfo)
                ' The ImmedParent fields repeat the Organization trio column for column: master id
                ' of 12, sub id of 0 to 999, and label name of 8000.
                .Name = "ImmedParentMasterCustomerId"
                .ColumnName = "IMMED_PARENT_MASTER_CUSTOMER_ID"
                .Type = GetType(System.String)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Immed Parent Master Customer Id"
                .Description = "Immed Parent Master Customer Id"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Private
                .MaxLength = 12
            End With
            oSchema.Add(oProp)
            oProp = New IntegerValuePropertyInfo()
            With DirectCast(oProp, IntegerValuePropertyInfo)
                .Name = "ImmedParentSubcustomerId"
                .ColumnName = "IMMED_PARENT_SUB_CUSTOMER_ID"
                .Type = GetType(System.Int32)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Immed Parent Sub Customer Id"
                .Description = "Immed Parent Sub Customer Id"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Private
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999
            End With
            oSchema.Add(oProp)
            oProp = New StringValuePropertyInfo()
            With DirectCast(oProp, StringValuePropertyInfo)
                .Name = "ImmedParentLabelName"
                .ColumnName = "IMMED_PARENT_LABEL_NAME"
                .Type = GetType(System.String)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Immed Parent Label Name"
                .Description = "Immed Parent Label Name"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Private
                .MaxLength = 8000
            End With
            oSchema.Add(oProp)
            oProp = New StringValuePropertyInfo()
            With DirectCast(oProp, StringValuePropertyInfo)
                ' The Parent fields repeat the same trio once more, with the PARENT_ column
                ' prefix.
                .Name = "ParentMasterCustomerId"
                .ColumnName = "PARENT_MASTER_CUSTOMER_ID"
                .Type = GetType(System.String)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Parent Master Customer Id"
                .Description = "Parent Master Customer Id"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Private
                .MaxLength = 12
            End With
            oSchema.Add(oProp)
            oProp = New IntegerValuePropertyInfo()
            With DirectCast(oProp, IntegerValuePropertyInfo)
                .Name = "ParentSubcustomerId"
                .ColumnName = "PARENT_SUB_CUSTOMER_ID"
                .Type = GetType(System.Int32)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Parent Sub Customer Id"
                .Description = "Parent Sub Customer Id"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Private
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999
            End With
            oSchema.Add(oProp)
            oProp = New StringValuePropertyInfo()
            With DirectCast(oProp, StringValuePropertyInfo)
                .Name = "ParentLabelName"
                .ColumnName = "PARENT_LABEL_NAME"
                .Type = GetType(System.String)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Parent Label Name"
                .Description = "Parent Label Name"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Private
                .MaxLength = 8000
            End With
            oSchema.Add(oProp)
            oProp = New StringValuePropertyInfo()
            With DirectCast(oProp, StringValuePropertyInfo)
                .Name = "AddedBy"
                .ColumnName = "ADDOPER"
                .Type = GetType(System.String)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                ' AddedBy is one of three required properties, along with AddedOn and
                ' ConcurrencyId. All other properties have IsRequired False.
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Private
                ' AddedBy and ChangedBy both allow 20 characters.
                .MaxLength = 20
            End With
            oSchema.Add(oProp)
            oProp = New DateValuePropertyInfo()
            With DirectCast(oProp, DateValuePropertyInfo)
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(System.DateTime)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Private
                ' Date.Now is read once, when this schema is built, so CreateNew sets AddedOn to the
                ' time each record is created.
                .DefaultValue = Date.Now
            End With
            oSchema.Add(oProp)
            ' ChangedBy and ChangedOn map to MODOPER and MODDATE and stay optional, unlike their
            ' Added counterparts.
            oProp = New StringValuePropertyInfo()
            With DirectCast(oProp, StringValuePropertyInfo)
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(System.String)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Private
                .MaxLength = 20
            End With
            oSchema.Add(oProp)
            oProp = New DateValuePropertyInfo()
            With DirectCast(oProp, DateValuePropertyInfo)
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(System.DateTime)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                ' ChangedOn is the only date property here with no DefaultValue.
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Private
            End With
            oSchema.Add(oProp)
            ' ConcurrencyId is the only Int64 property, and it uses LongValuePropertyInfo to
            ' match.
            oProp = New LongValuePropertyInfo()
            With DirectCast(oProp, LongValuePropertyInfo)
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(System.Int64)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Private
                .DefaultValue = 0
                .MinValue = 0
                ' 999999999999 exceeds Int32's 2147483647, so it needs the Int64 type declared
                ' above. The range is 0 to 999999999999, with a default of 0.
                .MaxValue = 999999999999
            End With
            oSchema.Add(oProp)
            oProp = New BooleanValuePropertyInfo()
            With DirectCast(oProp, BooleanValuePropertyInfo)
                .Name = "NonmemberSubscription"
                .ColumnName = "NONMEMBER_SUB"
                .Type = GetType(System.Boolean)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Nonmember Sub"
                .Description = "Nonmember Sub"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Private
                ' Both boolean flags default to False and are optional.
                .DefaultValue = False
            End With
            oSchema.Add(oProp)
            oProp = New BooleanValuePropertyInfo()
            With DirectCast(oProp, BooleanValuePropertyInfo)
                .Name = "NonmemberLoc"
                .ColumnName = "NONMEMBER_LOC"
                .Type = GetType(System.Boolean)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Nonmember Loc"
                .Description = "Nonmember Loc"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Private
                .DefaultValue = False
            End With
            oSchema.Add(oProp)
            oProp = New StringValuePropertyInfo()
            With DirectCast(oProp, StringValuePropertyInfo)
                .Name = "CustomerClass"
                .ColumnName = "CUSTOMER_CLASS"
                .Type = GetType(System.String)
                .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Normal
                .Caption = "Customer Class"
                .Description = "Customer Class"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Private
                ' CustomerClass allows 24 characters, more than the ids but far less than the
                ' label names.
                .MaxLength = 24
            End With
            oSchema.Add(oProp)
            ' The schema is added to Schemas once all 17 properties are in place.
            Schemas.Add(oSchema)
        End Sub
        ''' <summary>
        ''' Shared, so binding code can get the item's property descriptors with no list instance.
        ''' It resolves the item type the same way InitializeClass does.
        ''' </summary>
        Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
            Dim oType As Type
            Dim oMethod As System.Reflection.MethodInfo
            oType = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedHierarchyView))
            ' FlattenHierarchy lets the lookup find a public static PropertyDescriptors method
            ' declared on the item type or on any of its base classes.
            oMethod = oType.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.FlattenHierarchy)
            ' With no such method, falls back to TypeDescriptor.GetProperties, which reports the
            ' properties of the resolved item type.
            If oMethod Is Nothing Then
                Return TypeDescriptor.GetProperties(oType)
            Else
                ' Invoke gets Nothing as the target because the method is static, and it is called
                ' with no arguments. The result is cast, so a method returning another type throws
                ' InvalidCastException.
                Return DirectCast(oMethod.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
            End If
        End Function
    End Class
End Namespace
