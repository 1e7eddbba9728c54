' Extends the base meeting-product collection with extra user-defined fields by overriding
' InitializeSchema, which first lets the base build its schema, marks the schema as table-backed,
' and then appends one property entry per field. Each value entry ties a property name to a
' database column, a caption, a .NET type and limits such as maximum length, default value or
' numeric range. The two list entries describe related collections joined to each product on
' ProductId. The MeetingProduct class reads and writes these fields through Getter and Setter
' using the same Name strings, so a field needs both its entry here and its property there.
Imports CALNENIX.Enumerations

Namespace MeetingInfo
''' <summary>
''' Serializable goes together with the SerializationInfo constructor below; both are needed for
''' instances to round-trip through .NET runtime serialization.
''' </summary>
<Serializable()>
Public Class MeetingProducts
    Inherits CALNENIX.API.Base.MeetingInfo.MeetingProducts

    ''' <summary>
    ''' Each constructor only forwards its arguments to the matching base constructor and adds no
    ''' logic of its own.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    ''' <summary>
    ''' Calling MyBase.InitializeSchema first keeps every base entry in the schema and puts the
    ''' user-defined entries after them. Setting DatabaseObjectType afterwards means Table wins over
    ''' any value the base assigned.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        Me.Schema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table
        ' p holds each value-field entry and pp each list entry. Every entry is a fresh New
        ' object, so reassigning the variable after Schema.Add leaves the entry that was already
        ' added unchanged.
        Dim p As CALNENIX.API.Core.IPropertyInfo
        Dim pp As CALNENIX.API.Core.IPropertyInfo
        p = New CALNENIX.API.Core.StringValuePropertyInfo
        ' The cast to the concrete StringValuePropertyInfo gives access to MaxLength, which is set
        ' at the end of the With block.
        With CType(p, CALNENIX.API.Core.StringValuePropertyInfo)
            ' Name must match the string that MeetingProduct passes to Getter and Setter;
            ' ColumnName is the database column that the value is stored in.
            .Name = "UserDefinedOwnerMasterCustomerId"
            .ColumnName = "USR_OWNER_MASTER_CUSTOMER_ID"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Onsite Owner Master Customer Id"
            .Description = "Onsite Owner Master Customer Id"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.ReadWrite
            ' 12 is the length limit for this column. Other string fields use 8000, 255 or 50.
            .MaxLength = 12
        End With
        Me.Schema.Add(p)
        ' The integer entry uses IntegerValuePropertyInfo, so it can carry a default and a range
        ' instead of a length.
        p = New CALNENIX.API.Core.IntegerValuePropertyInfo
        With CType(p, CALNENIX.API.Core.IntegerValuePropertyInfo)
            .Name = "UserDefinedOwnerSubcustomerId"
            .ColumnName = "USR_OWNER_SUB_CUSTOMER_ID"
            .Type = GetType(System.Int32)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Onsite Owner Sub Customer Id"
            .Description = "Onsite Owner Sub Customer Id"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.ReadWrite
            ' A new row starts at 0, the same value as MinValue, so the default already lies
            ' inside the declared 0 to 999 range.
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999
        End With
        Me.Schema.Add(p)
        ' Every Boolean entry in this method follows the same pattern and declares False as its
        ' default.
        p = New CALNENIX.API.Core.BooleanValuePropertyInfo
        With CType(p, CALNENIX.API.Core.BooleanValuePropertyInfo)
            .Name = "UserDefinedOnsiteFlag"
            .ColumnName = "USR_ONSITE_FLAG"
            .Type = GetType(System.Boolean)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Onsite Flag"
            .Description = "Onsite Flag"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.ReadWrite
            .DefaultValue = False
        End With
        Me.Schema.Add(p)
        p = New CALNENIX.API.Core.StringValuePropertyInfo
        With CType(p, CALNENIX.API.Core.StringValuePropertyInfo)
            .Name = "UserDefinedApexId"
            .ColumnName = "USR_APEX_ID"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Apex Id"
            .Description = "Apex Id"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.ReadWrite
            ' ApexId, OwnerLabelName and TimeText all allow up to 8000 characters.
            .MaxLength = 8000
        End With
        Me.Schema.Add(p)
        p = New CALNENIX.API.Core.StringValuePropertyInfo
        With CType(p, CALNENIX.API.Core.StringValuePropertyInfo)
            .Name = "UserDefinedOwnerLabelName"
            .ColumnName = "USR_OWNER_LABEL_NAME"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Onsite Owner"
            .Description = "Onsite Owner"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.ReadWrite
            .MaxLength = 8000
        End With
        Me.Schema.Add(p)
        p = New CALNENIX.API.Core.BooleanValuePropertyInfo
        With CType(p, CALNENIX.API.Core.BooleanValuePropertyInfo)
            .Name = "UserDefinedWebinarFlag"
            .ColumnName = "USR_WEBINAR_FLAG"
            .Type = GetType(System.Boolean)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Webinar"
            .Description = "Webinar"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.ReadWrite
            .DefaultValue = False
        End With
        Me.Schema.Add(p)
        p = New CALNENIX.API.Core.BooleanValuePropertyInfo
        With CType(p, CALNENIX.API.Core.BooleanValuePropertyInfo)
            .Name = "UserDefinedOnlineLearningFlag"
            .ColumnName = "USR_ONLINE_LEARNING_FLAG"
            .Type = GetType(System.Boolean)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Online Learning"
            .Description = "Online Learning"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.ReadWrite
            .DefaultValue = False
        End With
        Me.Schema.Add(p)
        p = New CALNENIX.API.Core.StringValuePropertyInfo
        With CType(p, CALNENIX.API.Core.StringValuePropertyInfo)
            .Name = "UserDefinedTimeText"
            .ColumnName = "USR_TIME_TEXT"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Time Text"
            .Description = "Time Text"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.ReadWrite
            .MaxLength = 8000
        End With
        Me.Schema.Add(p)
        p = New CALNENIX.API.Core.BooleanValuePropertyInfo
        With CType(p, CALNENIX.API.Core.BooleanValuePropertyInfo)
            .Name = "UserDefinedPlaceholderFlag"
            .ColumnName = "USR_PLACEHOLDER_FLAG"
            .Type = GetType(System.Boolean)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Placeholder Flag"
            .Description = "Placeholder Flag"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.ReadWrite
            .DefaultValue = False
        End With
        Me.Schema.Add(p)
        p = New CALNENIX.API.Core.BooleanValuePropertyInfo
        With CType(p, CALNENIX.API.Core.BooleanValuePropertyInfo)
            ' The property name UserDefinedNumberConfirmation maps to column USR_NO_CONFIRMATION
            ' with caption "No Confirmation". Code looks the field up by Name, so renaming either
            ' the Name or the MeetingProduct property without the other breaks the lookup.
            .Name = "UserDefinedNumberConfirmation"
            .ColumnName = "USR_NO_CONFIRMATION"
            .Type = GetType(System.Boolean)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "No Confirmation"
            .Description = "No Confirmation"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.ReadWrite
            .DefaultValue = False
        End With
        Me.Schema.Add(p)
        p = New CALNENIX.API.Core.StringValuePropertyInfo
        With CType(p, CALNENIX.API.Core.StringValuePropertyInfo)
            .Name = "UserDefinedVirtualLink"
            .ColumnName = "USR_VIRTUAL_LINK"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Virtual Link"
            .Description = "Virtual Link"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.ReadWrite
            ' The virtual link and material instructions are capped at 255 characters, and the
            ' meeting id and password at 50.
            .MaxLength = 255
        End With
        Me.Schema.Add(p)
        p = New CALNENIX.API.Core.StringValuePropertyInfo
        With CType(p, CALNENIX.API.Core.StringValuePropertyInfo)
            .Name = "UserDefinedVirtualMeetingId"
            .ColumnName = "USR_VIRTUAL_MEETING_ID"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Virtual Meeting Id"
            .Description = "Virtual Meeting Id"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.ReadWrite
            .MaxLength = 50
        End With
        Me.Schema.Add(p)
        p = New CALNENIX.API.Core.StringValuePropertyInfo
        With CType(p, CALNENIX.API.Core.StringValuePropertyInfo)
            .Name = "UserDefinedVirtualPassword"
            .ColumnName = "USR_VIRTUAL_PASSWORD"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Virtual Password"
            .Description = "Virtual Password"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.ReadWrite
            .MaxLength = 50
        End With
        Me.Schema.Add(p)
        p = New CALNENIX.API.Core.StringValuePropertyInfo
        With CType(p, CALNENIX.API.Core.StringValuePropertyInfo)
            .Name = "UserDefinedVirtualMaterialInstr"
            .ColumnName = "USR_VIRTUAL_MATERIAL_INSTR"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Virtual Material Instr"
            .Description = "Virtual Material Instr"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.ReadWrite
            .MaxLength = 255
        End With
        Me.Schema.Add(p)
        ' This list entry makes no column mapping and sets no length. Type and
        ' TargetCollectionInterface name the same interface that MeetingProduct's read-only
        ' property casts the Getter result to with DirectCast. If these disagree, that cast fails
        ' at run time.
        pp = New CALNENIX.API.Core.ListPropertyInfo
        With CType(pp, CALNENIX.API.Core.ListPropertyInfo)
            .Name = "UserDefinedObnoraViewMeetingMeetingproductinformations"
            .Type = GetType(CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewMeetingMeetingproductinformations)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.List
            .Relationship.TargetCollectionInterface = GetType(CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewMeetingMeetingproductinformations)
            .IsValueType = False
            .Relationship.MinOccurs = 0
            .Relationship.MaxOccurs = 0
            ' The RelationshipPair joins this product's ProductId to ProductId in the target
            ' collection, using LoadOnce propagation. Aggregation marks the related items as a
            ' linked collection rather than owned value fields.
            .Relationship.Add(New CALNENIX.API.Core.RelationshipPair("ProductId", "ProductId", True, CALNENIX.Enumerations.ValuePropogationFlags.LoadOnce))
            .Relationship.RelationshipType = CALNENIX.Enumerations.RelationshipTypeEnum.Aggregation
            .AccessModifier = AccessModifiers.ReadWrite
        End With
        Me.Schema.Add(pp)
        ' The second list entry repeats the same ProductId join and Aggregation settings for the
        ' ProductInfos collection. It must also match the interface that its MeetingProduct
        ' property casts to.
        pp = New CALNENIX.API.Core.ListPropertyInfo
        With CType(pp, CALNENIX.API.Core.ListPropertyInfo)
            .Name = "UserDefinedObnoraViewMeetingProductinfos"
            .Type = GetType(CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewMeetingProductinfos)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.List
            .Relationship.TargetCollectionInterface = GetType(CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewMeetingProductinfos)
            .IsValueType = False
            .Relationship.MinOccurs = 0
            .Relationship.MaxOccurs = 0
            .Relationship.Add(New CALNENIX.API.Core.RelationshipPair("ProductId", "ProductId", True, CALNENIX.Enumerations.ValuePropogationFlags.LoadOnce))
            .Relationship.RelationshipType = CALNENIX.Enumerations.RelationshipTypeEnum.Aggregation
            .AccessModifier = AccessModifiers.ReadWrite
        End With
        Me.Schema.Add(pp)
    End Sub

End Class


End Namespace
