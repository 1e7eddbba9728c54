' Holds user-defined service code rows and describes how each one maps to a database table.
' InitializeClass resolves the concrete list and item types from their interfaces.
' InitializeSchema then builds one column map, keyed on organization and service code, and
' registers it in Schemas; it reads _ListInterface, so it depends on InitializeClass having run
' first. Fill narrows the inherited Filter to one organization and code before loading. AddNew
' chains CreateNew, Add and the indexer, so a new row comes back already time-stamped and stored
' in the list.
Option Explicit On
Option Strict On
Imports System
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations
Imports CoreInterface = CALNENIX.API.User.UserDefinedInfo.IUserDefinedMelsalinServiceCodes
Imports ItemCoreInterface = CALNENIX.API.User.UserDefinedInfo.IUserDefinedMelsalinServiceCode

Namespace UserDefinedInfo

    ''' <summary>
    ''' Typed collection of user-defined service code rows, loaded per organization and service
    ''' code, together with the schema describing USR_MELSALIN_SERVICE_CODE.
    ''' </summary>
    <Serializable()> _
     Public Class UserDefinedMelsalinServiceCodes

        Inherits BusinessObjectCollection

        Implements IUserDefinedMelsalinServiceCodes



#Region "Constructors"

        ''' <summary>
        ''' Every constructor only forwards to the matching base constructor, so setup such as
        ''' InitializeClass and InitializeSchema is left entirely to the base class.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        ''' <summary>
        ''' Deserialization constructor with the signature that ISerializable expects, so a
        ''' serialized collection can be rebuilt from its stored state.
        ''' </summary>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

#Region "Initialization"
        ''' <summary>
        ''' The default name is applied only when Name is still empty, so a name passed to the
        ''' (Name, ParentObject) constructor is kept.
        ''' </summary>
        Protected Overrides Sub InitializeClass()
            If Name.Length = 0 Then
                Name = "UserDefinedMelsalinServiceCodes"
            End If
            CALNENIXNamespace = Enumerations.NamespaceEnum.User
            _ListInterface = GetType(UserDefinedInfo.IUserDefinedMelsalinServiceCodes)
            ' The concrete collection and item types are looked up from their interfaces instead
            ' of being fixed here, so whatever App maps to each interface is what gets created.
            _ListType = App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(UserDefinedInfo.IUserDefinedMelsalinServiceCode)
            _ItemType = App.GetAPITypeForInterface(_ItemInterface)
        End Sub
#End Region


#Region "Collection Specifics"

        ''' <summary>
        ''' Out-of-range indexes return Nothing instead of throwing; for example, with 3 items,
        ''' index 3 or -1 gives Nothing, while index 2 gives the last row.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal nIndex As Integer) As UserDefinedInfo.IUserDefinedMelsalinServiceCode _
            Implements UserDefinedInfo.IUserDefinedMelsalinServiceCodes.Item
            Get
                ' And evaluates both comparisons, which is harmless here because neither has side
                ' effects or can fail.
                If nIndex >= 0 And nIndex < Me.Items.Count Then
                    Return CType(MyBase.Item(nIndex), UserDefinedInfo.IUserDefinedMelsalinServiceCode)
                Else
                    Return Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' Loads rows for one organization and service code. The two values become equality
        ''' conditions on the properties named "OrganizationId" and "ServiceCode", which the schema
        ''' maps to the two key columns.
        ''' </summary>
        Public Overridable Overloads Sub Fill(ByVal OrganizationId As String, _
                         ByVal ServiceCode As String) _
                         Implements UserDefinedInfo.IUserDefinedMelsalinServiceCodes.Fill

            ' The filter is reset first so conditions from an earlier Fill do not combine with the
            ' new ones.
            Filter.Reset()
            Filter.Add("OrganizationId", OrganizationId)
            Filter.Add("ServiceCode", ServiceCode)
            ' Calls the parameterless Fill, which runs after the filter is set and so picks up
            ' these two conditions.
            Fill()
        End Sub

        ''' <summary>
        ''' Returns the new item's index as Count - 1, which relies on MyBase.Add appending at the
        ''' end; for example, adding to a list of 2 gives Count 3 and returns 2.
        ''' </summary>
        Public Overridable Overloads Function Add(ByVal Item As UserDefinedInfo.IUserDefinedMelsalinServiceCode) _
                                                As Integer Implements UserDefinedInfo.IUserDefinedMelsalinServiceCodes.Add

            MyBase.Add(Item)
            Return Me.Count - 1
        End Function

        Public Overridable Overloads Function AddNew() As UserDefinedInfo.IUserDefinedMelsalinServiceCode _
                        Implements UserDefinedInfo.IUserDefinedMelsalinServiceCodes.AddNew

            ' Creates the row, stores it, then reads it back through the indexer at the index Add
            ' returned, so the caller gets the same row the collection now holds.
            Return Me(Add(CreateNew()))
        End Function

        ''' <summary>
        ''' Builds an item through the base factory, which uses the item type resolved in
        ''' InitializeClass, and stamps AddedOn with the current time of creation.
        ''' </summary>
        Public Function CreateNew() As UserDefinedInfo.IUserDefinedMelsalinServiceCode _
                    Implements UserDefinedInfo.IUserDefinedMelsalinServiceCodes.CreateNew
            Dim newItem As UserDefinedInfo.IUserDefinedMelsalinServiceCode = CType(BaseCreateNew(), UserDefinedInfo.IUserDefinedMelsalinServiceCode)
            newItem.AddedOn = Date.Now
            Return newItem
        End Function

        Public Overridable Overloads Sub Remove(ByVal Item As UserDefinedInfo.IUserDefinedMelsalinServiceCode) _
                            Implements UserDefinedInfo.IUserDefinedMelsalinServiceCodes.Remove


            MyBase.Remove(Item)
        End Sub
#End Region

#Region "Schema"
        ''' <summary>
        ''' Builds one schema for the collection. KeyPosition 1 and 2 form the composite key of
        ''' organization and service code, and every other column uses 0 to mark it as a non-key
        ''' column.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()

            Dim om As ISchema
            om = New Schema
            ' The schema is named after the list interface's full name, so _ListInterface must
            ' already be set.
            om.Name = _ListInterface.FullName
            om.ItemCaption = "Service Code"
            om.TableName = "USR_MELSALIN_SERVICE_CODE"
            om.DatabaseObjectType = DatabaseObjectTypeEnum.Table

            Dim organizationIdInfo As StringValuePropertyInfo
            organizationIdInfo = New StringValuePropertyInfo
            With organizationIdInfo
                .Name = "OrganizationId"
                .ColumnName = "ORG_ID"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.NotSet
                .Caption = "Org Id"
                .Description = "Org Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 1
                .AccessModifier = AccessModifiers.Protected
                ' MaxLength gives a character limit per string column: 8 for the organization, 24
                ' for the code, and 50 for the description.
                .MaxLength = 8
            End With
            om.Add(organizationIdInfo)

            Dim serviceCodeInfo As StringValuePropertyInfo
            serviceCodeInfo = New StringValuePropertyInfo
            With serviceCodeInfo
                .Name = "ServiceCode"
                .ColumnName = "SERVICE_CODE"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.NotSet
                .Caption = "Code"
                .Description = "Code"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 2
                .AccessModifier = AccessModifiers.Protected
                .MaxLength = 24
            End With
            om.Add(serviceCodeInfo)

            Dim descriptionInfo As StringValuePropertyInfo
            descriptionInfo = New StringValuePropertyInfo
            With descriptionInfo
                .Name = "Description"
                .ColumnName = "DESCRIPTION"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.NotSet
                .Caption = "Description"
                .Description = "Description"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' Description is required but is not part of the key, so two rows with the same
                ' organization and code are the same row whatever their descriptions say.
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Protected
                .MaxLength = 50
            End With
            om.Add(descriptionInfo)

            Dim rmaBillableInfo As BooleanValuePropertyInfo
            rmaBillableInfo = New BooleanValuePropertyInfo
            With rmaBillableInfo
                .Name = "RMABillableFlag"
                .ColumnName = "RMA_BILLABLE_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = PropertyTypeEnum.NotSet
                .Caption = "RMA Billable"
                .Description = "RMA Billable"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Protected
                ' The three flags (RMA billable, staff billable and active) all default to False
                ' and are optional.
                .DefaultValue = False
            End With
            om.Add(rmaBillableInfo)

            Dim staffBillableInfo As BooleanValuePropertyInfo
            staffBillableInfo = New BooleanValuePropertyInfo
            With staffBillableInfo
                .Name = "StaffBillableFlag"
                .ColumnName = "STAFF_BILLABLE_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = PropertyTypeEnum.NotSet
                .Caption = "Staff Billing"
                .Description = "Staff Billing"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Protected
                .DefaultValue = False
            End With
            om.Add(staffBillableInfo)

            Dim activeInfo As BooleanValuePropertyInfo
            activeInfo = New BooleanValuePropertyInfo
            With activeInfo
                .Name = "ActiveFlag"
                .ColumnName = "ACTIVE_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = PropertyTypeEnum.NotSet
                .Caption = "Active"
                .Description = "Active"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Protected
                .DefaultValue = False
            End With
            om.Add(activeInfo)

            Dim addedOnInfo As DateValuePropertyInfo
            addedOnInfo = New DateValuePropertyInfo
            With addedOnInfo
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.NotSet
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Protected
                ' Date.Now is read once, when this schema is built, so CreateNew sets AddedOn to
                ' the time each row is created.
                .DefaultValue = Date.Now
            End With
            om.Add(addedOnInfo)

            ' AddedBy is required while ChangedBy and ChangedOn are optional, because the change
            ' columns only matter after a row has been edited.
            Dim addedByInfo As StringValuePropertyInfo
            addedByInfo = New StringValuePropertyInfo
            With addedByInfo
                .Name = "AddedBy"
                .ColumnName = "ADDOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.NotSet
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Protected
                .MaxLength = 20
            End With
            om.Add(addedByInfo)

            Dim changedByInfo As StringValuePropertyInfo
            changedByInfo = New StringValuePropertyInfo
            With changedByInfo
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.NotSet
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Protected
                .MaxLength = 20
            End With
            om.Add(changedByInfo)

            Dim changedOnInfo As DateValuePropertyInfo
            changedOnInfo = New DateValuePropertyInfo
            With changedOnInfo
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.NotSet
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Protected
            End With
            om.Add(changedOnInfo)

            Dim concurrencyIdInfo As LongValuePropertyInfo
            concurrencyIdInfo = New LongValuePropertyInfo
            With concurrencyIdInfo
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.NotSet
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Protected
                ' ConcurrencyId starts at 0 and is bounded to 0 through 999999999999, which is
                ' twelve nines and fits in a Long.
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            om.Add(concurrencyIdInfo)

            Dim retentionYearsInfo As IntegerValuePropertyInfo
            retentionYearsInfo = New IntegerValuePropertyInfo
            With retentionYearsInfo
                .Name = "RetentionYears"
                .ColumnName = "RETENTION_YEARS"
                .Type = GetType(Integer)
                .PropertyType = PropertyTypeEnum.NotSet
                .Caption = "Retention Years"
                .Description = "Retention Years"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Protected
                ' RetentionYears has no default. Its bounds are symmetric, nine digits each way,
                ' so negative values pass the range.
                .MinValue = -999999999
                .MaxValue = 999999999
            End With
            om.Add(retentionYearsInfo)

            Dim stbAccountInfo As StringValuePropertyInfo
            stbAccountInfo = New StringValuePropertyInfo
            With stbAccountInfo
                .Name = "StbAccount"
                .ColumnName = "STB_ACCOUNT"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.NotSet
                .Caption = "Staff Billing Account"
                .Description = "Staff Billing Account"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Protected
                ' The staff billing account allows 32 characters and its description allows 50.
                .MaxLength = 32
            End With
            om.Add(stbAccountInfo)

            Dim stbAccountDescriptionInfo As StringValuePropertyInfo
            stbAccountDescriptionInfo = New StringValuePropertyInfo
            With stbAccountDescriptionInfo
                .Name = "StbAccountDescription"
                .ColumnName = "STB_ACCOUNT_DESCR"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.NotSet
                .Caption = "Staff Billing Account Descr"
                .Description = "Staff Billing Account Descr"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Protected
                .MaxLength = 50
            End With
            om.Add(stbAccountDescriptionInfo)

            Dim stbOfficeDeptInfo As BooleanValuePropertyInfo
            stbOfficeDeptInfo = New BooleanValuePropertyInfo
            With stbOfficeDeptInfo
                .Name = "StbOfficeDeptFlag"
                .ColumnName = "STB_OFFICE_DEPT_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = PropertyTypeEnum.NotSet
                .Caption = "Staff Billing Office Dept Flag"
                .Description = "Staff Billing Office Dept Flag"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Protected
                .DefaultValue = False
            End With
            om.Add(stbOfficeDeptInfo)

            ' Category is stored as an application code rather than plain text. It is bound to the
            ' lookup named by the two parameters: subsystem USR, type SERVICE_CODE_CATEGORY.
            Dim categoryInfo As CodePropertyInfo
            categoryInfo = New CodePropertyInfo
            With categoryInfo
                .Name = "Category"
                .ColumnName = "CATEGORY"
                .Type = GetType(AppCode)
                .PropertyType = PropertyTypeEnum.Code
                .Caption = "Category"
                .Description = "Category"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Protected
                .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                .Parameters.Add(New CodeParameter("Type", "SERVICE_CODE_CATEGORY", False))
            End With
            om.Add(categoryInfo)

            ' Declares a parent-child collection of activity codes under each service code row.
            ' The two relationship pairs join a child to its parent on OrganizationId and
            ' ServiceCode.
            Dim activityCodesInfo As ListPropertyInfo
            activityCodesInfo = New ListPropertyInfo
            With activityCodesInfo
                .Name = "UserDefinedMelsalinActivityCodes"
                .Type = GetType(IUserDefinedMelsalinActivityCodes)
                .PropertyType = PropertyTypeEnum.Collection
                .IsValueType = False
                .Relationship.TargetCollectionInterface = GetType(IUserDefinedMelsalinActivityCodes)
                .Relationship.MinOccurs = 0
                .Relationship.MaxOccurs = 0
                ' FromObject marks these values as taken from this row for the related child rows,
                ' so children share the parent's organization and code.
                .Relationship.Add(New RelationshipPair("OrganizationId", "OrganizationId", True, ValuePropogationFlags.FromObject))
                .Relationship.Add(New RelationshipPair("ServiceCode", "ServiceCode", True, ValuePropogationFlags.FromObject))
                .Relationship.RelationshipType = Enumerations.RelationshipTypeEnum.ParentChild
                .AccessModifier = AccessModifiers.Protected
            End With
            om.Add(activityCodesInfo)

            ' The schema only takes effect once it is added to Schemas; everything before this
            ' line just builds it.
            Schemas.Add(om)

        End Sub

#End Region

#Region "Property Descriptors"
        ''' <summary>
        ''' Returns property descriptors for the concrete item type, not for this collection.
        ''' </summary>
        Public Shared Overloads Function PropertyDescriptors() _
                As System.ComponentModel.PropertyDescriptorCollection

            Dim t As Type, m As System.Reflection.MethodInfo
            ' The item type comes from the same interface-to-type mapping that InitializeClass
            ' uses for _ItemType.
            t = App.GetAPITypeForInterface(GetType(IUserDefinedMelsalinServiceCode))
            ' FlattenHierarchy lets a public static PropertyDescriptors declared on a base class
            ' of the item type be found too.
            m = t.GetMethod("PropertyDescriptors", _
                              System.Reflection.BindingFlags.Static Or _
                              System.Reflection.BindingFlags.Public Or _
                              System.Reflection.BindingFlags.FlattenHierarchy)
            ' When the item type has no such static method, the descriptors come from
            ' TypeDescriptor's reflection over that type instead.
            If m Is Nothing Then
                Return System.ComponentModel.TypeDescriptor.GetProperties(t)
            Else
                ' The method is static and takes no arguments, so it is invoked with no target and
                ' no parameter array.
                Return CType(m.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
            End If
        End Function

#End Region

    End Class

End Namespace
