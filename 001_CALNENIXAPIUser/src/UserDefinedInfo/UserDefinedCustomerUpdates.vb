' Defines a typed collection of customer update records in the user namespace, built on the
' framework's BusinessObjectCollection. InitializeClass resolves the concrete list and item
' classes from their interfaces. InitializeSchema maps each record to the USR_CUS_UPDATE table: a
' three-part key, audit columns, a coded change type and six child collections joined on that key.
' Callers load rows by key with Fill, or build rows through AddNew, which creates an item, stamps
' AddedOn, appends it and returns the appended element. The shared PropertyDescriptors gives the
' item type's bindable properties without needing an instance.
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo
''' <summary>
''' Serializable lets .NET serialization write instances, and the constructor taking
''' SerializationInfo supplies the matching rebuild path.
''' </summary>
<Serializable()> _
Public Class UserDefinedCustomerUpdates
    Inherits Core.BusinessObjectCollection
    Implements IUserDefinedCustomerUpdates

    ''' <summary>
    ''' Scopes the collection to an organization and unit by passing both ids to the base class.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' Has no body, but VB still runs the base class's parameterless constructor first.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Used when the collection hangs off a parent object under a given name. InitializeClass only
    ''' sets the default name when Name is empty, so a name passed here is kept.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    ''' <summary>
    ''' Has the deserialization signature that .NET serialization calls with the stored info and
    ''' context, and forwards both unchanged to the base class.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    ''' <summary>
    ''' Sets the naming, the namespace and the four type fields the base collection works with. The
    ''' list and item classes are looked up from their interfaces through GetAPITypeForInterface
    ''' rather than named directly, so the class the application maps to each interface is the one
    ''' that gets used.
    ''' </summary>
    Protected Overrides Sub InitializeClass()

        ' Set the name
        If Me.Name.Length = 0 Then Me.Name = "UserDefinedCustomerUpdates"

        ' Identify the namespace
        CALNENIXNamespace = NamespaceEnum.User

        ' Set the list type
        _ListInterface = GetType(IUserDefinedCustomerUpdates)
        ' _ListInterface must be assigned before this lookup because it is the key passed in; the
        ' same holds for _ItemInterface below.
        _ListType = CALNENIX.Global.App.GetAPITypeForInterface(_ListInterface)

        ' Set the item type
        _ItemInterface = GetType(IUserDefinedCustomerUpdate)
        _ItemType = CALNENIX.Global.App.GetAPITypeForInterface(_ItemInterface)


    End Sub

    ' Indexer
    Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCustomerUpdate Implements IUserDefinedCustomerUpdates.Item
        Get
            ' Both bounds are checked, so any index outside 0 to Count - 1 yields Nothing instead
            ' of an exception. With three items, indexes 0, 1 and 2 return items, while -1 and 3
            ' return Nothing. And evaluates both comparisons, which does no harm here because
            ' neither has side effects.
            If (nIndex >= 0) And (nIndex < Items.Count) Then
                ' The base indexer returns the base object type, so the result is cast to the item
                ' interface.
                Return CType(MyBase.Item(nIndex), IUserDefinedCustomerUpdate)
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Loads the records matching one full key. The filter is reset first, then the three key
    ''' values are added as strings under their property names, and the inherited parameterless Fill
    ''' runs with that filter.
    ''' </summary>
    Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal ChangeId As Long) Implements IUserDefinedCustomerUpdates.Fill
        Filter.Reset()
        Filter.Add("MasterCustomerId", MasterCustomerId)
        ' Numeric keys go in as text through CStr, so SubcustomerId 5 and ChangeId 1200 become "5"
        ' and "1200".
        Filter.Add("SubcustomerId", CStr(SubcustomerId))
        Filter.Add("ChangeId", CStr(ChangeId))

        ' Resolves to the inherited parameterless overload, not to this three-argument one.
        Fill()
    End Sub

    ''' <summary>
    ''' Returns Count - 1 after the base Add as the new item's index. Going from two items to three
    ''' gives 2, which AddNew passes straight to the indexer.
    ''' </summary>
    Public Overridable Function Add(ByVal Item As IUserDefinedCustomerUpdate) As Integer Implements IUserDefinedCustomerUpdates.Add
        MyBase.Add(CType(Item, IBusinessObject))
        Return Me.Count - 1
    End Function

    ''' <summary>
    ''' The order matters. CreateNew builds and stamps the item, Add appends it and returns its
    ''' index, and the indexer reads it back cast to the item interface.
    ''' </summary>
    Public Overridable Function AddNew() As IUserDefinedCustomerUpdate Implements IUserDefinedCustomerUpdates.AddNew
        Return Item(Me.Add(CreateNew()))
    End Function

    ' Create a new instance of the object
    Public Function CreateNew() As IUserDefinedCustomerUpdate Implements IUserDefinedCustomerUpdates.CreateNew
        ' BaseCreateNew returns the base object type, so the result is cast to the item interface
        ' before the audit date is set.
        Dim newItem As IUserDefinedCustomerUpdate = CType(MyBase.BaseCreateNew, IUserDefinedCustomerUpdate)
        ' Every item made here gets the current time in AddedOn, including items that are created
        ' but never added.
        newItem.AddedOn = Date.Now
        Return newItem
    End Function

    ''' <summary>
    ''' Casting to IBusinessObject makes the base collection's Remove overload the one that runs.
    ''' </summary>
    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedCustomerUpdate) Implements IUserDefinedCustomerUpdates.Remove
        MyBase.Remove(CType(Item, IBusinessObject))
    End Sub

    ' Initialize the schema
    Protected Overrides Sub InitializeSchema()
        ' Create a new schema
        Dim schema As ISchema = New Core.Schema

        ' Set the schema
        schema.Name = _ListInterface.FullName
        ' Caption for a single record. The schema name set just above is the item list interface's
        ' full name.
        schema.ItemCaption = "Customer Update"

        With schema
            ' Records are read from and written to USR_CUS_UPDATE, and each property below maps to
            ' one of its columns through ColumnName.
            .TableName = "USR_CUS_UPDATE"
            .DatabaseObjectType = DatabaseObjectTypeEnum.Default
        End With

        ' Each With block fills in a new property description and adds its Clone to the schema, so
        ' the schema holds copies and not the objects built in the blocks.
        With New Core.StringValuePropertyInfo
            .Name = "MasterCustomerId"
            .ColumnName = "MASTER_CUSTOMER_ID"
            .Type = GetType(System.String)
            .PropertyType = PropertyTypeEnum.NormalValue
            .Caption = "Master Customer Id"
            .Description = "Master Customer Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            ' KeyPosition 1, 2 and 3 on MasterCustomerId, SubcustomerId and ChangeId form the
            ' record key. These are the same three values that Fill filters on and that the child
            ' lists join on; 0 marks a column outside the key.
            .KeyPosition = 1
            .AccessModifier = AccessModifiers.Read
            ' Master customer ids are limited to 12 characters.
            .MaxLength = 12
            schema.Add(.Clone)
        End With

        With New Core.IntegerValuePropertyInfo
            .Name = "SubcustomerId"
            .ColumnName = "SUB_CUSTOMER_ID"
            .Type = GetType(System.Int32)
            .PropertyType = PropertyTypeEnum.NormalValue
            .Caption = "Sub Customer Id"
            .Description = "Sub Customer Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 2
            .AccessModifier = AccessModifiers.Read
            .DefaultValue = 0
            .MinValue = 0
            ' Sub customer ids range from 0 through 999 and default to 0.
            .MaxValue = 999
            schema.Add(.Clone)
        End With

        With New Core.LongValuePropertyInfo
            .Name = "ChangeId"
            .ColumnName = "CHANGE_ID"
            .Type = GetType(System.Int64)
            .PropertyType = PropertyTypeEnum.NormalValue
            .Caption = "Change Id"
            .Description = "Change Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 3
            .AccessModifier = AccessModifiers.Read
            ' ChangeId is flagged IsAutoNumbered, with a range of 0 to 999999999999, which is
            ' twelve digits.
            .IsAutoNumbered = True
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999999999999
            schema.Add(.Clone)
        End With

        With New Core.StringValuePropertyInfo
            .Name = "LabelName"
            .ColumnName = "LABEL_NAME"
            .Type = GetType(System.String)
            .PropertyType = PropertyTypeEnum.NormalValue
            .Caption = "Label Name"
            .Description = "Label Name"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Read
            ' Label text may be up to 8000 characters.
            .MaxLength = 8000
            schema.Add(.Clone)
        End With

        ' ChangeType is stored as an application code described by a CodePropertyInfo, with
        ' Core.AppCode as its type, not as a plain string.
        With New Core.CodePropertyInfo
            .Name = "ChangeType"
            .ColumnName = "CHANGE_TYPE"
            .Type = GetType(Core.AppCode)
            .PropertyType = PropertyTypeEnum.Code
            .Caption = "Change Type"
            .Description = "Change Type"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Read
            ' These two parameters pick the code list: subsystem CUS, type UPDATE_CHANGE_TYPE.
            .Parameters.Add(New Core.CodeParameter("Subsystem", "CUS", False))
            .Parameters.Add(New Core.CodeParameter("Type", "UPDATE_CHANGE_TYPE", False))
            schema.Add(.Clone)
        End With

        With New Core.BooleanValuePropertyInfo
            .Name = "CompleteFlag"
            .ColumnName = "COMPLETE_FLAG"
            .Type = GetType(System.Boolean)
            .PropertyType = PropertyTypeEnum.NormalValue
            .Caption = "Complete"
            .Description = "Complete"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Read
            ' CompleteFlag defaults to False. It and the CompletedDate and CompletedBy columns
            ' that follow are all optional.
            .DefaultValue = False
            schema.Add(.Clone)
        End With

        With New Core.DateValuePropertyInfo
            .Name = "CompletedDate"
            .ColumnName = "COMPLETED_DATE"
            .Type = GetType(System.DateTime)
            .PropertyType = PropertyTypeEnum.NormalValue
            .Caption = "Completed Date"
            .Description = "Completed Date"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Read
            schema.Add(.Clone)
        End With

        With New Core.StringValuePropertyInfo
            .Name = "CompletedBy"
            .ColumnName = "COMPLETED_BY"
            .Type = GetType(System.String)
            .PropertyType = PropertyTypeEnum.NormalValue
            .Caption = "Completed By"
            .Description = "Completed By"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Read
            .MaxLength = 20
            schema.Add(.Clone)
        End With

        With New Core.StringValuePropertyInfo
            .Name = "AddedBy"
            ' Property and column names differ from here on: AddedBy maps to ADDOPER, AddedOn to
            ' ADDDATE, ChangedBy to MODOPER and ChangedOn to MODDATE.
            .ColumnName = "ADDOPER"
            .Type = GetType(System.String)
            .PropertyType = PropertyTypeEnum.NormalValue
            .Caption = "Added By"
            .Description = "Added By"
            .IsValueType = True
            ' AddedBy and AddedOn are required, while the modification pair further down is
            ' optional.
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Read
            .MaxLength = 20
            schema.Add(.Clone)
        End With

        With New Core.DateValuePropertyInfo
            .Name = "AddedOn"
            .ColumnName = "ADDDATE"
            .Type = GetType(System.DateTime)
            .PropertyType = PropertyTypeEnum.NormalValue
            .Caption = "Added On"
            .Description = "Added On"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Read
            ' Date.Now is read once, when the schema is built, so CreateNew sets AddedOn to the
            ' time each row is created.
            .DefaultValue = Date.Now
            schema.Add(.Clone)
        End With

        With New Core.StringValuePropertyInfo
            .Name = "ChangedBy"
            .ColumnName = "MODOPER"
            .Type = GetType(System.String)
            .PropertyType = PropertyTypeEnum.NormalValue
            .Caption = "Modified By"
            .Description = "Modified By"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Read
            .MaxLength = 20
            schema.Add(.Clone)
        End With

        With New Core.DateValuePropertyInfo
            .Name = "ChangedOn"
            .ColumnName = "MODDATE"
            .Type = GetType(System.DateTime)
            .PropertyType = PropertyTypeEnum.NormalValue
            .Caption = "Modified On"
            .Description = "Modified On"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Read
            schema.Add(.Clone)
        End With

        With New Core.LongValuePropertyInfo
            .Name = "ConcurrencyId"
            .ColumnName = "CONCURRENCY_ID"
            .Type = GetType(System.Int64)
            .PropertyType = PropertyTypeEnum.NormalValue
            .Caption = "Concurrency Id"
            .Description = "Concurrency Id"
            .IsValueType = True
            ' ConcurrencyId is required and defaults to 0, with the same twelve-digit range as
            ' ChangeId.
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Read
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999999999999
            schema.Add(.Clone)
        End With

        ' Each of the six list properties from here on describes a child collection with no column
        ' of its own. It is linked through RelationshipPair entries that map MasterCustomerId,
        ' SubcustomerId and ChangeId to the same names on the child, all with
        ' ValuePropogationFlags.Set, and is typed as Aggregation.
        With New Core.ListPropertyInfo
            .Name = "UserDefinedCustomerUpdateAddrAdds"
            .Type = GetType(IUserDefinedCustomerUpdateAddrAdds)
            .PropertyType = PropertyTypeEnum.Collection
            .IsValueType = False
            .Relationship.TargetCollectionInterface = GetType(IUserDefinedCustomerUpdateAddrAdds)
            .Relationship.MinOccurs = 0
            .Relationship.MaxOccurs = 0
            .Relationship.Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, ValuePropogationFlags.Set))
            .Relationship.Add(New RelationshipPair("SubcustomerId", "SubcustomerId", True, ValuePropogationFlags.Set))
            .Relationship.Add(New RelationshipPair("ChangeId", "ChangeId", True, ValuePropogationFlags.Set))
            .Relationship.RelationshipType = RelationshipTypeEnum.Aggregation
            .AccessModifier = AccessModifiers.Read
            schema.Add(.Clone)
        End With

        ' Same pattern as the address child list, for the communication child collection.
        With New Core.ListPropertyInfo
            .Name = "UserDefinedCustomerUpdateCommunicationAdds"
            .Type = GetType(IUserDefinedCustomerUpdateCommunicationAdds)
            .PropertyType = PropertyTypeEnum.Collection
            .IsValueType = False
            .Relationship.TargetCollectionInterface = GetType(IUserDefinedCustomerUpdateCommunicationAdds)
            .Relationship.MinOccurs = 0
            .Relationship.MaxOccurs = 0
            .Relationship.Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, ValuePropogationFlags.Set))
            .Relationship.Add(New RelationshipPair("SubcustomerId", "SubcustomerId", True, ValuePropogationFlags.Set))
            .Relationship.Add(New RelationshipPair("ChangeId", "ChangeId", True, ValuePropogationFlags.Set))
            .Relationship.RelationshipType = RelationshipTypeEnum.Aggregation
            .AccessModifier = AccessModifiers.Read
            schema.Add(.Clone)
        End With

        ' Same three-key link, here to the collection named for employee changes.
        With New Core.ListPropertyInfo
            .Name = "UserDefinedCustomerUpdateEmpChanges"
            .Type = GetType(IUserDefinedCustomerUpdateEmpChanges)
            .PropertyType = PropertyTypeEnum.Collection
            .IsValueType = False
            .Relationship.TargetCollectionInterface = GetType(IUserDefinedCustomerUpdateEmpChanges)
            .Relationship.MinOccurs = 0
            .Relationship.MaxOccurs = 0
            .Relationship.Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, ValuePropogationFlags.Set))
            .Relationship.Add(New RelationshipPair("SubcustomerId", "SubcustomerId", True, ValuePropogationFlags.Set))
            .Relationship.Add(New RelationshipPair("ChangeId", "ChangeId", True, ValuePropogationFlags.Set))
            .Relationship.RelationshipType = RelationshipTypeEnum.Aggregation
            .AccessModifier = AccessModifiers.Read
            schema.Add(.Clone)
        End With

        ' Same three-key link, to the collection named for employee removals.
        With New Core.ListPropertyInfo
            .Name = "UserDefinedCustomerUpdateEmpRemoves"
            .Type = GetType(IUserDefinedCustomerUpdateEmpRemoves)
            .PropertyType = PropertyTypeEnum.Collection
            .IsValueType = False
            .Relationship.TargetCollectionInterface = GetType(IUserDefinedCustomerUpdateEmpRemoves)
            .Relationship.MinOccurs = 0
            .Relationship.MaxOccurs = 0
            .Relationship.Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, ValuePropogationFlags.Set))
            .Relationship.Add(New RelationshipPair("SubcustomerId", "SubcustomerId", True, ValuePropogationFlags.Set))
            .Relationship.Add(New RelationshipPair("ChangeId", "ChangeId", True, ValuePropogationFlags.Set))
            .Relationship.RelationshipType = RelationshipTypeEnum.Aggregation
            .AccessModifier = AccessModifiers.Read
            schema.Add(.Clone)
        End With

        ' Same three-key link, to the collection named for employee transfers.
        With New Core.ListPropertyInfo
            .Name = "UserDefinedCustomerUpdateEmpTransfers"
            .Type = GetType(IUserDefinedCustomerUpdateEmpTransfers)
            .PropertyType = PropertyTypeEnum.Collection
            .IsValueType = False
            .Relationship.TargetCollectionInterface = GetType(IUserDefinedCustomerUpdateEmpTransfers)
            .Relationship.MinOccurs = 0
            .Relationship.MaxOccurs = 0
            .Relationship.Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, ValuePropogationFlags.Set))
            .Relationship.Add(New RelationshipPair("SubcustomerId", "SubcustomerId", True, ValuePropogationFlags.Set))
            .Relationship.Add(New RelationshipPair("ChangeId", "ChangeId", True, ValuePropogationFlags.Set))
            .Relationship.RelationshipType = RelationshipTypeEnum.Aggregation
            .AccessModifier = AccessModifiers.Read
            schema.Add(.Clone)
        End With

        ' The last child list. A further child collection would need the same three key pairs to
        ' be joined on the full key.
        With New Core.ListPropertyInfo
            .Name = "UserDefinedCustomerUpdateOthers"
            .Type = GetType(IUserDefinedCustomerUpdateOthers)
            .PropertyType = PropertyTypeEnum.Collection
            .IsValueType = False
            .Relationship.TargetCollectionInterface = GetType(IUserDefinedCustomerUpdateOthers)
            .Relationship.MinOccurs = 0
            .Relationship.MaxOccurs = 0
            .Relationship.Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, ValuePropogationFlags.Set))
            .Relationship.Add(New RelationshipPair("SubcustomerId", "SubcustomerId", True, ValuePropogationFlags.Set))
            .Relationship.Add(New RelationshipPair("ChangeId", "ChangeId", True, ValuePropogationFlags.Set))
            .Relationship.RelationshipType = RelationshipTypeEnum.Aggregation
            .AccessModifier = AccessModifiers.Read
            schema.Add(.Clone)

        End With

        ' Add the schema
        Schemas.Add(schema)
    End Sub

    ''' <summary>
    ''' Shared, so code such as binding or designer code can get the item's property list without a
    ''' collection or item instance.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
        Dim mi As Reflection.MethodInfo

        ' The item class is resolved again from its interface here, because a shared method cannot
        ' read the instance fields that InitializeClass sets.
        Dim t As Type = CALNENIX.Global.App.GetAPITypeForInterface(GetType(IUserDefinedCustomerUpdate))

        ' Static together with FlattenHierarchy lets the search also find a public shared
        ' PropertyDescriptors declared on a base class of the item type.
        mi = t.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)

        If Not mi Is Nothing Then
            ' The method is invoked with no target, since it is shared, and with no arguments. Its
            ' result is cast to the descriptor collection type.
            Return CType(mi.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
        Else
            ' When the item type has no such method, the standard TypeDescriptor properties of the
            ' item class are returned instead.
            Return System.ComponentModel.TypeDescriptor.GetProperties(t)
        End If

    End Function

End Class

End Namespace
